Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports ObdaRel

Public Class WizardFinishTests
    ''' <summary>
    ''' Each installed command is a subkey of this path under LocalMachine; the trailing backslash
    ''' lets a command name be appended directly.
    ''' </summary>
    Private Const Commands As String = "SOFTWARE\Pelrenor\GeoMedia\06.01\ApplicationCommands\"

    Private Shared Function NewFolder() As String
        ' A unique folder for each test, so generated projects never collide.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "fin" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    Private Shared Sub Check(ByVal box As CheckBox)
        ' Setting CheckState instead of clicking leaves the box checked whatever its earlier
        ' state.
        box.CheckState = CheckState.Checked
    End Sub

    ' The first line inside a 'WIZARD <key> block of a generated file.
    Private Shared Function BlockLine(ByVal file As String, ByVal key As String) As String
        Dim lines As String() = IO.File.ReadAllLines(file)
        ' Both the VB marker and the C# // marker are matched, so one helper reads generated files
        ' in either language.
        Dim i As Integer = Array.FindIndex(lines, Function(l) l.Trim() = "'WIZARD " & key OrElse l.Trim() = "//WIZARD " & key)
        ' Tests look at whether this line starts with a comment marker, which shows whether the
        ' wizard left the block commented or uncommented it.
        Return lines(i + 1).Trim()
    End Function

    ' Finish starts the installer without waiting for it: wait for the command's key.
    Private Shared Function Installed(ByVal name As String) As RegistryKey
        ' Up to 100 tries, 200 ms apart, about 20 seconds in all; the caller must close the key it
        ' gets back.
        For tries As Integer = 1 To 100
            Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey(Commands & name)
            ' A key counts as installed only once its Location value is present.
            If key IsNot Nothing AndAlso key.GetValue("Location") IsNot Nothing Then Return key
            Threading.Thread.Sleep(200)
        Next
        Return Nothing
    End Function

    Private Shared Sub Intro(ByVal w As frmCmdWizard, ByVal vb As Boolean, ByVal root As String, ByVal proj As String, ByVal cmd As String)
        ' vb picks the VB project option, otherwise optVCProject, which the C# test uses to get a
        ' .cs command.
        If vb Then w.optVBProject.PerformClick() Else w.optVCProject.PerformClick()
        w.optCreateProject.PerformClick()
        w.cmdIntroNext.PerformClick()
        w.dirProjLoc.Path = root
        w.txtProjName.Text = proj
        ' The subfolder takes the project's name, so the project lands in root\proj, where the
        ' tests look for it.
        w.txtNewSubDirName.Text = proj
        w.cmdProjNext.PerformClick()
        w.txtCmdName.Text = cmd
        w.txtCmdDescription.Text = cmd & " description"
        w.txtCmdToolTip.Text = cmd & " tooltip"
        ' Leaves the wizard on the bitmap page, which each caller handles next.
        w.cmdCmdNameNext.PerformClick()
    End Sub

    ' A modal command with no form, no bitmaps and one enabling condition.
    Private Shared Sub CreateModal(ByVal w As frmCmdWizard, ByVal vb As Boolean, ByVal root As String, ByVal proj As String, ByVal cmd As String)
        Intro(w, vb, root, proj, cmd)
        w.optNoBMP.PerformClick()
        w.cmdAddBMPNext.PerformClick()
        w.optComClassModal.PerformClick()
        w.cmdComClassNext.PerformClick()
        ' With chkNoForm checked, no form files may be generated; the C# test checks for that with
        ' frm*.
        Check(w.chkNoForm)
        w.cmdFrmNameNext.PerformClick()
        Check(w.chkGeoWorkSpaceIsOpen)
        w.cmdEnablingConditionsNext.PerformClick()
        ' Finish also starts the installer without waiting, so callers use Installed before they
        ' read the registry.
        w.cmdFinishFinish.PerformClick()
    End Sub

    ' A VB modeless selection command with four custom bitmaps, listening to the active map view
    ' only (ListenerMask 2).
    Private Shared Sub CreateListener(ByVal w As frmCmdWizard, ByVal root As String, ByVal proj As String, ByVal cmd As String)
        Intro(w, True, root, proj, cmd)
        w.optCustomBMP.PerformClick()
        w.cmdAddBMPNext.PerformClick()
        For Each box As TextBox In {w.txtLCCustomBMPName, w.txtLMCustomBMPName, w.txtSCCustomBMPName, w.txtSMCustomBMPName}
            ' Each file is named after two letters of its text box's name: txtLCCustomBMPName
            ' gives LC.bmp in root.
            box.Text = Path.Combine(root, box.Name.Substring(3, 2) & ".bmp")
            ' Those two letters end each file's content, so the four bitmaps differ and
            ' EditTwiceKeepsTheCustomBitmaps can compare them byte for byte.
            File.WriteAllBytes(box.Text, {66, 77, CByte(AscW(box.Name(3))), CByte(AscW(box.Name(4)))})
        Next
        w.cmdCustomBMPNext.PerformClick()
        w.optComClassModeless.PerformClick()
        w.cmdComClassNext.PerformClick()
        ' Screen-centred placement, which the generated class shows as an uncommented
        ' CenterOnScreen block.
        w.OptScreenCentered.PerformClick()
        w.cmdFrmNameNext.PerformClick()
        Check(w.chkModelessMapViewListener)
        w.cmdModelessNext.PerformClick()
        w.optListenToActiveMapView.PerformClick()
        ' Unchecked explicitly so the result does not depend on the box's default.
        w.chkTellMeAboutNewViews.CheckState = CheckState.Unchecked
        w.cmdListenerNext.PerformClick()
        w.optSelection.PerformClick()
        w.cmdCommandTypeNext.PerformClick()
        Check(w.chkMapviewIsActive)
        Check(w.chkGeoWorkSpaceIsOpen)
        w.cmdEnablingConditionsNext.PerformClick()
        w.cmdFinishFinish.PerformClick()
    End Sub

    ' Opens a registered command for edit, as the intro page's Edit option does.
    Private Shared Sub OpenEdit(ByVal w As frmCmdWizard, ByVal cmd As String)
        w.optVBProject.PerformClick()
        w.optEditCommand.PerformClick()
        w.cmdIntroNext.PerformClick()
        ' OnDropDown is protected, so it is invoked by reflection; the tests raise it before they
        ' read or select the command list.
        GetType(ComboBox).GetMethod("OnDropDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(w.cboCmdName, New Object() {EventArgs.Empty})
        ' IndexOf gives -1 if cmd is not listed, and setting SelectedIndex to -1 leaves nothing
        ' selected.
        w.cboCmdName.SelectedIndex = w.cboCmdName.Items.IndexOf(cmd)
    End Sub

    ' Creates the command of CreateListener in a new folder, which it returns, and waits for its
    ' installation.
    Private Shared Function CreateInstalledListener(ByVal proj As String, ByVal cmd As String) As String
        Dim root As String = NewFolder()
        ' Any message box raised while the command is created is answered No.
        Dim create As New WizardRun() With {.Answer = DialogResult.No}
        create.Run(Sub(w) CreateListener(w, root, proj, cmd))
        ' Only the key's presence matters, so it is closed at once.
        Installed(cmd).Close()
        Return root
    End Function

    ' Edits the listener command of CreateListener and presses Finish without changing a thing.
    Private Shared Sub EditListenerUnchanged(ByVal cmd As String)
        Dim run As New WizardRun() With {.Answer = DialogResult.No}
        ' Each Next click passes one page with the values the wizard read back, so Finish rewrites
        ' the command from its stored settings alone.
        run.Run(Sub(w)
                    OpenEdit(w, cmd)
                    w.cmdCmdNameNext.PerformClick()
                    w.cmdAddBMPNext.PerformClick()
                    w.cmdCustomBMPNext.PerformClick()
                    w.cmdListenerNext.PerformClick()
                    w.cmdCommandTypeNext.PerformClick()
                    w.cmdEnablingConditionsNext.PerformClick()
                    ' The listed pages must lead straight to the finish page; one more or one
                    ' fewer page in edit mode fails here.
                    Assert.True(w.fraFinish.Visible)
                    w.cmdFinishFinish.PerformClick()
                End Sub)
    End Sub

    <Fact>
    Public Sub FinishCreatesAVbModelessListenerCommand()
        Dim root As String = NewFolder()
        Dim run As New WizardRun() With {.Answer = DialogResult.No}
        run.Run(Sub(w) CreateListener(w, root, "ChartProj", "ChartCmd"))
        Dim dir As String = Path.Combine(root, "ChartProj")
        ' Only the _lc and _sm bitmaps are checked here; EditTwiceKeepsTheCustomBitmaps compares
        ' all four.
        For Each f As String In {"ChartProj.vbproj", "ChartCmd.vb", "modChartCmd.vb", "frmChartCmd.vb", "frmChartCmd.Designer.vb", "frmChartCmd.resx", "ChartCmd.txt", "bin/ChartCmd.ini", "bin/ChartCmd.xml", "bin/ChartCmd_lc.bmp", "bin/ChartCmd_sm.bmp", "bin/Axevent_ocx.dll"}
            Assert.True(File.Exists(Path.Combine(dir, f)), f)
        Next
        Dim cls As String = Path.Combine(dir, "ChartCmd.vb")
        Assert.Contains("ProgId(""ChartProj.ChartCmd"")", File.ReadAllText(cls))
        ' Options chosen in the wizard have their block uncommented, so the first line has no
        ' leading quote; CenterOnApp and CustomEnablingRequirements, not chosen, stay commented.
        Assert.False(BlockLine(cls, "Modeless").StartsWith("'"))
        Assert.False(BlockLine(cls, "MapViewListener").StartsWith("'"))
        Assert.False(BlockLine(cls, "CenterOnScreen").StartsWith("'"))
        Assert.True(BlockLine(cls, "CenterOnApp").StartsWith("'"))
        Assert.True(BlockLine(cls, "CustomEnablingRequirements").StartsWith("'"))
        Assert.Contains("<AssemblyName>ChartCmd</AssemblyName>", File.ReadAllText(Path.Combine(dir, "ChartProj.vbproj")))
        Dim ini As String() = File.ReadAllLines(Path.Combine(dir, "bin", "ChartCmd.ini"))
        Assert.Contains("ProgID=ChartProj.ChartCmd", ini)
        ' EnableMask is the sum of the two checked conditions' flags.
        Assert.Contains("EnableMask=" & (cwConsts.mwMapViewIsActive + cwConsts.mwGeoWorkSpaceIsOpen), ini)
        Assert.Contains("IsModal=0", ini)
        Assert.Contains("<ModelessCommandPriority>SelectionCommand</ModelessCommandPriority>", File.ReadAllText(Path.Combine(dir, "bin", "ChartCmd.xml")))
        Using key As RegistryKey = Installed("ChartCmd")
            ' The registry holds backslash paths, so the forward slashes of the temp path are
            ' converted before comparing.
            Assert.Equal(dir.Replace("/", "\") & "\bin", CStr(key.GetValue("AppCmdDllPath")))
            Assert.Equal(dir.Replace("/", "\") & "\bin", CStr(key.GetValue("Location")))
        End Using
        ' Removing the key keeps later tests from finding this command.
        Registry.LocalMachine.DeleteSubKey(Commands & "ChartCmd")
    End Sub

    <Fact>
    Public Sub FinishCreatesACSharpModalCommandWithoutForm()
        Dim root As String = NewFolder()
        Dim run As New WizardRun() With {.Answer = DialogResult.No}
        run.Run(Sub(w) CreateModal(w, False, root, "CsProj", "CsCmd"))
        Dim dir As String = Path.Combine(root, "CsProj")
        For Each f As String In {"CsProj.csproj", "CsCmd.cs", "CsCmd.txt", "bin/CsCmd.ini", "bin/CsCmd.xml"}
            Assert.True(File.Exists(Path.Combine(dir, f)), f)
        Next
        ' No form was asked for, so no file starting with frm may exist.
        Assert.Empty(Directory.GetFiles(dir, "frm*"))
        Dim cls As String = Path.Combine(dir, "CsCmd.cs")
        ' The C# class uses // markers, and its Modeless block stays commented for a modal
        ' command.
        Assert.True(BlockLine(cls, "Modeless").StartsWith("//"))
        Assert.Contains("IsModal=1", File.ReadAllLines(Path.Combine(dir, "bin", "CsCmd.ini")))
        ' A command with no listener gets the NotAMapViewListener priority.
        Assert.Contains("<ModelessCommandPriority>NotAMapViewListener</ModelessCommandPriority>", File.ReadAllText(Path.Combine(dir, "bin", "CsCmd.xml")))
        Installed("CsCmd").Close()
        Registry.LocalMachine.DeleteSubKey(Commands & "CsCmd")
    End Sub

    <Fact>
    Public Sub UncommentDropsOnlyTheMarkerOfACSharpLine()
        ' Uncomment works on the shared gFileArray, so the test sets it directly; the //WIZARD and
        ' //ENDWIZARD marker lines must stay as they are.
        cwMain.gFileArray = {"//WIZARD Modeless", "        //mbIsDone = false;", "//x = 1;", "//ENDWIZARD"}
        cwMain.Uncomment("Modeless", "CsCmd.cs")
        ' Indentation before // survives: only the two marker characters are removed from each
        ' line inside the block.
        Assert.Equal({"//WIZARD Modeless", "        mbIsDone = false;", "x = 1;", "//ENDWIZARD"}, cwMain.gFileArray)
    End Sub

    <Fact>
    Public Sub EditWritesTheNewDescriptionAndTooltip()
        ' Lower-case names: Mono's registry gives key names back in lower case.
        Dim root As String = NewFolder()
        Dim create As New WizardRun() With {.Answer = DialogResult.No}
        create.Run(Sub(w) CreateModal(w, True, root, "editproj", "editcmd"))
        ' Edit lists only registered commands, so the install started by creation must finish
        ' first.
        Installed("editcmd").Close()
        Dim edit As New WizardRun() With {.Answer = DialogResult.No}
        edit.Run(Sub(w)
                     OpenEdit(w, "editcmd")
                     Assert.Equal("editcmd description", w.txtCmdDescription.Text)
                     w.txtCmdDescription.Text = "Edited description"
                     w.txtCmdToolTip.Text = "Edited tooltip"
                     w.cmdCmdNameNext.PerformClick()
                     w.cmdAddBMPNext.PerformClick()
                     ' For this modal command without bitmaps, the bitmap page leads straight to
                     ' the enabling conditions page in edit mode.
                     w.cmdEnablingConditionsNext.PerformClick()
                     Assert.True(w.fraFinish.Visible)
                     w.cmdFinishFinish.PerformClick()
                 End Sub)
        Dim dir As String = Path.Combine(root, "editproj")
        Assert.Contains("Description=Edited description", File.ReadAllLines(Path.Combine(dir, "bin", "editcmd.ini")))
        Assert.Contains("ToolTip=Edited tooltip", File.ReadAllLines(Path.Combine(dir, "bin", "editcmd.ini")))
        Assert.Contains("<Description>Edited description</Description>", File.ReadAllText(Path.Combine(dir, "bin", "editcmd.xml")))
        ' The new description must also reach the generated class, not just the .ini and .xml
        ' files.
        Assert.Contains("Edited description", File.ReadAllText(Path.Combine(dir, "editcmd.vb")))
        Dim reopened As String = Nothing
        ' A third run, with default answers, checks that the new tooltip is read back when the
        ' command is reopened.
        Dim again As New WizardRun()
        again.Run(Sub(w)
                      OpenEdit(w, "editcmd")
                      reopened = w.txtCmdToolTip.Text
                  End Sub)
        Assert.Equal("Edited tooltip", reopened)
        Registry.LocalMachine.DeleteSubKey(Commands & "editcmd")
    End Sub

    <Fact>
    Public Sub EditTwiceKeepsTheCustomBitmaps()
        Dim root As String = CreateInstalledListener("keptbmpproj", "keptbmpcmd")
        ' Two edits in a row, so the bitmaps must survive both a first rewrite and a rewrite of
        ' files already rewritten.
        EditListenerUnchanged("keptbmpcmd")
        EditListenerUnchanged("keptbmpcmd")
        For Each size As String In {"lc", "lm", "sc", "sm"}
            ' Each bitmap in bin must still equal, byte for byte, the source file that
            ' CreateListener wrote into root.
            Assert.Equal(File.ReadAllBytes(Path.Combine(root, size.ToUpper() & ".bmp")), File.ReadAllBytes(Path.Combine(root, "keptbmpproj", "bin", "keptbmpcmd_" & size & ".bmp")))
        Next
        Registry.LocalMachine.DeleteSubKey(Commands & "keptbmpcmd")
    End Sub

    <Fact>
    Public Sub EditKeepsTheListenerMask()
        Dim root As String = CreateInstalledListener("maskproj", "maskcmd")
        Dim bin As String = Path.Combine(root, "maskproj", "bin")
        ' mwListenToActiveMapView is the mask 2 chosen by optListenToActiveMapView; it must
        ' survive an unchanged edit in both the .ini and the .xml.
        Assert.Contains("ListenerMask=" & cwConsts.mwListenToActiveMapView, File.ReadAllLines(Path.Combine(bin, "maskcmd.ini")))
        EditListenerUnchanged("maskcmd")
        Assert.Contains("ListenerMask=" & cwConsts.mwListenToActiveMapView, File.ReadAllLines(Path.Combine(bin, "maskcmd.ini")))
        Assert.Contains("<ModelessListenerMask>" & cwConsts.mwListenToActiveMapView & "</ModelessListenerMask>", File.ReadAllText(Path.Combine(bin, "maskcmd.xml")))
        Registry.LocalMachine.DeleteSubKey(Commands & "maskcmd")
    End Sub
End Class
