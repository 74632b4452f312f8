Option Strict Off
Option Explicit On

Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO
Imports System.Xml
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmCmdWizard
    Inherits System.Windows.Forms.Form
    ' --------------------------------------------------
    ' --------------- Member Variables ----------------
    ' --------------------------------------------------

    ' Member containing the collection of
    ' subdirectory names if the user wants
    ' to create new subdirectories to hold
    ' the project

    ' ---------------------------------------------------------------
    ' Member objects that manage other classes in this application
    ' ---------------------------------------------------------------

#Region "Finish Frame Event Handlers"
    ' Handler for Back button pushed on Finish Frame

    Private Sub cmdFinishBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFinishBack.Click
        ' Update the help on the left
        paneltxt = "CommandsEnablingConditions.htm"

        ' Is this a delete command?
        If optDeleteCommand.Checked = True Then

            ' Yes. Go back to the introduction frame
            Me.DisplayIntroFrame()
        Else
            ' No. Go back to the enabling conditions
            Me.DisplayEnablingConditions()
        End If

        ' Make the finish frame invisible
        Me.EraseFinishFrame()
    End Sub

    ' Handler for Cancel button pushed on Finish Frame

    Private Sub cmdFinishCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFinishCancel.Click

        ' Cancel the form
        Me.WizardFormCancelled()
    End Sub

    ' Handler for Finish button pushed on Finish Frame

    Private Sub cmdFinishFinish_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFinishFinish.Click
        ' Any failure in the generation steps jumps to FailedToPerformOperation. The handler
        ' reports the error and closes the wizard, so there is no retry from this frame.
        On Error GoTo FailedToPerformOperation
        Dim iRetStatus As Short

        ' Get default "failed" error message
        Dim szErrorMsg As String = LoadResString(48)

        ' Only create, edit and add are handled here. A delete purpose skips all three
        ' branches and goes straight to writing the recap, INI and XML files.
        If mobjGenMgr.WizardPurpose = CREATINGPROJECT Then

            ' The installation of the command is done by the InstallAppcmd.exe utility.
            Dim szAssemblyLoc As String = System.Reflection.Assembly.GetExecutingAssembly().Location
            ' InStrRev gives the 1-based position of the last backslash, and Substring(0, nPos
            ' - 1) keeps everything before it. For example, "C:\Wiz\bin\x.dll" has its last
            ' "\" at position 11, which gives "C:\Wiz\bin". A path with no backslash gives
            ' nPos = 0, so Substring throws and the error handler runs.
            Dim nPos As Integer = InStrRev(Replace(szAssemblyLoc, "/", "\"), "\")
            Dim szCmdWizProgramDir As String = szAssemblyLoc.Substring(0, nPos - 1)

            ' The same trim applied to the bin folder yields its parent. "D:\Proj\Foo\bin"
            ' becomes "D:\Proj\Foo", and that folder is passed to the installer as both /loc
            ' and /dll.
            nPos = InStrRev(mobjGenMgr.CurrentPathBin, "\")
            Dim szDestDir As String = mobjGenMgr.CurrentPathBin.Substring(0, nPos - 1)

            ' The installer path is relative to the wizard's own assembly folder. /prod and
            ' /cmdset take the application name from the intro frame and the class name from
            ' the command name box.
            Dim syscommand As String = szCmdWizProgramDir & "\..\Program\InstallAppcmd.exe" & " /s /prod " & mobjGenMgr.ApplicationName & " /cmdset " & mobjClassMgr.Classname & " /loc " & szDestDir & " /dll " & szDestDir
            ' Errors from Shell are swallowed here, so a missing installer does not stop the
            ' source files from being generated. Wait is False, so generation continues while
            ' the installer runs.
            On Error Resume Next
            Shell(syscommand, AppWinStyle.Hide, False, -1)
            Err.Clear()
            On Error GoTo 0
            ' Restores the Finish handler so that any later failure still shows the error
            ' message and closes the form.
            On Error GoTo FailedToPerformOperation

            ' Copy the template text to the project text
            Me.mobjGenMgr.CopyTemplate()

            ' Read and update the module. Only necessary if using a VB project.
            If mobjGenMgr.ProjectType = VB_PROJECT Then
                ' Each manager follows read, modify, write in that order. Writing before
                ' modifying would put the unchanged template text back.
                mobjModuleMgr.ReadModule()
                mobjModuleMgr.ModifyModule()
                mobjModuleMgr.WriteModule()
            End If

            ' Read and update the class header
            mobjClassMgr.ReadClass()
            mobjClassMgr.ModifyClass()
            mobjClassMgr.WriteClass()

            ' Give time for file system to write all files
            Application.DoEvents()

            ' The form and its designer file are generated only when the command has a form.
            If Not mobjGenMgr.FormNotRequired Then
                ' Read and update the command form file
                mobjFormMgr.ReadForm()
                mobjFormMgr.ModifyForm()
                mobjFormMgr.WriteForm()

                ' Read and update the form designer file
                mobjFormMgr.ReadFormDesigner()
                mobjFormMgr.ModifyFormDesigner()
                mobjFormMgr.WriteFormDesigner()

                ' Give time for file system to write all files
                Application.DoEvents()
            End If

            ' Read the project
            mobjGenMgr.ReadProject()

            ' Modify and write the project text
            mobjGenMgr.ModifyProject()

            mobjGenMgr.WriteModifiedProject()

            ' Write the bitmap resource to the project
            Me.mobjBitmapMgr.WriteResourceToProject()

            ' Add the command to the project
            iRetStatus = MsgBox(LoadResString(49) & gszNLCR & gszNLCR & LoadResString(50) & gszNLCR & gszNLCR & LoadResString(51), MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "GeoMedia Command Wizard")

            If iRetStatus = MsgBoxResult.Yes Then
                Dim dteDev8 As EnvDTE.DTE

                ' This attaches to a running Visual Studio instance registered under this
                ' ProgID. If none is running, the call raises an error and control jumps to
                ' the handler. In that case the recap, INI and XML files below are not
                ' written.
                dteDev8 = Runtime.InteropServices.Marshal.GetActiveObject("VisualStudio.DTE.8.0")
                ' Exclusive is False, so the project is added to the open solution instead of
                ' replacing it.
                dteDev8.Solution.AddFromFile(mobjGenMgr.CompleteProjFilename, False)
            End If

        ElseIf mobjGenMgr.WizardPurpose = EDITCOMMAND Then

            ' Editing skips the template copy and the module step. Only the class and the
            ' project are rewritten, so the files must already exist.
            Me.mobjClassMgr.ReadClass()
            Me.mobjClassMgr.ModifyClass()
            Me.mobjClassMgr.WriteClass()

            ' Give time for file system to write all files
            Application.DoEvents()

            ' Read and partially modify the AppCmd project file
            Me.mobjGenMgr.ReadProject()
            ' In this branch the bitmap resource is written between ModifyProject and
            ' WriteModifiedProject. In the create branch it is written after the project.
            Me.mobjGenMgr.ModifyProject()

            ' Write the bitmap resource to the project
            Me.mobjBitmapMgr.WriteResourceToProject()

            ' Modify and write the project text
            mobjGenMgr.WriteModifiedProject()

            ' Add the command to the project
            iRetStatus = MsgBox(LoadResString(54) & gszNLCR & gszNLCR & LoadResString(55) & gszNLCR & gszNLCR & LoadResString(51), MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "GeoMedia Command Wizard")

            If iRetStatus = MsgBoxResult.Yes Then
                Dim dteDev8 As EnvDTE.DTE

                dteDev8 = Runtime.InteropServices.Marshal.GetActiveObject("VisualStudio.DTE.8.0")
                dteDev8.Solution.AddFromFile(mobjGenMgr.CompleteProjFilename, False)
            End If

        ElseIf mobjGenMgr.WizardPurpose = ADDCOMMAND Then
            If mobjGenMgr.ProjectType = VB_PROJECT Then  'VB Project
                ' Add the command to the project
                iRetStatus = MsgBox(LoadResString(49) & gszNLCR & gszNLCR & LoadResString(51), MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "GeoMedia Command Wizard")

                If iRetStatus = MsgBoxResult.Yes Then

                    'Save components changes.        
                    If (mobjGenMgr.AreComponentsDirty() = True) Then
                        'prepare to overwite existing component configuration file with altered data
                        iRetStatus = MsgBox(LoadResString(52) & gszNLCR & gszNLCR & LoadResString(52), MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")

                        ' did the user choose to write the configuration file?
                        If iRetStatus = MsgBoxResult.Yes Then
                            ' The components file is overwritten only after a second Yes on
                            ' the exclamation prompt.
                            SaveComponents()
                        End If
                    End If

                    ' The project is reloaded whenever the first prompt is answered Yes,
                    ' whether or not the components file was saved.
                    mobjGenMgr.ReloadProject(mobjGenMgr.CompleteProjFilename)
                End If
            Else    'C# Project
                ' Add the command to the project
                MsgBox(LoadResString(49), MsgBoxStyle.Information)
            End If
        End If

        ' Write the recap file
        Me.mobjGenMgr.WriteRecap()

        ' Write the INI file
        Me.mobjGenMgr.WriteINI()

        ' Write XML file if we are using vs project template 
        Me.mobjGenMgr.WriteXML()

        ' Free all the objects
        mcolSubDirNames = Nothing

        GC.Collect()     ' just encase the garbage collector was not called explicitly as part of the release, lets force it

        ' Unload this form
        Me.Close()
        ' Prevents the success path from falling through into the error handler.
        Exit Sub

' szErrorMsg still holds the default message loaded at the top, because nothing in this method
' changes it.
FailedToPerformOperation:
        DisplayErrorMessage(ErrorToString(), szErrorMsg, Nothing, Nothing)

        'kill the form
        Me.Close()

    End Sub
#End Region

#Region "Form Name Frame Event Handlers"

    ' Handler for Back button pushed on Form Name Frame

    Private Sub cmdFrmNameBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFrmNameBack.Click

        ' Update the help on the left
        paneltxt = "commandclassification.htm"

        ' Go back to the command classification frame
        Me.DisplayCommandClassification()

        ' Make the form name frame invisible
        Me.EraseFormName()
    End Sub

    ' Handler for Cancel button pushed on Form Name Frame

    Private Sub cmdFrmNameCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFrmNameCancel.Click

        ' Cancel the form
        Me.WizardFormCancelled()
    End Sub

    ' Handler for Next button pushed on Form Name Frame

    Private Sub cmdFrmNameNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFrmNameNext.Click

        ' Update the help on the left
        If (optComClassModal.Checked) Then
            ' Modal commands go next to the enabling conditions, and others go to the listener
            ' help.
            paneltxt = "CommandsEnablingConditions.htm"
        Else
            paneltxt = "ViewListener.htm"
        End If

        ' Form name, display mode and name uniqueness are checked only when a form is wanted.
        If chkNoForm.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Dim iRetStatus As Short
            ' Make sure the the form name is valid
            If Not (txtFormName.Text = "") Then
                ' Refuses to overwrite an existing form file. The user must pick another name.
                If DoesFileExist(mobjFormMgr.CompleteFilename, Nothing) Then

                    ' This file exists. Inform the user and give him another try
                    iRetStatus = MsgBox(LoadResString(57) & gszNLCR & gszNLCR & LoadResString(59), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
                    txtFormName.Focus()
                    Exit Sub
                End If
            Else
                ' The name may not be blank
                iRetStatus = MsgBox(LoadResString(56), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
                txtFormName.Focus()
                Exit Sub
            End If

            ' A form must be shownmodally or modelessly
            If (OptNeverShown.Checked = False) And (OptAppCentered.Checked = False) And (OptScreenCentered.Checked = False) And (OptAsDesigned.Checked = False) Then
                iRetStatus = MsgBox(LoadResString(60), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
                Exit Sub
            End If

            ' Check to see if the name combination is not unique
            If Not mobjGenMgr.NamesUnique Then
                iRetStatus = MsgBox(LoadResString(58) & gszNLCR & gszNLCR & LoadResString(59), MsgBoxStyle.OkOnly, "GeoMedia Command Wizard")
                Exit Sub
            End If
        End If

        ' Modal commands, and commands without a form, skip the modeless and listener frames.
        ' The listener state is reset so that choices made before pressing Back do not reach
        ' the generated code or the recap.
        If Not mobjGenMgr.CommandIsModeless() Or chkNoForm.CheckState = System.Windows.Forms.CheckState.Checked Then
            ' The command is not modeless.
            ' Display the enabling conditions frame
            mobjGenMgr.ViewListenerRecap = vbCrLf & LoadResString(8) & vbCrLf & LoadResString(9) & vbCrLf
            mobjGenMgr.ViewListenerRequirementsRecap = ""
            mobjGenMgr.ViewListenerCommandTypeRecap = ""
            mobjGenMgr.IsMapViewListener = False
            mobjGenMgr.ViewListenerRequirements = 0
            mobjGenMgr.ViewListenerCommandType = 0
            Me.DisplayEnablingConditions()
        Else
            ' The command is modeless.
            ' Next frame to display is the form shown frame
            Me.DisplayModeless()
        End If

        ' Make the form name frame invisible
        Me.EraseFormName()

    End Sub
#End Region

#Region "Introduction Frame Event Handlers"
    ' Handler for Cancel button pushed on Introduction Frame

    Private Sub cmdIntroCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdIntroCancel.Click
        ' cancel the form
        Me.WizardFormCancelled()
    End Sub

    ' Handler for the Next button pushed on the Intro frame

    Private Sub cmdIntroNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdIntroNext.Click

        ' Make sure a company name was entered
        If Text4.Text = "" Then
            MsgBox("Company name cannot be blank", MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
            Text4.Focus()
            Exit Sub
        End If

        ' Application name must be entered
        If cboappname.Text = "" Then
            MsgBox("Application name cannot be blank", MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
            cboappname.Focus()
            Exit Sub
        End If

        ' Store the company and application names
        mobjGenMgr.CompanyName = Text4.Text
        ' The application name becomes the /prod argument of the installer in the Finish step.
        mobjGenMgr.ApplicationName = cboappname.Text

        ' Any choice other than the VB option is treated as a solution project.
        If optVBProject.Checked = True Then
            mobjGenMgr.ProjectType = VB_PROJECT
        Else
            mobjGenMgr.ProjectType = SLN_PROJECT
        End If

        ' what is the purpose of this application call?
        If optCreateProject.Checked = True Then
            ' We are creating a project here
            ' Update the help on the left
            paneltxt = "chooseprojectlocation.htm"
            ' make purpose variable reflect CREATINGPROJECT
            mobjGenMgr.WizardPurpose = CREATINGPROJECT
            ' Display the next frame
            Me.DisplayProjNameFrame("Next")

        ElseIf Me.optAddCommand.Checked = True Then
            ' We are adding a command here.
            mobjGenMgr.WizardPurpose = ADDCOMMAND
            ' did they choose an incorrect project type
            If mobjGenMgr.ProjectType = -1 Then
                MsgBox(LoadResString(61), MsgBoxStyle.Exclamation)
                Exit Sub

            ElseIf mobjGenMgr.ProjectType = VB_PROJECT Then
                ' display the project name frame
                Me.DisplayProjNameFrame("Next")

            ElseIf mobjGenMgr.ProjectType = SLN_PROJECT Then
                ' skip the project frame, as we don't do anything w/ the project file
                ' Display the next frame (command name)
                Me.DisplayCmdNameFrame("Next")
            End If

        ElseIf optEditCommand.Checked = True Then
            ' We are editing an existing command here
            ' Update the help on the left
            paneltxt = "choosecommandname.htm"
            ' make purpose variable reflect EDITCOMMAND
            mobjGenMgr.WizardPurpose = EDITCOMMAND
            ' Display the next frame 
            Me.DisplayCmdNameFrame("Next")

        ElseIf optDeleteCommand.Checked Then
            ' We are deleting
            ' Update the help on the left
            paneltxt = "choosecommandname.htm"
            mobjGenMgr.WizardPurpose = DELETECOMMAND
            ' Display the next frame 
            Me.DisplayCmdNameFrame("Next")
        Else
            ' No purpose was selected, so the wizard stays on the intro frame.
            MsgBox(LoadResString(62), MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Make intro frame invisible
        Me.EraseIntroFrame()
    End Sub
#End Region

#Region "Listener Frame Event Handlers"

    ' Handler for Back button pushed on Listener Frame

    Private Sub cmdListenerBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdListenerBack.Click

        ' Update the help on the left
        paneltxt = "ViewListener.htm"

        ' is the user editing a command?
        If mobjGenMgr.WizardPurpose = EDITCOMMAND Then
            ' reshow the bitmap frame
            If mobjBitmapMgr.ResourceType = RES_CUSTOM Then
                Me.DisplayCustomBMPFrame()
            Else
                Me.DisplayAddBMPFrame()
            End If
            Me.DisplayCommandClassification()
        Else
            ' show the modeless frame
            Me.DisplayModeless()
        End If
        Me.EraseListeners()

    End Sub
    ' Handler for Cancel button pushed on Listener Frame

    Private Sub cmdListenerCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdListenerCancel.Click

        ' Cancel the form
        Me.WizardFormCancelled()
    End Sub
    ' Handler for Next button pushed on Listener Frame

    Private Sub cmdListenerNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdListenerNext.Click

        ' Update the help on the left
        paneltxt = "ViewListenerCommandType.htm"

        ' Make sure that a radio button is checked
        If optHasCustomStartupRequirements.Checked = False And _
           optListenToActiveMapView.Checked = False And _
           optListenToAllMapViews.Checked = False And _
           chkTellMeAboutNewViews.CheckState = System.Windows.Forms.CheckState.Unchecked Then

            MsgBox(LoadResString(186), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
            Exit Sub
        End If

        ' IsMapViewListener is set in cmdModelessNext_Click. Only listeners go on to the
        ' command type frame, and everything else goes to Finish.
        If mobjGenMgr.IsMapViewListener Then
            'Anounce that our command type is listener
            'Show the Listners command type frame
            Me.DisplayCommandType()
        Else
            'end the wizard
            Me.DisplayFinishFrame()
        End If


        ' Make the listener frame invisible
        Me.EraseListeners()

    End Sub
#End Region

#Region "Modeless Options Frame Event Handlers"

    ' Handler for Cancel button pushed on Modeless Options Frame

    Private Sub cmdModelessCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModelessCancel.Click

        ' Cancel the form
        Me.WizardFormCancelled()
    End Sub
    ' Handler for Next button pushed on Modeless Options Frame

    Private Sub cmdModelessNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModelessNext.Click

        ' Update the help on the left
        If CheckState.Checked = Me.chkModelessMapViewListener.CheckState Then
            paneltxt = "ViewListenerRequirements.htm"
        Else
            paneltxt = "CommandsEnablingConditions.htm"
        End If


        ' When the command is a listener, the recap keeps only resource string 8 and clears
        ' the requirement and command type lines until later frames fill them in.
        If CheckState.Checked = Me.chkModelessMapViewListener.CheckState Then
            mobjGenMgr.IsMapViewListener = True
            'Show the Listners frame
            Me.DisplayListeners()
            'Hide the enabling conditions recap
            mobjGenMgr.ViewListenerRecap = vbCrLf & LoadResString(8) & vbCrLf
            mobjGenMgr.ViewListenerRequirementsRecap = ""
            mobjGenMgr.ViewListenerCommandTypeRecap = ""
        Else
            ' When the command is not a listener, the requirement and command type are reset
            ' to 0 so that earlier listener choices do not leak into the generated code.
            mobjGenMgr.IsMapViewListener = False
            mobjGenMgr.ViewListenerRequirements = 0
            mobjGenMgr.ViewListenerCommandType = 0

            ' Display the next frame (enabling conditions)
            Me.DisplayEnablingConditions()
            'Hide the listners recap
            mobjGenMgr.ViewListenerRecap = vbCrLf & LoadResString(8) & vbCrLf & LoadResString(9) & vbCrLf
            mobjGenMgr.ViewListenerRequirementsRecap = ""
            mobjGenMgr.ViewListenerCommandTypeRecap = ""
        End If

        ' Make the modeless frame invisible
        Me.EraseModeless()

    End Sub
    ' Handler for Back button pushed on Modeless Options Frame

    Private Sub cmdModelessBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModelessBack.Click

        ' Update the help on the left
        paneltxt = "chooseformname.htm"

        ' Show the form name frame
        If (mobjGenMgr.WizardPurpose = ADDCOMMAND) Then
            ' moved up to classification
            Me.DisplayCommandClassification()
        Else
            ' In add-command mode the form name frame is skipped on the way forward, so Back
            ' returns to the classification frame.
            Me.DisplayFormName("Back")
        End If

        ' Make the modeless frame invisible
        Me.EraseModeless()

    End Sub
#End Region

#Region "Project Name Frame Event Handlers"
    ' Handler for Back button pushed on Project Name Frame

    Private Sub cmdProjBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdProjBack.Click

        ' Update the help on the left
        paneltxt = "introduction.htm"

        ' Go back to the introduction frame
        Me.DisplayIntroFrame()

        ' Make the project name frame invisible
        Me.EraseProjNameFrame()
    End Sub

    ' Handler for Cancel button pushed on Project Name Frame

    Private Sub cmdProjCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdProjCancel.Click

        ' Cancel the form
        Me.WizardFormCancelled()
    End Sub

    ' Handler for Next button pushed on Project Name Frame

    Private Sub cmdProjNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdProjNext.Click
        Dim nPos As Short
        Dim nSubstringPos As Short
        Dim iRetStatus As Short
        Dim sPath As String

        ' Update the help on the left
        paneltxt = "choosecommandname.htm"

        ' Make sure that a name was entered for the project
        mobjGenMgr.ProjectName = Me.txtProjName.Text

        ' Make sure the the project name is valid
        If txtProjName.Text = "" Then
            If mobjGenMgr.WizardPurpose = CREATINGPROJECT Then
                iRetStatus = MsgBox(LoadResString(64), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
            Else
                iRetStatus = MsgBox(LoadResString(65), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
            End If
            Exit Sub
        End If

        ' 'make sure that the subdirectory name contains no restricted characters: \
        nPos = 0
        If txtNewSubDirName.Text <> "" Then
            ' 'check character '\'
            nPos = InStr(txtNewSubDirName.Text, "\")

            If nPos <> 0 Then
                iRetStatus = MsgBox(LoadResString(66) & vbCrLf & LoadResString(67), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
                Exit Sub
            End If
        End If

        'make sure that the subdirectory name contains no restricted characters: * / ?< > | :
        nPos = 0
        If txtNewSubDirName.Text <> "" Then
            ' 'check that the string does not contain any restricted character
            nSubstringPos = InStr(txtNewSubDirName.Text, "*")
            nPos = nPos + nSubstringPos

            nSubstringPos = InStr(txtNewSubDirName.Text, "/")
            nPos = nPos + nSubstringPos

            nSubstringPos = InStr(txtNewSubDirName.Text, "?")
            nPos = nPos + nSubstringPos

            nSubstringPos = InStr(txtNewSubDirName.Text, "<")
            nPos = nPos + nSubstringPos

            nSubstringPos = InStr(txtNewSubDirName.Text, ">")
            nPos = nPos + nSubstringPos

            nSubstringPos = InStr(txtNewSubDirName.Text, "|")
            nPos = nPos + nSubstringPos

            nSubstringPos = InStr(txtNewSubDirName.Text, ":")
            nPos = nPos + nSubstringPos

            If nPos <> 0 Then
                iRetStatus = MsgBox(LoadResString(66) & vbCrLf & LoadResString(187), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
                Exit Sub
            End If
        End If

        ' If the path has a '\' at the end, then remove it first

        If Microsoft.VisualBasic.Right(Me.dirProjLoc.Path, 1) = "\" Then
            sPath = Microsoft.VisualBasic.Left(Me.dirProjLoc.Path, Microsoft.VisualBasic.Len(Me.dirProjLoc.Path) - 1)
        Else
            sPath = Me.dirProjLoc.Path
        End If

        ' If user wanted to create a new directory,
        ' add the new subdirectory name to the
        ' path and store it in the collection in case
        ' the user presses the back button and changes
        ' his/her mind. Also, let the user know if the
        ' directory specified already exists.

        If mobjGenMgr.WizardPurpose <> ADDCOMMAND Then
            If Me.txtNewSubDirName.Text <> "" Then
                ' Add the new sub directory to the path
                If DoesFileExist(sPath & "\" & txtNewSubDirName.Text & "\", FileAttribute.Directory) Then
                    ' Directory already exists
                Else
                    ' Only folders this wizard creates are recorded in mcolSubDirNames. A
                    ' folder that already existed is reused and never recorded.
                    MkDir(sPath + "\" & txtNewSubDirName.Text)
                    ' A bin folder is created beside the sources, because the installer and
                    ' the build output expect CurrentPathBin to exist.
                    MkDir(sPath + "\" & txtNewSubDirName.Text & "\bin")
                    mcolSubDirNames.Add(sPath & "\" & txtNewSubDirName.Text)
                End If
                mobjGenMgr.CurrentPath = sPath & "\" & txtNewSubDirName.Text
                mobjGenMgr.CurrentPathSrc = sPath & "\" & txtNewSubDirName.Text
                mobjGenMgr.CurrentPathBin = sPath & "\" & txtNewSubDirName.Text & "\bin"
            Else
                ' create a "bin" directory, so we have a place to store the dll
                If DoesFileExist(sPath + "\bin", FileAttribute.Directory) Then
                    ' bin already exists
                Else
                    MkDir(sPath + "\bin")
                End If
                ' Without a new subfolder, CurrentPath keeps the value set by
                ' dirProjLoc_Change, and the sources go directly in the chosen folder.
                mobjGenMgr.CurrentPathSrc = sPath
                mobjGenMgr.CurrentPathBin = sPath + "\bin"
            End If
        End If

        ' Does the project file exist?
        ' If so, let the user know that we will not
        ' overwrite the project file.
        ' We check that the project file doesn't exist in
        ' the last subdirectory path.
        If mobjGenMgr.WizardPurpose <> ADDCOMMAND Then
            ' An existing project file is never overwritten. The user stays on this frame
            ' until another location or name is chosen.
            If DoesFileExist(mobjGenMgr.CurrentPathSrc & mobjGenMgr.ProjectFilename, Nothing) Then
                iRetStatus = MsgBox(LoadResString(68) & gszNLCR & gszNLCR & LoadResString(69), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
                Exit Sub
            End If
        End If

        ' Make project name frame invisible
        ' and display the next frame (command name)
        Me.DisplayCmdNameFrame("Next")
        Me.EraseProjNameFrame()

    End Sub
#End Region

#Region "visual BASIC online Event Handlers"
    Private Sub cmdVBOnline_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVBOnline.Click

    End Sub
#End Region

#Region "Form Event Handlers"
    ' Handler for dir list box DirChanged event

    Private Sub dirProjLoc_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dirProjLoc.Change
        Dim sProjName As String
        Dim sProjectSearchCriteria As String

        ' keep the general manager current path in sync
        mobjGenMgr.CurrentPath = dirProjLoc.Path

        ' avoid searching the root folder in addcommand wizard
        If Len(dirProjLoc.Path) <> 3 Then
            ' if creating a project, don't look for other projects
            If mobjGenMgr.WizardPurpose = ADDCOMMAND Then
                ' The add-command search looks for *.vbp files for VB projects and *.sln files
                ' otherwise.
                If mobjGenMgr.ProjectType = VB_PROJECT Then
                    sProjectSearchCriteria = dirProjLoc.Path & "\*.vbp"
                Else
                    sProjectSearchCriteria = dirProjLoc.Path & "\*.sln"
                End If


                ' search the current folder for a project file
                sProjName = SearchProjectFile(sProjectSearchCriteria)
                ' Did we find a project?
                If sProjName = "" Then
                    ' no, null out the project name text field
                    Me.txtProjName.Text = ""
                Else
                    ' An existing CompleteProjFilename is kept. It is rebuilt from this folder
                    ' only when the stored file is missing.
                    mobjGenMgr.CurrentPathSrc = dirProjLoc.Path
                    ' yes, process it...

                    If Not DoesFileExist(mobjGenMgr.CompleteProjFilename, Nothing) Then
                        mobjGenMgr.CompleteProjFilename = dirProjLoc.Path & sProjName
                        mobjGenMgr.CurrentPathSrc = dirProjLoc.Path

                        ' If no project file exists even after the rebuild, the name box is
                        ' cleared and the stored filename keeps the missing path.
                        If Not DoesFileExist(mobjGenMgr.CompleteProjFilename, Nothing) Then
                            ' the project doesn't exist!
                            ' remove the description... mainly for the solution case
                            Me.txtProjName.Text = ""
                            Exit Sub
                        End If
                    End If

                    ' The name box shows the name read from the project file rather than the
                    ' file name returned by the search.
                    Dim sProjectPath = mobjGenMgr.CompleteProjFilename
                    sProjName = GetProjectName(sProjectPath)
                    Me.txtProjName.Text = sProjName
                End If
            End If
        End If

    End Sub
    ' Handler for drive list box SelectedIndexChanged event

    Private Sub drvProjLoc_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles drvProjLoc.SelectedIndexChanged
        On Error GoTo ErrorHandler
        Dim sOldDrive As String

        ' Saves the previous drive root, for example "C:\" from "C:\Work", so that a failed
        ' drive change can be undone.
        sOldDrive = Microsoft.VisualBasic.Left(mobjGenMgr.CurrentPath, 3)

        ' Get default "failed" error message

        Dim sFailuerMessage As String = LoadResString(71)

        ' CurDir fails for a drive that is not ready, such as an empty removable drive. That
        ' failure is handled below by returning to the old drive.
        mobjGenMgr.CurrentPath = CurDir(drvProjLoc.Drive)
        Me.dirProjLoc.Path = mobjGenMgr.CurrentPath
        Exit Sub
ErrorHandler:
        ' Setting Drive back selects the old entry again before the error is shown.
        Me.drvProjLoc.Drive = sOldDrive
        mobjGenMgr.CurrentPath = CurDir(drvProjLoc.Drive)      ' Restore previous value.

        DisplayErrorMessage(ErrorToString(), sFailuerMessage, Nothing, Nothing)
    End Sub
    ' Handler for VB Wizard Activate event

    Private Sub frmCmdWizard_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        ' Focus moves to Next only while the intro frame is the active picture.
        If mctlActivePicture.Equals(picIntro) = True Then
            ' Give focus to the Next push button
            cmdIntroNext.Focus()
        End If

    End Sub

#End Region

#Region "Bitmap Frame Event Handlers"
    ' Handler for the custom bitmap radio button.
    ' Let the bitmap manager know that this is
    ' the chosen resource type.
    Private Sub optCustomBMP_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optCustomBMP.CheckedChanged

        ' CheckedChanged fires for both checking and unchecking, so only the newly checked
        ' button updates the resource type.
        If eventSender.Checked = True Then
            ' Indicate to the manager that a custom resource has been requested
            mobjBitmapMgr.ResourceType = RES_CUSTOM

        End If

    End Sub

    Private Sub optNoBMP_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optNoBMP.CheckedChanged

        If eventSender.Checked = True Then
            ' Indicate to the manager that NO resource has been requested
            mobjBitmapMgr.ResourceType = BitmapResourceTypeConstants.wizStandardCommandButtonBitmap

        End If

    End Sub

#End Region

#Region "Command Name Frame Event Handlers"

    ''' <summary>
    ''' The class, module and form names follow every keystroke. For example, "Buffer" gives
    ''' class Buffer, module modBuffer and form frmBuffer.
    ''' </summary>
    Private Sub txtCmdName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCmdName.TextChanged
        ' Change the name of the class manager
        mobjClassMgr.Classname = txtCmdName.Text
        ' Change the name of the module manager
        mobjModuleMgr.ModuleName = "mod" + txtCmdName.Text
        ' Change the name of the form
        mobjFormMgr.FormName = "frm" + txtCmdName.Text
    End Sub

    ''' <summary>
    ''' Keeps the stored application name in step with the box on every keystroke.
    ''' </summary>
    Private Sub Text3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text3.TextChanged
        mobjGenMgr.ApplicationName = Text3.Text
    End Sub

    ''' <summary>
    ''' The company name is also stored again on Next from the intro frame.
    ''' </summary>
    Private Sub Text4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text4.TextChanged
        mobjGenMgr.CompanyName = Text4.Text
    End Sub

#End Region

End Class
