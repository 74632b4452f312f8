Imports System.Windows.Forms
Imports ObdaRel

Public Class ConnectTests
    <Fact>
    Public Sub AddInRegistersItsCommandOpensTheWizardAndRemovesTheCommand()
        Dim run As New WizardRun()
        ' Single also checks that the Tools bar holds exactly one control.
        Dim tools As VisualStudio.CommandBar = run.Host.Bars.Item("Tools")
        Assert.Equal("ObdaRel.Connect.ObdaRel", tools.Controls.Single().Name)
        Assert.Equal("GeoMedia Command Wizard", tools.Controls.Single().ButtonText)

        ' status starts as Unsupported, so the assertion proves that QueryStatus wrote it through
        ' its by-reference argument.
        Dim status As EnvDTE.vsCommandStatus = EnvDTE.vsCommandStatus.vsCommandStatusUnsupported
        run.Connect.QueryStatus("ObdaRel.Connect.ObdaRel", EnvDTE.vsCommandStatusTextWanted.vsCommandStatusTextWantedNone, status, Nothing)
        Assert.Equal(EnvDTE.vsCommandStatus.vsCommandStatusSupported Or EnvDTE.vsCommandStatus.vsCommandStatusEnabled, status)

        Dim products As String() = Nothing
        ' The script only reads the product list of the opened wizard; run.Handled and
        ' WizardWasOpen are checked afterwards.
        run.Run(Sub(wizard) products = wizard.cboappname.Items.Cast(Of Object)().Select(Function(i) CStr(i)).ToArray())
        Assert.True(run.Handled)
        Assert.True(run.WizardWasOpen)
        Assert.Contains("GeoMedia", products)

        ' Disconnecting must remove both the bar's control and the registered command.
        run.Disconnect()
        Assert.Empty(tools.Controls)
        Assert.Equal(0, run.Host.CommandList.Count)
    End Sub
End Class
