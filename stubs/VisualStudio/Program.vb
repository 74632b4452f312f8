' Start example: does Visual Studio's part for the ObdaRel add-in and no more. It makes the
' GeoMedia product key exist (as a GeoMedia install would), loads the add-in's Connect, registers
' its command, asks its status, runs it (the wizard opens, modal) and unloads the add-in when the
' wizard has closed.
Imports Microsoft.Win32

Module Program
    Sub Main()
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Pelrenor\GeoMedia").Close()

        Dim host As New Dte()
        Dim dte2 As EnvDTE80.DTE2 = HostObject.Create(Of EnvDTE80.DTE2)(host)
        Dim addIn As EnvDTE.AddIn = HostObject.Create(Of EnvDTE.AddIn)(New AddIn())
        Dim custom As Array = New Object() {}
        Dim connect As New ObdaRel.Connect()

        connect.OnConnection(dte2, Extensibility.ext_ConnectMode.ext_cm_UISetup, addIn, custom)
        Console.WriteLine("Tools bar: " & String.Join(", ", host.Bars.Item("Tools").Controls.ConvertAll(Function(c) c.Name & " (" & c.ButtonText & ")")))

        Dim status As EnvDTE.vsCommandStatus = EnvDTE.vsCommandStatus.vsCommandStatusUnsupported
        connect.QueryStatus("ObdaRel.Connect.ObdaRel", EnvDTE.vsCommandStatusTextWanted.vsCommandStatusTextWantedNone, status, Nothing)
        Console.WriteLine("QueryStatus: " & status.ToString())

        Dim handled As Boolean
        connect.Exec("ObdaRel.Connect.ObdaRel", EnvDTE.vsCommandExecOption.vsCommandExecOptionDoDefault, Nothing, Nothing, handled)
        Console.WriteLine("Exec handled: " & handled)

        connect.OnDisconnection(Extensibility.ext_DisconnectMode.ext_dm_HostShutdown, custom)
        Console.WriteLine("Commands left: " & host.CommandList.Count)
    End Sub
End Module
