' Stand-in for GeoMedia's command installer (InstallAppcmd.exe), which the wizard shells on Finish:
'   InstallAppcmd.exe /s /prod <App> /cmdset <Class> /loc <dir> /dll <dir>
' It records the command where the wizard's edit and delete pages read it back:
'   HKLM SOFTWARE\Pelrenor\<App>\06.01\ApplicationCommands\<Class>, values AppCmdDllPath (/dll) and
'   Location (/loc). /s (silent) is accepted and changes nothing. Exit code 0 on success, 1 on a
'   missing /prod or /cmdset.
Imports Microsoft.Win32

Module Program
    Private ReadOnly Switches As String() = {"/s", "/prod", "/cmdset", "/loc", "/dll"}

    Function Main(ByVal args As String()) As Integer
        Dim values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        ' Each switch but /s takes the one word after it; other words are ignored. Switches are
        ' recognised by name only: Unix paths start with "/" too.
        Dim i As Integer = 0
        While i < args.Length
            Dim arg As String = args(i)
            Dim sw As String = Array.Find(Switches, Function(s) String.Equals(s, arg, StringComparison.OrdinalIgnoreCase))
            If sw IsNot Nothing AndAlso sw <> "/s" AndAlso i + 1 < args.Length Then
                values(sw) = args(i + 1)
                i += 1
            End If
            i += 1
        End While

        Dim app As String = Nothing, cmd As String = Nothing
        If Not values.TryGetValue("/prod", app) OrElse Not values.TryGetValue("/cmdset", cmd) Then
            Console.Error.WriteLine("usage: InstallAppcmd [/s] /prod <App> /cmdset <Class> /loc <dir> /dll <dir>")
            Return 1
        End If

        Using key As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\Pelrenor\" & app & "\06.01\ApplicationCommands\" & cmd)
            Dim dir As String = Nothing
            If values.TryGetValue("/dll", dir) Then key.SetValue("AppCmdDllPath", dir)
            If values.TryGetValue("/loc", dir) Then key.SetValue("Location", dir)
        End Using
        Return 0
    End Function
End Module
