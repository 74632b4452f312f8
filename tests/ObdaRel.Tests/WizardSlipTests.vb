Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports ObdaRel

' The slips mended in the wizard: each of these failed before its mend.
Public Class WizardSlipTests
    <Fact>
    Public Sub IntroPageGivesFocusToNext()
        ' Set inside the script and read only after Run has returned.
        Dim focused As Boolean
        Dim run As New WizardRun()
        run.Run(Sub(w)
                    ' Xvfb has no window manager to activate the window: raise Activated as one would.
                    GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(w, New Object() {EventArgs.Empty})
                    ' Checked straight after Activated is raised, so this sees the focus left by
                    ' the form's own Activated handling.
                    focused = w.ActiveControl Is w.cmdIntroNext
                End Sub)
        Assert.True(focused)
    End Sub

    <Fact>
    Public Sub CustomBitmapBoxesKeepTheirFullPaths()
        ' A fresh folder under the temp path for each run keeps the files of separate runs apart.
        Dim root As String = Path.Combine(Path.GetTempPath(), "bmp" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(root)
        Dim kept As New List(Of String)
        Dim run As New WizardRun()
        run.Run(Sub(w)
                    ' Takes a new VB project through the project and command pages to the custom
                    ' bitmap page.
                    w.optVBProject.PerformClick()
                    w.optCreateProject.PerformClick()
                    w.cmdIntroNext.PerformClick()
                    w.dirProjLoc.Path = root
                    w.txtProjName.Text = "BmpProj"
                    w.cmdProjNext.PerformClick()
                    w.txtCmdName.Text = "BmpCmd"
                    w.txtCmdDescription.Text = "Bitmaps"
                    w.txtCmdToolTip.Text = "Bmp"
                    w.cmdCmdNameNext.PerformClick()
                    w.optCustomBMP.PerformClick()
                    w.cmdAddBMPNext.PerformClick()
                    Dim boxes As TextBox() = {w.txtLCCustomBMPName, w.txtLMCustomBMPName, w.txtSCCustomBMPName, w.txtSMCustomBMPName}
                    For Each box As TextBox In boxes
                        box.Text = Path.Combine(root, box.Name & ".bmp")
                        ' Each box must name a file that exists, so a two-byte file is written at
                        ' every path before the box is checked.
                        File.WriteAllBytes(box.Text, {66, 77})
                        ' Leaving a box checks it, as the user tabbing out of it does.
                        w.GetType().GetMethod(box.Name & "_Leave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(w, New Object() {box, EventArgs.Empty})
                    Next
                    ' Run.Messages must stay empty, so neither the Leave checks nor this Next may
                    ' raise a message box.
                    w.cmdCustomBMPNext.PerformClick()
                    ' The texts are read after Next, so any rewrite of a box's text by Leave or
                    ' Next shows up in the comparison below.
                    kept.AddRange(boxes.Select(Function(b) b.Text))
                End Sub)
        Assert.Empty(run.Messages)
        Assert.Equal({"txtLCCustomBMPName", "txtLMCustomBMPName", "txtSCCustomBMPName", "txtSMCustomBMPName"}.Select(Function(n) Path.Combine(root, n & ".bmp")), kept)
        ' Typed as Object, so the SM members below are read late-bound.
        Dim bitmaps As Object = run.Connect.BitmapMgr
        ' The manager keeps the bare file name, separate from its folder.
        Assert.Equal("txtSMCustomBMPName.bmp", CStr(bitmaps.SMBMPFilename))
        ' The stored location uses backslashes, and they are turned into forward slashes so the
        ' combined path resolves where '/' is the separator.
        Assert.True(File.Exists(Path.Combine(CStr(bitmaps.SMBitmapLocation).Replace("\", "/"), CStr(bitmaps.SMBMPFilename))))
    End Sub

    <Fact>
    Public Sub ReopenedListenerCommandKeepsItsCommandType()
        ' A modeless selection command as the wizard's Finish records it (GeneralMgrClass's .xml).
        Dim root As String = Path.Combine(Path.GetTempPath(), "lst" & Guid.NewGuid().ToString("N"))
        ' Its bin folder is the one AppCmdDllPath names below.
        Directory.CreateDirectory(Path.Combine(root, "bin"))
        File.WriteAllText(Path.Combine(root, "lstproj.vbproj"), "<Project />")
        ' The XML file name, the ProgID's last part and the registry key name are all lstcmd.
        ' ModelessCommandPriority carries the selection type that the last assert expects back.
        File.WriteAllText(Path.Combine(root, "lstcmd.xml"), "<Command><ProgID>lstproj.lstcmd</ProgID><Description>Listens</Description><Tooltip>Lst</Tooltip>" &
                          "<EnableMask>0</EnableMask><IsModal>0</IsModal><ModelessCommandPriority>SelectionCommand</ModelessCommandPriority><ModelessListenerMask>2</ModelessListenerMask></Command>")
        ' The registry values are given in backslash form, as Windows paths.
        Dim location As String = root.Replace("/", "\")
        Using key As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\Pelrenor\GeoMedia\06.01\ApplicationCommands\lstcmd")
            key.SetValue("AppCmdDllPath", location & "\bin")
            key.SetValue("Location", location)
            ' Flushed so the values are written before the wizard reads the command list.
            key.Flush()
        End Using
        Dim run As New WizardRun()
        run.Run(Sub(w)
                    w.optVBProject.PerformClick()
                    w.optEditCommand.PerformClick()
                    w.cmdIntroNext.PerformClick()
                    ' Raises DropDown as a user opening the list would, before the item is chosen.
                    GetType(ComboBox).GetMethod("OnDropDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(w.cboCmdName, New Object() {EventArgs.Empty})
                    ' If lstcmd is not listed, IndexOf gives -1 and the selection clears, so the
                    ' test fails on its assertion instead of throwing here.
                    w.cboCmdName.SelectedIndex = w.cboCmdName.Items.IndexOf("lstcmd")
                End Sub)
        Registry.LocalMachine.DeleteSubKey("SOFTWARE\Pelrenor\GeoMedia\06.01\ApplicationCommands\lstcmd")
        Assert.Empty(run.Messages)
        ' Both sides are compared as Integer, so the enum types need not match.
        Assert.Equal(CInt(cwConsts.mwSelectionCommand), CInt(run.Connect.GenMgr.ViewListenerCommandType))
    End Sub
End Class
