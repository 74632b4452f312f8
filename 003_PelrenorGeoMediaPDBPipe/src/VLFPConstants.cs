/*
 * Groups two int constants, gmvlfpInclusion as 1 and gmvlfpExclusion as 2, in an abstract class
 * that is never instantiated.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System.Runtime.InteropServices;
    
    
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FHidden)))]
    public abstract class VLFPConstants {
        public const int gmvlfpInclusion = 1;
        
        public const int gmvlfpExclusion = 2;
    }
}
