Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmCmdWizard
	Inherits System.Windows.Forms.Form
	
	
	' /////////////////////////////////////////////////////////////////////////////////////////////
	'    FUNCTION:       chkWritableConnectionsExist_CheckStateChanged
	'
	
	' DESCRIPTION:    Toggles chkCustomEnablingRequirements on or off.
	'
	Private Sub chkWritableConnectionsExist_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkWritableConnectionsExist.CheckStateChanged
		
		' Keeps a running count of ticked enabling conditions. It must rise and fall by exactly
		' one per state change, or the enable rule below drifts.
		If chkWritableConnectionsExist.CheckState = System.Windows.Forms.CheckState.Checked Then
			intEnablingConditionsCount = intEnablingConditionsCount + 1
		Else
			intEnablingConditionsCount = intEnablingConditionsCount - 1
		End If
		
		' The custom requirements box is disabled when the count reaches 1 and re-enabled only
		' when it returns to 0. Any other count leaves its state unchanged.
		If intEnablingConditionsCount = 1 Then
			chkCustomEnablingRequirements.Enabled = False
		Else
			If intEnablingConditionsCount = 0 Then
				chkCustomEnablingRequirements.Enabled = True
			End If
		End If
		
	End Sub
	
	Private Sub cmdAddBMPBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddBMPBack.Click
		'///////////////////////////////////////////////////////////////////////////////////////////
		'    FUNCTION:       cmdAddBMPBack_Click
		'
		'DESCRIPTION:          Click event of the Back command button on the AddBMP frame.
		'                   Hides the AddBMP frame and goes back to the CmdName frame.
		'
		cwMain.paneltxt = "choosecommandname.htm"
		
		' The target frame is shown before this one is erased, the same order every navigation
		' handler follows.
		DisplayCmdNameFrame("Back")
		EraseAddBMPFrame()
		
		
	End Sub
	
	Private Sub cmdAddBMPCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddBMPCancel.Click
		' All Cancel buttons share WizardFormCancelled, so cancelling behaves the same from every
		' frame.
		WizardFormCancelled()
	End Sub
	
	Private Sub cmdAddBMPNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddBMPNext.Click
		'///////////////////////////////////////////////////////////////////////////////////////////
		'    FUNCTION:       cmdAddBMPNext_Click
		'
		'DESCRIPTION:          Click event of the Next command button on the AddBMP panel.
		'                   Hides the AddBMP panel and goes to the CustomBMP, ViewListener,
		'                   EnablingConditions or CommandClassification frame.
		'
		If optEditCommand.Checked Then
			' The help page is chosen before the bitmap choice is validated, so it changes even
			' when the step is refused below.
			cwMain.paneltxt = "CommandsEnablingConditions.htm"
		ElseIf Not optCustomBMP.Checked Then 
			If optCreateProject.Checked Then
				cwMain.paneltxt = "commandclassification.htm"
			Else
				cwMain.paneltxt = "chooseformname.htm"
			End If
		Else 
			cwMain.paneltxt = "choosecustombitmap.htm"
		End If
		
		' Next is refused unless either the custom bitmap or the no-bitmap option is chosen.
		If optCustomBMP.Checked = False And optNoBMP.Checked = False Then
			MsgBox(VB6.LoadResString(196), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
			optCustomBMP.Focus()
			Exit Sub
		End If
		
		' Routing depends on the bitmap manager's ResourceType rather than on the option buttons,
		' so that property must already match the user's choice when Next is pressed.
		If mobjBitmapMgr.ResourceType = BitmapResourceTypeConstants.wizCustomCommandButtonBitmap Then
			DisplayCustomBMPFrame()
		ElseIf mobjGenMgr.WizardPurpose = EDITCOMMAND Then 
			'Is Edit Command is enabled, so go directly to CommandsEnablingConditions
			If mobjGenMgr.IsMapViewListener Then
				DisplayListeners()
			Else
				DisplayEnablingConditions()
			End If
		Else
			DisplayCommandClassification()
		End If
		
		EraseAddBMPFrame()
		
	End Sub
	
	' /////////////////////////////////////////////////////////////////////////////////////////////
	'    FUNCTION:        cmdCmdNameBack_Click
	'
	
	' DESCRIPTION:    Handles the Back button event of the CmdNameFrame.  Hides the CmdName frame
	'                 and displays the Intro frame.
	'CHANGE HISTORY:           Initial        09/19/95
	Private Sub cmdCmdNameBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCmdNameBack.Click
		
		If optCreateProject.Checked Then
			cwMain.paneltxt = "chooseprojectlocation.htm"
		Else
			cwMain.paneltxt = "introduction.htm"
		End If
		
		' Purposes 1 and 2, and project type 1, go back to the intro frame and restore the name
		' frame's controls and button states. All other cases go back to the project-name frame.
		If mobjGenMgr.WizardPurpose = EDITCOMMAND Or mobjGenMgr.WizardPurpose = DELETECOMMAND Or mobjGenMgr.ProjectType = SLN_PROJECT Then
			' ** Next line changed 6/25/97
			Label9.Enabled = True
			'*** Next lines added 6/25/97
			Label45.Enabled = True
			txtCmdDescription.Enabled = True
			txtCmdToolTip.Enabled = True
			'***
			cmdCmdNameNext.Enabled = True
			cmdCmdNameFinish.Enabled = False
			Label7.Text = VB6.LoadResString(16)
			DisplayIntroFrame()
		Else
			DisplayProjNameFrame("Back")
		End If
		EraseCmdNameFrame()
	End Sub
	
	Private Sub cmdCmdNameCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCmdNameCancel.Click
		WizardFormCancelled()
	End Sub
	
	Private Sub cmdCmdNameFinish_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCmdNameFinish.Click
		Dim msgAns As Short
		Dim gPCmdUnreg As Pelrenor.GeoMedia.PCmdMgr.CommandManager
		
		gPCmdUnreg = New Pelrenor.GeoMedia.PCmdMgr.CommandManagerClass
		
		' Purpose 2 is the only case in which Finish deletes a registry entry.
		If mobjGenMgr.WizardPurpose = DELETECOMMAND Then
			'UPGRADE_WARNING: Couldn't resolve default property of object cboCmdName.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If cboCmdName.Text = "" Then
				MsgBox(VB6.LoadResString(17), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
				cboCmdName.Focus()
				Exit Sub
			End If
			
			msgAns = MsgBox(VB6.LoadResString(19), MsgBoxStyle.YesNo + MsgBoxStyle.Question, "GeoMedia Command Wizard")
			
			' * Begin: Unregister the selected command
			If msgAns = MsgBoxResult.Yes Then
				Dim Resp As String
				Dim gszCmdsPath As String
				
				Resp = VB6.LoadResString(7)
				
				' * New RegKey instead of App.Path for new registration stucture
				gszCmdsPath = "SOFTWARE\Pelrenor\" & mobjGenMgr.ApplicationName & "\06.01\ApplicationCommands"
				
				'UPGRADE_WARNING: Couldn't resolve default property of object cboCmdName.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				'UPGRADE_WARNING: Couldn't resolve default property of object gszCmdsPath. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				If RegDelete(gszCmdsPath & "\" & cboCmdName.Text) Then
					' After a successful delete the list, description and tooltip are emptied and
					' Finish is disabled, so another command must be chosen before it can run
					' again.
					cboCmdName.Items.Clear()
					txtCmdDescription.Text = ""
					txtCmdToolTip.Text = ""
					cmdCmdNameFinish.Enabled = False
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object RegDelete(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MsgBox(Resp, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
					Exit Sub
				End If
				
			End If
			' ** End: Unregister the selected command
		End If
		
		System.GC.Collect()
		
' Reached by falling through, so the name box and list are cleared after every Finish that
' passes the empty-name check, except a failed delete: after a successful delete, a declined
' prompt, or any purpose other than 2.
ErrHandler: 
		txtCmdName.Text = ""
		cboCmdName.Items.Clear()
	End Sub
	
	Private Sub cmdCmdNameNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCmdNameNext.Click
		Dim bIsUnique As Boolean
		Dim iStyle, iResponse, iProgIDStatus As Short
		Dim iSize As Integer
		Dim errMsg As String = ""
		
		cwMain.paneltxt = "addtoolbarbitmap.htm"
		
		' ///// Begin: Finished button of the commandName frame
		If mobjGenMgr.WizardPurpose = CREATINGPROJECT Then
			'CreateMacro
			If txtCmdName.Text = "" Then
				MsgBox(VB6.LoadResString(17), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
				txtCmdName.Focus()
				Exit Sub
			End If
		ElseIf mobjGenMgr.WizardPurpose = EDITCOMMAND Then 
			'EditCommand
			If cboCmdName.Text = "" Then
				MsgBox(VB6.LoadResString(17), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
				cboCmdName.Focus()
				Exit Sub
			End If
		End If
		If txtCmdDescription.Text = "" Then
			' For purpose 3 with project type 0, Next is disabled instead of returning focus to
			' the field, and resource string 21 is appended after two gszNLCR separators.
			If (mobjGenMgr.WizardPurpose = ADDCOMMAND And mobjGenMgr.ProjectType = VB_PROJECT) Then 
				MsgBox(VB6.LoadResString(20) & cwMain.gszNLCR & cwMain.gszNLCR & VB6.LoadResString(21), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
				cmdCmdNameNext.Enabled = False
				Exit Sub
			Else
				MsgBox(VB6.LoadResString(20), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
				txtCmdDescription.Focus()
				Exit Sub
			End If
		End If
		
		If txtCmdToolTip.Text = "" Then
			' Same rule as for the description: purpose 3 with project type 0 disables Next
			' instead of refocusing.
			If mobjGenMgr.WizardPurpose = ADDCOMMAND And mobjGenMgr.ProjectType = VB_PROJECT Then 
				MsgBox(VB6.LoadResString(22) & cwMain.gszNLCR & cwMain.gszNLCR & VB6.LoadResString(21), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
				cmdCmdNameNext.Enabled = False
				Exit Sub
			Else
				MsgBox(VB6.LoadResString(22), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
				txtCmdToolTip.Focus()
				Exit Sub
			End If
		End If
		
		' These values are stored only after both description and tooltip are non-empty.
		' ProjectDesc is resource string 23, a space, then the tooltip.
		mobjClassMgr.CommandToolTip = txtCmdToolTip.Text
		mobjClassMgr.CommandDesc = txtCmdDescription.Text
		mobjGenMgr.ProjectDesc = VB6.LoadResString(23) & " " & txtCmdToolTip.Text
		
		'NB. This section is executed only if the command is defined through a file to be
		'read - not through the registry
		If mobjGenMgr.WizardPurpose = CREATINGPROJECT Then
			' For purpose 0 an existing file at CompleteFilename blocks the step, and focus
			' returns to the name box.
			If cwMain.DoesFileExist((mobjClassMgr.CompleteFilename)) Then
				MsgBox(VB6.LoadResString(26) & cwMain.gszNLCR & cwMain.gszNLCR & VB6.LoadResString(24), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
				txtCmdName.Focus()
				Exit Sub
			End If
			
			' Make sure the command is unique
			mobjGenMgr.IsCommandUnique((mobjGenMgr.ProjectName), (mobjClassMgr.Classname), bIsUnique, mobjGenMgr.ApplicationName)
			
			' A duplicate command can still be accepted by answering Yes. Only No stops here, and
			' the ProgID and NamesUnique checks still run afterwards.
			If Not bIsUnique Then
				iStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation
				iResponse = MsgBox(VB6.LoadResString(25) & cwMain.gszNLCR & VB6.LoadResString(26) & cwMain.gszNLCR & cwMain.gszNLCR & VB6.LoadResString(27), iStyle, "GeoMedia Command Wizard")
				If iResponse = MsgBoxResult.No Then
					Exit Sub ' Exit the Sub if the User selects No
				End If
			End If
			'Changes made to stop numeric type names being generated for the wizard
			'for the project and class names
			If Not IsValidProgID(mobjGenMgr.ProjectName & "." & mobjClassMgr.Classname, iProgIDStatus) Then
				' Each ProgID status picks its own message. A status outside 0 to 4 leaves errMsg
				' as the empty string it was initialised with.
				Select Case iProgIDStatus
					Case 0
						errMsg = VB6.LoadResString(28) & cwMain.gszNLCR & cwMain.gszNLCR & VB6.LoadResString(29)
					Case 2
						errMsg = VB6.LoadResString(30)
					Case 3
						errMsg = VB6.LoadResString(31)
					Case 4
						errMsg = VB6.LoadResString(32)
					Case 1
						iSize = Len(mobjGenMgr.ProjectName & "." & mobjClassMgr.Classname)
						errMsg = VB6.LoadResString(33)
				End Select
				iStyle = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
				iResponse = MsgBox(errMsg, iStyle, "GeoMedia Command Wizard")
				Exit Sub
			End If
			
			' Unlike the uniqueness prompt above, this check offers no override and always stops
			' the step.
			If (mobjGenMgr.NamesUnique = False) Then
				iResponse = MsgBox(VB6.LoadResString(25), MsgBoxStyle.OkOnly, "GeoMedia Command Wizard")
				Exit Sub
			End If
		End If
		' Purpose 3 skips both bitmap frames and goes straight to classification. The Back handler
		' on that frame mirrors this.
		If mobjGenMgr.WizardPurpose = ADDCOMMAND Then
			DisplayCommandClassification()
		Else
			DisplayAddBMPFrame()
		End If
		EraseCmdNameFrame()
	End Sub
	
	Private Sub cmdComClassBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdComClassBack.Click
		
		cwMain.paneltxt = "addtoolbarbitmap.htm"
		
		' Back must mirror the forward route: purpose 3 reached classification directly from the
		' name frame.
		If mobjGenMgr.WizardPurpose = ADDCOMMAND Then
			DisplayCmdNameFrame("Back")
		Else
			If mobjBitmapMgr.ResourceType = BitmapResourceTypeConstants.wizCustomCommandButtonBitmap Then
				DisplayCustomBMPFrame()
			Else
				DisplayAddBMPFrame()
			End If
		End If
		EraseCommandClassification()
	End Sub
	
	Private Sub cmdComClassCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdComClassCancel.Click
		WizardFormCancelled()
	End Sub
	
	Private Sub cmdComClassNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdComClassNext.Click
		
		cwMain.paneltxt = "chooseformname.htm"
		
		' One of the three classification options must be chosen before moving on.
		If Not (optComClassModal.Checked) And Not (optComClassModeless.Checked) And Not (optComClassModelessWithWindow.Checked) Then
			MsgBox(VB6.LoadResString(63), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
			Exit Sub
		Else
			' Only purpose 3 chooses between the modeless and enabling-conditions frames here.
			' Every other purpose goes to the form-name frame.
			If mobjGenMgr.WizardPurpose = ADDCOMMAND Then
				If mobjGenMgr.CommandIsModeless Then
					DisplayModeless()
				Else
					DisplayEnablingConditions()
				End If
			Else
				DisplayFormName("Next")
			End If
			EraseCommandClassification()
		End If
	End Sub
	
	Private Sub cmdCommandTypeBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCommandTypeBack.Click
		'************************************************************************************
		'    SUB:       cmdCommandTypeBack_Click
		'
		'DESCRIPTION:          Click event of the Back command button on the CommandType frame.
		'                      Hides the CommandType frame and goes back to the ViewListeners frame
		'
		cwMain.paneltxt = "ViewListenerRequirements.htm"
		
		' Back from the command-type frame always returns to the listener frame.
		DisplayListeners()
		EraseCommandType()
		
	End Sub
	
	Private Sub cmdCommandTypeCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCommandTypeCancel.Click
		WizardFormCancelled()
	End Sub
	
	Private Sub cmdCommandTypeNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCommandTypeNext.Click
		'***************************************************************************************
		'    SUB:       cmdCommandTypeNext_Click
		'
		'DESCRIPTION:    Click event of the Next command button on the CommandType panel.
		'                Hides the CommandType panel and goes to either the
		'                EnablingConditions panel, or the Finish panel,
		'                depending on the type of command being defined.
		'
		cwMain.paneltxt = "CommandsEnablingConditions.htm"
		
		' One of the six command types must be chosen.
		If optSelection.Checked = False And optPlacement.Checked = False And optEdit.Checked = False And optViewChange.Checked = False And optDefineSubView.Checked = False And optTracker.Checked = False Then
			MsgBox(VB6.LoadResString(41), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
			Exit Sub
		End If
		
		' Enabling conditions follow only for a map view listener. Otherwise the wizard goes
		' straight to Finish.
		If mobjGenMgr.IsMapViewListener Then
			'Enabling Conditions will appear only if a View Listener has been selected
			DisplayEnablingConditions()
		Else
			DisplayFinishFrame()
		End If
		EraseCommandType()
	End Sub
	
	Private Sub cmdCustomBMPBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCustomBMPBack.Click
		'//////////////////////////////////////////////////////////////////////////////////////////
		'   PROCEDURE:      cmdCustomBMPBack_Click
		'
		'DESCRIPTION:          Click event of the Back command button on the CustomBMP frame.
		'                   Hides the CustomBMP frame and goes back to the AddBMP frame.
		
		cwMain.paneltxt = "addtoolbarbitmap.htm"
		
		DisplayAddBMPFrame()
		EraseCustomBMPFrame()
	End Sub
	
	Private Sub cmdCustomBMPCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCustomBMPCancel.Click
		WizardFormCancelled()
	End Sub
	
	Private Sub cmdCustomBMPNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCustomBMPNext.Click
		'//////////////////////////////////////////////////////////////////////////////////////////
		'    PROCEDURE:      cmdCustomBMPNext_Click
		'
		'DESCRIPTION:          Click event of the Next command button on the CustomBMP frame.
		'                   Hides the CustomBMP frame and displays either the ViewListener,
		'                   EnablingConditions or CommandClassification frame.
		Dim msgAns As Short
		Dim iDotPos As Short
		Dim sExtension, sDirName, sBitmapPath As String
		
		If optCreateProject.Checked Then
			cwMain.paneltxt = "commandclassification.htm"
		Else
			cwMain.paneltxt = "chooseformname.htm"
		End If
		
		If txtLCCustomBMPName.Text <> "" Then
			' InStr returns the 1-based position of the first dot, or 0 when there is none, and
			' any non-zero value counts as True. Only a dot after the last backslash counts, so
			' "C:\a.b\icon" gets the extension appended.
			iDotPos = InStr(InStrRev(txtLCCustomBMPName.Text, "\") + 1, txtLCCustomBMPName.Text, ".")
			
			If iDotPos Then
				' Only the last four characters are compared, case-insensitively, so "icon.bmp"
				' and "x.y.BMP" pass and "icon.bm" fails.
				sExtension = VB.Right(txtLCCustomBMPName.Text, 4)
				If UCase(sExtension) <> ".BMP" Then
					MsgBox(VB6.LoadResString(43), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
					mobjBitmapMgr.LCBMPFilename = ""
					mobjBitmapMgr.LCBitmapLocation = ""
					txtLCCustomBMPName.Text = ""
					txtLCCustomBMPName.Focus()
					Exit Sub
				End If
			Else
				' A name with no dot gets ".BMP" appended and written back to the box, so "icon"
				' becomes "icon.BMP" before the existence check.
				txtLCCustomBMPName.Text = txtLCCustomBMPName.Text & ".BMP"
			End If
			' The existence check uses the name after any ".BMP" has been appended.
			If Not (cwMain.DoesFileExist((txtLCCustomBMPName.Text))) Then
				MsgBox(VB6.LoadResString(198), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
				mobjBitmapMgr.LCBMPFilename = ""
				mobjBitmapMgr.LCBitmapLocation = ""
				txtLCCustomBMPName.Text = ""
				txtLCCustomBMPName.Focus()
				Exit Sub
			Else
				sBitmapPath = txtLCCustomBMPName.Text
				'Find and set the BMPFileName and BitmapLocation properties.
				mobjBitmapMgr.LCBMPFilename = cwMain.GetFileName(sBitmapPath)
				sDirName = cwMain.GetDirName(sBitmapPath)
				' With no directory part, the location is the current directory at the moment Next
				' is pressed.
				If sDirName <> "" Then
					mobjBitmapMgr.LCBitmapLocation = sDirName
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object CurDir(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					mobjBitmapMgr.LCBitmapLocation = CurDir()
				End If
			End If
		Else
			mobjBitmapMgr.LCBMPFilename = ""
			mobjBitmapMgr.LCBitmapLocation = ""
		End If
		
		If txtLMCustomBMPName.Text <> "" Then
			iDotPos = InStr(InStrRev(txtLMCustomBMPName.Text, "\") + 1, txtLMCustomBMPName.Text, ".")
			
			If iDotPos Then
				sExtension = VB.Right(txtLMCustomBMPName.Text, 4)
				If UCase(sExtension) <> ".BMP" Then
					MsgBox(VB6.LoadResString(43), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
					mobjBitmapMgr.LMBMPFilename = ""
					mobjBitmapMgr.LMBitmapLocation = ""
					txtLMCustomBMPName.Text = ""
					txtLMCustomBMPName.Focus()
					Exit Sub
				End If
			Else
				txtLMCustomBMPName.Text = txtLMCustomBMPName.Text & ".BMP"
			End If
			
			If Not (cwMain.DoesFileExist((txtLMCustomBMPName.Text))) Then
				MsgBox(VB6.LoadResString(198), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
				mobjBitmapMgr.LMBMPFilename = ""
				mobjBitmapMgr.LMBitmapLocation = ""
				txtLMCustomBMPName.Text = ""
				txtLMCustomBMPName.Focus()
				Exit Sub
			Else
				sBitmapPath = txtLMCustomBMPName.Text
				'Find and set the BMPFileName and BitmapLocation properties.
				mobjBitmapMgr.LMBMPFilename = cwMain.GetFileName(sBitmapPath)
				sDirName = cwMain.GetDirName(sBitmapPath)
				If sDirName <> "" Then
					mobjBitmapMgr.LMBitmapLocation = sDirName
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object CurDir(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					mobjBitmapMgr.LMBitmapLocation = CurDir()
				End If
			End If
		Else
			mobjBitmapMgr.LMBMPFilename = ""
			mobjBitmapMgr.LMBitmapLocation = ""
		End If
		
		If txtSCCustomBMPName.Text <> "" Then
			iDotPos = InStr(InStrRev(txtSCCustomBMPName.Text, "\") + 1, txtSCCustomBMPName.Text, ".")
			
			If iDotPos Then
				sExtension = VB.Right(txtSCCustomBMPName.Text, 4)
				If UCase(sExtension) <> ".BMP" Then
					MsgBox(VB6.LoadResString(43), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
					mobjBitmapMgr.SCBMPFilename = ""
					mobjBitmapMgr.SCBitmapLocation = ""
					txtSCCustomBMPName.Text = ""
					txtSCCustomBMPName.Focus()
					Exit Sub
				End If
			Else
				txtSCCustomBMPName.Text = txtSCCustomBMPName.Text & ".BMP"
			End If
			
			If Not (cwMain.DoesFileExist((txtSCCustomBMPName.Text))) Then
				MsgBox(VB6.LoadResString(198), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
				mobjBitmapMgr.SCBMPFilename = ""
				mobjBitmapMgr.SCBitmapLocation = ""
				txtSCCustomBMPName.Text = ""
				txtSCCustomBMPName.Focus()
				Exit Sub
			Else
				'Find and set the BMPFileName and BitmapLocation properties.
				mobjBitmapMgr.SCBMPFilename = GetFileName((txtSCCustomBMPName.Text))
				sDirName = GetDirName((txtSCCustomBMPName.Text))
				If sDirName <> "" Then
					mobjBitmapMgr.SCBitmapLocation = sDirName
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object CurDir(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					mobjBitmapMgr.SCBitmapLocation = CurDir()
				End If
			End If
		Else
			mobjBitmapMgr.SCBMPFilename = ""
			mobjBitmapMgr.SCBitmapLocation = ""
		End If
		
		If txtSMCustomBMPName.Text <> "" Then
			iDotPos = InStr(InStrRev(txtSMCustomBMPName.Text, "\") + 1, txtSMCustomBMPName.Text, ".")
			
			If iDotPos Then
				sExtension = VB.Right(txtSMCustomBMPName.Text, 4)
				If UCase(sExtension) <> ".BMP" Then
					MsgBox(VB6.LoadResString(43), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
					mobjBitmapMgr.SMBMPFilename = ""
					mobjBitmapMgr.SMBitmapLocation = ""
					txtSMCustomBMPName.Text = ""
					txtSMCustomBMPName.Focus()
					Exit Sub
				End If
			Else
				txtSMCustomBMPName.Text = txtSMCustomBMPName.Text & ".BMP"
			End If
			
			If Not (cwMain.DoesFileExist((txtSMCustomBMPName.Text))) Then
				MsgBox(VB6.LoadResString(198), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
				mobjBitmapMgr.SMBMPFilename = ""
				mobjBitmapMgr.SMBitmapLocation = ""
				txtSMCustomBMPName.Text = ""
				txtSMCustomBMPName.Focus()
				Exit Sub
			Else
				'Find and set the BMPFileName and BitmapLocation properties.
				mobjBitmapMgr.SMBMPFilename = GetFileName((txtSMCustomBMPName.Text))
				sDirName = GetDirName((txtSMCustomBMPName.Text))
				If sDirName <> "" Then
					mobjBitmapMgr.SMBitmapLocation = sDirName
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object CurDir(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					mobjBitmapMgr.SMBitmapLocation = CurDir()
				End If
			End If
		Else
			mobjBitmapMgr.SMBMPFilename = ""
			mobjBitmapMgr.SMBitmapLocation = ""
		End If
		
		' Any empty name raises a warning that can be cancelled. The names already accepted above
		' stay stored in the bitmap manager even when the user cancels.
		If txtLCCustomBMPName.Text = "" Or txtLMCustomBMPName.Text = "" Or txtSCCustomBMPName.Text = "" Or txtSMCustomBMPName.Text = "" Then
			msgAns = MsgBox(VB6.LoadResString(197), MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
			If msgAns = MsgBoxResult.Cancel Then Exit Sub
		End If
		
		' Only when all four names are empty does the resource type fall back to the standard
		' bitmap. That changes where Back from later frames goes, since they test ResourceType to
		' choose between the CustomBMP and AddBMP frames.
		If txtLCCustomBMPName.Text = "" And txtLMCustomBMPName.Text = "" And txtSCCustomBMPName.Text = "" And txtSMCustomBMPName.Text = "" Then
			mobjBitmapMgr.ResourceType = BitmapResourceTypeConstants.wizStandardCommandButtonBitmap
		End If
		
		' Same routing as Next on the AddBMP frame, so both bitmap frames lead to the same next
		' step.
		If mobjGenMgr.WizardPurpose = EDITCOMMAND Then
			If mobjGenMgr.IsMapViewListener Then
				DisplayListeners()
			Else
				DisplayEnablingConditions()
			End If
		Else
			DisplayCommandClassification()
		End If
		EraseCustomBMPFrame()
	End Sub
	
	Private Sub cmdEnablingConditionsBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnablingConditionsBack.Click
		'///////////////////////////////////////////////////////////////////////////////////////////
		'    PROCEDURE:      cmdEnablingConditionsBack_Click
		'
		'DESCRIPTION:        Click event of the Back command button on the
		'                   EnablingConditions panel.  Hides the EnablingConditions
		'                   panel and goes back to the CommandTypeFrame,
		'                   ModelessMapViewListener, the FormName,
		'                   CommandClassification, or AddBMPFrame, depending
		'                   on the type of command defined.
		
		If optEditCommand.Checked Then
			cwMain.paneltxt = "addtoolbarbitmap.htm"
		Else
			If optComClassModal.Checked Then
				cwMain.paneltxt = "chooseformname.htm"
			Else
				cwMain.paneltxt = "ViewListener.htm"
			End If
			
			' A checked modeless map view listener overrides the help page chosen just above.
			If chkModelessMapViewListener.Checked = True Then
				cwMain.paneltxt = "ViewListenerCommandType.htm"
			End If
		End If
		
		' Each branch must match the forward route that reached this frame, or Back would land on
		' a frame the user never saw.
		If mobjGenMgr.WizardPurpose = EDITCOMMAND Then
			If mobjGenMgr.IsMapViewListener Then
				DisplayCommandType()
			Else
				If mobjBitmapMgr.ResourceType = BitmapResourceTypeConstants.wizCustomCommandButtonBitmap Then
					DisplayCustomBMPFrame()
				Else
					DisplayAddBMPFrame()
				End If
			End If
		ElseIf mobjGenMgr.WizardPurpose = ADDCOMMAND Then 
			If Not (mobjGenMgr.CommandIsModeless) Then
				DisplayCommandClassification()
			Else
				If mobjGenMgr.IsMapViewListener Then
					'ViewListener frame has the ModelessMapViewListener command button checked.
					DisplayCommandType()
				Else
					'ViewListener frame has the ModelessMapViewListener command button unchecked.
					DisplayModeless()
				End If
			End If
		Else
			' ** Changed following line for ATMs
			If (Not (mobjGenMgr.CommandIsModeless)) Or (chkNoForm.CheckState = System.Windows.Forms.CheckState.Checked) Then
				' With chkNoForm checked, Back returns to the form-name frame even for a modeless
				' command.
				DisplayFormName("Back")
			Else
				If mobjGenMgr.IsMapViewListener Then
					'ViewListener frame has the ModelessMapViewListener command button checked.
					DisplayCommandType()
				Else
					'ViewListener frame has the ModelessMapViewListener command button unchecked.
					DisplayModeless()
				End If
			End If
		End If
		EraseEnablingConditions()
	End Sub
	
	Private Sub cmdEnablingConditionsCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnablingConditionsCancel.Click
		WizardFormCancelled()
	End Sub
	
	Private Sub cmdEnablingConditionsNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnablingConditionsNext.Click
		'******************************************************************************************
		'    SUB: cmdEnablingConditionsNext_Click
		'
		'DESCRIPTION: Click event of the Next command button on the EnablingConditions panel.
		'             Hides the EnablingConditions panel and displays the Finished panel.
		'
		'CHANGE HISTORY:           8/5/96    Modified for Multiselection
		
		cwMain.paneltxt = "wizardcomplete.htm"
		
		DisplayFinishFrame()
		EraseEnablingConditions()
		' The recap is cleared and rebuilt on every visit, so changes made after going Back are
		' reflected.
		txtRecap.Text = ""
		
		' Purposes 1 and 3 leave out FormRecapString. Both summaries join their parts in the order
		' shown.
		If mobjGenMgr.WizardPurpose = EDITCOMMAND Or mobjGenMgr.WizardPurpose = ADDCOMMAND Then
			'Show the recap for a modifed modeless command.  This differs in having no form.
			'UPGRADE_WARNING: Couldn't resolve default property of object txtRecap. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			'UPGRADE_WARNING: Couldn't resolve default property of object mobjGenMgr.RecapString. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			'UPGRADE_WARNING: Couldn't resolve default property of object mobjGenMgr.TotalRecapString. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			mobjGenMgr.TotalRecapString = mobjGenMgr.RecapString & mobjGenMgr.ViewListenerRecap & mobjGenMgr.ViewListenerRequirementsRecap & mobjGenMgr.ViewListenerCommandTypeRecap & mobjGenMgr.CommandsEnablingConditionsRecap
			txtRecap.Text = mobjGenMgr.TotalRecapString
		Else
			'Show the recap for a new command
			'UPGRADE_WARNING: Couldn't resolve default property of object txtRecap. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			'UPGRADE_WARNING: Couldn't resolve default property of object mobjGenMgr.RecapString. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			'UPGRADE_WARNING: Couldn't resolve default property of object mobjGenMgr.FormRecapString. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			'UPGRADE_WARNING: Couldn't resolve default property of object mobjGenMgr.TotalRecapString. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			mobjGenMgr.TotalRecapString = mobjGenMgr.RecapString & mobjGenMgr.FormRecapString & mobjGenMgr.ViewListenerRecap & mobjGenMgr.ViewListenerRequirementsRecap & mobjGenMgr.ViewListenerCommandTypeRecap & mobjGenMgr.CommandsEnablingConditionsRecap
			txtRecap.Text = mobjGenMgr.TotalRecapString
		End If
	End Sub
	
	
	Private Sub cmdFAQ_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFAQ.Click
		' Any failure while showing help is swallowed: the empty handler just ends the sub.
		On Error GoTo ErrHandler
		
		' ToInt32 raises OverflowException when the handle does not fit in 32 bits. The handler
		' then exits silently, before ShowHelp runs.
		Call cwMain.ShowHelp2(Me.Handle.ToInt32)
		
		System.Windows.Forms.Help.ShowHelp(Me, cwMain.gHelpFile, "FAQ.htm")
		HelpProvider1.HelpNamespace = Nothing
		
		Exit Sub
		
ErrHandler: 
		
	End Sub
End Class
