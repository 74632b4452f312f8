/*
 * Declares the callbacks a legend raises around its entries and itself, in Before and After pairs
 * for append, move, remove, entry change and legend change. Each Before method receives a ref bool
 * that the handler can write back to the caller. Each After method receives a bool passed in only.
 * The _ILegendEvents_* delegates mirror these signatures one for one, except that the Before
 * delegates use out where these use ref.
 */
namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Flagged dispatchable and non-extensible but not dual, and its members carry no dispatch IDs.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("CF011968-1083-4ADD-8814-B77F430F0C25")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _ILegendEvents {
        
        /// <summary>
        /// The handler sees the entry, the target collection and the index. Any value it writes
        /// into pvbCancel goes back to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeforeLegendEntryAppend([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pobjLegendEntry, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntries pobjLegendEntries, [System.Runtime.InteropServices.In()] int lIndex, ref bool pvbCancel);
        
        /// <summary>
        /// Unlike the other entry After events, this one carries neither the collection nor the
        /// index. A handler that needs the position must record it in BeforeLegendEntryAppend.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AfterLegendEntryAppend([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pobjLegendEntry, [System.Runtime.InteropServices.In()] bool vbCancelled);

        /// <summary>
        /// Same shape as BeforeLegendEntryAppend: the entry, the collection, the index and a
        /// writable flag.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeforeLegendEntryMove([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pobjLegendEntry, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntries pobjLegendEntries, [System.Runtime.InteropServices.In()] int lIndex, ref bool pvbCancel);

        /// <summary>
        /// The flag arrives by value, so a handler cannot change it. Here it is named vbCancel,
        /// while AfterLegendEntryAppend uses vbCancelled.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AfterLegendEntryMove([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pobjLegendEntry, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntries pobjLegendEntries, [System.Runtime.InteropServices.In()] int lIndex, [System.Runtime.InteropServices.In()] bool vbCancel);

        /// <summary>
        /// Receives only the entry; the collection and index arrive in AfterLegendEntryRemove
        /// instead.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeforeLegendEntryRemove([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pobjLegendEntry, ref bool pvbCancel);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AfterLegendEntryRemove([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pobjLegendEntry, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntries pobjLegendEntries, [System.Runtime.InteropServices.In()] int lIndex, [System.Runtime.InteropServices.In()] bool vbCancel);

        /// <summary>
        /// shChangeType is a short whose values this interface does not define, so handlers must
        /// not assume a fixed set of codes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeforeLegendEntryChange([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pobjLegendEntry, [System.Runtime.InteropServices.In()] short shChangeType, ref bool pvbCancel);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AfterLegendEntryChange([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pobjLegendEntry, [System.Runtime.InteropServices.In()] short shChangeType, [System.Runtime.InteropServices.In()] bool vbCancel);
        
        /// <summary>
        /// Concerns the legend as a whole, so no entry is passed, only the change code and the
        /// writable flag.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeforeLegendChange([System.Runtime.InteropServices.In()] short shChangeType, ref bool pvbCancel);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AfterLegendChange([System.Runtime.InteropServices.In()] short shChangeType, [System.Runtime.InteropServices.In()] bool vbCancel);
    }
}
