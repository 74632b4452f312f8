/*
 * Declares a dual COM interface for one function parameter, with four no-argument calls that act
 * only on the COM object's state. The DefaultMember attribute names Value for late-bound access.
 * The declared order sets the vtable slots.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Interface Wrapper for Pelrenor.GeoMedia.PDBPipe._FunctionParameter
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("53B99985-E7E7-11D4-A39A-080036872004")]
    [DefaultMemberAttribute("Value")]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible)))]
    public interface _FunctionParameter {
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(7)]
        void MoveNext();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(8)]
        void Reset();
        
        [DispIdAttribute(9)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Validate();
        
        /// <summary>
        /// DisableEvaluation is flagged hidden in the type library, but managed callers can still
        /// call it directly.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(10)]
        [TypeLibFuncAttribute(((short)(TypeLibFuncFlags.FHidden)))]
        void DisableEvaluation();
    }
}
