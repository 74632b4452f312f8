/*
 * Exposes a COM coclass to managed code. Creating an instance activates the COM object identified
 * by the Guid, and each extern method is forwarded through interop to that object rather than run
 * in .NET. The class holds no managed fields, so any state the calls change, such as whether
 * schema changes are allowed, lives in the COM object. Strings cross as BSTRs and objects as
 * interface or IDispatch pointers. A failing HRESULT from the COM side surfaces as an exception.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Implementation class for the ComClass SchemaProjectPipeClass
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("E96487C0-38F8-11D1-9702-006097382A0D")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)))]
    public class SchemaProjectPipeClass : DGMSchemaProjectPipe, SchemaProjectPipe, DGMSchemaProjectionPipe {
        /// <summary>
        /// EnableSchemaChanges and DisableSchemaChanges take no arguments and return nothing. Their
        /// DispIds must match the type library so that late-bound callers reach these same members.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(((short)(TypeLibFuncFlags.FHidden)))]
        [DispIdAttribute(1610743811)]
        public virtual extern void EnableSchemaChanges();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743812)]
        [TypeLibFuncAttribute(((short)(TypeLibFuncFlags.FHidden)))]
        public virtual extern void DisableSchemaChanges();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(((short)(TypeLibFuncFlags.FHidden)))]
        [DispIdAttribute(1610743813)]
        public virtual extern void AppendInputField([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string InputField);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743814)]
        [TypeLibFuncAttribute(((short)(TypeLibFuncFlags.FHidden)))]
        public virtual extern void MakeOutputFieldReadOnly([InAttribute()] [MarshalAs(UnmanagedType.Interface)] GField OutputField);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object GetExtension([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string bstrName);
    }
}
