/*
 * Declares two imported COM interfaces, each with a single Execute method that takes no arguments
 * and returns nothing. Calls go through the runtime to the native object that implements the
 * interface.
 */
namespace Pelrenor.GeoMedia.GMService {
    
    
    /// <summary>
    /// _ApplySpatialFilterService Interface
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)4304)]
    [System.Runtime.InteropServices.GuidAttribute("5913DCBF-31FD-4549-BB85-DFC82D576EFE")]
    public interface _ApplySpatialFilterService {
        
        /// <summary>
        /// Execute has no parameters and no return value. Any failure can reach the caller only as
        /// an exception raised by COM interop from a failing HRESULT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809348)]
        void Execute();
    }
    
    /// <summary>
    /// _AttachTableService Interface
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)4304)]
    [System.Runtime.InteropServices.GuidAttribute("11FA022F-F351-11D2-800E-00104B62BC40")]
    public interface _AttachTableService {
        
        /// <summary>
        /// This Execute has the same shape as the one above. Its own DispId identifies it when it
        /// is called late-bound through IDispatch.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809353)]
        void Execute();
    }
}
