' Decodes numeric settings held in mobjGenMgr back into the wizard's checkboxes and option
' buttons, and builds the recap text stored in mobjGenMgr.RecapString. It also finds the exposed
' class among the project entries in gFileArray, and handles scrolling, Esc and F1 keys, and
' registry lookups under HKEY_LOCAL_MACHINE. The two flag decoders subtract each matched weight
' from the manager's own property, so they consume the stored value. Run them once, after the
' value is loaded and before anything else reads it. A second call would find the value already
' reduced.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Extensibility
Imports Microsoft.Win32
'=========================================================================

Partial Friend Class frmCmdWizard
	Inherits System.Windows.Forms.Form


	''' <summary>
	''' Moves Picture2 opposite to the scrollbar, converting the scroll value from twips to pixels.
	''' For example, a value of 300 puts the panel's top at the pixel equivalent of -300 twips, so
	''' lower content slides into view.
	''' </summary>
	Private Sub VScroll1_Scroll_Renamed(ByVal newScrollValue As Integer)
		
		Picture2.Top = VB6.TwipsToPixelsY(0 - newScrollValue)
		
	End Sub
	
	''' <summary>
	''' Tests the weights 16, 8, 2 and 1 from largest to smallest by subtraction. This acts as a
	''' flag test only because larger weights are checked first. For example, 26 checks the
	''' new-views box, leaves 10, then selects all map views and exits. A value of 3 selects the
	''' active map view.
	''' </summary>
	Private Sub SeparateViewListenerRequirements()
		'=======================================
		'Separate the view listener requirements
		'into the form selections.
		
		Me.chkTellMeAboutNewViews.CheckState = System.Windows.Forms.CheckState.Unchecked
		' Only weight 16 is subtracted, and the reduced number is written back to the manager. The
		' remaining tests therefore see the lower part, and the stored property no longer includes
		' 16 afterwards.
		If mobjGenMgr.ViewListenerRequirements - 16 >= 0 Then
			Me.chkTellMeAboutNewViews.CheckState = System.Windows.Forms.CheckState.Checked
			mobjGenMgr.ViewListenerRequirements = mobjGenMgr.ViewListenerRequirements - 16

		End If
		
		' The three option buttons are mutually exclusive, so the first weight that fits picks the
		' button and the routine exits without testing smaller weights.
		If mobjGenMgr.ViewListenerRequirements - 8 >= 0 Then
			Me.optListenToAllMapViews.Checked = True
			Exit Sub
		End If
		
		If mobjGenMgr.ViewListenerRequirements - 2 >= 0 Then
			Me.optListenToActiveMapView.Checked = True
			Exit Sub
		End If
		
		If mobjGenMgr.ViewListenerRequirements - 1 >= 0 Then
			Me.optHasCustomStartupRequirements.Checked = True
		End If
		
	End Sub
	
	''' <summary>
	''' Walks a fixed descending list of powers of two, from 1073741824 down to 2. Each match checks
	''' one box and subtracts its weight so the next test sees only the remainder. For example,
	''' 1073741826 checks the legend box, leaves 2, then checks the data-view-active box and ends at
	''' 0.
	''' </summary>
	Private Sub SeparateCommandsEnablingConditions()
		'=============================================
		'Separate the OR'ed value of the enabling
		'conditions into the checkbox selections.
		
		If (mobjGenMgr.CommandsEnablingConditions = 0) Then
			' Zero means no conditions, so every checkbox is left as it was.
			Exit Sub
		End If
		
		'---------------------------
		'Process custom requirement
		'---------------------------
		If (mobjGenMgr.CommandsEnablingConditions = 1) Then
			' Exactly 1 means the custom requirement alone. The standard flags are then never
			' decoded, and the stored value drops to 0.
			Me.chkCustomEnablingRequirements.CheckState = System.Windows.Forms.CheckState.Checked
			mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 1
		Else
			'-------------------------
			'Standard requirements
			'--------------------------
			' handle the requirements selections...
			If mobjGenMgr.CommandsEnablingConditions - 1073741824 >= 0 Then
				Me.chkLegendIsVisible.CheckState = System.Windows.Forms.CheckState.Checked
				' Each subtraction must follow its check, because every later comparison relies on
				' the larger weights already being removed from the stored value.
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 1073741824
			End If
			
			
			
			If mobjGenMgr.CommandsEnablingConditions - 536870912 >= 0 Then
				
				Me.chkTwoOrMoreConnectionsExist.CheckState = System.Windows.Forms.CheckState.Checked
				
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 536870912
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 268435456 >= 0 Then
				
				Me.chkDataViewUpdateable.CheckState = System.Windows.Forms.CheckState.Checked
				
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 268435456
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 134217728 >= 0 Then
				Me.chkDataViewHasColumns.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 134217728
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 67108864 >= 0 Then
				Me.chkDataViewHasRows.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 67108864
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 33554432 >= 0 Then
				Me.chkSelectSetDeleteEnabled.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 33554432
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 8388608 >= 0 Then
				Me.chkSelectSetHasNonRaster.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 8388608
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 4194304 >= 0 Then
				Me.chkSelectSetHasRecords.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 4194304
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 2097152 >= 0 Then
				Me.chkSelectSetHasRaster.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 2097152
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 1048576 >= 0 Then
				Me.chkSelectSetHasGeometryFeature.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 1048576
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 524288 >= 0 Then
				Me.chkSelectSetCountIsOneOrMore.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 524288
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 262144 >= 0 Then
				Me.chkSelectSetCountIsOne.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 262144
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 131072 >= 0 Then
				Me.chkDataViewOrMapViewIsActive.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 131072
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 65536 >= 0 Then
				Me.chkMapViewIsActive.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 65536
			End If
			
			
			If mobjGenMgr.CommandsEnablingConditions - 32768 >= 0 Then
				Me.chkWritableConnectionsExist.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 32768
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 16384 >= 0 Then
				Me.chkReadableConnectionsExist.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 16384
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 8192 >= 0 Then
				Me.chkOneorMoreConnectionsExist.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 8192
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 4096 >= 0 Then
				Me.chkOneOrMoreQueriesExist.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 4096
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 2048 >= 0 Then
				Me.chkGeoWorkSpaceIsOpen.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 2048
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 1024 >= 0 Then
				Me.chkDataViewRowBeingEdited.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 1024
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 512 >= 0 Then
				Me.chkDataViewColumnTypeIsHypertext.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 512
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 256 >= 0 Then
				Me.chkDataViewColumnTypeIsNumber.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 256
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 128 >= 0 Then
				Me.chkDataViewCellsSelected.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 128
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 64 >= 0 Then
				Me.chkDataViewOneCellSelected.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 64
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 32 >= 0 Then
				Me.chkDataViewRowsSelected.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 32
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 16 >= 0 Then
				Me.chkDataviewOneRowSelected.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 16
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 8 >= 0 Then
				Me.chkDataviewColumnsSelected.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 8
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 4 >= 0 Then
				Me.chkDataviewOneColumnSelected.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 4
			End If
			
			If mobjGenMgr.CommandsEnablingConditions - 2 >= 0 Then
				Me.chkDataviewActive.CheckState = System.Windows.Forms.CheckState.Checked
				mobjGenMgr.CommandsEnablingConditions = mobjGenMgr.CommandsEnablingConditions - 2
			End If
		End If
	End Sub
	
	''' <summary>
	''' Treats the value as an ordinal rather than as flags and tests 6 down to 1, so the first
	''' weight it reaches decides. Values above 6 select DefineSubView, and zero or negative values
	''' select no button. Unlike the flag decoders, the stored value is left unchanged.
	''' </summary>
	Private Sub SeparateViewListenerCommandType()
		'===========================================
		If mobjGenMgr.ViewListenerCommandType - 6 >= 0 Then
			Me.optDefineSubView.Checked = True 'DefineSubView
			Exit Sub
		End If
		
		If mobjGenMgr.ViewListenerCommandType - 5 >= 0 Then
			Me.optViewChange.Checked = True 'ViewChange
			Exit Sub
		End If
		
		If mobjGenMgr.ViewListenerCommandType - 4 >= 0 Then
			Me.optEdit.Checked = True 'Edit
			Exit Sub
		End If
		
		If mobjGenMgr.ViewListenerCommandType - 3 >= 0 Then
			Me.optPlacement.Checked = True 'Placement
			Exit Sub
		End If
		
		If mobjGenMgr.ViewListenerCommandType - 2 >= 0 Then
			Me.optSelection.Checked = True 'Selection
			Exit Sub
		End If
		
		If mobjGenMgr.ViewListenerCommandType - 1 >= 0 Then
			Me.optTracker.Checked = True 'Tracker
			Exit Sub
		End If
		
	End Sub
	
	''' <summary>
	''' Chooses a resource header by the modeless flag and WizardPurpose. Modal uses 103 for edit,
	''' 107 for add and 108 otherwise; modeless uses 112, 111 and 110. Each case then appends the
	''' tooltip, the description and the tooltip again under resource labels 104 and 105. Non-add
	''' cases add label 106, and every case except modeless edit lists the project file and class
	''' file, plus the module file for VB_PROJECT. Both add cases omit the bitmap text. Nothing is
	''' returned, and mobjClassMgr must be set before the call.
	''' </summary>
	Private Sub CreateRecapString()
		'===========================
		'Assemble a command/viewlistener
		'recap string.
		
		'-----------------
		'Modal command
		'-----------------
		If Not mobjGenMgr.CommandIsModeless Then
			If mobjGenMgr.WizardPurpose = EDITCOMMAND Then
				'The command is not modeless.
				If mobjGenMgr.ProjectType = VB_PROJECT Then
					' Only VB_PROJECT adds the module file line. Each listed file sits on its own
					' line after "     + ", and the project entry is CurrentPathSrc joined
					' directly to ProjectFilename.
					mobjGenMgr.RecapString = VB6.LoadResString(103) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine & VB6.LoadResString(104) & mobjClassMgr.CommandDesc & vbNewLine & vbNewLine & VB6.LoadResString(105) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine & VB6.LoadResString(106) & vbNewLine & "     + " & mobjGenMgr.CurrentPathSrc & mobjGenMgr.ProjectFilename & vbNewLine & "     + " & mobjClassMgr.CompleteFilename & vbNewLine & "     + " & mobjModuleMgr.CompleteFilename & vbNewLine & mobjGenMgr.BitmapRecapString
				Else
					mobjGenMgr.RecapString = VB6.LoadResString(103) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine & VB6.LoadResString(104) & mobjClassMgr.CommandDesc & vbNewLine & vbNewLine & VB6.LoadResString(105) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine & VB6.LoadResString(106) & vbNewLine & "     + " & mobjGenMgr.CurrentPathSrc & mobjGenMgr.ProjectFilename & vbNewLine & "     + " & mobjClassMgr.CompleteFilename & vbNewLine & mobjGenMgr.BitmapRecapString
				End If
			ElseIf mobjGenMgr.WizardPurpose = ADDCOMMAND Then 'When the wizard purpose is to create a dataview formula.
				' The add case stops after the tooltip and description blocks, so this recap has
				' neither file list nor bitmap text.
				mobjGenMgr.RecapString = VB6.LoadResString(107) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine & VB6.LoadResString(104) & mobjClassMgr.CommandDesc & vbNewLine & vbNewLine & VB6.LoadResString(105) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine
				
			Else 'The command is not modeless.
				If mobjGenMgr.ProjectType = VB_PROJECT Then
					mobjGenMgr.RecapString = VB6.LoadResString(108) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine & VB6.LoadResString(104) & mobjClassMgr.CommandDesc & vbNewLine & vbNewLine & VB6.LoadResString(105) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine & VB6.LoadResString(106) & vbNewLine & "     + " & mobjGenMgr.CurrentPathSrc & mobjGenMgr.ProjectFilename & vbNewLine & "     + " & mobjClassMgr.CompleteFilename & vbNewLine & "     + " & mobjModuleMgr.CompleteFilename & vbNewLine & mobjGenMgr.BitmapRecapString
				Else
					mobjGenMgr.RecapString = VB6.LoadResString(108) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine & VB6.LoadResString(104) & mobjClassMgr.CommandDesc & vbNewLine & vbNewLine & VB6.LoadResString(105) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine & VB6.LoadResString(106) & vbNewLine & "     + " & mobjGenMgr.CurrentPathSrc & mobjGenMgr.ProjectFilename & vbNewLine & "     + " & mobjClassMgr.CompleteFilename & vbNewLine & mobjGenMgr.BitmapRecapString
				End If
			End If
		ElseIf mobjGenMgr.CommandIsModeless Then

			'Modeless command

			If mobjGenMgr.WizardPurpose = EDITCOMMAND Then
				' Modeless edit prints the file-list label 106 with no file lines under it, then
				' goes straight to the bitmap text.
				mobjGenMgr.RecapString = VB6.LoadResString(112) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine & VB6.LoadResString(104) & mobjClassMgr.CommandDesc & vbNewLine & vbNewLine & VB6.LoadResString(105) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine & VB6.LoadResString(106) & vbNewLine & mobjGenMgr.BitmapRecapString
			ElseIf mobjGenMgr.WizardPurpose = ADDCOMMAND Then 'When the user wants to create a DataView Formula.
				mobjGenMgr.RecapString = VB6.LoadResString(111) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine & VB6.LoadResString(104) & mobjClassMgr.CommandDesc & vbNewLine & vbNewLine & VB6.LoadResString(105) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine
			Else
				If mobjGenMgr.ProjectType = VB_PROJECT Then
					mobjGenMgr.RecapString = VB6.LoadResString(110) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine & VB6.LoadResString(104) & mobjClassMgr.CommandDesc & vbNewLine & vbNewLine & VB6.LoadResString(105) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine & VB6.LoadResString(106) & vbNewLine & "     + " & mobjGenMgr.CurrentPathSrc & mobjGenMgr.ProjectFilename & vbNewLine & "     + " & mobjClassMgr.CompleteFilename & vbNewLine & "     + " & mobjModuleMgr.CompleteFilename & vbNewLine & mobjGenMgr.BitmapRecapString
				Else
					mobjGenMgr.RecapString = VB6.LoadResString(110) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine & VB6.LoadResString(104) & mobjClassMgr.CommandDesc & vbNewLine & vbNewLine & VB6.LoadResString(105) & mobjClassMgr.CommandToolTip & vbNewLine & vbNewLine & VB6.LoadResString(106) & vbNewLine & "     + " & mobjGenMgr.CurrentPathSrc & mobjGenMgr.ProjectFilename & vbNewLine & "     + " & mobjClassMgr.CompleteFilename & vbNewLine & mobjGenMgr.BitmapRecapString
				End If
			End If
		End If
	End Sub
	
	
	Public Sub SeparateCommandDescriptoinAndToolTip(ByRef sDescriptionAndToolTip As String)
		
	End Sub
	
	
	''' <summary>
	''' Scans gFileArray for entries beginning "Class=". For each, it opens the file named after the
	''' first ";" under CurrentPathSrc and reads lines until one begins "Attribute VB_Exposed = ".
	''' If that line contains "True", it returns the entry text after its first "=". Otherwise it
	''' disables the Next button and returns an empty string.
	''' </summary>
	Public Function GetPublicClass() As String
		'========================================================
		'MEANING:
		'This function returns the public class name of the vb
		'project. If no public class is found, then it returns
		'an empty string.
		
		'PARAMETERS:
		'RETURNS:
		'   A String holding the public class name.
		'KEY VARIABLES:
		'   gFileArray: holds the file array to be written.
		
		
		
		Dim tNumber As Short
		Dim tItem As Short
		Dim tPos As Short
		Dim tFilename As String
		Dim sErrorMessage As String
		Dim tRetValue As String = ""
		
		' Next is enabled up front and is disabled again only on the path where no exposed class
		' is found.
		cmdCmdNameNext.Enabled = True
		'Read the class to work with
		For tItem = 0 To UBound(gFileArray)
			' Requiring position 1 skips entries where "Class=" appears anywhere but at the very
			' start.
			tPos = InStr(gFileArray(tItem), "Class=")
			
			If tPos = 1 Then
				tPos = InStr(gFileArray(tItem), ";")
				' If the entry has no ";", InStr gives 0 and the whole entry is taken as the
				' filename.
				tFilename = VB.Right(gFileArray(tItem), Len(gFileArray(tItem)) - tPos)
				
				' The handler is armed only once a class entry is found, so earlier failures are
				' not routed to it.
				On Error GoTo ErrorHandler
				tNumber = FreeFile
				tFilename = mobjGenMgr.CurrentPathSrc & Trim(tFilename)
				' sErrorMessage is updated before each risky step, so the handler reports which
				' stage failed.
				sErrorMessage = VB6.LoadResString(114)
				FileOpen(tNumber, tFilename, OpenMode.Input)
				
				' Stops at the first exposed-attribute line. If the file has none, tRetValue keeps
				' the last line read, and the "True" test below is applied to that line instead.
				While Not EOF(tNumber)
					tRetValue = LineInput(tNumber)
					tPos = InStr(tRetValue, "Attribute VB_Exposed = ")
					If tPos = 1 Then
						Exit While
					End If
				End While
				
				sErrorMessage = VB6.LoadResString(164)
				FileClose(tNumber)
				
				' The search covers the whole retained line, so any occurrence of "True" in it
				' counts as exposed.
				tPos = InStr(tRetValue, "True")
				
				If tPos Then
					'Read the class to work with
					tPos = InStr(gFileArray(tItem), "=")
					GetPublicClass = VB.Right(gFileArray(tItem), Len(gFileArray(tItem)) - tPos)
					Exit Function
				End If
			End If
		Next 
		
		' Reached when no class entry qualifies. With no Exit Function before the label, execution
		' falls into ErrorHandler, so this message is also displayed through DisplayErrorMessage.
		sErrorMessage = VB6.LoadResString(116) & "  " & VB6.LoadResString(117)
		cmdCmdNameNext.Enabled = False
		GetPublicClass = ""
		
ErrorHandler: 
		
		DisplayErrorMessage(ErrorToString, sErrorMessage, Nothing, Nothing)
		' tNumber is nonzero once FreeFile has run, so a file left open by a failed read is closed
		' here.
		If tNumber <> 0 Then FileClose(tNumber)

	End Function
	

	
	
	
	
	
	''' <summary>
	''' ThumbTrack repositions the panel live while dragging, and EndScroll passes the final value
	''' to VScroll1_Change. Other scroll types are ignored here.
	''' </summary>
	Private Sub VScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles VScroll1.Scroll
		Select Case eventArgs.Type
			Case System.Windows.Forms.ScrollEventType.ThumbTrack
				VScroll1_Scroll_Renamed(eventArgs.NewValue)
			Case System.Windows.Forms.ScrollEventType.EndScroll
				VScroll1_Change(eventArgs.NewValue)
		End Select
	End Sub
	
	
	''' <summary>
	''' The flag is cleared only when the click leaves the modal button checked.
	''' </summary>
	Private Sub optComClassModal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optComClassModal.Click
		If optComClassModal.Checked Then
			mobjGenMgr.CommandIsModeless = False
		End If
	End Sub
	
	
	''' <summary>
	''' Choosing modeless also forces the Selection listener type, which keeps the two option groups
	''' consistent for a modeless command.
	''' </summary>
	Private Sub optComClassModeless_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optComClassModeless.Click
		If optComClassModeless.Checked Then
			mobjGenMgr.CommandIsModeless = True
			optSelection.Checked = True
		End If
	End Sub
	
	
	''' <summary>
	''' F1 opens help twice, once through ShowHelp2 with the form's window handle and once through
	''' Forms.Help with gHelpFile and the paneltxt keyword. HelpNamespace is then cleared and a
	''' garbage collection is forced.
	''' </summary>
	Private Sub frmCmdWizard_KeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		If eventArgs.KeyCode = System.Windows.Forms.Keys.F1 Then
			Call ShowHelp2(Me.Handle.ToInt32)
			Call System.Windows.Forms.Help.ShowHelp(Me, gHelpFile, paneltxt)
			HelpProvider1.HelpNamespace = vbNullString
			System.GC.Collect()
		End If
	End Sub
	
	''' <summary>
	''' For the two names in appN, tries to open a subkey under HKEY_LOCAL_MACHINE (&amp;H80000002)
	''' with access 1. Each name whose key opens with result 0 is added to cboappname, so the list
	''' shows only names that have a key. The third array slot is never used.
	''' </summary>
	Private Sub isGMSuiteOfProductsInstalled()
		Dim lKey As Long
		Dim lResult As Long
		Dim entry As Integer
		Dim appN(2) As String
		Dim keyString As String
		appN(0) = "GeoMedia"
		appN(1) = "GeoMedia Professional"
		For entry = 0 To 1
			keyString = "SOFTWARE\Pelrenor\" & appN(entry)
			' Closes the handle from the previous pass before it is overwritten by the next open.
			RegCloseKey(lKey)
			lResult = RegOpenKeyEx(&H80000002, keyString, 0, 1, lKey)
			If lResult = 0 Then cboappname.Items.Add(appN(entry))
		Next entry
		' Only the last opened handle is closed here, and only when the final open succeeded.
		If lResult = 0 Then RegCloseKey(lKey)
	End Sub
	
	
	''' <summary>
	''' Handles typed text as well as list picks, so ApplicationName always matches the combo's
	''' current text.
	''' </summary>
	Private Sub cboappname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboappname.TextChanged
		mobjGenMgr.ApplicationName = cboappname.Text
	End Sub
	
	''' <summary>
	''' Normalizes "/" to "\" and repeatedly drops everything through the first "\" until none
	''' remain. For example, "C:/a\b.cls" becomes "a\b.cls" and then "b.cls". Input with no
	''' separator is returned unchanged, and a trailing separator yields "".
	''' </summary>
	Private Function getfiletitle(ByVal sPath As String)
		Dim strBuffer As String
		strBuffer = Replace(sPath, "/", "\")
		Do While InStr(strBuffer, "\") <> 0
			strBuffer = VB.Right(strBuffer, Len(strBuffer) - InStr(strBuffer, "\"))
		Loop
		getfiletitle = strBuffer
	End Function
	
	''' <summary>
	''' Reads a value from a subkey of HKEY_LOCAL_MACHINE. OpenSubKey returns Nothing for a missing
	''' key, so the following GetValue raises an error. The handler swallows it, and the function
	''' returns Nothing in that case, as it also does for a missing value.
	''' </summary>
	Public Function RegRead(ByVal sKey As String, ByVal sValueName As String) As Object
		Dim regKey As RegistryKey
		
		On Error GoTo ErrorHandler
		regKey = Registry.LocalMachine
		regKey = regKey.OpenSubKey(sKey)
		
		RegRead = regKey.GetValue(sValueName)
		regKey.Close()
		
		Exit Function
		
ErrorHandler: 
		Exit Function
	End Function
	
	''' <summary>
	''' Deletes a subkey of HKEY_LOCAL_MACHINE and returns True only when no error occurs. A missing
	''' subkey, a subkey that still has children, or lack of permission makes DeleteSubKey raise an
	''' error, and the function then returns False.
	''' </summary>
	Public Function RegDelete(ByVal sKey As String) As Boolean
		Dim regKey As RegistryKey
		
		On Error GoTo ErrorHandler
		regKey = Registry.LocalMachine
		regKey.DeleteSubKey(sKey)
		regKey.Close()
		
		RegDelete = True
		
		Exit Function
		
ErrorHandler: 
		Exit Function
	End Function
	
	
	''' <summary>
	''' Character 27 is Esc, so pressing Esc anywhere on the form cancels the wizard through
	''' WizardFormCancelled.
	''' </summary>
	Private Sub frmCmdWizard_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		If e.KeyChar = Convert.ToChar(27) Then
			Call WizardFormCancelled()
		End If
	End Sub
End Class
