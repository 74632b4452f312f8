Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' Holds the settings of the command's form and moves its code and designer files through the
''' shared gFileArray. InitializeObjects must run before setting FormName, before setting
''' FormIsModal to False, and before the read, write and modify calls, because they all use
''' mobjGenMgr.
''' </summary>
Friend Class FormMgrClass

    Private m_szFormName As String          'form name
    Private m_szFormFilename As String      'file name of form class
    Private m_szCompleteFilename As String  'file name of form class
    Private m_szCompleteDesignFilename As String  'file name of form class
    Private m_bShowInTaskbar As Boolean     'show or do not show in taskbar
    Private m_iBorderStyle As Short         'border style
    Private m_iFormPosition As Short        'form position
    Private m_bFormIsModal As Boolean       'form is modal(T) or modeless(F)
    Private m_bCommandWantsMouseEvents As Boolean
    Private m_iCommandType As Short         'type of command form
    Private m_bFunctionKeyDisplayable As Boolean 'display function key on form
    Private m_iFunctionKey As Short         'function key pressed in BMP name


    Private mobjGenMgr As GeneralMgrClass   'reference to general manager object
    Private mobjClassMgr As ClassMgrClass   'reference to Class manager object

    Private m_iFormLeft As Short
    Private m_iFormTop As Short
    Private m_iFormHeight As Short
    Private m_iFormWidth As Short

    ''' <summary>
    ''' Assigns m_szFormName directly because the FormName setter uses mobjGenMgr, which is still
    ''' Nothing here. As a result, FormFilename and CompleteFilename stay Nothing until FormName is
    ''' set through the property.
    ''' </summary>
    Private Sub Class_Initialize_Renamed()
        m_szFormName = "frmCommand"
        ShowInTaskbar = False               'default = do not show resource in taskbar
        BorderStyle = 3               '== 3-fixed dbl       'form border
        FormLeft = 0
        FormTop = 0
        FormHeight = 0
        FormWidth = 0
    End Sub

    Public Sub New()
        MyBase.New()
        Class_Initialize_Renamed()
    End Sub

    ''' <summary>
    ''' objWizard is late bound and must expose GenMgr and ClassMgr. If GenMgr is missing, ClassMgr
    ''' is not assigned either.
    ''' </summary>
    Public Sub InitializeObjects(ByRef objWizard As Object)
        'initialize necessary objects

        If objWizard Is Nothing = False Then
            If objWizard.GenMgr Is Nothing = False Then
                mobjGenMgr = objWizard.GenMgr
            Else            ' set err object and return
                ' Under Resume Next the Raise below is recorded in Err instead of thrown, so the
                ' call returns normally and the missing manager stays Nothing.
                On Error Resume Next
                Err.Clear()
                Err.Raise(Number:=ERR_FORMMGR_GEN_MGR_MISSING, Source:="Form Manager Object", Description:=LoadResString(LANG_UI_GENMGR_MISSING)) 'gen manager object missing

                Exit Sub
            End If
            If objWizard.ClassMgr Is Nothing = False Then
                mobjClassMgr = objWizard.ClassMgr
            Else            ' set err object and return
                On Error Resume Next
                Err.Clear()
                Err.Raise(Number:=ERR_FORMMGR_CLASS_MGR_MISSING, Source:="Form Manager Object", Description:=LoadResString(LANG_UI_CLASSMGR_MISSING)) 'class manager object missing

                Exit Sub
            End If
        Else                ' throw invalid object error...
            On Error Resume Next
            Err.Clear()
            Err.Raise(Number:=ERR_FORMMGR_WIZ_OBJ_MISSING, Source:="Form Manager Object", Description:=LoadResString(LANG_UI_WIZOBJ_MISSING)) 'wizard object missing

            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Setting the name also rebuilds both file names. For example, "frmCommand" with ProjectType 0
    ''' gives "frmCommand.vb", and CompleteFilename becomes CurrentPathSrc &amp; "frmCommand.vb". No
    ''' separator is inserted between them. An empty name leaves CompleteFilename as the bare source
    ''' path.
    ''' </summary>
    Public Property FormName() As String
        Get
            FormName = m_szFormName
        End Get
        Set(ByVal Value As String)
            m_szFormName = Value
            If Value = "" Then
                FormFilename = ""
            Else
                ' ProjectType 0 selects the .vb extension; any other value selects .cs.
                If mobjGenMgr.ProjectType = VB_PROJECT Then
                    FormFilename = Value & ".vb"        'get code file
                Else
                    FormFilename = Value & ".cs"        'get code file
                End If
            End If
            CompleteFilename = mobjGenMgr.CurrentPathSrc & FormFilename
        End Set
    End Property

    ''' <summary>
    ''' Normally derived by FormName. A direct set lasts only until FormName is set again.
    ''' </summary>
    Public Property FormFilename() As String
        Get
            FormFilename = m_szFormFilename
        End Get
        Set(ByVal Value As String)
            m_szFormFilename = Value
        End Set
    End Property

    ''' <summary>
    ''' This is the path ReadForm and WriteForm use, and ModifyFormDesigner passes it on.
    ''' </summary>
    Public Property CompleteFilename() As String
        Get
            CompleteFilename = m_szCompleteFilename
        End Get
        Set(ByVal Value As String)
            m_szCompleteFilename = Value
        End Set
    End Property

    'get-set for form attributes related to appearance
    Public Property ShowInTaskbar() As Boolean
        Get
            ShowInTaskbar = m_bShowInTaskbar
        End Get
        Set(ByVal Value As Boolean)
            m_bShowInTaskbar = Value
        End Set
    End Property

    Public Property BorderStyle() As Short
        Get
            BorderStyle = m_iBorderStyle
        End Get
        Set(ByVal Value As Short)
            m_iBorderStyle = Value
        End Set
    End Property

    ''' <summary>
    ''' A value outside FORMPOS_SCREEN_CENTER..FORMPOS_WINDOW_CENTER is rejected: the old position
    ''' stays, and the error is recorded in Err without being thrown.
    ''' </summary>
    Public Property FormPosition() As Short
        Get
            FormPosition = m_iFormPosition
        End Get
        Set(ByVal Value As Short)
            'set case traps
            If Value < FORMPOS_SCREEN_CENTER Or Value > FORMPOS_WINDOW_CENTER Then 'must be >=0 and <= 3
                ' set err object and return; cannot allow this number
                On Error Resume Next
                Err.Clear()
                Err.Raise(Number:=ERR_FORMMGR_LOG_FORMPOS_OUT_OF_RANGE, Source:="Form Manager Object", Description:=LoadResString(LANG_UI_FORMPOS_OUT_OF_RANGE)) 'form pos out of range

                Exit Property
            End If
            m_iFormPosition = Value

            'if form position set to manually defined then reset command type
            If Value = FORMPOS_MANUAL_DEFINED Then
                CommandType = COMMAND_TYPE_UNDEFINED
            End If
        End Set
    End Property

    Public Property FormLeft() As Short
        Get
            FormLeft = m_iFormLeft
        End Get
        Set(ByVal Value As Short)
            m_iFormLeft = Value
        End Set
    End Property

    Public Property FormTop() As Short
        Get
            FormTop = m_iFormTop
        End Get
        Set(ByVal Value As Short)
            m_iFormTop = Value
        End Set
    End Property

    Public Property FormHeight() As Short
        Get
            FormHeight = m_iFormHeight
        End Get
        Set(ByVal Value As Short)
            m_iFormHeight = Value
        End Set
    End Property

    Public Property FormWidth() As Short
        Get
            FormWidth = m_iFormWidth
        End Get
        Set(ByVal Value As Short)
            m_iFormWidth = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting False also forces CommandIsInProc to False and CommandType to -1. Setting True
    ''' restores neither.
    ''' </summary>
    Public Property FormIsModal() As Boolean
        Get
            FormIsModal = m_bFormIsModal
        End Get
        Set(ByVal Value As Boolean)
            m_bFormIsModal = Value
            If Value = False Then           'if modeless
                mobjGenMgr.CommandIsInProc = False
                CommandType = COMMAND_TYPE_UNDEFINED
            End If
        End Set
    End Property

    Public Property CommandWantsMouseEvents() As Boolean
        Get
            CommandWantsMouseEvents = m_bCommandWantsMouseEvents
        End Get
        Set(ByVal Value As Boolean)
            m_bCommandWantsMouseEvents = Value
        End Set
    End Property

    Public Property CommandType() As Short
        Get
            CommandType = m_iCommandType
        End Get
        Set(ByVal Value As Short)
            m_iCommandType = Value
        End Set
    End Property

    Public Property FunctionKeyDisplayable() As Boolean
        Get
            FunctionKeyDisplayable = m_bFunctionKeyDisplayable
        End Get
        Set(ByVal Value As Boolean)
            m_bFunctionKeyDisplayable = Value
        End Set
    End Property

    Public Property FunctionKey() As Short
        Get
            FunctionKey = m_iFunctionKey
        End Get
        Set(ByVal Value As Short)
            m_iFunctionKey = Value
        End Set
    End Property

    ''' <summary>
    ''' Replaces the file at CompleteFilename with every slot of gFileArray from 0 to UBound, one
    ''' line each. That gives UBound + 1 lines, including slots that a read never filled.
    ''' </summary>
    Public Sub WriteForm()
        'incoming args: none
        'return args: none
        'write out form

        Dim iFile As Short
        Dim i As Short
        Dim szCaption As String

        On Error GoTo ErrorHandler

        iFile = FreeFile()                          'create file identifier to write

        ' szCaption tracks the phase for the error message. A failure up to the last write shows
        ' the begin caption; a failure while closing shows the end caption.
        szCaption = LoadResString(LANG_UI_BEGIN_FILE_WRITE)
        FileOpen(iFile, m_szCompleteFilename, OpenMode.Output) 'output to the form file requested by user 

        For i = 0 To UBound(gFileArray)       'for each line in array up to end of number of variables
            PrintLine(iFile, gFileArray(i))     'put line in array in output file
        Next i

        szCaption = LoadResString(LANG_UI_END_FILE_WRITE)
        FileClose(iFile)                                            'close file
        Exit Sub

ErrorHandler: DisplayErrorMessage(ErrorToString, szCaption)
        If iFile <> 0 Then FileClose(iFile)
    End Sub

    ''' <summary>
    ''' The designer path is rebuilt from the current FormName on every call, not taken from
    ''' CompleteFilename.
    ''' </summary>
    Public Sub WriteFormDesigner()
        'incoming args: none
        'return args: none
        'write out form

        Dim iFile As Short
        Dim i As Short
        Dim szCaption As String

        On Error GoTo ErrorHandler

        iFile = FreeFile()                          'create file identifier to write

        szCaption = LoadResString(LANG_UI_BEGIN_FILE_WRITE)
        If mobjGenMgr.ProjectType = PROJECT_VB Then
            m_szCompleteDesignFilename = mobjGenMgr.CurrentPathSrc & Me.FormName & ".Designer.vb"
        Else
            m_szCompleteDesignFilename = mobjGenMgr.CurrentPathSrc & Me.FormName & ".Designer.cs"
        End If
        FileOpen(iFile, m_szCompleteDesignFilename, OpenMode.Output) 'output to the form file requested by user

        For i = 0 To UBound(gFileArray)       'for each line in array up to end of number of variables
            PrintLine(iFile, gFileArray(i))     'put line in array in output file
        Next i

        szCaption = LoadResString(LANG_UI_END_FILE_WRITE)
        FileClose(iFile)                                            'close file
        Exit Sub

ErrorHandler: DisplayErrorMessage(ErrorToString, szCaption)
        If iFile <> 0 Then FileClose(iFile)
    End Sub

    ''' <summary>
    ''' Replaces gFileArray with the lines of CompleteFilename. The line count is not kept; callers
    ''' see only UBound.
    ''' </summary>
    Public Sub ReadForm()
        'incoming args: none
        'return args: text array
        'read form file to text array

        Dim iCount As Short
        Dim iFile As Short
        Dim szLineData As String
        Dim szCaption As String

        ' Done before the error handler is armed, so a failed open still leaves 51 empty slots in
        ' place of the old content.
        ReDim gFileArray(50)

        On Error GoTo ErrorHandler

        iFile = FreeFile()                          'create file identifier to read

        szCaption = LoadResString(LANG_UI_BEGIN_FILE_READ)
        FileOpen(iFile, m_szCompleteFilename, OpenMode.Input)

        Do Until EOF(iFile)                         'until end of file
            szLineData = LineInput(iFile)      'read in complete line from wizard template file
            gFileArray(iCount) = szLineData     'put complete line of data in array of file
            iCount = iCount + 1
            ' This keeps at least two free slots ahead of iCount. For example, after 48 lines
            ' iCount + 2 = 50 = UBound, so the array grows to 0..100.
            If iCount + 2 = UBound(gFileArray) Then 'within 2 lines of end
                ReDim Preserve gFileArray(UBound(gFileArray) + 50)
            End If
        Loop

        szCaption = LoadResString(LANG_UI_END_FILE_READ)
        FileClose(iFile)                            'close file
        Exit Sub

ErrorHandler: DisplayErrorMessage(ErrorToString, szCaption)
        If iFile <> 0 Then FileClose(iFile)
    End Sub

    ''' <summary>
    ''' Same as ReadForm, but reads FormName's designer file for the current project type.
    ''' </summary>
    Public Sub ReadFormDesigner()
        'incoming args: none
        'return args: text array
        'read form file to text array

        Dim iCount As Short
        Dim iFile As Short
        Dim szLineData As String
        Dim szCaption As String

        ReDim gFileArray(50)

        On Error GoTo ErrorHandler

        iFile = FreeFile()                          'create file identifier to read

        szCaption = LoadResString(LANG_UI_BEGIN_FILE_READ)
        If mobjGenMgr.ProjectType = PROJECT_VB Then
            m_szCompleteDesignFilename = mobjGenMgr.CurrentPathSrc & Me.FormName & ".Designer.vb"
        Else
            m_szCompleteDesignFilename = mobjGenMgr.CurrentPathSrc & Me.FormName & ".Designer.cs"
        End If
        FileOpen(iFile, m_szCompleteDesignFilename, OpenMode.Input)

        Do Until EOF(iFile)                         'until end of file
            szLineData = LineInput(iFile)      'read in complete line from wizard template file
            gFileArray(iCount) = szLineData     'put complete line of data in array of file
            iCount = iCount + 1
            If iCount + 2 = UBound(gFileArray) Then 'within 2 lines of end
                ReDim Preserve gFileArray(UBound(gFileArray) + 50)
            End If
        Loop

        szCaption = LoadResString(LANG_UI_END_FILE_READ)
        FileClose(iFile)                            'close file
        Exit Sub

ErrorHandler: DisplayErrorMessage(ErrorToString, szCaption)
        If iFile <> 0 Then FileClose(iFile)
    End Sub

    Public Sub ModifyForm()
        'global mods in this file including replace WIZNAME with form name
        cwMain.AdjustFormName(Me.FormName)
    End Sub

    ''' <summary>
    ''' The EventControl lines are removed only when the command is not a map view listener.
    ''' </summary>
    Public Sub ModifyFormDesigner()
        'global mods in this file including replace WIZNAME with form name

        If mobjGenMgr.IsMapViewListener = False Then
            DeleteOCX("EventControl", Me.CompleteFilename)
        End If

        cwMain.AdjustFormName(Me.FormName)
        cwMain.AdjustFormCaption(mobjClassMgr.CommandToolTip, Me.CompleteFilename)

    End Sub

    ''' <summary>
    ''' Blanks, without removing, each line of gFileArray that contains sOCX, so indices and UBound
    ''' stay unchanged. For example, a line holding "EventControl1" becomes "". The match is
    ''' case-sensitive.
    ''' </summary>
    Public Sub DeleteOCX(ByRef sOCX As String, ByRef sFileName As String)

        Dim bFound As Boolean
        Dim i As Short
        Dim lLoc As Short

        bFound = False
        For i = 0 To UBound(gFileArray)
            If bFound = False Then
                lLoc = InStr(gFileArray(i), sOCX)
                If lLoc Then bFound = True
            End If
            If bFound Then
                gFileArray(i) = ""
                ' Clearing the flag on each match makes every line be tested on its own.
                bFound = False
            End If
        Next

    End Sub
End Class
