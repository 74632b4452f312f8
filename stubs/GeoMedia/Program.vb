' Start example: does GeoMedia's part for the chart command SIGTFC.CHARTSDATA and no more. It opens
' the workspace named on the command line (default: ComarquesCat.gws next to this program), creates
' the command by its ProgID, calls Initialize, CanEnable and Activate (the form opens, modal), then
' prints the legend entries that the map view holds and calls Terminate, as GeoMedia does.
Module Program
    Function Main(ByVal args As String()) As Integer
        Dim workspace As String = If(args.Length > 0, args(0), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ComarquesCat.gws"))
        Dim app As GeoMediaApplication = GeoMediaApplication.Open(workspace)
        Console.WriteLine("Workspace: " & app.Document.Name & " (" & app.Document.ConnectionList.Count & " connection)")

        Dim command As Object = CreateObject("SIGTFC.CHARTSDATA")
        command.Initialize(app, Nothing)
        Console.WriteLine("CanEnable: " & command.CanEnable())
        command.Activate()

        Console.WriteLine("Legend entries (" & app.MapView.Entries.Count & "):")
        For Each entry As GMLegendEntry In app.MapView.Entries
            Console.WriteLine("  " & entry.Describe())
        Next
        Console.WriteLine("View: " & app.MapView.View & ", display scale " & app.MapView.DisplayScale)
        Console.WriteLine("View operations: " & String.Join(", ", app.MapView.Operations.Distinct()))
        Try
            command.Terminate()
            Console.WriteLine("Terminate: done")
        Catch ex As Exception
            Console.WriteLine("Terminate: " & ex.GetType().Name & ": " & ex.Message)
        End Try
        app.Close()
        Return 0
    End Function
End Module
