namespace Pelrenor.GeoMedia.PView {
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Custom Function Package interface for GeoMedia. This will be called to create
    /// a "View". A "View" is an expression of all or part of the contents of a Database
    /// using only one storage structure.
    /// </summary>
    /// <remarks>
    /// <para>GUID: {09713474-9D72-11D5-9283-0000E22B9EF0}</para>
    /// </remarks>
    [DefaultMember("Value")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [GuidAttribute("09713474-9D72-11D5-9283-0000E22B9EF0")]
    [ComImportAttribute()]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
    public class ViewFunctionsClass : Pelrenor.GeoMedia.PDBPipe.IGMCustomFunctionPackage, ViewFunctions {
        
        /// <summary>The type of this PelrenorCustomPackage.</summary>
        [DispId(1)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern short get_Type();
        
        /// <summary>Supports the GeoMedia object model.</summary>
        [DispId(2)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int get_SubType();
        
        /// <summary>The coordinate system associated with this PelrenorCustomPackage.</summary>
        [DispId(3)]
        [SpecialName]
        [return : MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern Pelrenor.GeoMedia.PDBPipe.GRecordset get_CoordSystemRecordset();
        
        /// <summary>Determines whether the function returns multiple values.</summary>
        [DispId(4)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool get_IsMultipleValues();
        
        /// <summary>
        /// Gets the current value of the function.
        /// </summary>
        [DispId(0)]
        [SpecialName]
        [return : MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern object get_Value();
        
        /// <summary>Returns EOF when the recordset has reached the end.</summary>
        [DispId(5)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool get_EOF();
        
        /// <summary>Move to the next value of the recordset.</summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void MoveNext();
        
        /// <summary>Resets the recordset back to the first record.</summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Reset();
        
        /// <summary>
        /// Method to allow user code to validate the information given in the function
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Validate();
        
        /// <summary>Close and release data that is no longer needed by the object.</summary>
        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Close();
        
        /// <summary>
        /// The FunctionParameters object that contains the parameters for this PelrenorCustomPackage.
        /// </summary>
        [DispId(10)]
        [SpecialName]
        [return : MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern Pelrenor.GeoMedia.PDBPipe.FunctionParameters get_FunctionParameters();
        
        /// <summary>
        /// The FunctionParameters object that contains the parameters for this PelrenorCustomPackage.
        /// </summary>
        [DispId(10)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void set_FunctionParameters([In()] [MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PDBPipe.FunctionParameters ppFunctionParameters);
        
        /// <summary>Gets the number of functions contained in this function package.</summary>
        [DispId(12)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int get_FunctionCount();
        
        /// <summary>
        /// Gets the index of the function that is currently selected in the package.
        /// </summary>
        [DispId(13)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int get_ActiveFunctionIndex();
        
        /// <summary>
        /// Sets the index of the function that is currently selected in the package.
        /// </summary>
        [DispId(13)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void set_ActiveFunctionIndex([In()] int plActiveFunctionIndex);
        
        /// <summary>
        /// Gets the definition of the function at the given index.
        /// </summary>
        [DispId(14)]
        [return : MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern object GetFunctionDefinition([In()] int ActiveFunctionIndex);
    }
}
