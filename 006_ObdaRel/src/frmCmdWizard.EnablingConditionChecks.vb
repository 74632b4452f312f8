' Lets the command wizard form fill its command combo box with existing command handlers, and
' keeps its enabling-condition check boxes consistent with each other. The drop-down handler
' builds two parallel form arrays, cmdnamearray and cmdtypearray, with cboindex as the next free
' slot, so combo item n and array slot n describe the same command. The registry-registered
' handlers whose project file is found are listed first, then command manager entries that are not
' yet listed. The condition check box handlers share intEnablingConditionsCount, adding one on
' each check and subtracting one on each uncheck, and use it to keep the custom enabling option
' and the predefined conditions exclusive. Option Strict Off lets InStr results narrow into Short
' variables without casts.
Option Strict Off
Option Explicit On
Partial Friend Class frmCmdWizard
    Inherits System.Windows.Forms.Form

#Region "form objects"

    ''' <summary>
    ''' Rebuilds the command list each time the combo drops down. It clears the name, description
    ''' and tooltip fields and disables the finish button. Resetting cboindex to 0 makes the arrays
    ''' be overwritten from slot 0, and slot 0 must already exist on entry because the first write
    ''' happens before any ReDim. Both sources append to the combo and the arrays in the same order,
    ''' so a selected combo index can be used directly as an array index and its cmdtypearray value
    ''' tells which source the entry came from.
    ''' </summary>
    Private Sub cboCmdName_DropDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboCmdName.DropDown

        Dim cmdID As Short
        Dim xCurrentType As Integer

        ' Filled from GetSubKeyNames and indexed by the loop counter; each subkey name is treated
        ' as a command name and must match the base name of that command's XML file.
        Dim subKeyNames As System.Array

        ' strTemp is shared by both passes: first it holds the last ProgID text read from an XML
        ' file, then the text returned by GetProperties for each command manager entry.
        Dim strTemp, strProgID, xml_file, xml_dir, xml_dlldir, xml_dllname, currelement As String, nodeCnt As Short
        Dim txtReader As System.Xml.XmlTextReader
        Dim slashPos As Integer
        Dim intCommandID As Integer

        Dim intHelpContextID As Integer
        Dim nHouseKeepingEnable As Integer

        ' Created anew on every drop-down and released by setting it to Nothing on both exit paths
        ' of the method.
        Dim oCmdMgr As New Pelrenor.GeoMedia.PCmdMgr.CommandManager

        Dim regKey As Microsoft.Win32.RegistryKey
        'GeoMedia entries
        Dim strAppRegKey, gotcha, valueofDllPath, valueofDirectory As String
        Dim ndx As Short, ndx3 As Integer
        Dim bAlreadyListed As Boolean
        strTemp = ""

        currelement = ""
        ' cboindex is the next free slot of cmdnamearray and cmdtypearray; after n entries have
        ' been added it equals n, and each array has n + 1 slots.
        cboindex = 0


        cboCmdName.Items.Clear()
        Me.txtCmdName.Text = ""
        Me.txtCmdDescription.Text = ""
        Me.txtCmdToolTip.Text = ""
        Me.cmdCmdNameFinish.Enabled = False 'wait for meaningful selection


        ' The subkeys of this key under HKEY_LOCAL_MACHINE are the registered command handlers;
        ' ApplicationName comes from the generator manager, so a different application name reads
        ' a different set of subkeys.
        strAppRegKey = "SOFTWARE\Pelrenor\" & mobjGenMgr.ApplicationName & "\06.01" & "\ApplicationCommands"

        'retrieve top node, e.g., GeoMedia Professional
        gotcha = Microsoft.VisualBasic.Compatibility.VB6.Support.LoadResString(7)

        regKey = Microsoft.Win32.Registry.LocalMachine
        ' OpenSubKey with only a name opens the key read-only and returns Nothing when it is
        ' absent, in which case only catalogue commands are listed.
        regKey = regKey.OpenSubKey(strAppRegKey)

        ' The subkey enumeration and the Close call both sit inside this If, whatever the
        ' indentation suggests, so a missing key skips straight to the command manager pass.
        If regKey IsNot Nothing Then
        subKeyNames = regKey.GetSubKeyNames

        'look for handler entry

        Me.cboCmdName.Items.Clear()
        'find every command name and plant into combobox
        For ndx = 0 To (regKey.SubKeyCount) - 1
            'get dll location
            valueofDllPath = RegRead("" & strAppRegKey & "\" & subKeyNames(ndx), "AppCmdDllPath")
            valueofDirectory = RegRead("" & strAppRegKey & "\" & subKeyNames(ndx), "Location")
            ' An entry qualifies only if its AppCmdDllPath value names an existing directory and
            ' its Location directory holds a file named after the subkey; subkey DrawLine with
            ' Location C:\Cmds needs C:\Cmds\DrawLine.xml. Entries failing either test are skipped
            ' without any message.
            If System.IO.Directory.Exists(valueofDllPath) And System.IO.File.Exists(valueofDirectory & "\" & subKeyNames(ndx) & ".xml") Then

                xml_file = valueofDirectory & "\" & subKeyNames(ndx) & ".xml"

                ' Reads the XML as a flat stream. currelement remembers the name of the latest
                ' start element, so a text node is taken as the ProgID when the nearest element
                ' before it is named ProgID; if several ProgID elements appear, the last one wins.
                txtReader = New System.Xml.XmlTextReader(xml_file)

                Do While txtReader.Read()

                    If txtReader.NodeType = System.Xml.XmlNodeType.Element Then
                        currelement = txtReader.Name
                    ElseIf txtReader.NodeType = System.Xml.XmlNodeType.Text And currelement = "ProgID" Then
                        strTemp = txtReader.Value
                    End If
                Loop
                txtReader.Close()

                ' The project name is the ProgID text before its first dot: ProgID MyCmds.DrawLine
                ' gives nodeCnt 7 and xml_dllname MyCmds.
                nodeCnt = InStr(strTemp, ".")
                xml_dllname = Microsoft.VisualBasic.Left(strTemp, nodeCnt - 1)

                slashPos = InStrRev(valueofDllPath, "\")
                xml_dlldir = valueofDllPath.Substring(0, slashPos - 1)

                slashPos = InStrRev(valueofDllPath, "\")

                'see if the project file exists in the directory immediately above the dll directory

                If mobjGenMgr.ProjectType = VB_PROJECT Then 'VB
                    ' The project file is sought in the parent of the AppCmdDllPath directory.
                    ' AppCmdDllPath C:\Cmds\MyCmds\bin and name MyCmds give
                    ' C:\Cmds\MyCmds\bin\..\MyCmds.vbproj, which the file system resolves to
                    ' C:\Cmds\MyCmds\MyCmds.vbproj; ProjectType chooses between the .vbproj and
                    ' .csproj extension.
                    xml_dir = valueofDllPath & "\..\" & xml_dllname & ".vbproj"
                Else
                    xml_dir = valueofDllPath & "\..\" & xml_dllname & ".csproj"
                End If

                ' Only entries whose project file exists are offered. They are recorded with type
                ' 1, so later code can tell them apart from command manager entries, which get
                ' type 0.
                If System.IO.File.Exists(xml_dir) Then
                    cboCmdName.Items.Add(subKeyNames(ndx))
                    cmdnamearray(cboindex) = subKeyNames(ndx)
                    cmdtypearray(cboindex) = 1 'this is a second command handler entry
                    cboindex = cboindex + 1

                    ' Grows both arrays to cboindex + 1 slots and keeps their contents, so the
                    ' slot for the next write always exists; after three entries each array has
                    ' slots 0 to 3, with slot 3 still empty.
                    ReDim Preserve cmdnamearray(cboindex) 'adds room to form array
                    ReDim Preserve cmdtypearray(cboindex)
                End If
            End If

        Next

        ' Closes the subkey opened for reading; the arrays and combo keep the entries gathered
        ' from it.
        regKey.Close()
        End If


        cboCmdName.Text = cboCmdName.SelectedText

        'also add in geomedia commands
        oCmdMgr.Initialize(Nothing, Me.mobjGenMgr.CompanyName, Me.mobjGenMgr.ApplicationName)

        ' Second pass: the command manager, initialised with the company and application names, is
        ' asked about UserCount commands. Command IDs are taken one after another from 41001, so
        ' the loop covers 41001 to 41000 + UserCount, and CmdIDToIndex converts each one into the
        ' index that GetProperties expects.
        For ndx = 0 To oCmdMgr.UserCount - 1
            cmdID = oCmdMgr.CmdIDToIndex(41001 + ndx)
            ' Of the many arguments, only strTemp is read after the call, as the command's ProgID
            ' text; the literal arguments only fill the parameter list.
            oCmdMgr.GetProperties(cmdID, _
                                    strTemp, _
                                    xCurrentType, _
                                    intCommandID, _
                                    intHelpContextID, _
                                    nHouseKeepingEnable, _
                                    0, _
                                    0, _
                                    "", _
                                    0, _
                                    0, _
                                    "", _
                                    0, _
                                    "", _
                                    "", _
                                    "", _
                                    "", _
                                    "", _
                                    "", _
                                    "", _
                                    "")

            ' Splits the ProgID at its first dot. strProgID keeps the full text for the registry
            ' lookup, and strTemp becomes the part after the dot: MyCmds.DrawLine gives nodeCnt 7
            ' and Right of 15 - 7 = 8 characters, DrawLine. With no dot, nodeCnt is 0 and the
            ' whole text is kept.
            nodeCnt = InStr(strTemp, ".")
            strProgID = strTemp
            strTemp = Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - nodeCnt)

            'match strings against cmdhandler array
            '0 - cmdhand, 1 - app
            bAlreadyListed = False
            ' Compares without regard to case against every name recorded so far, including those
            ' from the registry pass, so DRAWLINE matches DrawLine. A handler already listed with
            ' type 1 is therefore not added again with type 0.
            For ndx3 = 0 To cboindex
                If UCase(cmdnamearray(ndx3)) = UCase(strTemp) Then
                    bAlreadyListed = True
                    Exit For
                Else
                    bAlreadyListed = False
                End If
            Next ndx3

            ' A new name is listed only if cwMain.GetRegisteredPath finds a CodeBase value for the
            ' full ProgID. When it returns Error, the GoTo leaves the loop for good: the remaining
            ' commands are not examined, entries already added stay in the combo and arrays, and
            ' the name text box is cleared.
            If bAlreadyListed = False Then
                'check codebase, under the full ProgID that the class is registered with
                If cwMain.GetRegisteredPath(strProgID, "CodeBase") = "Error" Then
                    GoTo Endthis
                End If


                'original position of backslash ops
                cboCmdName.Items.Add(strTemp)
                cmdnamearray(cboindex) = strTemp 'should do double duty as handler
                cmdtypearray(cboindex) = 0 'this is an original geomedia entry

                ' The same growth step as in the registry pass, keeping one spare slot ready for
                ' the next entry and cboindex equal to the number of entries listed.
                cboindex = cboindex + 1
                ReDim Preserve cmdnamearray(cboindex) 'adds room to form array
                ReDim Preserve cmdtypearray(cboindex)
            End If

        Next ndx

        ' Normal exit; returning here keeps the Endthis lines from running once all commands have
        ' been examined.
        oCmdMgr = Nothing

        Exit Sub
        'give up if codebase entry does not exist
Endthis:

        oCmdMgr = Nothing
        Me.txtCmdName.Text = ""


    End Sub

    ''' <summary>
    ''' While the custom enabling option is checked, every predefined condition box named here is
    ''' disabled, and unchecking it enables them again; their check states are never changed. The
    ''' counting handlers disable this box whenever intEnablingConditionsCount reaches 1, so it can
    ''' normally be ticked only when no counted condition is ticked. This keeps custom and
    ''' predefined enabling rules from being chosen together.
    ''' </summary>
    Private Sub chkCustomEnablingRequirements_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCustomEnablingRequirements.CheckStateChanged
        If chkCustomEnablingRequirements.CheckState = System.Windows.Forms.CheckState.Checked Then
            Me.chkDataviewActive.Enabled = False
            Me.chkDataViewUpdateable.Enabled = False

            Me.chkDataViewHasRows.Enabled = False
            Me.chkDataViewHasColumns.Enabled = False
            Me.chkDataviewOneColumnSelected.Enabled = False
            Me.chkDataviewColumnsSelected.Enabled = False
            Me.chkDataviewOneRowSelected.Enabled = False
            Me.chkDataViewRowsSelected.Enabled = False
            Me.chkDataViewOneCellSelected.Enabled = False
            Me.chkDataViewCellsSelected.Enabled = False
            Me.chkDataViewColumnTypeIsNumber.Enabled = False
            Me.chkDataViewColumnTypeIsHypertext.Enabled = False
            Me.chkDataViewRowBeingEdited.Enabled = False
            Me.chkGeoWorkSpaceIsOpen.Enabled = False
            Me.chkOneOrMoreQueriesExist.Enabled = False
            Me.chkOneorMoreConnectionsExist.Enabled = False
            Me.chkReadableConnectionsExist.Enabled = False
            Me.chkWritableConnectionsExist.Enabled = False
            Me.chkMapViewIsActive.Enabled = False

            Me.chkDataViewOrMapViewIsActive.Enabled = False
            Me.chkSelectSetCountIsOne.Enabled = False
            Me.chkSelectSetCountIsOneOrMore.Enabled = False
            Me.chkSelectSetHasGeometryFeature.Enabled = False
            Me.chkSelectSetHasRaster.Enabled = False
            Me.chkSelectSetHasNonRaster.Enabled = False
            Me.chkSelectSetDeleteEnabled.Enabled = False
            Me.chkSelectSetHasRecords.Enabled = False
            Me.chkTwoOrMoreConnectionsExist.Enabled = False
            Me.chkLegendIsVisible.Enabled = False

        Else
            Me.chkDataviewActive.Enabled = True
            Me.chkDataViewUpdateable.Enabled = True

            Me.chkDataViewHasRows.Enabled = True
            Me.chkDataViewHasColumns.Enabled = True
            Me.chkDataviewOneColumnSelected.Enabled = True
            Me.chkDataviewColumnsSelected.Enabled = True
            Me.chkDataviewOneRowSelected.Enabled = True
            Me.chkDataViewRowsSelected.Enabled = True
            Me.chkDataViewOneCellSelected.Enabled = True
            Me.chkDataViewCellsSelected.Enabled = True
            Me.chkDataViewColumnTypeIsNumber.Enabled = True
            Me.chkDataViewColumnTypeIsHypertext.Enabled = True
            Me.chkDataViewRowBeingEdited.Enabled = True
            Me.chkGeoWorkSpaceIsOpen.Enabled = True
            Me.chkOneOrMoreQueriesExist.Enabled = True
            Me.chkOneorMoreConnectionsExist.Enabled = True
            Me.chkReadableConnectionsExist.Enabled = True
            Me.chkWritableConnectionsExist.Enabled = True
            Me.chkMapViewIsActive.Enabled = True

            Me.chkDataViewOrMapViewIsActive.Enabled = True
            Me.chkSelectSetCountIsOne.Enabled = True
            Me.chkSelectSetCountIsOneOrMore.Enabled = True
            Me.chkSelectSetHasGeometryFeature.Enabled = True
            Me.chkSelectSetHasRaster.Enabled = True
            Me.chkSelectSetHasNonRaster.Enabled = True
            Me.chkSelectSetDeleteEnabled.Enabled = True
            Me.chkSelectSetHasRecords.Enabled = True
            Me.chkTwoOrMoreConnectionsExist.Enabled = True
            Me.chkLegendIsVisible.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Adds one to the shared intEnablingConditionsCount when checked and subtracts one otherwise.
    ''' It then disables the custom option when the count reaches 1 and enables it again at 0.
    ''' Counts above 1 change nothing: ticking two boxes gives 1 then 2, and the custom box stays
    ''' disabled until both are cleared again, going from 2 to 1 to 0.
    ''' </summary>
    Private Sub chkDataviewActive_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDataviewActive.CheckStateChanged
        If chkDataviewActive.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule; since the count is shared, ticking this after DataviewActive moves it
    ''' from 1 to 2, and the custom option stays disabled.
    ''' </summary>
    Private Sub chkDataViewCellsSelected_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDataViewCellsSelected.CheckStateChanged
        If chkDataViewCellsSelected.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule; clearing this while it is the only ticked condition takes the count from
    ''' 1 to 0 and enables the custom option again.
    ''' </summary>
    Private Sub chkDataviewColumnsSelected_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDataviewColumnsSelected.CheckStateChanged
        If chkDataviewColumnsSelected.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule; the 1 and 0 tests react only to the step that reaches those values, so
    ''' moving from 3 to 2 leaves the custom option alone.
    ''' </summary>
    Private Sub chkDataViewColumnTypeIsHypertext_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDataViewColumnTypeIsHypertext.CheckStateChanged
        If chkDataViewColumnTypeIsHypertext.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule applied to the numeric column type condition; any of the counted boxes
    ''' can move the shared total.
    ''' </summary>
    Private Sub chkDataViewColumnTypeIsNumber_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDataViewColumnTypeIsNumber.CheckStateChanged
        If chkDataViewColumnTypeIsNumber.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule; ticking this first takes the count from 0 to 1 and disables the custom
    ''' option.
    ''' </summary>
    Private Sub chkDataViewHasColumns_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDataViewHasColumns.CheckStateChanged
        If chkDataViewHasColumns.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule; with three conditions ticked, clearing this leaves 2 and the custom
    ''' option still disabled.
    ''' </summary>
    Private Sub chkDataViewHasRows_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDataViewHasRows.CheckStateChanged
        If chkDataViewHasRows.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule; the custom option stays unavailable for as long as the count stays at 1
    ''' or more.
    ''' </summary>
    Private Sub chkDataViewOneCellSelected_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDataViewOneCellSelected.CheckStateChanged
        If chkDataViewOneCellSelected.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule; ticking and then clearing this box alone gives 0, 1, 0, so the custom
    ''' option is disabled and then enabled again.
    ''' </summary>
    Private Sub chkDataviewOneColumnSelected_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDataviewOneColumnSelected.CheckStateChanged
        If chkDataviewOneColumnSelected.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule for the single selected row condition, sharing the total with the
    ''' multi-row box.
    ''' </summary>
    Private Sub chkDataviewOneRowSelected_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDataviewOneRowSelected.CheckStateChanged
        If chkDataviewOneRowSelected.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule; this combined view condition adds to the same total as the separate map
    ''' view box.
    ''' </summary>
    Private Sub chkDataViewOrMapViewIsActive_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDataViewOrMapViewIsActive.CheckStateChanged
        If chkDataViewOrMapViewIsActive.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule; a change from 2 to 1 sets the custom option's Enabled to False again,
    ''' which it already was.
    ''' </summary>
    Private Sub chkDataViewRowBeingEdited_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDataViewRowBeingEdited.CheckStateChanged
        If chkDataViewRowBeingEdited.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule for the multi-row condition, independent of the single-row box apart from
    ''' the shared total.
    ''' </summary>
    Private Sub chkDataViewRowsSelected_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDataViewRowsSelected.CheckStateChanged
        If chkDataViewRowsSelected.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule; the updateable condition adds to the shared total like any other counted
    ''' box.
    ''' </summary>
    Private Sub chkDataViewUpdateable_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDataViewUpdateable.CheckStateChanged
        If chkDataViewUpdateable.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule; ticking this together with two other conditions gives a total of 3, and
    ''' only clearing all three reaches 0.
    ''' </summary>
    Private Sub chkGeoWorkSpaceIsOpen_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkGeoWorkSpaceIsOpen.CheckStateChanged
        If chkGeoWorkSpaceIsOpen.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule for the legend visibility condition.
    ''' </summary>
    Private Sub chkLegendIsVisible_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkLegendIsVisible.CheckStateChanged
        If chkLegendIsVisible.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule; this handler is attached to chkMapViewIsActive, and its own name differs
    ''' in letter case only.
    ''' </summary>
    Private Sub chkMapviewIsActive_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMapViewIsActive.CheckStateChanged
        If chkMapViewIsActive.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Ticking the no-form option disables the form name and placement controls, sets
    ''' FormNotRequired on the generator manager and blanks the form manager's FormName, while the
    ''' text box keeps its text. Clearing it reverses all of this and copies the current txtFormName
    ''' text back into FormName, so a name typed earlier is used again. The form choice is not
    ''' counted among the enabling conditions.
    ''' </summary>
    Private Sub chkNoForm_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkNoForm.CheckStateChanged
        If chkNoForm.CheckState = System.Windows.Forms.CheckState.Checked Then
            Me.Frame2.Enabled = False
            Me.Label14.Enabled = False
            Me.txtFormName.Enabled = False
            Me.OptNeverShown.Enabled = False
            Me.OptAppCentered.Enabled = False
            Me.OptScreenCentered.Enabled = False
            Me.OptAsDesigned.Enabled = False
            mobjGenMgr.FormNotRequired = True
            mobjFormMgr.FormName = ""

        Else
            mobjGenMgr.FormNotRequired = False
            Me.Frame2.Enabled = True
            Me.Label14.Enabled = True
            Me.txtFormName.Enabled = True
            Me.OptNeverShown.Enabled = True
            Me.OptAppCentered.Enabled = True
            Me.OptScreenCentered.Enabled = True
            Me.OptAsDesigned.Enabled = True
            mobjFormMgr.FormName = Me.txtFormName.Text
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule for the single-connection condition, counted separately from the
    ''' two-or-more box.
    ''' </summary>
    Private Sub chkOneorMoreConnectionsExist_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOneorMoreConnectionsExist.CheckStateChanged
        If chkOneorMoreConnectionsExist.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule; ticking both connection-count boxes adds 2 to the total.
    ''' </summary>
    Private Sub chkTwoOrMoreConnectionsExist_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTwoOrMoreConnectionsExist.CheckStateChanged
        If chkTwoOrMoreConnectionsExist.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule for the query existence condition.
    ''' </summary>
    Private Sub chkOneOrMoreQueriesExist_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOneOrMoreQueriesExist.CheckStateChanged
        If chkOneOrMoreQueriesExist.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule for the readable connection condition; the shared total decides when the
    ''' custom option returns.
    ''' </summary>
    Private Sub chkReadableConnectionsExist_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkReadableConnectionsExist.CheckStateChanged
        If chkReadableConnectionsExist.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule for the single-selection condition, counted separately from the
    ''' one-or-more box.
    ''' </summary>
    Private Sub chkSelectSetCountIsOne_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSelectSetCountIsOne.CheckStateChanged
        If chkSelectSetCountIsOne.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule; ticking this and the single-selection box gives 2, and clearing either
    ''' one leaves the custom option disabled.
    ''' </summary>
    Private Sub chkSelectSetCountIsOneOrMore_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSelectSetCountIsOneOrMore.CheckStateChanged
        If chkSelectSetCountIsOneOrMore.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule for the geometry feature selection condition.
    ''' </summary>
    Private Sub chkSelectSetHasGeometryFeature_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSelectSetHasGeometryFeature.CheckStateChanged
        If chkSelectSetHasGeometryFeature.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule; the raster and non-raster boxes may both be ticked, and each adds one.
    ''' </summary>
    Private Sub chkSelectSetHasRaster_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSelectSetHasRaster.CheckStateChanged
        If chkSelectSetHasRaster.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule for the non-raster selection condition.
    ''' </summary>
    Private Sub chkSelectSetHasNonRaster_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSelectSetHasNonRaster.CheckStateChanged
        If chkSelectSetHasNonRaster.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same counting rule; as the last counted handler here, it follows the same rule: disable the
    ''' custom option at 1, enable it at 0.
    ''' </summary>
    Private Sub chkSelectSetDeleteEnabled_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSelectSetDeleteEnabled.CheckStateChanged
        If chkSelectSetDeleteEnabled.CheckState = System.Windows.Forms.CheckState.Checked Then
            intEnablingConditionsCount = intEnablingConditionsCount + 1
        Else
            intEnablingConditionsCount = intEnablingConditionsCount - 1
        End If
        If intEnablingConditionsCount = 1 Then
            chkCustomEnablingRequirements.Enabled = False
        ElseIf intEnablingConditionsCount = 0 Then
            chkCustomEnablingRequirements.Enabled = True
        End If
    End Sub


#End Region


End Class
