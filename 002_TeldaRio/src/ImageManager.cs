namespace TeldaRio
{
    using System.Runtime.InteropServices;

    // Creatable interface of ImageManagerClass, in the form of the generated declarations.
    [ComImport, Guid("fcc20a66-837f-4b91-a889-c241c7155e06"), CoClass(typeof(ImageManagerClass))]
    public interface ImageManager : _ImageManager
    {
    }
}
