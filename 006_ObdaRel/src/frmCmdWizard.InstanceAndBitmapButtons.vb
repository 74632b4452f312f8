' Holds the part of the command wizard form that supplies its shared default instance, takes the
' wizard's manager objects, lets the user browse for four custom bitmaps, and loads an existing
' command's settings when one is picked from the command combo. InitializeObjects has to run
' before the click and selection handlers, because they all work through the mobj manager fields
' it fills. When a command is selected for editing or deleting, its properties come from the
' CommandManager or from the registry plus an XML file, depending on cmdtypearray. Those values
' are then written into the general, bitmap, class, module and form managers and into the form's
' text boxes.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Win32
Imports Pelrenor.GeoMedia.PCmdMgr
Imports System.IO
Imports System.Xml
Partial Friend Class frmCmdWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates the form lazily when none exists or the previous one has been disposed, so reading
    ''' the property after the form is closed gives a fresh instance. The setter replaces the stored
    ''' form, and assigning Nothing makes the next read build a new one.
    ''' </summary>
    Public Shared Property DefInstance() As frmCmdWizard
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag is True only while the constructor runs and is reset once it returns.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmCmdWizard()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmCmdWizard)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' Copies six late-bound members of objWizard into the manager fields, in a fixed order. On the
    ''' first missing member it raises an error and leaves, so fields copied before that point stay
    ''' set. The helper forms and m_FirstTime are set only when every member was found.
    ''' </summary>
    Public Sub InitializeObjects(ByRef objWizard As Object)
        'Set up Connection to  Arguments
        If Not objWizard Is Nothing Then
            ' Each raise happens under On Error Resume Next, so it is recorded in Err instead of
            ' throwing out of this method. The codes differ per member: 22508 ClassMgr, 22510
            ' ModuleMgr, 22509 FormMgr, 22511 BitmapMgr, 22507 GenMgr, 22512 VBInst and 22506 for
            ' a missing objWizard.
            If Not objWizard.ClassMgr Is Nothing Then
                mobjClassMgr = objWizard.ClassMgr
            Else
                On Error Resume Next
                Err.Clear()
                Err.Raise(22508, "Form Wizard Object", VB6.LoadResString(1))
                Exit Sub
            End If
            If Not objWizard.ModuleMgr Is Nothing Then
                mobjModuleMgr = objWizard.ModuleMgr
            Else
                On Error Resume Next
                Err.Clear()
                Err.Raise(22510, "Form Wizard Object", VB6.LoadResString(2))
                Exit Sub
            End If
             
            If Not objWizard.FormMgr Is Nothing Then
                mobjFormMgr = objWizard.FormMgr
            Else
                On Error Resume Next
                Err.Clear()
                Err.Raise(22509, "Form Wizard Object", VB6.LoadResString(3))
                Exit Sub
            End If
            If Not objWizard.BitmapMgr Is Nothing Then
                mobjBitmapMgr = objWizard.BitmapMgr
            Else
                On Error Resume Next
                Err.Clear()
                Err.Raise(22511, "Form Wizard Object", VB6.LoadResString(4))
                Exit Sub
            End If
           
            If Not objWizard.GenMgr Is Nothing Then
                mobjGenMgr = objWizard.GenMgr
            Else
                On Error Resume Next
                Err.Clear()
                Err.Raise(22507, "Form Wizard Object", VB6.LoadResString(5))
                Exit Sub
            End If
            
            If Not objWizard.VBInst Is Nothing Then
                mobjVBInst = objWizard.VBInst
            Else
                On Error Resume Next
                Err.Clear()
                Err.Raise(22512, "Form Wizard Object", VB6.LoadResString(156))
                Exit Sub
            End If
        Else
            On Error Resume Next
            Err.Clear()
            Err.Raise(22506, "Form Wizard Object", VB6.LoadResString(6))
            Exit Sub
        End If
        ' This point is reached only after all six managers were assigned.
        mfrmBMPError = New frmBMPErr
        mfrmMulticmd = New frmMultiCmd
        m_FirstTime = True
    End Sub

    ''' <summary>
    ''' Lets the user pick the LC bitmap: it configures the shared dialog, shows the full path in
    ''' the text box and splits that path into a file title and a folder for the bitmap manager.
    ''' </summary>
    Private Sub btnLCCustomBMP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnLCCustomBMP.Click
        On Error GoTo ErrorHandler
        dlgCommon.Title = VB6.LoadResString(189)
        dlgCommon.DefaultExt = VB6.LoadResString(193)
        dlgCommon.Filter = VB6.LoadResString(194)
        ' FilterIndex is 1-based, so the dialog opens on the second filter in the resource string.
        dlgCommon.FilterIndex = 2
        dlgCommon.ShowDialog()
        txtLCCustomBMPName.Text = dlgCommon.FileName
        ' The location is what remains after the title is cut off the end. For example, a
        ' 17-character path whose title is 10 characters keeps its first 7 characters, the folder
        ' including its trailing separator.
        mobjBitmapMgr.LCBMPFilename = CStr(getfiletitle(dlgCommon.FileName))
        mobjBitmapMgr.LCBitmapLocation = VB.Left(dlgCommon.FileName, Len(dlgCommon.FileName) - Len(getfiletitle(dlgCommon.FileName)))

        Exit Sub
' Any failure while configuring the dialog or splitting the path blanks both bitmap-manager
' fields, while the text box keeps whatever was already written to it.
ErrorHandler:
        mobjBitmapMgr.LCBMPFilename = ""
        mobjBitmapMgr.LCBitmapLocation = ""
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same steps as the LC button, with title resource 190, writing the LM filename and location.
    ''' </summary>
    Private Sub btnLMCustomBMP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnLMCustomBMP.Click
        On Error GoTo ErrorHandler
        dlgCommon.Title = VB6.LoadResString(190)
        dlgCommon.DefaultExt = VB6.LoadResString(193)
        dlgCommon.Filter = VB6.LoadResString(194)
        dlgCommon.FilterIndex = 2
        dlgCommon.ShowDialog()
        txtLMCustomBMPName.Text = dlgCommon.FileName
        mobjBitmapMgr.LMBMPFilename = CStr(getfiletitle(dlgCommon.FileName))
        mobjBitmapMgr.LMBitmapLocation = VB.Left(dlgCommon.FileName, Len(dlgCommon.FileName) - Len(getfiletitle(dlgCommon.FileName)))

        Exit Sub
ErrorHandler:
        mobjBitmapMgr.LMBMPFilename = ""
        mobjBitmapMgr.LMBitmapLocation = ""
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same steps as the LC button, with title resource 191, writing the SC filename and location.
    ''' </summary>
    Private Sub btnSCCustomBMP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSCCustomBMP.Click
        On Error GoTo ErrorHandler
        dlgCommon.Title = VB6.LoadResString(191)
        dlgCommon.DefaultExt = VB6.LoadResString(193)
        dlgCommon.Filter = VB6.LoadResString(194)
        dlgCommon.FilterIndex = 2
        dlgCommon.ShowDialog()
        txtSCCustomBMPName.Text = dlgCommon.FileName
        mobjBitmapMgr.SCBMPFilename = CStr(getfiletitle(dlgCommon.FileName))
        mobjBitmapMgr.SCBitmapLocation = VB.Left(dlgCommon.FileName, Len(dlgCommon.FileName) - Len(getfiletitle(dlgCommon.FileName)))

        Exit Sub
ErrorHandler:
        mobjBitmapMgr.SCBMPFilename = ""
        mobjBitmapMgr.SCBitmapLocation = ""
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same steps as the LC button, with title resource 192, writing the SM filename and location.
    ''' </summary>
    Private Sub btnSMCustomBMP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSMCustomBMP.Click
        dlgCommon.Title = VB6.LoadResString(192)
        On Error GoTo ErrorHandler
        dlgCommon.DefaultExt = VB6.LoadResString(193)
        dlgCommon.Filter = VB6.LoadResString(194)
        dlgCommon.FilterIndex = 2
        dlgCommon.ShowDialog()
        txtSMCustomBMPName.Text = dlgCommon.FileName
        mobjBitmapMgr.SMBMPFilename = CStr(getfiletitle(dlgCommon.FileName))
        mobjBitmapMgr.SMBitmapLocation = VB.Left(dlgCommon.FileName, Len(dlgCommon.FileName) - Len(getfiletitle(dlgCommon.FileName)))

        Exit Sub
ErrorHandler:
        mobjBitmapMgr.SMBMPFilename = ""
        mobjBitmapMgr.SMBitmapLocation = ""
        Exit Sub
    End Sub


    'This module takes care of registry access to retrieve command properties
    'and to fill the component fields
    Private Sub cboCmdName_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboCmdName.SelectedIndexChanged
        Dim csCmdEnableConditions, csViewListenerRequirements, csViewListenerCommandType, csCmdIsModal As Integer
        Dim cmdCommandPriority As String = ""
        Dim cmdTooltip As String = ""
        Dim cmdDescription As String = ""
        Dim CmdDllName As String

        Dim RegStringProgID As String = ""
        Dim cmdBitmapRootFileName As String = ""
        Dim CmdDllPath As String = ""
        Dim CmdFilePath As String
        Dim CmdLocation As String = ""
        Dim CmdICONLocation As String
        Dim csFile As String = ""
        Dim bmpLCUserPath As String = ""
        Dim bmpSCUserPath As String = ""
        Dim bmpLMUserPath As String = ""
        Dim bmpSMUserPath As String = ""

        Dim objCmdMgr As CommandManager
        objCmdMgr = New CommandManagerClass
        Dim parentNodeText As String = ""
        Dim KeyName As String
        ' Registry key under which commands of type 1 keep their AppCmdDllPath and Location
        ' values, one subkey per command name.
        KeyName = "SOFTWARE\Pelrenor\" & mobjGenMgr.ApplicationName & "\06.01\ApplicationCommands"
        Dim errorMsg As String
        ' Only edit and delete purposes load anything. Every other purpose leaves through the
        ' final Else without touching the form.
        If mobjGenMgr.WizardPurpose = EDITCOMMAND Then
            On Error GoTo ErrHandler
            ' cmdtypearray is indexed by the combo position: 0 means the command is read through
            ' the CommandManager, and 1 means it is read from the registry and an XML file.
            If cmdtypearray(cboCmdName.SelectedIndex) = 0 Then
                errorMsg = VB6.LoadResString(7)
                With objCmdMgr
                    .Initialize(Nothing, mobjGenMgr.CompanyName, mobjGenMgr.ApplicationName)
                End With
                ' The command ID comes from the combo position: item 0 maps to 41001 and item 3 to
                ' 41004. A result of -1 means the manager has no such command.
                Dim CmdMgrIndex As Short = objCmdMgr.CmdIDToIndex(41001 + cboCmdName.SelectedIndex)
                If CmdMgrIndex = -1 Then
                    Exit Sub
                End If
                ' The named locals are passed so GetProperties can fill them: ProgID, command
                ' type, enabling conditions, listener requirements, modal flag, description,
                ' tooltip and the four bitmap paths. The literal arguments are inputs whose
                ' results are not kept.
                objCmdMgr.GetProperties(CmdMgrIndex, RegStringProgID, csViewListenerCommandType, csCmdEnableConditions, csViewListenerRequirements, csCmdIsModal, 0, 0, "", 0, 0, "", 0, "", "", cmdDescription, cmdTooltip, bmpSMUserPath, bmpSCUserPath, bmpLMUserPath, bmpLCUserPath)
                If RegStringProgID = "" Then
                    Exit Sub
                End If
                ' GetRegisteredPath signals failure with the text "Error", which is sent to the
                ' handler that clears the combo.
                CmdFilePath = cwMain.GetRegisteredPath(RegStringProgID, "CodeBase")
                If CmdFilePath = "Error" Then
                    GoTo ErrHandler
                End If
                ' The command's location is the folder of its registered DLL.
                CmdLocation = Replace(CmdFilePath, "/", "\")
                ' For example, "C:/Cmds/X.dll" becomes "C:\Cmds\X.dll" and then "C:\Cmds". A path
                ' without any backslash makes Left receive -1, which raises an error that goes to
                ' ErrHandler.
                CmdLocation = VB.Left(CmdLocation, InStrRev(CmdLocation, "\") - 1)
               
                ' From here on, errors in the type-0 edit path are no longer sent to ErrHandler.
                On Error GoTo 0
            ElseIf cmdtypearray(cboCmdName.SelectedIndex) = 1 Then
                errorMsg = VB6.LoadResString(7)
                ' The XML file is expected in the registered Location and to be named after the
                ' command, e.g. Location\Name.xml.
                CmdDllPath = CStr(RegRead(KeyName & "\" & cboCmdName.Text, "AppCmdDllPath"))
                CmdLocation = CStr(RegRead(KeyName & "\" & cboCmdName.Text, "Location"))
                csFile = CmdLocation & "\" & cboCmdName.Text & ".xml"

                ' If the file is missing, a message is shown and the code still continues into the
                ' shared block below with zero defaults. It then leaves at the ProgID dot check,
                ' because the ProgID is still empty.
                If File.Exists(csFile) Then
                    Dim XmlFileReader As New XmlTextReader(csFile)
                    ' Setting XmlResolver to Nothing stops the reader from resolving external
                    ' resources such as DTDs referenced by the file.
                    XmlFileReader.XmlResolver = Nothing
                    ' A streaming scan: each start element's name is remembered, and the next text
                    ' node is stored according to that name. Elements with other names are
                    ' ignored, and a repeated element keeps its last value.
                    While XmlFileReader.Read()
                        If XmlFileReader.NodeType = XmlNodeType.Element Then
                            parentNodeText = XmlFileReader.Name
                        ElseIf XmlFileReader.NodeType = XmlNodeType.Text And parentNodeText = "ProgID" Then
                            RegStringProgID = XmlFileReader.Value
                        ElseIf XmlFileReader.NodeType = XmlNodeType.Text And parentNodeText = "DllName" Then
                            CmdDllName = XmlFileReader.Value
                        ElseIf XmlFileReader.NodeType = XmlNodeType.Text And parentNodeText = "BitmapRootFileName" Then
                            cmdBitmapRootFileName = XmlFileReader.Value
                        ElseIf XmlFileReader.NodeType = XmlNodeType.Text And parentNodeText = "Description" Then
                            cmdDescription = XmlFileReader.Value
                        ElseIf XmlFileReader.NodeType = XmlNodeType.Text And parentNodeText = "Tooltip" Then
                            cmdTooltip = XmlFileReader.Value
                        ElseIf XmlFileReader.NodeType = XmlNodeType.Text And parentNodeText = "EnableMask" Then
                            ' The numeric fields go through CInt, so non-numeric text raises an
                            ' error that, with the handler still armed, clears the combo.
                            csCmdEnableConditions = CInt(XmlFileReader.Value)
                        ElseIf XmlFileReader.NodeType = XmlNodeType.Text And parentNodeText = "IsModal" Then
                            csCmdIsModal = CInt(XmlFileReader.Value)
                        ElseIf XmlFileReader.NodeType = XmlNodeType.Text And parentNodeText = "ModelessCommandPriority" Then
                            cmdCommandPriority = XmlFileReader.Value
                        ElseIf XmlFileReader.NodeType = XmlNodeType.Text And parentNodeText = "ModelessListenerMask" Then
                            csViewListenerRequirements = CInt(XmlFileReader.Value)
                        End If
                    End While
                    XmlFileReader.Close()
                    ' Without a ProgID nothing is applied to the managers, and the reader has
                    ' already been closed.
                    If RegStringProgID = "" Then
                        Exit Sub
                    End If
                    ' Errors in the rest of the type-1 edit path are no longer sent to ErrHandler.
                    On Error GoTo 0
                    ' The names that the .xml writer uses (GeneralMgrClass) map to 0 to 6. Other
                    ' text leaves the type at its previous value.
                    Select Case (cmdCommandPriority)
                        Case "NotAMapViewListener"
                            csViewListenerCommandType = 0
                        Case "TrackerCommand"
                            csViewListenerCommandType = 1
                        Case "SelectionCommand"
                            csViewListenerCommandType = 2
                        Case "PlacementCommand"
                            csViewListenerCommandType = 3
                        Case "EditCommand"
                            csViewListenerCommandType = 4
                        Case "ViewChangeCommand"
                            csViewListenerCommandType = 5
                        Case "DefineSubviewCommand"
                            csViewListenerCommandType = 6
                        Case Else

                    End Select
                    ' For example, CmdDllPath "C:\Cmds" with the root "MyCmd" gives
                    ' "C:\Cmds\MyCmd_sm.bmp", "_sc", "_lm" and "_lc".
                    If cmdBitmapRootFileName <> "" Then
                        CmdICONLocation = CmdDllPath & "\" & cmdBitmapRootFileName
                        bmpSMUserPath = CmdICONLocation & "_sm.bmp"
                        bmpSCUserPath = CmdICONLocation & "_sc.bmp"
                        bmpLMUserPath = CmdICONLocation & "_lm.bmp"
                        bmpLCUserPath = CmdICONLocation & "_lc.bmp"
                    End If
                    ' This value is replaced further down whenever CmdLocation contains a
                    ' backslash.
                    CmdFilePath = CmdLocation & "\" & cboCmdName.Text & ".dll"
                Else
                    MessageBox.Show("Failed to load xml data from file.")
                End If
            End If
            ' Both branches meet here. Values that were never found stay at zero, so a zero modal
            ' flag marks the command as modeless.
            mobjGenMgr.ViewListenerRequirements = csViewListenerRequirements
            mobjGenMgr.ViewListenerCommandType = csViewListenerCommandType
            mobjGenMgr.CommandsEnablingConditions = csCmdEnableConditions
            ' Under Option Strict Off, any non-zero integer counts as True here.
            If csCmdIsModal Then
                mobjGenMgr.CommandIsModeless = False
            Else
                mobjGenMgr.CommandIsModeless = True
            End If
           
            ' Any bitmap path, whether it came from the manager or the XML, switches ResourceType
            ' to RES_CUSTOM.
            If bmpSMUserPath <> "" Or bmpSCUserPath <> "" Or bmpLMUserPath <> "" Or bmpLCUserPath <> "" Then mobjBitmapMgr.ResourceType = RES_CUSTOM

            ' Only the XML path sets a root name, so only type-1 commands get their four full
            ' bitmap paths copied into the bitmap manager. The paths returned by the
            ' CommandManager only set the resource type.
            If cmdBitmapRootFileName <> "" Then
                mobjBitmapMgr.ResourceType = RES_CUSTOM
                CmdICONLocation = CmdDllPath & "\" & cmdBitmapRootFileName
                mobjBitmapMgr.SMBMPFilename = CmdICONLocation & "_sm.bmp"
                mobjBitmapMgr.SCBMPFilename = CmdICONLocation & "_sc.bmp"
                mobjBitmapMgr.LMBMPFilename = CmdICONLocation & "_lm.bmp"
                mobjBitmapMgr.LCBMPFilename = CmdICONLocation & "_lc.bmp"
            End If

            ' A requirement mask of 0 marks the command as not a map view listener and adds
            ' resource 9 to the recap. Both cases clear the two detailed recap strings.
            If mobjGenMgr.ViewListenerRequirements = 0 Then
                mobjGenMgr.IsMapViewListener = False
                mobjGenMgr.ViewListenerRecap = vbCrLf & VB6.LoadResString(8) & vbCrLf & VB6.LoadResString(9) & vbCrLf
                mobjGenMgr.ViewListenerRequirementsRecap = ""
                mobjGenMgr.ViewListenerCommandTypeRecap = ""
            Else
                mobjGenMgr.IsMapViewListener = True
                mobjGenMgr.ViewListenerRecap = vbCrLf & VB6.LoadResString(8) & vbCrLf
                mobjGenMgr.ViewListenerRequirementsRecap = ""
                mobjGenMgr.ViewListenerCommandTypeRecap = ""
            End If

            ' The project name is the part of the ProgID before its first dot, e.g. "MyProj.MyCmd"
            ' gives "MyProj". Without a dot the method leaves, and the manager updates above
            ' remain in place.
            Dim dotpos As Short = InStr(RegStringProgID, ".")
            If dotpos = 0 Then
                Exit Sub
            End If
            Dim ProjName As String = VB.Left(RegStringProgID, dotpos - 1)
            mobjGenMgr.ProjectName = ProjName

            'Updating of the the Object
            dotpos = InStrRev(CmdLocation, "\")

            ' dotpos is reused here as the position of the last backslash in CmdLocation. If there
            ' is none, the paths, names and text boxes below are left unchanged.
            If dotpos Then
                mobjGenMgr.CurrentPathBin = CmdLocation
                ' For example, "C:\Proj\bin" becomes the source path "C:\Proj", without the
                ' trailing backslash.
                mobjGenMgr.CurrentPathSrc = VB.Left(CmdLocation, dotpos - 1)
                ' The project type selects the extension. The file name is CurrentPathSrc followed
                ' directly by ProjName and then .vbproj or .csproj.
                If mobjGenMgr.ProjectType = ProjectType.VBProject Then
                    CmdFilePath = mobjGenMgr.CurrentPathSrc & ProjName & ".vbproj"
                Else
                    CmdFilePath = mobjGenMgr.CurrentPathSrc & ProjName & ".csproj"
                End If
                mobjGenMgr.CompleteProjFilename = CmdFilePath
                ' The class keeps the command name, while the module and form get the "mod" and
                ' "frm" prefixes, e.g. "Foo" gives "modFoo" and "frmFoo".
                mobjClassMgr.Classname = cboCmdName.Text
                mobjModuleMgr.ModuleName = "mod" & cboCmdName.Text
                mobjFormMgr.FormName = "frm" & cboCmdName.Text
                ' Both texts must be non-empty to fill the boxes. Otherwise resource 13 is shown
                ' and the boxes keep their old text.
                If cmdTooltip <> "" And cmdDescription <> "" Then
                    txtCmdDescription.Text = cmdDescription
                    txtCmdToolTip.Text = cmdTooltip
                Else
                    MsgBox(VB6.LoadResString(13))
                End If
            End If
            Exit Sub
        ElseIf mobjGenMgr.WizardPurpose = DELETECOMMAND Then
            If cmdtypearray(cboCmdName.SelectedIndex) = 0 Then
                On Error GoTo ErrHandler
                cmdCmdNameFinish.Enabled = False
                errorMsg = VB6.LoadResString(7)
                With objCmdMgr
                    .Initialize(Nothing, mobjGenMgr.CompanyName, mobjGenMgr.ApplicationName)
                End With
                ' Same position-to-ID mapping as in the edit path. Passing "" for the four bitmap
                ' paths discards them.
                Dim CmdMgrIndex As Short = objCmdMgr.CmdIDToIndex(41001 + cboCmdName.SelectedIndex)
                If CmdMgrIndex = -1 Then
                    Exit Sub
                End If
                objCmdMgr.GetProperties(CmdMgrIndex, RegStringProgID, csViewListenerCommandType, csCmdEnableConditions, csViewListenerRequirements, csCmdIsModal, 0, 0, "", 0, 0, "", 0, "", "", cmdDescription, cmdTooltip, "", "", "", "")
                If RegStringProgID = "" Then
                    Exit Sub
                End If
                ' Errors after this point are no longer sent to ErrHandler, but the "Error" result
                ' below still jumps there explicitly.
                On Error GoTo 0
                CmdFilePath = cwMain.GetRegisteredPath(RegStringProgID, "CodeBase")
                If CmdFilePath = "Error" Then
                    GoTo ErrHandler
                End If

                ' A ProgID without a dot is rejected: resource 14 is shown, Next is disabled and
                ' the combo is cleared through ErrHandler.
                Dim dotpos As Short = InStr(RegStringProgID, ".")
                If dotpos Then
                    If cmdTooltip <> "" And cmdDescription <> "" Then
                        txtCmdDescription.Text = cmdDescription
                        txtCmdToolTip.Text = cmdTooltip
                        cmdCmdNameFinish.Enabled = True
                    Else
                        MsgBox(VB6.LoadResString(13))
                    End If
                Else
                    MsgBox(VB6.LoadResString(14))
                    cmdCmdNameNext.Enabled = False
                    GoTo ErrHandler
                End If
                ' Releases the local CommandManager reference before leaving.
                objCmdMgr = Nothing
                Exit Sub
            ElseIf cmdtypearray(cboCmdName.SelectedIndex) = 1 Then
                errorMsg = VB6.LoadResString(7)
                ' Only the Location value is needed here. The XML file is opened directly at
                ' Location\Name.xml.
                CmdLocation = CStr(RegRead(KeyName & "\" & cboCmdName.Text, "Location"))
                csFile = CmdLocation & "\" & cboCmdName.Text & ".xml"
                Dim XmlFileReader As New XmlTextReader(csFile)
                XmlFileReader.XmlResolver = Nothing
                ' Same scan as in the edit path, but only Description and Tooltip are kept.
                While XmlFileReader.Read()
                    If XmlFileReader.NodeType = XmlNodeType.Element Then
                        parentNodeText = XmlFileReader.Name
                    ElseIf XmlFileReader.NodeType = XmlNodeType.Text And parentNodeText = "Description" Then
                        cmdDescription = XmlFileReader.Value
                    ElseIf XmlFileReader.NodeType = XmlNodeType.Text And parentNodeText = "Tooltip" Then
                        cmdTooltip = XmlFileReader.Value
                    End If
                End While
                XmlFileReader.Close()
                If cmdTooltip <> "" And cmdDescription <> "" Then
                    txtCmdDescription.Text = cmdDescription
                    txtCmdToolTip.Text = cmdTooltip
                    cmdCmdNameFinish.Enabled = True
                Else
                    MsgBox(VB6.LoadResString(13))
                End If
                ' Forces a garbage collection before leaving.
                GC.Collect()
                Exit Sub
            End If
        Else
            ' Any other wizard purpose makes no change.
            Exit Sub
        End If

' Reached from errors raised while a handler is armed and from the explicit jumps above. It
' empties the name box and removes every command from the combo.
ErrHandler:
        txtCmdName.Text = ""
        cboCmdName.Items.Clear()
    End Sub

End Class
