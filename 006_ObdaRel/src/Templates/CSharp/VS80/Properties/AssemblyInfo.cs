using System.Reflection;
using System.Runtime.InteropServices;

// General information about the GeoMedia command assembly.
[assembly: AssemblyTitle("GeoMedia command")]
[assembly: AssemblyDescription("")]
[assembly: AssemblyCompany("")]
[assembly: AssemblyProduct("GeoMedia command")]
[assembly: AssemblyCopyright("")]

// GeoMedia creates the command through COM by its ProgID.
[assembly: ComVisible(true)]
[assembly: Guid("3e188d0a-d25c-4315-ae0d-cccb8674c9ed")]

[assembly: AssemblyVersion("1.0.0.0")]
[assembly: AssemblyFileVersion("1.0.0.0")]
