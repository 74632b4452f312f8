/*
 * Wraps a second COM function package with the same shape as StatisticalFunctionsClass: the same
 * DispIds and the same Value default member, but a different Guid, so creating it activates a
 * different COM object. The no-argument calls change only the COM object's state.
 * GetFunctionDefinition hands back a VARIANT that the caller must inspect.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Implementation class for the ComClass TextFunctionsClass
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("75AF7875-4EE9-11D5-A406-080036872004")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [DefaultMemberAttribute("Value")]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)))]
    public class TextFunctionsClass : IGMCustomFunctionPackage, TextFunctions {
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(6)]
        public virtual extern void MoveNext();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(7)]
        public virtual extern void Reset();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(8)]
        public virtual extern void Validate();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(9)]
        public virtual extern void Close();
        
        /// <summary>
        /// The returned object is whatever the VARIANT held, so callers must cast it or inspect its
        /// type.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(14)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetFunctionDefinition([InAttribute()] int ActiveFunctionIndex);
    }
}
