Option Strict Off
Option Explicit On

Module MainModule
    ' The GeoMedia application object handed to the command's Initialize.
    Public gobjGeoApp As Object
End Module
