/*
 * Wraps native COM dialogs and services for .NET callers. Each public interface carries a CoClass
 * attribute naming its class, so writing new on the interface creates the matching COM object.
 * Each class is a ComImport shell: its members are extern InternalCall methods that the runtime
 * routes to the native object, with nothing run in managed code. Property access appears as
 * explicit get_ and set_ methods, and a pair sharing one DispId forms one property. Setters take
 * their value by ref with In and Out marshaling, while strings travel as BSTRs and object
 * references as IDispatch or typed COM interfaces.
 */
namespace Pelrenor.GeoMedia.GMService {
    
    
    /// <summary>
    /// The coclass NewConnectionDialogClass serves as a connection point for communication between both
    /// the client and NewConnectionDialog Object and their Event interface(s)
    /// </summary>
    [System.Runtime.InteropServices.CoClassAttribute(typeof(NewConnectionDialogClass))]
    [System.Runtime.InteropServices.GuidAttribute("B2759D83-C137-11D1-B8F3-00609738317A")]
    public interface NewConnectionDialog : _NewConnectionDialog {
    }
    
    /// <summary>
    /// The coclass OutputTableServiceClass serves as a connection point for communication between both
    /// the client and OutputTableService Object and their Event interface(s)
    /// </summary>
    [System.Runtime.InteropServices.CoClassAttribute(typeof(OutputTableServiceClass))]
    [System.Runtime.InteropServices.GuidAttribute("7438932A-A25F-11D1-B8AA-00609738317A")]
    public interface OutputTableService : _OutputTableService {
    }
    
    /// <summary>
    /// The coclass PickQuickDialogClass serves as a connection point for communication between both
    /// the client and PickQuickDialog Object and their Event interface(s)
    /// </summary>
    [System.Runtime.InteropServices.CoClassAttribute(typeof(PickQuickDialogClass))]
    [System.Runtime.InteropServices.GuidAttribute("7438931E-A25F-11D1-B8AA-00609738317A")]
    public interface PickQuickDialog : _PickQuickDialog {
    }
    
    /// <summary>
    /// The coclass TablePropertyClass serves as a connection point for communication between both
    /// the client and TableProperty Object and their Event interface(s)
    /// </summary>
    [System.Runtime.InteropServices.CoClassAttribute(typeof(TablePropertyClass))]
    [System.Runtime.InteropServices.GuidAttribute("7438931C-A25F-11D1-B8AA-00609738317A")]
    public interface TableProperty : _TableProperty {
    }
    /// <summary>
    /// Holds four table attributes: Description, Name, GeometryType and PrimaryGeometryFieldName.
    /// Each getter returns its value directly, but each setter takes it by ref, so a literal must
    /// first be stored in a local, as in string n = "Parcels"; set_Name(ref n);. With In and Out
    /// marshaling the value is copied back after the call, so n may come back changed. GeometryType
    /// is a plain int here, and the wrapper passes any int through unchecked. The TypeLibType value
    /// 2 marks the class as creatable.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("7438931D-A25F-11D1-B8AA-00609738317A")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)2)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class TablePropertyClass : _TableProperty, TableProperty {
        /// <summary>
        /// The Description property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027075)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern string get_Description();
        
        /// <summary>
        /// The Description property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027075)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_Description([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// The Name property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027074)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern string get_Name();
        
        /// <summary>
        /// The Name property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027074)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_Name([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// The GeometryType property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027073)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern int get_GeometryType();
        
        /// <summary>
        /// The GeometryType property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027073)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_GeometryType([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int p0);
        
        /// <summary>
        /// The PrimaryGeometryFieldName property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027072)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern string get_PrimaryGeometryFieldName();
        
        /// <summary>
        /// The PrimaryGeometryFieldName property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027072)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_PrimaryGeometryFieldName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
    }
    
    /// <summary>
    /// The PointPlacementModeConstants enumeration.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("7438932B-A25F-11D1-B8AA-00609738317A")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)16)]
    public enum PointPlacementModeConstants {
        
        /// <summary>
        /// The point is oriented to a point.
        /// </summary>
        gmppmPointOrientToPoint = 1,
        
        /// <summary>
        /// The point is not oriented.
        /// </summary>
        gmppmPointNotOriented = 2,
        
        /// <summary>
        /// The point is oriented by an angle.
        /// </summary>
        gmppmPointOrientByAngle = 3,
    }
    /// <summary>
    /// Wraps a dialog whose Show returns a bool. It has two object-typed properties, MapView and
    /// LocatedObjects, each read and written through a get_/set_ pair sharing one DispId. Both are
    /// marshaled as IDispatch, so whatever is assigned is handed to the native side as a dispatch
    /// pointer. Because they are typed as object in C#, the compiler checks nothing about what is
    /// passed. The setters take ref object with In and Out marshaling, so the caller's variable may
    /// hold a different reference after the call. A failure inside Show reaches the caller as a COM
    /// exception, not as a false result.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("74389323-A25F-11D1-B8AA-00609738317A")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)2)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class PickQuickDialogClass : _PickQuickDialog, PickQuickDialog {
        
        /// <summary>
        /// Shows the dialog and returns whether the user confirmed it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809354)]
        public virtual extern bool Show();
        
        /// <summary>
        /// The MapView property with read-write access
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027074)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern object get_MapView();
        
        /// <summary>
        /// The MapView property with read-write access
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027074)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_MapView([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] ref object p0);
        
        /// <summary>
        /// The LocatedObjects property with read-write access
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027073)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern object get_LocatedObjects();
        
        /// <summary>
        /// The LocatedObjects property with read-write access
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027073)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_LocatedObjects([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] ref object p0);
    }
    /// <summary>
    /// Exposes a Caption string and a Show method that returns an int. The wrapper defines no
    /// meaning for that number; the native dialog decides it, and callers compare it as they need.
    /// Caption follows the same pattern as the other string properties: it is read as a BSTR return
    /// value and written through a ref parameter, which needs a local variable and may be rewritten
    /// on return. The class is creatable (TypeLibType 2), and new NewConnectionDialog() resolves to
    /// it through the CoClass attribute on the interface.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("9683B179-DDE8-4EAC-B76D-816BA220B220")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)2)]
    public class NewConnectionDialogClass : _NewConnectionDialog, NewConnectionDialog {
        
        /// <summary>
        /// The Caption property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027074)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern string get_Caption();
        
        /// <summary>
        /// The Caption property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027074)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_Caption([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Brings up the New Connection dialog.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809353)]
        public virtual extern int Show();
    }
    /// <summary>
    /// Gathers the inputs for producing an output table: an application object passed as IDispatch,
    /// an input GRecordset of rows, an output Connection, a table name and an int OutputMode.
    /// Execute then runs with no arguments, so these properties are the only inputs this wrapper
    /// exposes to it. InputRecordset and OutputConnection are marshaled as COM interfaces of their
    /// declared types, so the values passed must implement those interfaces. OutputMode is an int
    /// with no range check in the wrapper. TypeLibType 18 adds the hidden flag to the creatable
    /// flag the other classes carry. A failing call surfaces as a COM exception.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("74389325-A25F-11D1-B8AA-00609738317A")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)18)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class OutputTableServiceClass : _OutputTableService, OutputTableService {
        
        /// <summary>
        /// Retrieves the application object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027076)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern object get_Application();
        
        /// <summary>
        /// Sets the application object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027076)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_Application([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] ref object p0);
        
        /// <summary>
        /// Input recordset that contains the rows to be output
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027075)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern Pelrenor.GeoMedia.PDBPipe.GRecordset get_InputRecordset();
        
        /// <summary>
        /// Input recordset that contains the rows to be output
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027075)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_InputRecordset([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref Pelrenor.GeoMedia.PDBPipe.GRecordset p0);
        
        /// <summary>
        /// The Connection to contain the output results
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027074)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern Pelrenor.GeoMedia.PClient.Connection get_OutputConnection();
        
        /// <summary>
        /// The Connection to contain the output results
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027074)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_OutputConnection([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref Pelrenor.GeoMedia.PClient.Connection p0);
        
        /// <summary>
        /// Name to use for the output table.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027073)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern string get_OutputTableName();
        
        /// <summary>
        /// Name to use for the output table.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027073)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_OutputTableName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Execute service method
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809349)]
        public virtual extern void Execute();
        
        /// <summary>
        /// The OutputMode property to indicate the type of output
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027072)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern int get_OutputMode();
        
        /// <summary>
        /// The OutputMode property to indicate the type of output
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027072)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_OutputMode([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int p0);
    }
}
