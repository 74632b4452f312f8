Option Strict Off
Option Explicit On
Imports System.IO
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmCmdWizard
	Inherits System.Windows.Forms.Form

#Region "Helper function to erase Command Type Info"
	''' <summary>
	''' Rebuilds the command-type recap from its heading every time, so repeated visits to this page
	''' never stack lines. If no option is checked, ViewListenerCommandType keeps its previous value
	''' and the recap holds only the heading.
	''' </summary>
	Private Sub EraseCommandType()
		'Erases the information entered by the user for
		'the command classification and the enabling conditions
		mobjGenMgr.ViewListenerCommandTypeRecap = VB6.LoadResString(92) + vbCrLf
		
		If optSelection.Checked Then
			mobjGenMgr.ViewListenerCommandType = 2
			mobjGenMgr.ViewListenerCommandTypeRecap = mobjGenMgr.ViewListenerCommandTypeRecap + VB6.LoadResString(93) + vbCrLf
		ElseIf optPlacement.Checked Then 
			mobjGenMgr.ViewListenerCommandType = 3
			mobjGenMgr.ViewListenerCommandTypeRecap = mobjGenMgr.ViewListenerCommandTypeRecap + VB6.LoadResString(94) + vbCrLf
		ElseIf optEdit.Checked Then 
			mobjGenMgr.ViewListenerCommandType = 4
			mobjGenMgr.ViewListenerCommandTypeRecap = mobjGenMgr.ViewListenerCommandTypeRecap + VB6.LoadResString(95) + vbCrLf
		ElseIf optViewChange.Checked Then 
			mobjGenMgr.ViewListenerCommandType = 5
			mobjGenMgr.ViewListenerCommandTypeRecap = mobjGenMgr.ViewListenerCommandTypeRecap + VB6.LoadResString(96) + vbCrLf
        ElseIf optDefineSubView.Checked Then
            mobjGenMgr.ViewListenerCommandType = 6
            mobjGenMgr.ViewListenerCommandTypeRecap += VB6.LoadResString(97) + vbCrLf
        ElseIf optTracker.Checked Then
			' Tracker is tested last but maps to code 1. The other options map to codes 2 to 6 in
			' the order tested.
			mobjGenMgr.ViewListenerCommandType = 1
			mobjGenMgr.ViewListenerCommandTypeRecap = mobjGenMgr.ViewListenerCommandTypeRecap + VB6.LoadResString(98) + vbCrLf
		End If
		
		'Erase this frame
		fraCommandType.Visible = False
	End Sub
#End Region 
#Region "Helper function that erases commandClassification "
    ''' <summary>
    ''' The recap is rebuilt whole by CreateRecapString, so this page adds nothing of its own to it.
    ''' </summary>
    Private Sub EraseCommandClassification()

        'Recreate the recap information.
        CreateRecapString()

        'Erase this frame
        fraCommandClassification.Visible = False
    End Sub
#End Region 
#Region "Helper function to diplay Add BMP Frame"
	Private Sub DisplayAddBMPFrame()
		
		Me.Text = "GeoMedia Command Wizard"
		
		'Make the background invisible before copying the background
		'picCmdWizard to it. This will cause the Refresh method to
		'be executed on the para object and the background wizard
		'bmp will show through the text object. This trick avoides
		'the dashed focus rectangle on the text. Doing the refresh
		'solves the XP check box problem of option box. Cannot set the
		'focus to invisible object otherwise will lock the application.
		'If I move this section of the code before fraAddBMP.Visible= true,
		'The refresh does work around avoid the screen flickering. After
		'many failed trial to alleviate the screen flickering problem,
		'the current solution is a least offensive one
		
		picAddBMP.Visible = False
		' The background is copied while the box is hidden. Showing it again forces the repaint
		' that the comment above depends on.
		picAddBMP.Image = picCmdWizard.Image
		picAddBMP.Visible = True
		
		' Any ResourceType other than 1 selects the no-bitmap option, including values other than
		' 0 and 1.
		If mobjBitmapMgr.ResourceType = RES_CUSTOM Then 
			optCustomBMP.Checked = True
		ElseIf mobjBitmapMgr.ResourceType = BitmapResourceTypeConstants.wizStandardCommandButtonBitmap Then 
			optNoBMP.Checked = True
		Else
			optNoBMP.Checked = True
		End If
		
		' Makes the Next button of this page respond to the Enter key.
		VB6.SetDefault(Me.cmdAddBMPNext, True)
		fraAddBMP.Visible = True
		mctlActivePicture = picAddBMP
	End Sub
#End Region 
#Region "Helper function to erase add bitmap screen"
	''' <summary>
	''' The frame is hidden first. The option state is then saved to the bitmap manager, so the
	''' chosen option wins over whatever ResourceType held before.
	''' </summary>
	Private Sub EraseAddBMPFrame()
		fraAddBMP.Visible = False
		If optCustomBMP.Checked = True Then 
			mobjBitmapMgr.ResourceType = RES_CUSTOM
		ElseIf optNoBMP.Checked = True Then 
			' Choosing no bitmap clears all four names and locations. Stale paths from an earlier
			' custom choice can then never reach the generated project.
			mobjBitmapMgr.ResourceType = BitmapResourceTypeConstants.wizStandardCommandButtonBitmap
			mobjBitmapMgr.LCBMPFilename = ""
			mobjBitmapMgr.LMBMPFilename = ""
			mobjBitmapMgr.SCBMPFilename = ""
			mobjBitmapMgr.SMBMPFilename = ""
			mobjBitmapMgr.LCBitmapLocation = ""
			mobjBitmapMgr.LMBitmapLocation = ""
			mobjBitmapMgr.SCBitmapLocation = ""
			mobjBitmapMgr.SMBitmapLocation = ""
			
			' Only this branch sets BitmapRecapString. For custom bitmaps the recap lines are
			' added in EraseCustomBMPFrame.
			mobjGenMgr.BitmapRecapString = VB6.LoadResString(99) + vbCrLf
		Else
			mobjBitmapMgr.ResourceType = BitmapResourceTypeConstants.wizStandardCommandButtonBitmap
			mobjBitmapMgr.LCBMPFilename = ""
			mobjBitmapMgr.LMBMPFilename = ""
			mobjBitmapMgr.SCBMPFilename = ""
			mobjBitmapMgr.SMBMPFilename = ""
			mobjBitmapMgr.LCBitmapLocation = ""
			mobjBitmapMgr.LMBitmapLocation = ""
			mobjBitmapMgr.SCBitmapLocation = ""
			mobjBitmapMgr.SMBitmapLocation = ""
		End If
		
		' The recap is rebuilt only when WizardPurpose is 1.
		If mobjGenMgr.WizardPurpose = EDITCOMMAND Then 
			'Recreate the recap information.
			CreateRecapString()
		End If
	End Sub
#End Region 
#Region "Helper function to Display Custom BMP Frame "
	Private Sub DisplayCustomBMPFrame()

		Me.Text = "GeoMedia Command Wizard"
		
		'Make the background invisible before copying the background
		'picCmdWizard to it. This will cause the Refresh method to
		'be executed on the para object and the background wizard
		'bmp will show through the text object. This trick avoides
		'the dashed focus rectangle on the text. Doing the refresh
		'solves the XP check box problem of option box. Cannot set the
		'focus to invisible object otherwise will lock the application.
		'If I move this section of the code before fraAddBMP.Visible= true,
		'The refresh does work around avoid the screen flickering. After
		'many failed trial to alleviate the screen flickering problem,
		'the current solution is a least offensive one
		
		picCustomBMP.Visible = False
		picCustomBMP.Image = picCmdWizard.Image
		picCustomBMP.Visible = True
		
		' Each of the four bitmaps is checked on its own. A missing file clears both its location
		' and its name, so that text box shows empty while the others keep their paths.
		If mobjBitmapMgr.ResourceType = RES_CUSTOM Then 
            'checks if the large color bitmap file entered in the 
            'new command registration forms exists. Default value is
            'cw root directory. User could have changed the path to a 
            'different one under GeoMedia so we need to check if
            'the new command file path is still valid
            If DoesFileExist(mobjBitmapMgr.LCBitmapLocation & mobjBitmapMgr.LCBMPFilename, Nothing) = False Then
                mobjBitmapMgr.LCBMPFilename = ""
                mobjBitmapMgr.LCBitmapLocation = ""
            End If

            'checks if large mono bitmap file exists
            If DoesFileExist(mobjBitmapMgr.LMBitmapLocation & mobjBitmapMgr.LMBMPFilename, Nothing) = False Then
                mobjBitmapMgr.LMBMPFilename = ""
                mobjBitmapMgr.LMBitmapLocation = ""
            End If

            'checks if small color bitmap file exists
            If DoesFileExist(mobjBitmapMgr.SCBitmapLocation & mobjBitmapMgr.SCBMPFilename, Nothing) = False Then
                mobjBitmapMgr.SCBMPFilename = ""
                mobjBitmapMgr.SCBitmapLocation = ""
            End If

            'checks if small mono bitmap file exists
            If DoesFileExist(mobjBitmapMgr.SMBitmapLocation & mobjBitmapMgr.SMBMPFilename, Nothing) = False Then
                mobjBitmapMgr.SMBMPFilename = ""
                mobjBitmapMgr.SMBitmapLocation = ""
            End If

            ' Location and filename are joined with no separator added, so a location must already
            ' end with one. Example: "C:\Bmp\" & "Large.bmp".
            txtLCCustomBMPName.Text = mobjBitmapMgr.LCBitmapLocation & mobjBitmapMgr.LCBMPFilename
            txtLMCustomBMPName.Text = mobjBitmapMgr.LMBitmapLocation & mobjBitmapMgr.LMBMPFilename
            txtSCCustomBMPName.Text = mobjBitmapMgr.SCBitmapLocation & mobjBitmapMgr.SCBMPFilename
            txtSMCustomBMPName.Text = mobjBitmapMgr.SMBitmapLocation & mobjBitmapMgr.SMBMPFilename

			' The resource file name follows the class name. Class "MyCmd" gives "MyCmd.resx".
			mobjBitmapMgr.RCFilename = mobjClassMgr.Classname & ".resx"
		End If

        VB6.SetDefault(Me.cmdCustomBMPNext, True)
		fraCustomBMP.Visible = True
		mctlActivePicture = picCustomBMP
		
		'Save current path so that when exiting this frame,
		'we can restore it
		m_CurDir = CurDir()
		
		txtLCCustomBMPName.Focus()
	End Sub
#End Region 
#Region "Helper function to erase custom bmp screen"
	Private Sub EraseCustomBMPFrame()
		fraCustomBMP.Visible = False
		' With ResourceType 0 the recap is replaced by the single no-bitmap line.
		If mobjBitmapMgr.ResourceType = BitmapResourceTypeConstants.wizStandardCommandButtonBitmap Then 
			mobjGenMgr.BitmapRecapString = VB6.LoadResString(99) + vbCrLf
		Else
			' BitmapRecapString is rebuilt with one line per bitmap that has a
			' filename. Bitmaps with an empty filename are left out.
			mobjGenMgr.BitmapRecapString = ""
			If Not mobjBitmapMgr.LCBMPFilename = "" Then mobjGenMgr.BitmapRecapString = mobjGenMgr.BitmapRecapString + "     + " + mobjBitmapMgr.LCBitmapLocation + mobjBitmapMgr.LCBMPFilename + vbCrLf
			If Not mobjBitmapMgr.LMBMPFilename = "" Then mobjGenMgr.BitmapRecapString = mobjGenMgr.BitmapRecapString + "     + " + mobjBitmapMgr.LMBitmapLocation + mobjBitmapMgr.LMBMPFilename + vbCrLf
			If Not mobjBitmapMgr.SCBMPFilename = "" Then mobjGenMgr.BitmapRecapString = mobjGenMgr.BitmapRecapString + "     + " + mobjBitmapMgr.SCBitmapLocation + mobjBitmapMgr.SCBMPFilename + vbCrLf
            If Not mobjBitmapMgr.SMBMPFilename = "" Then mobjGenMgr.BitmapRecapString = mobjGenMgr.BitmapRecapString + "     + " + mobjBitmapMgr.SMBitmapLocation + mobjBitmapMgr.SMBMPFilename + vbCrLf


            'Restore Previous Directory; otherwise File Dialog in the 
            'Addin Section will fail to display properly
            If m_CurDir <> CurDir() Then
                ' Sets the drive first, then the directory. Example: "C:\Projects\Cmd" gives drive
                ' "C:".
                ChDrive(VB.Left(m_CurDir, InStr(m_CurDir, ":")))
                ChDir(m_CurDir)
            End If
        End If

        If mobjGenMgr.WizardPurpose = EDITCOMMAND Then
			'Recreate the recap information.
			CreateRecapString()
		End If
	End Sub
#End Region 
#Region "Helper function to erase the enabling conditions"
	Private Sub EraseEnablingConditions()
		
		' Both the recap and the bit value are reset before the checks. Re-entering this page
		' therefore never counts a condition twice.
		mobjGenMgr.CommandsEnablingConditionsRecap = vbCrLf + VB6.LoadResString(100) + vbCrLf
		mobjGenMgr.CommandsEnablingConditions = 0
		
		' The custom requirement is exclusive: it sets the value to exactly 1, and every other
		' check box is ignored.
		If chkCustomEnablingRequirements.CheckState = System.Windows.Forms.CheckState.Checked Then 
			mobjGenMgr.CommandsEnablingConditions = 1
			mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkCustomEnablingRequirements.Text + vbCrLf
		Else
			' Each remaining check box adds a distinct power of two from 2 up to 1073741824.
			' Because each is added at most once, the sum acts as a bitwise OR. Example: data view
			' active (2) plus one column selected (4) gives 6. Even with every flag set, the total
			' stays within a signed 32-bit value. CheckState 1 is Checked; an indeterminate box
			' adds nothing.
			If chkDataviewActive.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 2
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkDataviewActive.Text + vbCrLf
			End If
			
			If chkDataViewUpdateable.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 268435456
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkDataViewUpdateable.Text + vbCrLf
			End If
			
			If chkDataViewHasRows.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 67108864
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkDataViewHasRows.Text + vbCrLf
			End If
			
			If chkDataViewHasColumns.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 134217728
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkDataViewHasColumns.Text + vbCrLf
			End If
			
			If chkDataviewOneColumnSelected.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 4
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkDataviewOneColumnSelected.Text + vbCrLf
			End If
			
			If chkDataviewColumnsSelected.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 8
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkDataviewColumnsSelected.Text + vbCrLf
			End If
			
			If chkDataviewOneRowSelected.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 16
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkDataviewOneRowSelected.Text + vbCrLf
			End If
			
			If chkDataViewRowsSelected.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 32
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkDataViewRowsSelected.Text + vbCrLf
			End If
			
			If chkDataViewOneCellSelected.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 64
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkDataViewOneCellSelected.Text + vbCrLf
			End If
			
			If chkDataViewCellsSelected.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 128
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkDataViewCellsSelected.Text + vbCrLf
			End If
			
			If chkDataViewColumnTypeIsNumber.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 256
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkDataViewColumnTypeIsNumber.Text + vbCrLf
			End If
			
			If chkDataViewColumnTypeIsHypertext.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 512
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkDataViewColumnTypeIsHypertext.Text + vbCrLf
			End If
			
			If chkDataViewRowBeingEdited.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 1024
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkDataViewRowBeingEdited.Text + vbCrLf
			End If
			
			If chkGeoWorkSpaceIsOpen.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 2048
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkGeoWorkSpaceIsOpen.Text + vbCrLf
			End If
			
			If chkOneOrMoreQueriesExist.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 4096
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkOneOrMoreQueriesExist.Text + vbCrLf
			End If
			
			If chkOneorMoreConnectionsExist.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 8192
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkOneorMoreConnectionsExist.Text + vbCrLf
			End If
			
			If chkReadableConnectionsExist.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 16384
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkReadableConnectionsExist.Text + vbCrLf
			End If
			
			If chkWritableConnectionsExist.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 32768
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkWritableConnectionsExist.Text + vbCrLf
			End If
			
			If chkMapViewIsActive.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 65536
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkMapViewIsActive.Text + vbCrLf
			End If
			
			If chkDataViewOrMapViewIsActive.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 131072
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkDataViewOrMapViewIsActive.Text + vbCrLf
			End If
			
			If chkSelectSetCountIsOne.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 262144
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkSelectSetCountIsOne.Text + vbCrLf
			End If
			
			If chkSelectSetCountIsOneOrMore.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 524288
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkSelectSetCountIsOneOrMore.Text + vbCrLf
			End If
			
			If chkSelectSetHasGeometryFeature.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 1048576
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkSelectSetHasGeometryFeature.Text + vbCrLf
			End If
			
			If chkSelectSetHasRaster.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 2097152
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkSelectSetHasRaster.Text + vbCrLf
			End If
			
			If chkSelectSetHasNonRaster.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 8388608
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkSelectSetHasNonRaster.Text + vbCrLf
			End If
			
			If chkSelectSetDeleteEnabled.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 33554432
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkSelectSetDeleteEnabled.Text + vbCrLf
			End If
			
			If chkSelectSetHasRecords.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 4194304
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkSelectSetHasRecords.Text + vbCrLf
			End If
			
			If chkTwoOrMoreConnectionsExist.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 536870912
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkTwoOrMoreConnectionsExist.Text + vbCrLf
			End If
			
			If chkLegendIsVisible.CheckState = System.Windows.Forms.CheckState.Checked Then 
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions + 1073741824
				mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + "     + " + chkLegendIsVisible.Text + vbCrLf
			End If
			
		End If
		
		' Zero can only mean that no condition was picked, since the custom choice yields 1. In
		' that case one extra line is added to the recap.
		If mobjGenMgr.CommandsEnablingConditions = 0 Then mobjGenMgr.CommandsEnablingConditionsRecap = mobjGenMgr.CommandsEnablingConditionsRecap + VB6.LoadResString(101) + vbCrLf
		
		'Recreate the recap information.
		CreateRecapString()
		
		fraEnablingConditions.Visible = False
	End Sub
	
	''' <summary>
	''' Returns False and sets iTheProblem to the first rule that fails: 0 empty, 1 longer than 39
	''' characters, 2 contains a space, 3 contains a listed character, 4 starts with a digit. The
	''' tests run in that order, so only one code is reported. On True, iTheProblem is left
	''' unchanged.
	''' </summary>
	Public Function IsValidProgID(ByRef szProgID As String, ByRef iTheProblem As Short) As Boolean
		
		On Error GoTo ErrorHandler
		
		'This function tests various possible improperties in a proposed ProgID
		'and returns False if one is found, otherwise True.
		
		'Test for an empty string
		If szProgID = "" Then
			iTheProblem = 0
			IsValidProgID = False
			Exit Function
		End If
		
		' Test for a too long ProgID
		If Len(szProgID) > 39 Then
			iTheProblem = 1
			IsValidProgID = False
			Exit Function
		End If
		
		'Test for an embedded space
		If InStr(szProgID, " ") Then
			iTheProblem = 2
			IsValidProgID = False
			Exit Function
		End If
		
		'Test for an illegal character
		If (InStr(szProgID, ",")) Or (InStr(szProgID, "?")) Or (InStr(szProgID, Chr(34))) Or (InStr(szProgID, "'")) Or (InStr(szProgID, ":")) Or (InStr(szProgID, ";")) Or (InStr(szProgID, "(")) Or (InStr(szProgID, ")")) Or (InStr(szProgID, "!")) Or (InStr(szProgID, "@")) Or (InStr(szProgID, "&")) Or (InStr(szProgID, "{")) Or (InStr(szProgID, "#")) Or (InStr(szProgID, "*")) Or (InStr(szProgID, "}")) Or (InStr(szProgID, "$")) Or (InStr(szProgID, "+")) Or (InStr(szProgID, "[")) Or (InStr(szProgID, "%")) Or (InStr(szProgID, "=")) Or (InStr(szProgID, "]")) Or (InStr(szProgID, "^")) Or (InStr(szProgID, "|")) Or (InStr(szProgID, "!")) Or (InStr(szProgID, "`")) Or (InStr(szProgID, "\")) Or (InStr(szProgID, "<")) Or (InStr(szProgID, "~")) Or (InStr(szProgID, ">")) Or (InStr(szProgID, "_")) Or (InStr(szProgID, "-")) Then
			iTheProblem = 3
			IsValidProgID = False
			Exit Function
		End If
		
		'Test for a leading digit
		Dim tmpChar As String
		' The string is known to be non-empty at this point, so one character is always taken.
		tmpChar = VB.Left(szProgID, 1)
		If tmpChar = "0" Or tmpChar = "1" Or tmpChar = "2" Or tmpChar = "3" Or tmpChar = "4" Or tmpChar = "5" Or tmpChar = "6" Or tmpChar = "7" Or tmpChar = "8" Or tmpChar = "9" Then
			iTheProblem = 4
			IsValidProgID = False
			Exit Function
		End If
		
		'The name is a valid ProgID
		IsValidProgID = True
		
		Exit Function
' If an error occurs, a message is shown and the function returns False without setting
' iTheProblem.
ErrorHandler: 
        DisplayErrorMessage(ErrorToString(), Nothing, Nothing, Nothing)
	End Function
#End Region 
#Region "Helper function that erases everything when user cancels"
    ''' <summary>
    ''' Deletes created folders only when WizardPurpose is 0. The form is always closed.
    ''' </summary>
    Private Sub WizardFormCancelled()

        On Error GoTo ErrorHandler
        Dim IX As Integer
        Dim tmpFileName As String
        If mobjGenMgr.WizardPurpose = CREATINGPROJECT Then
            ' The collection is 1-based and is walked from the end, so folders added last are
            ' removed first.
            For IX = mcolSubDirNames.Count To 1 Step -1
                tmpFileName = mcolSubDirNames(IX) & "\*.*"
                Kill(tmpFileName)
                tmpFileName = mcolSubDirNames(IX)
                ' While bin still exists this RmDir raises, and Resume Next moves on. The RmDir at
                ' the end of the loop removes the folder once bin is gone.
                RmDir(tmpFileName)
                tmpFileName = mcolSubDirNames(IX) & "\bin\*.*"
                Kill(tmpFileName)
                tmpFileName = mcolSubDirNames(IX) & "\bin"
                RmDir(tmpFileName)
                RmDir(mcolSubDirNames(IX))
            Next IX
        End If
        Me.Close()
        ' Cleared after Close, so the loop above always sees the full list.
        mcolSubDirNames = Nothing
        GC.Collect()
        Exit Sub

ErrorHandler:
        ' Any failing Kill or RmDir is skipped and the next statement runs. Cleanup therefore
        ' continues past folders that have no files or were already removed.
        Resume Next

    End Sub
#End Region
#Region "Helper function to scroll commmands in the command type screen"
    ''' <summary>
    ''' A larger scroll value moves the picture further up. Twips are converted to pixels before
    ''' setting Top.
    ''' </summary>
    Private Sub VScroll1_Change(ByVal newScrollValue As Integer)


        'Computes new Top for text object
        Picture2.Top = VB6.TwipsToPixelsY(-newScrollValue)


    End Sub
#End Region
End Class
