namespace TeldaRio
{
    using System.Runtime.InteropServices;

    // Creatable interface of RubberBandClass, in the form of the generated declarations.
    [ComImport, Guid("536ccb13-1445-474e-beab-b7f3ebf91632"), CoClass(typeof(RubberBandClass))]
    public interface RubberBand : _RubberBand
    {
    }
}
