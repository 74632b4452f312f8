Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports ObdaRel

Public Class WizardPageTests
    Private Shared Function NewFolder() As String
        ' A unique folder for each test, so the folders the wizard makes never collide.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "wiz" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ' Intro page: a new VB project, then the project page with the given folder and names.
    Private Shared Sub ToProjectPage(ByVal w As frmCmdWizard, ByVal root As String, ByVal projName As String, ByVal subDir As String)
        w.optVBProject.PerformClick()
        w.optCreateProject.PerformClick()
        w.cmdIntroNext.PerformClick()
        w.dirProjLoc.Path = root
        w.txtProjName.Text = projName
        ' The subfolder name may be empty; the command and bitmap tests use that and so create
        ' nothing beside root.
        w.txtNewSubDirName.Text = subDir
    End Sub

    <Fact>
    Public Sub CancelRemovesTheFolderTheWizardMade()
        Dim root As String = NewFolder()
        Dim made As Boolean
        Dim run As New WizardRun()
        run.Run(Sub(w)
                    ToProjectPage(w, root, "ChartProj", "NewFolder")
                    w.cmdProjNext.PerformClick()
                    ' Recorded inside the script because Next has already made the subfolder with
                    ' its bin folder before the command page shows.
                    made = Directory.Exists(Path.Combine(root, "NewFolder", "bin"))
                    Assert.True(w.fraCmdName.Visible)
                    ' Cancel on the command page must close the wizard and delete the folder it
                    ' made.
                    w.cmdCmdNameCancel.PerformClick()
                    Assert.False(w.Visible)
                End Sub)
        Assert.True(made)
        Assert.False(Directory.Exists(Path.Combine(root, "NewFolder")))
    End Sub

    <Fact>
    Public Sub EscapeCancelsTheWizardToo()
        Dim root As String = NewFolder()
        Dim run As New WizardRun()
        run.Run(Sub(w)
                    ToProjectPage(w, root, "ChartProj", "EscFolder")
                    w.cmdProjNext.PerformClick()
                    ' Character 27 is Escape; OnKeyPress is protected, so it is invoked by
                    ' reflection on the wizard form itself.
                    GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(w, New Object() {New KeyPressEventArgs(ChrW(27))})
                    Assert.False(w.Visible)
                End Sub)
        ' Escape must clean up the way Cancel does and remove the new subfolder.
        Assert.False(Directory.Exists(Path.Combine(root, "EscFolder")))
    End Sub

    <Fact>
    Public Sub ProjectPageRefusesAnEmptyNameAndABadFolderName()
        Dim root As String = NewFolder()
        Dim run As New WizardRun()
        run.Run(Sub(w)
                    ' First empty names, which must give one message and keep the page; then a
                    ' colon in the subfolder name must give a second.
                    ToProjectPage(w, root, "", "")
                    w.cmdProjNext.PerformClick()
                    ToProjectPage(w, root, "ChartProj", "a:b")
                    w.cmdProjNext.PerformClick()
                    ' After both refusals the project page is still shown.
                    Assert.True(w.fraProjName.Visible)
                End Sub)
        ' Exactly two boxes: text 64 for the empty names, then texts 66 and 187 joined by CrLf for
        ' the bad folder name.
        Assert.Equal({WizardRun.Text(64), WizardRun.Text(66) & vbCrLf & WizardRun.Text(187)}, run.Messages)
    End Sub

    <Fact>
    Public Sub CommandPageRefusesANameThatIsNoProgID()
        Dim root As String = NewFolder()
        Dim run As New WizardRun()
        run.Run(Sub(w)
                    ToProjectPage(w, root, "ChartProj", "")
                    w.cmdProjNext.PerformClick()
                    ' A name with a space cannot serve as a ProgID, so Next must refuse it.
                    w.txtCmdName.Text = "My Chart"
                    w.txtCmdDescription.Text = "Draws charts"
                    w.txtCmdToolTip.Text = "Charts"
                    w.cmdCmdNameNext.PerformClick()
                    Assert.True(w.fraCmdName.Visible)
                End Sub)
        ' Only text 30 appears, so the description and tooltip caused no messages.
        Assert.Equal({WizardRun.Text(30)}, run.Messages)
    End Sub

    <Fact>
    Public Sub CustomBitmapPageRefusesAFileThatDoesNotExist()
        Dim root As String = NewFolder()
        Dim run As New WizardRun()
        run.Run(Sub(w)
                    ToProjectPage(w, root, "ChartProj", "")
                    w.cmdProjNext.PerformClick()
                    w.txtCmdName.Text = "Chart"
                    w.txtCmdDescription.Text = "Draws charts"
                    w.txtCmdToolTip.Text = "Charts"
                    w.cmdCmdNameNext.PerformClick()
                    w.optCustomBMP.PerformClick()
                    w.cmdAddBMPNext.PerformClick()
                    ' The large colour box gets a path to a file that was never written.
                    w.txtLCCustomBMPName.Text = Path.Combine(root, "missing.bmp")
                    w.cmdCustomBMPNext.PerformClick()
                    Assert.True(w.fraCustomBMP.Visible)
                    ' The refused path is also cleared from its box.
                    Assert.Equal("", w.txtLCCustomBMPName.Text)
                End Sub)
        Assert.Equal({WizardRun.Text(198)}, run.Messages)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheRegisteredCommand()
        ' A command as the installer records it: its bin folder, and beside it the project and the xml.
        ' Mono's registry gives key names back in lower case, and File.Exists is case-sensitive here.
        Dim root As String = NewFolder()
        Directory.CreateDirectory(Path.Combine(root, "bin"))
        ' The installer stores backslash paths, so the temp path is converted before it goes into
        ' the key.
        Dim location As String = root.Replace("/", "\")
        File.WriteAllText(Path.Combine(root, "delproj.vbproj"), "<Project />")
        ' The description the delete page shows, Deletes, comes from this xml, as the script
        ' asserts.
        File.WriteAllText(Path.Combine(root, "delcmd.xml"), "<Command><ProgID>delproj.delcmd</ProgID><Description>Deletes</Description><Tooltip>Del</Tooltip></Command>")
        Dim keyName As String = "SOFTWARE\Pelrenor\GeoMedia\06.01\ApplicationCommands\delcmd"
        Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(keyName)
            key.SetValue("AppCmdDllPath", location & "\bin")
            key.SetValue("Location", location)
            ' Flushing makes the key visible before the wizard reads the registry.
            key.Flush()
        End Using
        Dim listed As String() = Nothing
        Dim run As New WizardRun()
        run.Run(Sub(w)
                    w.optVBProject.PerformClick()
                    w.optDeleteCommand.PerformClick()
                    w.cmdIntroNext.PerformClick()
                    GetType(ComboBox).GetMethod("OnDropDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(w.cboCmdName, New Object() {EventArgs.Empty})
                    listed = w.cboCmdName.Items.Cast(Of Object)().Select(Function(i) CStr(i)).ToArray()
                    w.cboCmdName.SelectedIndex = Array.IndexOf(listed, "delcmd")
                    Assert.Equal("Deletes", w.txtCmdDescription.Text)
                    ' Finish on the command-name page deletes the selected command; exactly one
                    ' box, text 19, may appear.
                    w.cmdCmdNameFinish.PerformClick()
                End Sub)
        Assert.Contains("delcmd", listed)
        Assert.Equal({WizardRun.Text(19)}, run.Messages)
        ' The command's registry key must be gone after the deletion.
        Assert.Null(Registry.LocalMachine.OpenSubKey(keyName))
    End Sub

    ' A product with no ApplicationCommands key yet, whose catalogue holds one user command with
    ' its class registered under its ProgID. The script runs on the wizard with that product chosen.
    Private Shared Sub RunOnCatalogue(ByVal codeBase As String, ByVal script As Action(Of frmCmdWizard))
        Dim productKey As String = "SOFTWARE\Pelrenor\GeoMedia Professional"
        Dim classKey As String = "CLSID\{6D1C1E52-0B8E-4C43-9D5C-2F54B0D8A001}"
        ' The product key is created empty, so it has no ApplicationCommands subkey and the wizard
        ' must fall back on the catalogue.
        Registry.LocalMachine.CreateSubKey(productKey).Close()
        Using key As RegistryKey = Registry.ClassesRoot.CreateSubKey("catproj.catcmd\CLSID")
            ' The ProgID points to the class id, and the class's InprocServer32 CodeBase points to
            ' the DLL; EditPageFillsTheTextsOfACatalogueCommand reads this chain back through
            ' GetRegisteredPath.
            key.SetValue("", "{6D1C1E52-0B8E-4C43-9D5C-2F54B0D8A001}")
        End Using
        Using key As RegistryKey = Registry.ClassesRoot.CreateSubKey(classKey & "\InprocServer32")
            key.SetValue("CodeBase", codeBase)
        End Using
        ' Catalogs is shared by all tests and keyed by product path, so the entry is removed again
        ' in Finally.
        Pelrenor.GeoMedia.PCmdMgr.CommandManagerClass.Catalogs("Pelrenor\GeoMedia Professional") = New List(Of Pelrenor.GeoMedia.PCmdMgr.CatalogCommand) From {New Pelrenor.GeoMedia.PCmdMgr.CatalogCommand With {.CommandID = 41001, .ProgID = "catproj.catcmd", .Description = "Catalogued", .ToolTip = "Cat"}}
        Dim run As New WizardRun()
        Try
            run.Run(Sub(w)
                        w.optVBProject.PerformClick()
                        ' Typing the product's name selects the product whose catalogue was just
                        ' filled.
                        w.cboappname.Text = "GeoMedia Professional"
                        script(w)
                    End Sub)
        Finally
            ' Finally removes the registry keys and the catalogue entry even when the script
            ' fails, so later tests see no extra product.
            Registry.LocalMachine.DeleteSubKeyTree(productKey)
            Registry.ClassesRoot.DeleteSubKeyTree("catproj.catcmd")
            Registry.ClassesRoot.DeleteSubKeyTree(classKey)
            Pelrenor.GeoMedia.PCmdMgr.CommandManagerClass.Catalogs.Remove("Pelrenor\GeoMedia Professional")
        End Try
    End Sub

    <Fact>
    Public Sub DeletePageListsCatalogueCommandsWhenNoneIsRegistered()
        Dim listed As String() = Nothing
        ' The CodeBase only has to be registered here; nothing checks that the file exists.
        RunOnCatalogue("file:///catproj.dll", Sub(w)
                                                  w.optDeleteCommand.PerformClick()
                                                  w.cmdIntroNext.PerformClick()
                                                  GetType(ComboBox).GetMethod("OnDropDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(w.cboCmdName, New Object() {EventArgs.Empty})
                                                  listed = w.cboCmdName.Items.Cast(Of Object)().Select(Function(i) CStr(i)).ToArray()
                                              End Sub)
        ' Only the part of the ProgID after the dot, catcmd, is listed.
        Assert.Equal({"catcmd"}, listed)
    End Sub

    <Fact>
    Public Sub EditPageFillsTheTextsOfACatalogueCommand()
        ' The class's CodeBase is the URL of its DLL in the project's bin folder.
        Dim dll As String = Path.Combine(NewFolder(), "bin", "catproj.dll")
        Dim registered As String = Nothing
        Dim description As String = Nothing
        RunOnCatalogue("file:///" & dll, Sub(w)
                                             registered = cwMain.GetRegisteredPath("catproj.catcmd", "CodeBase")
                                             w.optEditCommand.PerformClick()
                                             w.cmdIntroNext.PerformClick()
                                             GetType(ComboBox).GetMethod("OnDropDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(w.cboCmdName, New Object() {EventArgs.Empty})
                                             ' Index 0 is the only catalogued command, catcmd.
                                             w.cboCmdName.SelectedIndex = 0
                                             description = w.txtCmdDescription.Text
                                         End Sub)
        Assert.Equal(dll, registered)
        ' The description is filled from the catalogue entry, since no ApplicationCommands key
        ' exists.
        Assert.Equal("Catalogued", description)
    End Sub
End Class
