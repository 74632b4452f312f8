/*
 * Lists three hidden modification kinds numbered from 1: insert is 1, update is 2 and delete is 3,
 * so none has the value zero.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum GModificationTypeConstants
    {
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        gdbInsert = 1,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        gdbUpdate = 2,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        gdbDelete = 3,
    }

}
