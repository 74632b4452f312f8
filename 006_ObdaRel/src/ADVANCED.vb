#Region " Imports "
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Resources
Imports System.Drawing
Imports System.IO
#End Region

''' <summary>
''' Holds the file name and directory of each of the four toolbar bitmaps (LC, LM, SC, SM), and
''' either copies them into the project's bin folder as Classname_lc.bmp, Classname_lm.bmp,
''' Classname_sc.bmp and Classname_sm.bmp or deletes those copies.
''' </summary>
Friend Class BitMapMgrClass
    'Private Declarations
    Private m_szLCBMPFilename As String
    Private m_szLMBMPFilename As String
    Private m_szSCBMPFilename As String
    Private m_szSMBMPFilename As String
    Private m_szLCBitmapLocation As String
    Private m_szLMBitmapLocation As String
    Private m_szSCBitmapLocation As String
    Private m_szSMBitmapLocation As String

    Private m_iResourceType As Short
    Private m_szRCFilename As String
    Private m_szResFilename As String
    Private m_szRCompilerExe As String
    Private mobjGenMgr As GeneralMgrClass
    Private mobjClassMgr As ClassMgrClass
    Private mobjVBInst As Object

    '************************
    '*                      *
    '* CONSTRUCTOR/DTOR     *
    '*                      *
    '************************
    Private Sub Class_Initialize_Renamed()
        LCBMPFilename = ""
        LMBMPFilename = ""
        SCBMPFilename = ""
        SMBMPFilename = ""
        LCBitmapLocation = ""
        LMBitmapLocation = ""
        SCBitmapLocation = ""
        SMBitmapLocation = ""
        RCFilename = ""
        ResFilename = ""
        ResourceType = BitmapResourceTypeConstants.wizStandardCommandButtonBitmap ' Default to no resource
        RCompilerExe = "" ' No longer used
    End Sub
    Public Sub New()
        MyBase.New()
        Class_Initialize_Renamed()
    End Sub

    '************************
    '*                      *
    '* PROPERTIES / METHODS *
    '*                      *
    '************************

    'This is called when BitMapMgr  is created, allowing BitMapMgr to set
    'values within itself.
    Public Sub InitializeObjects(ByRef objWizard As Object)
        ' The checks run in order: GenMgr, then ClassMgr, then VBInst. The first missing one ends
        ' the method, so every reference after it stays Nothing.
        If Not (objWizard Is Nothing) Then
            'GenMgr
            If Not (objWizard.GenMgr Is Nothing) Then
                mobjGenMgr = CType(objWizard.GenMgr, GeneralMgrClass)
            Else
                ' Under Resume Next the raised error is recorded in Err but does not propagate as
                ' an exception; the caller has to check Err to notice it.
                On Error Resume Next
                Err.Clear()
                Err.Raise(22507, "Bitmap Manager Object", LoadResString(5))
                Exit Sub
            End If

            'ClassMgr
            If Not (objWizard.ClassMgr Is Nothing) Then
                mobjClassMgr = CType(objWizard.ClassMgr, ClassMgrClass)
            Else
                On Error Resume Next
                Err.Clear()
                Err.Raise(22508, "Bitmap Manager Object", LoadResString(1))
                Exit Sub
            End If

            'VBInst
            If Not (objWizard.VBInst Is Nothing) Then
                mobjVBInst = objWizard.VBInst
            Else
                On Error Resume Next
                Err.Clear()
                Err.Raise(22512, "General Manager Object", LoadResString(156))
                Exit Sub
            End If
        Else
            On Error Resume Next
            Err.Clear()
            Err.Raise(22506, "Bitmap Manager Object", LoadResString(6))
            Exit Sub
        End If

        On Error GoTo errExit
        'Exit now so we don't get to the error handler if
        'nothing goes wrong.
        Exit Sub

errExit:
        cwMain.DisplayErrorMessage(ErrorToString(), Nothing, Nothing, Nothing)
    End Sub

    'VBInst property.  Read/write property for Bitmap Manager's copy of the current
    'instance of Visual Basic
    Public Property VBInst() As Object
        Get
            VBInst = mobjVBInst
        End Get
        Set(ByVal Value As Object)
            mobjVBInst = Value
        End Set
    End Property

    'Determines what type of resource should be added to the project
    'Default is NONE
    Public Property ResourceType() As Short
        Get
            ResourceType = m_iResourceType
        End Get
        Set(ByVal Value As Short)
            m_iResourceType = Value
        End Set
    End Property

    'File name of the Bitmap file to be used for the LC Bitmap
    Public Property LCBMPFilename() As String
        Get
            LCBMPFilename = m_szLCBMPFilename
        End Get
        Set(ByVal Value As String)
            m_szLCBMPFilename = Value
        End Set
    End Property

    'Directory containing the Bitmap file to be used for the LC Bitmap
    Public Property LCBitmapLocation() As String
        Get
            LCBitmapLocation = m_szLCBitmapLocation
        End Get
        Set(ByVal Value As String)
            ' A trailing slash is appended so that Location & Filename forms a full path, as the
            ' copy and load calls below rely on.
            m_szLCBitmapLocation = cwMain.AppendSlash(Value)
        End Set
    End Property

    'File name of the Bitmap file to be used for the LM Bitmap
    Public Property LMBMPFilename() As String
        Get
            LMBMPFilename = m_szLMBMPFilename
        End Get
        Set(ByVal Value As String)
            m_szLMBMPFilename = Value
        End Set
    End Property

    'Directory containing the Bitmap file to be used for the LM Bitmap
    Public Property LMBitmapLocation() As String
        Get
            LMBitmapLocation = m_szLMBitmapLocation
        End Get
        Set(ByVal Value As String)
            m_szLMBitmapLocation = cwMain.AppendSlash(Value)
        End Set
    End Property

    'File name of the Bitmap file to be used for the SC Bitmap
    Public Property SCBMPFilename() As String
        Get
            SCBMPFilename = m_szSCBMPFilename
        End Get
        Set(ByVal Value As String)
            m_szSCBMPFilename = Value
        End Set
    End Property

    'Directory containing the Bitmap file to be used for the SC Bitmap
    Public Property SCBitmapLocation() As String
        Get
            SCBitmapLocation = m_szSCBitmapLocation
        End Get
        Set(ByVal Value As String)
            m_szSCBitmapLocation = cwMain.AppendSlash(Value)
        End Set
    End Property

    'File name of the Bitmap file to be used for the SM Bitmap
    Public Property SMBMPFilename() As String
        Get
            SMBMPFilename = m_szSMBMPFilename
        End Get
        Set(ByVal Value As String)
            m_szSMBMPFilename = Value
        End Set
    End Property

    'Directory containing the bitmap file to be used for the SM Bitmap
    Public Property SMBitmapLocation() As String
        Get
            SMBitmapLocation = m_szSMBitmapLocation
        End Get
        Set(ByVal Value As String)
            m_szSMBitmapLocation = cwMain.AppendSlash(Value)
        End Set
    End Property

    'File name to be used for the RC file
    Public Property RCFilename() As String
        Get
            RCFilename = m_szRCFilename
        End Get
        Set(ByVal Value As String)
            m_szRCFilename = Value
        End Set
    End Property

    'File name to be used for the resource file
    Public Property ResFilename() As String
        Get
            ResFilename = m_szResFilename
        End Get
        Set(ByVal Value As String)
            m_szResFilename = Value
        End Set
    End Property

    'File name of the RC Compiler to be used
    Private Property RCompilerExe() As String
        Get
            RCompilerExe = m_szRCompilerExe
        End Get
        Set(ByVal Value As String)
            m_szRCompilerExe = Value
        End Set
    End Property

    ' Bring in functions to create and add resource to VB Project.

    'Create ResX file and place in project bin directory.
    Private Sub CreateResXFile()
        On Error GoTo err_WriteRCFile

        ' Private variables
        Dim iFHandle As Short
        Dim objBitmap As Image
        Dim objResXRW As System.Resources.ResXResourceWriter
        Dim szSubName As String

        ' Get full path of .rc file
        Dim szRCFileName As String = mobjGenMgr.CurrentPathSrc & RCFilename

        ' Get the free file
        iFHandle = FreeFile()

        szSubName = LoadResString(129)

        ' The resx content is produced when Close is called. An error before Close jumps to the
        ' handler and the writer is never closed.
        objResXRW = New System.Resources.ResXResourceWriter(szRCFileName)

        ' Load each of the bitmaps and add to the resource file
        objBitmap = Image.FromFile(LCBitmapLocation & LCBMPFilename)
        ' Only the LC bitmap is also copied to the bin folder here; LM, SC and SM are added to the
        ' resx only.
        FileCopy(LCBitmapLocation & LCBMPFilename, mobjGenMgr.CurrentPathBin & mobjClassMgr.Classname & "_lc.bmp")
        ' Resource names take the form ProjectName.Classname.Suffix, so project "Proj" and class
        ' "CommandClass" give "Proj.CommandClass.LC".
        objResXRW.AddResource(mobjGenMgr.ProjectName & "." & mobjClassMgr.Classname & ".LC", objBitmap)

        objBitmap = Image.FromFile(LMBitmapLocation & LMBMPFilename)
        objResXRW.AddResource(mobjGenMgr.ProjectName & "." & mobjClassMgr.Classname & ".LM", objBitmap)

        objBitmap = Image.FromFile(SCBitmapLocation & SCBMPFilename)
        objResXRW.AddResource(mobjGenMgr.ProjectName & "." & mobjClassMgr.Classname & ".SC", objBitmap)

        objBitmap = Image.FromFile(SMBitmapLocation & SMBMPFilename)
        objResXRW.AddResource(mobjGenMgr.ProjectName & "." & mobjClassMgr.Classname & ".SM", objBitmap)

        objResXRW.Close()

        Exit Sub

        ' Error block for writing the resource file
err_WriteRCFile:
        cwMain.DisplayErrorMessage(ErrorToString(), szSubName, Nothing, Nothing)
    End Sub

    Private Sub AddTheResourceToProject()
        Dim szSubName As String = LoadResString(131)
        ' The .res path is CurrentPathSrc followed by ResFilename, with no separator added between
        ' them.
        cwMain.AdjustProjectResource(mobjGenMgr.CurrentPathSrc & ResFilename)
    End Sub

    ' Function to delete the resource from the VB Project
    Private Sub RemoveResourceFromProject()

        ' Delete the .bmp files

        On Error GoTo RemoveResourceFromProjectDone

        Kill(mobjGenMgr.CurrentPathBin & mobjClassMgr.Classname & "_lc.bmp")
        Kill(mobjGenMgr.CurrentPathBin & mobjClassMgr.Classname & "_lm.bmp")
        Kill(mobjGenMgr.CurrentPathBin & mobjClassMgr.Classname & "_sc.bmp")
        Kill(mobjGenMgr.CurrentPathBin & mobjClassMgr.Classname & "_sm.bmp")

' The first Kill that fails, for example on a missing file, jumps here, so any files later in the
' list are left in place.
RemoveResourceFromProjectDone:
    End Sub

    'WriteResourceToProject decides if the bitmaps should be
    'copied for the project, or if there are existing bitmaps,
    'removes them.
    Public Sub WriteResourceToProject()
        On Error GoTo err_WriteResourceToProject
        Dim szSubName As String

        ' Only ResourceType 1 copies the bitmaps. Every other value, including the default 0,
        ' deletes the bin copies instead.
        If ResourceType = RES_CUSTOM Then
            ' Copy bmp files to bin directory
            If LCBMPFilename <> "" Then FileCopy(LCBitmapLocation & LCBMPFilename, mobjGenMgr.CurrentPathBin & mobjClassMgr.Classname & "_lc.bmp")
            ' As with the LC copy, an empty file name skips that bitmap. The destination names
            ' must match those deleted in RemoveResourceFromProject.
            If LMBMPFilename <> "" Then FileCopy(LMBitmapLocation & LMBMPFilename, mobjGenMgr.CurrentPathBin & mobjClassMgr.Classname & "_lm.bmp")
            If SCBMPFilename <> "" Then FileCopy(SCBitmapLocation & SCBMPFilename, mobjGenMgr.CurrentPathBin & mobjClassMgr.Classname & "_sc.bmp")
            If SMBMPFilename <> "" Then FileCopy(SMBitmapLocation & SMBMPFilename, mobjGenMgr.CurrentPathBin & mobjClassMgr.Classname & "_sm.bmp")

            szSubName = LoadResString(131)
        Else
            ' Remove the resource from the project if it is there
            RemoveResourceFromProject()

        End If

        'Exit Now before we get to the Error
        Exit Sub

err_WriteResourceToProject:
        ' Error 55 is not reported. Resume Next continues after the statement that failed, so the
        ' remaining copies are still tried.
        If Err.Number <> 55 Then
            ' Only the error number is shown to the user, converted to text, not the error
            ' description.
            Dim szErrorMessage As String = CStr(Err.Number)
            cwMain.DisplayErrorMessage(szErrorMessage, szSubName, Nothing, Nothing)
            Exit Sub
        End If

        Resume Next
    End Sub

End Class

''' <summary>
''' Tracks the generated command class's name and file paths, reads its template into
''' cwMain.gFileArray, switches commented blocks on or off to match the wizard options, and writes
''' the result back out.
''' </summary>
Public Class ClassMgrClass
    Private m_szClassname As String
    Private m_szClassFilename As String
    Private m_szCommandDesc As String
    Private m_szCommandToolTip As String
    Private m_szCompleteFilename As String

    'Inter-manager References
    Private mobjGenMgr As GeneralMgrClass
    Private mobjFormMgr As FormMgrClass
    '************************
    '*                      *
    '* CONSTRUCTOR/DTOR     *
    '*                      *
    '************************
    Private Sub Class_Initialize_Renamed()
        ' The field is set directly, not through Classname, because the setter dereferences
        ' mobjGenMgr, which is still Nothing at this point.
        m_szClassname = ""
        CommandDesc = ""
    End Sub
    Public Sub New()
        MyBase.New()
        Class_Initialize_Renamed()
    End Sub

    'This is called when Class Manager is created, allowing Class Manager to set
    'values within itself.
    Public Sub InitializeObjects(ByRef objWizard As Object)
        If Not (objWizard Is Nothing) Then
            'GenMgr
            If Not (objWizard.GenMgr Is Nothing) Then
                mobjGenMgr = CType(objWizard.GenMgr, GeneralMgrClass)
            Else
                On Error Resume Next
                Err.Clear()
                Err.Raise(22507, "Class Manager Object", LoadResString(5))
                Exit Sub
            End If
        Else 'objWizard is nothing
            On Error Resume Next
            Err.Clear()
            Err.Raise(22506, "Class Manager Object", LoadResString(6))
            Exit Sub
        End If

        If Not (objWizard Is Nothing) Then
            'FormMgr
            If Not (objWizard.FormMgr Is Nothing) Then
                mobjFormMgr = CType(objWizard.FormMgr, FormMgrClass)
            Else
                On Error Resume Next
                Err.Clear()
                Err.Raise(22509, "Class Manager Object", LoadResString(3))
                Exit Sub
            End If
        Else 'objWizard is nothing
            On Error Resume Next
            Err.Clear()
            Err.Raise(22506, "Class Manager Object", LoadResString(6))
            Exit Sub
        End If

        ' Any error raised by the Classname setter below ends up at errExit, which returns without
        ' reporting it.
        On Error GoTo errExit

        'Set the Classname property here so that the ClassFilename property gets set.
        'Can't be done in Class_Initialize because at that point the GeneralMgr object has not
        '  yet been created and, thus, any attempt to reference mobjGenMgr() will fail and abort.
        Classname = "CommandClass"
        Exit Sub

errExit:
    End Sub

    Public Sub WriteClass()
        On Error GoTo err_sub
        Dim j As Short
        Dim iFHandle As Short
        iFHandle = FreeFile()
        Dim szStr1 As String = mobjFormMgr.FormName & ".Show "
        Dim szErrLoc As String = LoadResString(138)
        'Write the code out line by line
        FileOpen(iFHandle, m_szCompleteFilename, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
        ' Writes every slot up to the upper bound, not just the lines read by ReadClass. An upper
        ' bound above 32767 overflows the Short conversion and goes to err_sub.
        For j = 0 To CType(UBound(cwMain.gFileArray), Short)
            PrintLine(iFHandle, cwMain.gFileArray(j))
        Next
        szErrLoc = LoadResString(139)
        FileClose(iFHandle)
        Exit Sub

err_sub:
        cwMain.DisplayErrorMessage(ErrorToString(), szErrLoc, Nothing, Nothing)
        If iFHandle <> 0 Then FileClose(iFHandle)
    End Sub

    Public Sub ReadClass()
        Dim iIndex As Short 'Contains the current position in the file
        Dim iFHandle As Short 'Free file handle
        Dim szFileLine As String 'Contains the string
        Dim szErrLoc As String

        ' The array is reset to 51 slots (0 to 50) on each read, so any previously loaded template
        ' is discarded.
        cwMain.gFileArray = New String(50) {}

        On Error GoTo err_sub

        iFHandle = FreeFile()
        szErrLoc = LoadResString(140)
        FileOpen(iFHandle, m_szCompleteFilename, OpenMode.Input, OpenAccess.Default, OpenShare.Default)

        Do Until EOF(iFHandle)
            szFileLine = LineInput(iFHandle)
            cwMain.gFileArray(iIndex) = szFileLine
            ' iIndex is a Short, so a file with more than 32767 lines overflows here and goes to
            ' err_sub.
            iIndex = iIndex + 1

            ' The array grows by 50 when only two slots remain beyond iIndex. For example, after
            ' 48 lines iIndex is 48 and 48 + 2 = 50, so the upper bound becomes 100.
            If iIndex + 2 = UBound(cwMain.gFileArray) Then 'to make sure we have room to add methods to it.
                ReDim Preserve cwMain.gFileArray(UBound(cwMain.gFileArray) + 50)
            End If
        Loop
        ' The error location is switched before FileClose, so a failure while closing is reported
        ' as a closing error rather than a reading error.
        szErrLoc = LoadResString(139)
        FileClose(iFHandle)

        Exit Sub
err_sub:
        cwMain.DisplayErrorMessage(ErrorToString(), szErrLoc, Nothing, Nothing)
        If iFHandle <> 0 Then FileClose(iFHandle)
    End Sub

    'Modify the class file being used for this command
    Public Sub ModifyClass()
        'The CommandDesc & ToolTip are added to the file by changing
        'the comment to an active line.
        cwMain.AdjustUndoCommentString(CommandDesc, CommandToolTip)

        ' Only WizardPurpose 0 applies the name, form and option edits. For any other value, only
        ' the description and tooltip are changed.
        If mobjGenMgr.WizardPurpose = CREATINGPROJECT Then

            'Replace the class name in the generated code
            cwMain.AdjustAttributeName(Classname)

            'Also replace the project name in the generated code
            cwMain.AdjustProgidName(Classname, mobjGenMgr.ProjectName)

            'Change the form to appropriate name
            If mobjGenMgr.FormNotRequired = False Then
                ' The form name is replaced when a form was requested and deleted otherwise. The
                ' same FormNotRequired test below decides which form blocks are uncommented.
                cwMain.ChangeFormNameString(mobjFormMgr.FormName)
            Else
                cwMain.DeleteFormNameString(mobjFormMgr.FormName)
            End If

            'Check for Modeless Command
            If mobjGenMgr.CommandIsModeless Then
                cwMain.Uncomment("Modeless", CompleteFilename)
            End If

            'Check for form command
            If mobjGenMgr.FormNotRequired = False Then 'Has asked for a form
                ' Any nonzero FormPosition counts as modal. A value of 1 or 2 also uncomments a
                ' centering block, and any other nonzero value gets the modal block alone.
                If mobjFormMgr.FormPosition Then 'Modal
                    cwMain.Uncomment("ModalWithForm", CompleteFilename)
                    If mobjFormMgr.FormPosition = 1 Then
                        cwMain.Uncomment("CenterOnScreen", CompleteFilename)
                    ElseIf mobjFormMgr.FormPosition = 2 Then
                        cwMain.Uncomment("CenterOnApp", CompleteFilename)
                    End If
                Else
                    If mobjFormMgr.FormPosition = 0 Then
                        'Form Modeless
                        cwMain.Uncomment("HasForm", CompleteFilename)
                    End If
                End If
            End If 'End of If block for Form command

            'Check for a view listener
            If mobjGenMgr.IsMapViewListener Then
                cwMain.Uncomment("MapViewListener", CompleteFilename)
            End If

            'Check for custom enabling requirements
            If mobjGenMgr.CommandsEnablingConditions = 1 Then
                cwMain.Uncomment("CustomEnablingRequirements", CompleteFilename)
            End If

            'Check for custom startup requirements for view listeners
            If mobjGenMgr.ViewListener = 1 Then
                cwMain.Uncomment("HasCustomStartupRequirements", CompleteFilename)
            End If
        End If
    End Sub

    'Setup public class default settings
    Public Property Classname() As String
        Get
            Classname = m_szClassname
        End Get
        Set(ByVal Value As String)
            ' Setting the name also recomputes ClassFilename and CompleteFilename, which requires
            ' mobjGenMgr to be set already.
            m_szClassname = Value

            ' ProjectType 0 gives a .vb file and any other value gives a .cs file. For example,
            ' "CommandClass" with CurrentPathSrc "C:\Src\" gives "C:\Src\CommandClass.vb".
            If mobjGenMgr.ProjectType = VB_PROJECT Then
                ClassFilename = m_szClassname & ".vb"
            Else
                ClassFilename = m_szClassname & ".cs" 'csharp Class
            End If
            CompleteFilename = mobjGenMgr.CurrentPathSrc & ClassFilename
        End Set
    End Property

    'Define the class filenames
    Public Property ClassFilename() As String
        Get
            ClassFilename = m_szClassFilename
        End Get
        Set(ByVal Value As String)
            m_szClassFilename = Value
        End Set
    End Property

    Public Property CompleteFilename() As String
        Get
            CompleteFilename = m_szCompleteFilename
        End Get
        Set(ByVal Value As String)
            m_szCompleteFilename = Value
        End Set
    End Property

    'CommandDesc is used as a comment within the class.
    Public Property CommandDesc() As String
        Get
            CommandDesc = m_szCommandDesc
        End Get
        Set(ByVal Value As String)

            m_szCommandDesc = Value
        End Set
    End Property

    Public Property CommandToolTip() As String
        Get
            CommandToolTip = m_szCommandToolTip
        End Get
        Set(ByVal Value As String)

            m_szCommandToolTip = Value
        End Set
    End Property
End Class
