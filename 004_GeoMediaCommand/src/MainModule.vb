''' <summary>
''' The command's main module: it holds the GeoMedia application object that CHARTSDATA.Initialize
''' stores and every file reads (late-bound, as the files call it).
''' </summary>
Public Module MainModule
    Public gobjGeoApp As Object
End Module
