/*
 * Declares the same members as SchemaProjectPipeClass, but under a different Guid, so it activates
 * a different COM object. Both classes implement DGMSchemaProjectPipe and DGMSchemaProjectionPipe,
 * so code typed against either interface accepts either class. Every call runs in the COM object,
 * and the managed class keeps no state of its own.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Implementation class for the ComClass SchemaProjectionPipeClass
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("BA359917-A152-43B4-AE25-EE3BDC4BC074")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FCanCreate)))]
    public class SchemaProjectionPipeClass : DGMSchemaProjectionPipe, SchemaProjectionPipe, DGMSchemaProjectPipe {
        /// <summary>
        /// The extension name is marshaled as a BSTR. The result comes back as an IDispatch pointer
        /// wrapped as object, so callers must cast it or late-bind to it.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(6)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object GetExtension([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string bstrName);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(((short)(TypeLibFuncFlags.FHidden)))]
        public virtual extern void EnableSchemaChanges();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(((short)(TypeLibFuncFlags.FHidden)))]
        public virtual extern void DisableSchemaChanges();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(((short)(TypeLibFuncFlags.FHidden)))]
        public virtual extern void AppendInputField([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string InputField);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(((short)(TypeLibFuncFlags.FHidden)))]
        public virtual extern void MakeOutputFieldReadOnly([InAttribute()] [MarshalAs(UnmanagedType.Interface)] GField OutputField);
    }
}
