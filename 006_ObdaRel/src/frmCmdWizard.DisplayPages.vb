' Drives the pages of a multi-page command wizard form: each Display routine shows one frame and
' fills it from the shared manager objects, and each matching Erase routine hides the frame and,
' for most pages, writes the user's choices back into those managers. The load routine stacks
' every frame at the same spot, hidden, sets the help file from the user's language, and then
' shows the intro page. Four Leave handlers check custom bitmap paths and store the file name and
' folder in mobjBitmapMgr. mctlActivePicture always points at the picture box of the page last
' displayed, and m_FirstTime decides whether the command name page is reset.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmCmdWizard
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' On every failure path both bitmap manager fields and the box are cleared and focus is sent
	''' back, so no half-checked name is stored. An empty box also clears both fields.
	''' </summary>
	Private Sub txtLCCustomBMPName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLCCustomBMPName.Leave
		Dim loc, LcBMPFileName As String
		Dim tmplen, DotPosit As Short
		Dim BMPExt As String
		If txtLCCustomBMPName.Text <> "" Then
			' A dot after the last backslash triggers the extension check, so only the last four
			' characters are compared, in any case. For example "tool.bmp" passes, while "my.tool"
			' is rejected because its last four characters are "tool".
			DotPosit = InStr(InStrRev(txtLCCustomBMPName.Text, "\") + 1, txtLCCustomBMPName.Text, ".")
			If DotPosit <> 0 Then
				BMPExt = VB.Right(txtLCCustomBMPName.Text, 4)
				If UCase(BMPExt) <> ".BMP" Then
					MsgBox(LoadResString(43), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
					mobjBitmapMgr.LCBMPFilename = ""
					mobjBitmapMgr.LCBitmapLocation = ""
					txtLCCustomBMPName.Text = ""
					txtLCCustomBMPName.Focus()
					Exit Sub
				End If
			Else
				' A name typed without any extension gets ".BMP" added before the existence check,
				' so the check and the stored name both use the extended text.
				txtLCCustomBMPName.Text = txtLCCustomBMPName.Text & ".BMP"
			End If
			If Not (cwMain.DoesFileExist(txtLCCustomBMPName.Text, Nothing)) Then
				MsgBox(LoadResString(198), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
				mobjBitmapMgr.LCBMPFilename = ""
				mobjBitmapMgr.LCBitmapLocation = ""
				txtLCCustomBMPName.Text = ""
				txtLCCustomBMPName.Focus()
				Exit Sub
			End If
			LcBMPFileName = txtLCCustomBMPName.Text
			' The path is split into file name and folder. A bare name with no folder stores the
			' current directory as the location, since the existence check ran against that name
			' relative to it.
			mobjBitmapMgr.LCBMPFilename = cwMain.GetFileName(LcBMPFileName)
			loc = cwMain.GetDirName(LcBMPFileName)
			If loc <> "" Then
				mobjBitmapMgr.LCBitmapLocation = loc
			Else
				mobjBitmapMgr.LCBitmapLocation = CurDir
			End If
		Else
			mobjBitmapMgr.LCBMPFilename = ""
			mobjBitmapMgr.LCBitmapLocation = ""
		End If
		
	End Sub
	
	''' <summary>
	''' Same checks as the LC handler, but the results go to the LM file name and location fields.
	''' </summary>
	Private Sub txtLMCustomBMPName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLMCustomBMPName.Leave
		Dim loc, LmBMPFileName As String
		Dim tmplen, DotPosit As Short
		Dim BMPExt As String
		If txtLMCustomBMPName.Text <> "" Then
			DotPosit = InStr(InStrRev(txtLMCustomBMPName.Text, "\") + 1, txtLMCustomBMPName.Text, ".")
			If DotPosit <> 0 Then
				BMPExt = VB.Right(txtLMCustomBMPName.Text, 4)
				If UCase(BMPExt) <> ".BMP" Then
					MsgBox(LoadResString(43), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
					mobjBitmapMgr.LMBMPFilename = ""
					mobjBitmapMgr.LMBitmapLocation = ""
					txtLMCustomBMPName.Text = ""
					txtLMCustomBMPName.Focus()
					Exit Sub
				End If
			Else
				txtLMCustomBMPName.Text = txtLMCustomBMPName.Text & ".BMP"
			End If
			If Not (cwMain.DoesFileExist(txtLMCustomBMPName.Text, Nothing)) Then
				MsgBox(LoadResString(198), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
				mobjBitmapMgr.LMBMPFilename = ""
				mobjBitmapMgr.LMBitmapLocation = ""
				txtLMCustomBMPName.Text = ""
				txtLMCustomBMPName.Focus()
				Exit Sub
			End If
			' Stores the file name part of the checked path. The folder part follows, and the
			' current directory is used when the path has no folder.
			mobjBitmapMgr.LMBMPFilename = cwMain.GetFileName((txtLMCustomBMPName.Text))
			loc = cwMain.GetDirName((txtLMCustomBMPName.Text))
			If loc <> "" Then
				mobjBitmapMgr.LMBitmapLocation = loc
			Else
				mobjBitmapMgr.LMBitmapLocation = CurDir
			End If
		Else
			mobjBitmapMgr.LMBMPFilename = ""
			mobjBitmapMgr.LMBitmapLocation = ""
		End If
	End Sub
	
	''' <summary>
	''' Same checks as the LC handler, but the results go to the SC file name and location fields.
	''' </summary>
	Private Sub txtSCCustomBMPName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSCCustomBMPName.Leave
		Dim loc As String
		Dim tmplen, DotPosit As Short
		Dim BMPExt As String
		If txtSCCustomBMPName.Text <> "" Then
			DotPosit = InStr(InStrRev(txtSCCustomBMPName.Text, "\") + 1, txtSCCustomBMPName.Text, ".")
			If DotPosit <> 0 Then
				BMPExt = VB.Right(txtSCCustomBMPName.Text, 4)
				If UCase(BMPExt) <> ".BMP" Then
					MsgBox(LoadResString(43), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
					mobjBitmapMgr.SCBMPFilename = ""
					mobjBitmapMgr.SCBitmapLocation = ""
					txtSCCustomBMPName.Text = ""
					txtSCCustomBMPName.Focus()
					Exit Sub
				End If
			Else
				txtSCCustomBMPName.Text = txtSCCustomBMPName.Text & ".BMP"
			End If
			If Not (cwMain.DoesFileExist(txtSCCustomBMPName.Text, Nothing)) Then
				MsgBox(LoadResString(198), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
				mobjBitmapMgr.SCBMPFilename = ""
				mobjBitmapMgr.SCBitmapLocation = ""
				txtSCCustomBMPName.Text = ""
				txtSCCustomBMPName.Focus()
				Exit Sub
			End If
			mobjBitmapMgr.SCBMPFilename = cwMain.GetFileName((txtSCCustomBMPName.Text))
			loc = cwMain.GetDirName((txtSCCustomBMPName.Text))
			If loc <> "" Then
				mobjBitmapMgr.SCBitmapLocation = loc
			Else
				mobjBitmapMgr.SCBitmapLocation = CurDir
			End If
		Else
			mobjBitmapMgr.SCBMPFilename = ""
			mobjBitmapMgr.SCBitmapLocation = ""
		End If
	End Sub
	
	''' <summary>
	''' Same checks as the LC handler, but the results go to the SM file name and location fields.
	''' </summary>
	Private Sub txtSMCustomBMPName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSMCustomBMPName.Leave
		Dim loc As String
		Dim tmplen, DotPosit As Short
		Dim BMPExt As String
		If txtSMCustomBMPName.Text <> "" Then
			DotPosit = InStr(InStrRev(txtSMCustomBMPName.Text, "\") + 1, txtSMCustomBMPName.Text, ".")
			If DotPosit <> 0 Then
				BMPExt = VB.Right(txtSMCustomBMPName.Text, 4)
				If UCase(BMPExt) <> ".BMP" Then
					MsgBox(LoadResString(43), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
					mobjBitmapMgr.SMBMPFilename = ""
					mobjBitmapMgr.SMBitmapLocation = ""
					txtSMCustomBMPName.Text = ""
					txtSMCustomBMPName.Focus()
					Exit Sub
				End If
			Else
				txtSMCustomBMPName.Text = txtSMCustomBMPName.Text & ".BMP"
			End If
			If Not (cwMain.DoesFileExist(txtSMCustomBMPName.Text, Nothing)) Then
				MsgBox(LoadResString(198), MsgBoxStyle.Exclamation, "GeoMedia Command Wizard")
				mobjBitmapMgr.SMBMPFilename = ""
				mobjBitmapMgr.SMBitmapLocation = ""
				txtSMCustomBMPName.Text = ""
				txtSMCustomBMPName.Focus()
				Exit Sub
			End If
			mobjBitmapMgr.SMBMPFilename = cwMain.GetFileName((txtSMCustomBMPName.Text))
			loc = cwMain.GetDirName((txtSMCustomBMPName.Text))
			If loc <> "" Then
				mobjBitmapMgr.SMBitmapLocation = loc
			Else
				mobjBitmapMgr.SMBitmapLocation = CurDir
			End If
		Else
			mobjBitmapMgr.SMBMPFilename = ""
			mobjBitmapMgr.SMBitmapLocation = ""
		End If
		
	End Sub
	
	Private Sub txtFormName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFormName.TextChanged
		' Runs on every edit, and also when DisplayFormName loads the box, so FormName always
		' matches the text box.
		mobjFormMgr.FormName = txtFormName.Text
	End Sub
	
	Public Sub frmCmdWizard_Load()
		
		Dim lLastSlashPos As Integer
		Dim sAssemblyDir, sResDllDir As String
		Dim sLangID, sSecondHexDigit, sLastHexDigit As Object
		Dim vAssemblyLocation As String
		
		paneltxt = "introduction.htm"
		gszNLCR = vbCrLf
		
		' This code locates the resource dll directory by the structure of the .Net directory hierarchy
		sLangID = GetUserDefaultLangID()
		' The folder name is built from the last hex digit and the second hex digit of the
		' language ID. For example, 0x409 gives "409", so sLastHexDigit is "9", sSecondHexDigit is "0", and the
		' folder is "0009".
		sLangID = Hex(sLangID)
		' The hex text is cut down to its first two characters before the second digit is taken.
		' This relies on the hex ID having at least two digits.
		sLastHexDigit = VB.Right(sLangID, 1)
		sLangID = VB.Left(sLangID, 2)
		sSecondHexDigit = VB.Right(sLangID, 1)
		vAssemblyLocation = System.Reflection.Assembly.GetExecutingAssembly.Location
		' Slashes are turned into backslashes only for the search. The substring is taken from the
		' original string, which has the same length.
		lLastSlashPos = InStrRev(Replace(vAssemblyLocation, "/", "\"), "\")
		' InStrRev gives a 1-based position, so a length of position minus one keeps everything
		' before that backslash. For "C:\app\bin\x.dll" the position is 11 and the result is
		' "C:\app\bin".
		sAssemblyDir = vAssemblyLocation.Substring(0, lLastSlashPos - 1)
		sResDllDir = sAssemblyDir & "\..\resdlls\00" & sSecondHexDigit & sLastHexDigit & "\cmdwiz60.chm"
		
		' Set the help namespace
		HelpProvider1.HelpNamespace = sAssemblyDir & "\..\resdlls\00" & sSecondHexDigit & sLastHexDigit & "\cmdwiz60.chm"
		' With the Topic navigator set on the form, pressing F1 opens the help file built above.
		HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic) 'Topic
		
		Me.Height = 402
		Me.Width = 574
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		
		
		' Nothing counts as the active page picture until DisplayIntroFrame sets it at the end of
		' loading.
		mctlActivePicture = Nothing
		System.GC.Collect()
		
		' Every frame is hidden and placed at (8, 8) so they overlap. Showing one frame and hiding
		' the rest makes that frame the current page.
		fraCmdName.Visible = False
		fraCmdName.Top = 8
		fraCmdName.Left = 8
		fraFinish.Visible = False
		fraFinish.Top = 8
		fraFinish.Left = 8
		fraFormName.Visible = False
		fraFormName.Top = 8
		fraFormName.Left = 8
		fraModeless.Visible = False
		fraModeless.Top = 8
		fraModeless.Left = 8
		fraProjName.Visible = False
		fraProjName.Top = 8
		fraProjName.Left = 8
		fraCustomBMP.Visible = False
		fraCustomBMP.Top = 8
		fraCustomBMP.Left = 8
		fraAddBMP.Visible = False
		fraAddBMP.Top = 8
		fraAddBMP.Left = 8
		fraCommandClassification.Visible = False
		fraCommandClassification.Top = 8
		fraCommandClassification.Left = 8
		fraCommandType.Visible = False
		fraCommandType.Top = 8
		fraCommandType.Left = 8
		fraEnablingConditions.Visible = False
		fraEnablingConditions.Top = 8
		fraEnablingConditions.Left = 8
		fraListeners.Visible = False
		fraListeners.Top = 8
		fraListeners.Left = 8
		' The intro frame is only positioned and not hidden, because DisplayIntroFrame shows it
		' right away.
		fraIntro.Top = 8
		fraIntro.Left = 8
		isGMSuiteOfProductsInstalled()
		
		' Setting index 0 needs the application combo to hold at least one item at this point, or
		' the assignment throws.
		cboappname.SelectedIndex = 0
		
		DisplayIntroFrame()
		
	End Sub
	
	Private Sub DisplayIntroFrame()
		
		' Fills the intro page's two text boxes from the general manager's application and company
		' names.
		Text3.Text = mobjGenMgr.ApplicationName
		Text4.Text = mobjGenMgr.CompanyName
		
		' Each page hides its own picture box, copies in the shared wizard image from
		' picCmdWizard, and shows it again. The other Display routines repeat this pattern.
		picIntro.Visible = False
		picIntro.Image = picCmdWizard.Image
		picIntro.Visible = True
		
		SetDefault(cmdIntroNext, True)
		fraIntro.Visible = True
		
		mctlActivePicture = picIntro
		
	End Sub
	Private Sub EraseIntroFrame()
		fraIntro.Visible = False
	End Sub
	
	Private Sub DisplayFinishFrame()
		
		Me.Text = "GeoMedia Command Wizard"
		
		picFinish.Visible = False
		picFinish.Image = picCmdWizard.Image
		picFinish.Visible = True
		
		' The closing message depends on the wizard mode. If the mode is none of the three listed,
		' Label3 keeps its earlier text.
		If mobjGenMgr.WizardPurpose = CREATINGPROJECT Then
			Label3.Text = LoadResString(74)
		ElseIf mobjGenMgr.WizardPurpose = EDITCOMMAND Then 
			Label3.Text = LoadResString(75)
		ElseIf mobjGenMgr.WizardPurpose = ADDCOMMAND Then 
			Label3.Text = LoadResString(76)
		End If
		
		SetDefault(cmdFinishFinish, True)
		
		fraFinish.Visible = True
		
		mctlActivePicture = picFinish
		
		cmdFinishFinish.Focus()
		
	End Sub
	Private Sub EraseFinishFrame()
		fraFinish.Visible = False
	End Sub
	Private Sub DisplayProjNameFrame(ByRef sDirection As String)
		' The two handlers split errors: failing to apply the saved path goes to ErrHandler, which
		' falls back to the current directory, and any other error goes to ErrHandler2.
		On Error GoTo ErrHandler2
		
		Dim sCurrentPath As String
		Dim found As Boolean
		Dim sDirName As String
		
		Me.Text = "GeoMedia Command Wizard"
		sCurrentPath = mobjGenMgr.CurrentPath
		
		On Error GoTo ErrHandler
		dirProjLoc.Path = sCurrentPath
		' The drive is the path up to and including the colon, so "D:\work\cmds" gives "D:". A
		' path with no colon gives an empty drive.
		drvProjLoc.Drive = VB.Left(sCurrentPath, InStr(sCurrentPath, ":"))
		
		On Error GoTo ErrHandler2
		
		txtProjName.Text = mobjGenMgr.ProjectName
		
		SetDefault(cmdProjNext, True)
		
		picProjName.Visible = False
		picProjName.Image = picCmdWizard.Image
		picProjName.Visible = True
		
		fraProjName.Visible = True
		
		If mobjGenMgr.WizardPurpose = CREATINGPROJECT Then
			Label4.Text = LoadResString(77)
			Label17.Text = LoadResString(78)
			txtProjName.Enabled = True
			txtNewSubDirName.Enabled = True
		ElseIf mobjGenMgr.WizardPurpose = ADDCOMMAND Then 
			Label4.Text = LoadResString(77)
			Label17.Text = ""
			txtProjName.Enabled = False
			txtNewSubDirName.Enabled = False
			If sDirection = "Next" Then
				txtProjName.Text = ""
			End If
		End If
		
		
		mctlActivePicture = picProjName
		Exit Sub
		
ErrHandler: 
		sCurrentPath = CurDir ' Default dir to the current windows directory
		mobjGenMgr.CurrentPath = CurDir
		' Resume runs the failed statement again. That retry now uses the current directory,
		' because the handler replaced sCurrentPath.
		Resume
ErrHandler2: 
		DisplayErrorMessage(ErrorToString(), Nothing, Nothing, Nothing)
		Exit Sub
		
	End Sub
	Private Sub EraseProjNameFrame()
		
		fraProjName.Visible = False
		
		' The project name entered on this page is stored only when the page is erased.
		mobjGenMgr.ProjectName = txtProjName.Text
		txtNewSubDirName.Text = ""
		
	End Sub
	
	Private Sub DisplayCmdNameFrame(ByRef sDirection As String)
		
		Dim find_class As Short
		Dim pszPublicClass As String
		Dim pszPubClassName, pszFullClassName, clsid, reg_info As String
		
		Me.Text = "GeoMedia Command Wizard"
		
		picCmdName.Visible = False
		picCmdName.Image = picCmdWizard.Image
		picCmdName.Visible = True
		
		fraCmdName.Visible = True
		
		' The page is set up only on forward moves. Going back keeps whatever the user already
		' entered.
		If sDirection = "Next" Then
			' m_FirstTime is cleared by EraseCmdNameFrame, so the boxes and the command list are
			' emptied only on the first forward visit.
			If m_FirstTime = True Then
				txtCmdName.Text = ""
				cboCmdName.Items.Clear()
				txtCmdDescription.Text = ""
				txtCmdToolTip.Text = ""
			End If
			If mobjGenMgr.WizardPurpose = CREATINGPROJECT Then
				txtCmdName.Visible = True
				cboCmdName.Visible = False
				Label7.Text = LoadResString(16)
			ElseIf mobjGenMgr.WizardPurpose = EDITCOMMAND Or mobjGenMgr.WizardPurpose = DELETECOMMAND Then 
				txtCmdName.Visible = False
				cboCmdName.Visible = True
				' The combo is placed by twips and converted to pixels. At 96 DPI, 15 twips make
				' one pixel, so 2040 and 3000 twips become 136 and 200 pixels.
				cboCmdName.Top = VB6.TwipsToPixelsY(2040)
				cboCmdName.Left = VB6.TwipsToPixelsX(3000)
				' In delete mode the description, tooltip, Next and Finish controls are all
				' disabled. Only the command combo stays usable.
				If mobjGenMgr.WizardPurpose = DELETECOMMAND Then
					Label9.Enabled = False
					Label45.Enabled = False
					txtCmdDescription.Enabled = False
					txtCmdToolTip.Enabled = False
					cmdCmdNameNext.Enabled = False
					cmdCmdNameFinish.Enabled = False
					Label7.Text = LoadResString(79)
				Else
					Label7.Text = LoadResString(80)
				End If
				cboCmdName.Focus()
			ElseIf mobjGenMgr.WizardPurpose = ADDCOMMAND Then 
				' For this project type, the class, file name, description and tooltip are cleared
				' and the project is read again. The command name boxes are then filled read-only
				' from the public class string, which holds the class name and file name separated
				' by ";".
				If mobjGenMgr.ProjectType = VB_PROJECT Then
					mobjClassMgr.Classname = ""
					mobjClassMgr.ClassFilename = ""
					mobjClassMgr.CommandDesc = ""
					mobjClassMgr.CommandToolTip = ""
					mobjGenMgr.ReadProject()
					Dim pos As Short
					Dim Classname As String
					
					pszPublicClass = GetPublicClass
					pos = InStr(pszPublicClass, ";")
					
					txtCmdName.Visible = True
					cboCmdName.Visible = False
					Label7.Text = LoadResString(81)
					txtCmdName.Enabled = False
					txtCmdDescription.Enabled = False
					txtCmdToolTip.Enabled = False
					'called to enable these properties.
					System.Windows.Forms.Application.DoEvents()
					
					' pos is the 1-based position of ";". A string without one shows resource
					' message 35 and leaves the class fields empty.
					If pos Then
						
						' Read the classname and the command class filename.
						mobjClassMgr.Classname = VB.Left(pszPublicClass, pos - 1)
						' The file name skips both the semicolon and the one character after it.
						' For "A;_B.cls" pos is 2, the length is 8, and Right takes 5 characters,
						' giving "B.cls".
						mobjClassMgr.ClassFilename = VB.Right(pszPublicClass, Len(pszPublicClass) - (pos + 1))
						txtCmdName.Text = mobjClassMgr.Classname
						
						' Read the command description and the tooltip from the registry
						Classname = mobjGenMgr.ProjectName & "." & mobjClassMgr.Classname
						pszFullClassName = GetRegisteredCommandDescriptionAndToolTip(Classname)
						
						' A result of "Error" only blocks the Next button. The split below still
						' runs on that text.
						If pszFullClassName = "Error" Then
							cmdCmdNameNext.Enabled = False
						End If
						
						Call SeparateCommandDescriptoinAndToolTip(pszFullClassName)
						txtCmdDescription.Text = mobjClassMgr.CommandDesc
						txtCmdToolTip.Text = mobjClassMgr.CommandToolTip
						System.GC.Collect()
					Else
						MsgBox(LoadResString(35), MsgBoxStyle.Exclamation)
					End If
				ElseIf mobjGenMgr.ProjectType = SLN_PROJECT Then 
					txtCmdName.Visible = True
					cboCmdName.Visible = False
					txtCmdName.Enabled = True
					txtCmdDescription.Enabled = True
					txtCmdToolTip.Enabled = True
					Label7.Text = LoadResString(16)
				End If
			End If
		End If
		
		SetDefault(cmdCmdNameNext, True)
		
		mctlActivePicture = picCmdName
		
	End Sub
	Private Sub EraseCmdNameFrame()
		
		fraCmdName.Visible = False
		' After the first time the page is left, later forward visits no longer clear the command
		' boxes.
		m_FirstTime = False
	End Sub
	
	Private Sub DisplayFormName(ByRef sDirection As String)
		
		Dim found As Boolean
		
		Me.Text = "GeoMedia Command Wizard"
		
		picFormName.Visible = False
		picFormName.Image = picCmdWizard.Image
		picFormName.Visible = True
		' The form recap is emptied each time the page is shown. EraseFormName rebuilds it from
		' the choices made.
		mobjGenMgr.FormRecapString = ""
		
		SetDefault(cmdFrmNameNext, True)
		
		fraFormName.Visible = True
		
		mctlActivePicture = picFormName
		
		txtFormName.Text = mobjFormMgr.FormName
		
		' The position option is reset only on forward moves: modeless commands default to never
		' shown, and all others to screen centered.
		If sDirection = "Next" Then
			If mobjGenMgr.CommandIsModeless Then
				OptNeverShown.Checked = True
			ElseIf Not (mobjGenMgr.CommandIsModeless) Then 
				OptScreenCentered.Checked = True
			End If
		End If
		
	End Sub
	Private Sub EraseFormName()
		' With a form kept, the chosen option sets FormPosition to 0 to 3 and adds a matching
		' recap line. Only "never shown" ticks the modeless map view listener box. With no form,
		' the recap becomes a single line and mobjFormMgr is left as it was.
		If chkNoForm.CheckState = CheckState.Unchecked Then
			mobjFormMgr.FormName = txtFormName.Text
			mobjGenMgr.FormRecapString = "     + " & mobjFormMgr.CompleteFilename & vbCrLf
			If OptNeverShown.Checked Then
				mobjFormMgr.FormPosition = 0
				mobjGenMgr.FormRecapString = mobjGenMgr.FormRecapString & LoadResString(83) & vbCrLf
				chkModelessMapViewListener.CheckState = System.Windows.Forms.CheckState.Checked
			ElseIf OptScreenCentered.Checked Then 
				mobjFormMgr.FormPosition = 1
				mobjGenMgr.FormRecapString = mobjGenMgr.FormRecapString & LoadResString(84) & vbCrLf
				chkModelessMapViewListener.CheckState = System.Windows.Forms.CheckState.Unchecked
			ElseIf OptAppCentered.Checked Then 
				mobjFormMgr.FormPosition = 2
				mobjGenMgr.FormRecapString = mobjGenMgr.FormRecapString & LoadResString(188) & vbCrLf
				chkModelessMapViewListener.CheckState = System.Windows.Forms.CheckState.Unchecked
			Else
				mobjFormMgr.FormPosition = 3
				mobjGenMgr.FormRecapString = mobjGenMgr.FormRecapString & LoadResString(85) & vbCrLf
				chkModelessMapViewListener.CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
		Else
			mobjGenMgr.FormRecapString = LoadResString(86) & vbCrLf
		End If
		
		fraFormName.Visible = False
		
	End Sub
	
	Private Sub DisplayModeless()
		
		Me.Text = "GeoMedia Command Wizard"
		
		picModeless.Visible = False
		picModeless.Image = picCmdWizard.Image
		picModeless.Visible = True
		
		' Each time this page is shown, every view listener setting and recap goes back to its
		' default. EraseListeners later rebuilds them from the listener page.
		mobjGenMgr.ViewListenerRecap = vbCrLf & LoadResString(8) & vbCrLf & LoadResString(9) & vbCrLf
		mobjGenMgr.ViewListenerRequirementsRecap = ""
		mobjGenMgr.ViewListenerCommandTypeRecap = ""
		mobjGenMgr.IsMapViewListener = False
		mobjGenMgr.ViewListenerRequirements = 0
		mobjGenMgr.ViewListenerCommandType = 0
		mobjGenMgr.IsMapViewListener = False
		
		SetDefault(cmdModelessNext, True)
		
		fraModeless.Visible = True
		
		mctlActivePicture = picModeless
		
		chkModelessMapViewListener.Focus()
		
	End Sub
	
	Private Sub DisplayListeners()
		
		Me.Text = "GeoMedia Command Wizard"
		
		picListener.Visible = False
		picListener.Image = picCmdWizard.Image
		picListener.Visible = True
		
		' In edit mode the stored listener requirements are split back out, before the page is
		' shown.
		If mobjGenMgr.WizardPurpose = EDITCOMMAND Then
			Call SeparateViewListenerRequirements()
		End If
		
		SetDefault(cmdListenerNext, True)
		
		fraListeners.Visible = True
		
		mctlActivePicture = picListener
		
	End Sub
	Private Sub DisplayCommandType()
		
		Me.Text = "GeoMedia Command Wizard"
		
		picCommandType.Visible = False
		picCommandType.Image = picCmdWizard.Image
		picCommandType.Visible = True
		
		' In edit mode the stored command type is split back out, before the page is shown.
		If mobjGenMgr.WizardPurpose = EDITCOMMAND Then
			Call SeparateViewListenerCommandType()
		End If
		
		fraCommandType.Visible = True
		
		mctlActivePicture = picCommandType
		
	End Sub
	Private Sub DisplayEnablingConditions()
		
		Me.Text = "GeoMedia Command Wizard"
		
		picEnablingConditions.Visible = False
		picEnablingConditions.Image = picCmdWizard.Image
		picEnablingConditions.Visible = True
		' In edit mode the stored enabling conditions are split back out, before the page is
		' shown.
		If mobjGenMgr.WizardPurpose = EDITCOMMAND Then Call SeparateCommandsEnablingConditions()
		
		SetDefault(cmdEnablingConditionsNext, True)
		
		fraEnablingConditions.Visible = True
		mctlActivePicture = picEnablingConditions
		' A scroll bar can only reach Maximum minus LargeChange plus one, so adding LargeChange
		' minus one lets the top reach content height minus view height. For example, 6000 and
		' 3000 twips with LargeChange 500 give a Maximum of 3499 and a highest value of 3000.
		VScroll1.Maximum = VB6.PixelsToTwipsY(Picture2.Height) - VB6.PixelsToTwipsY(Picture3.Height) + VScroll1.LargeChange - 1
		
	End Sub
	
	Private Sub DisplayCommandClassification()
		
		Me.Text = "GeoMedia Command Wizard"
		
		picComClass.Visible = False
		picComClass.Image = picCmdWizard.Image
		picComClass.Visible = True
		
		SetDefault(cmdComClassNext, True)
		
		fraCommandClassification.Visible = True
		
		mctlActivePicture = picComClass
		
	End Sub
	
	Private Sub EraseModeless()
		fraModeless.Visible = False
	End Sub
	
	Private Sub EraseListeners()
		
		' The recap starts with a heading line, and each chosen option adds a line after it.
		mobjGenMgr.ViewListenerRequirementsRecap = LoadResString(87) & vbCrLf
		
		fraListeners.Visible = False
		' The three options map to 1, 2 and 8. If none is checked, ViewListener keeps its earlier
		' value.
		If optHasCustomStartupRequirements.Checked Then
			mobjGenMgr.ViewListener = 1 'HasCustomStartupRequirements
			mobjGenMgr.ViewListenerRequirementsRecap = mobjGenMgr.ViewListenerRequirementsRecap & LoadResString(88) & vbCrLf
		ElseIf optListenToActiveMapView.Checked Then 
			mobjGenMgr.ViewListener = 2
			mobjGenMgr.ViewListenerRequirementsRecap = mobjGenMgr.ViewListenerRequirementsRecap & LoadResString(89) & vbCrLf
		ElseIf optListenToAllMapViews.Checked Then 
			mobjGenMgr.ViewListener = 8
			mobjGenMgr.ViewListenerRequirementsRecap = mobjGenMgr.ViewListenerRequirementsRecap & LoadResString(90) & vbCrLf
		End If
		mobjGenMgr.ViewListenerRequirements = mobjGenMgr.ViewListener
		If chkTellMeAboutNewViews.CheckState = System.Windows.Forms.CheckState.Checked Then
			' Asking to hear about new views adds 16 to the chosen value, so "all map views" plus
			' that box gives 24.
			mobjGenMgr.ViewListenerRequirements = mobjGenMgr.ViewListener + 16
			mobjGenMgr.ViewListenerRequirementsRecap = mobjGenMgr.ViewListenerRequirementsRecap & LoadResString(91) & vbCrLf
		End If
		
	End Sub
End Class
