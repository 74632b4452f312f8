Imports System.Reflection
Imports System.Runtime.InteropServices

' General information about the GeoMedia command assembly.
<Assembly: AssemblyTitle("GeoMedia command")>
<Assembly: AssemblyDescription("")>
<Assembly: AssemblyCompany("")>
<Assembly: AssemblyProduct("GeoMedia command")>
<Assembly: AssemblyCopyright("")>

' GeoMedia creates the command through COM by its ProgID.
<Assembly: ComVisible(True)>
<Assembly: Guid("494ff4ac-735c-4084-ab16-2e949e636c06")>

<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
