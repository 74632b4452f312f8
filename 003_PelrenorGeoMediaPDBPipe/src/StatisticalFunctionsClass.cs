/*
 * Wraps a COM custom function package. MoveNext, Reset, Validate and Close take no arguments and
 * act on the COM object's own state. GetFunctionDefinition returns a VARIANT, converted to object,
 * for a given function index. The DefaultMember attribute names Value as the member late-bound
 * callers reach without giving a name. Its DispIds are the same as those of TextFunctionsClass.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Implementation class for the ComClass StatisticalFunctionsClass
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("75AF7876-4EE9-11D5-A406-080036872004")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [DefaultMemberAttribute("Value")]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)))]
    public class StatisticalFunctionsClass : IGMCustomFunctionPackage, StatisticalFunctions {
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
        /// ActiveFunctionIndex is passed by value; the COM object sets the valid range.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(14)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetFunctionDefinition([InAttribute()] int ActiveFunctionIndex);
    }
}
