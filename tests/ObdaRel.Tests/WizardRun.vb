Imports System.Collections.Generic
Imports System.Reflection
Imports System.Windows.Forms
Imports ObdaRel
Imports VisualStudio

' Runs the wizard as the Visual Studio stand-in does (Connect.OnConnection, Exec, OnDisconnection)
' and drives it from window timers: a script runs on the open wizard, and every message box that
' appears meanwhile is recorded and answered with Answer.
Friend Class WizardRun
    Public ReadOnly Host As New Dte()
    Public ReadOnly Connect As New Connect()
    ''' <summary>
    ''' Holds the text of each visible message box the answerer timer finds, in the order found. It
    ''' is never cleared, so a second Run on the same instance adds to what the first one left.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' Every message box found gets this result. It stays Yes unless a test sets it before calling
    ''' Run.
    ''' </summary>
    Public Answer As DialogResult = DialogResult.Yes
    ''' <summary>
    ''' Passed ByRef to Exec, so after Run it holds whatever value the add-in leaves there.
    ''' </summary>
    Public Handled As Boolean
    Public WizardWasOpen As Boolean

    Public Sub New()
        ' CreateSubKey opens the key if it already exists, so this only makes sure the key is
        ' there before the add-in connects.
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Pelrenor\GeoMedia").Close()
        Dim custom As Array = New Object() {}
        Connect.OnConnection(HostObject.Create(Of EnvDTE80.DTE2)(Host), Extensibility.ext_ConnectMode.ext_cm_UISetup, HostObject.Create(Of EnvDTE.AddIn)(New VisualStudio.AddIn()), custom)
    End Sub

    Public Sub Run(ByVal script As Action(Of frmCmdWizard))
        Dim failure As Exception = Nothing
        ' Polls every 50 ms. OpenForms is copied into a new list first because answering a box
        ' closes that form, and the collection would otherwise change during the loop.
        Dim answerer As New Timer With {.Interval = 50}
        AddHandler answerer.Tick, Sub()
                                      For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                                          If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                              ' The box's text is read from a non-public field
                                              ' found by name through reflection.
                                              Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                              ' Setting DialogResult on a form shown modally ends
                                              ' its ShowDialog, so the add-in's message box call
                                              ' returns Answer.
                                              f.DialogResult = Answer
                                          End If
                                      Next
                                  End Sub
        Dim starter As New Timer With {.Interval = 100}
        AddHandler starter.Tick, Sub()
                                     ' Stopping the timer first means the script runs only once,
                                     ' even if it pumps messages that would let this timer tick
                                     ' again.
                                     starter.Stop()
                                     ' The script gets Nothing if no wizard is open; WizardWasOpen
                                     ' lets a test tell that case apart.
                                     Dim wizard As frmCmdWizard = Application.OpenForms.OfType(Of frmCmdWizard)().FirstOrDefault()
                                     WizardWasOpen = wizard IsNot Nothing AndAlso wizard.Visible
                                     Try
                                         script(wizard)
                                     Catch ex As Exception
                                         ' The exception is kept instead of being thrown out of
                                         ' the tick handler, and Run rethrows it as the inner
                                         ' exception once Exec returns.
                                         failure = ex
                                     End Try
                                     ' Closing the wizard is what lets Exec return. If the script
                                     ' already closed it, this step is skipped.
                                     If wizard IsNot Nothing AndAlso wizard.Visible Then wizard.Close()
                                 End Sub
        ' Both timers start before Exec because they tick only inside the message loop running
        ' during Exec.
        answerer.Start()
        starter.Start()
        Connect.Exec("ObdaRel.Connect.ObdaRel", EnvDTE.vsCommandExecOption.vsCommandExecOptionDoDefault, Nothing, Nothing, Handled)
        answerer.Stop()
        starter.Stop()
        If failure IsNot Nothing Then Throw New Exception("Wizard script failed", failure)
    End Sub

    ' A text of the wizard's string table (ObdaRel.StringTable.txt), as its LoadResString calls give it.
    Public Shared Function Text(ByVal id As Integer) As String
        Using reader As New IO.StreamReader(GetType(Connect).Assembly.GetManifestResourceStream("ObdaRel.StringTable.txt"))
            Dim line As String = reader.ReadLine()
            ' The tab in the prefix keeps id 1 from matching a line for 12. The id must be in the
            ' table, because reading past the end gives Nothing.
            Do Until line.StartsWith(id & vbTab)
                line = reader.ReadLine()
            Loop
            ' For example, the line "5<tab>Open\nfile" gives "Open", CRLF, "file": only the text
            ' after the first tab is kept, and each literal backslash-n becomes CRLF.
            Return line.Substring(line.IndexOf(vbTab) + 1).Replace("\n", vbCrLf)
        End Using
    End Function

    Public Sub Disconnect()
        Connect.OnDisconnection(Extensibility.ext_DisconnectMode.ext_dm_HostShutdown, New Object() {})
    End Sub
End Class
