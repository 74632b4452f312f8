Option Strict Off
Option Explicit On

Imports System.Xml
Imports Microsoft.VisualBasic.Compatibility.VB6.Support


''' <summary>
''' Holds the wizard's choices and recap text, and drives project generation: copying templates,
''' rewriting the project and AssemblyInfo files, and writing the command's INI, XML and recap
''' files.
''' </summary>
Public Class GeneralMgrClass

    Private m_szCompanyName As String 'Holds the name of the company on which the app is created
    Private m_szApplicationName As String 'Holds the name of the application being created
    Private m_szCurrentPath As String 'Holds the path where the application lies
    Private m_szCurrentPathSrc As String 'Holds the path where the application lies
    Private m_szCurrentPathBin As String 'Holds the path where the application lies
    Private m_szProjectName As String    'the name of the Project File
    Private m_szProjectFilename As String 'the name of the Project File
    Private m_szCompleteProjFilename As String 'Complete path and name of project file
    Private m_szProjectDesc As String    'the description of the created project

    Private m_bCommandIsInProc As Boolean 'True, if the command to be developed is InProc
    Private m_bCommandIsModeless As Boolean 'True, if the command to be developed is modeless
    Private m_bIsMapViewListener As Boolean 'Specifies if the command is standalone or MapView dependent
    Private m_bTellMeAboutNewViews As Boolean
    Private m_bTreatViewIndependently As Boolean
    Private m_bDataViewIsActive As Boolean
    Private m_bDataViewOneColumnSelected As Boolean
    Private m_bDataViewColumnSelected As Boolean
    Private m_bDataViewSelectsetNotEmpty As Boolean
    Private m_bDataViewOneRowSelected As Boolean
    Private m_bMapviewIsActive As Boolean
    Private m_bMapviewSelectsetNotEmpty As Boolean
    Private m_bMapviewGeometrySelected As Boolean
    Private m_bDocumentIsOpen As Boolean 'True, if the command requires a document to be open
    Private m_bDocumentIsWritable As Boolean 'True, if the command can be performed in read-only mode
    Private m_bCustomEnablingRequirements As Boolean 'True, if the command has special enabling requirements
    Private m_bFormNotRequired As Boolean 'True, if the command requires no dialog to work
    Private m_bGeoMediaEventControlInAutoLoad As Boolean 'True, if the event control is automatically loaded
    Private m_bViewListenersTypeLibInAutoLoad As Boolean 'True, if the view listeners type library is automatically loaded
    Private m_bSelectSetTypeLibInAutoLoad As Boolean 'True, if the select set type library is automatically loaded
    Private m_bGeometryTypeLibInAutoLoad As Boolean 'True, if the geometry type library is automatically loaded
    Private m_bGDOTypeLibInAutoLoad As Boolean 'True, if the gdo type library is automatically loaded
    Private m_bRecordLegendEntryTypeLibInAutoLoad As Boolean 'True, if the record legend entry type library is automatically loaded
    Private m_bLocateTypeLibInAutoLoad As Boolean 'True, if the locate type library is automatically loaded
    Private m_bLegendEntriesTypeLibInAutoLoad As Boolean 'True, if the legend entries type library is automatically loaded
    Private m_bGeoMediaTypeLibInAutoLoad As Boolean 'True, if the geomedia type library is automatically loaded
    Private m_bPickQuickDLLInAutoLoad As Boolean 'True, if the pick quick DLL is automatically loaded
    Private m_bHighLigetSetTypeLibInAutoLoad As Boolean 'True, if the highlightset type library is automatically loaded
    Private m_bLocateObjectTypeLibInAutoLoad As Boolean 'True, if the locate object type library is automatically loaded
    Private m_bLegendTypeLibInAutoLoad As Boolean 'True, if the legend type library is automatically loaded

    Private m_lWizardPurpose As Integer 'Holds the type of development that will be made by the wizard
    Private m_lProjectType As Integer 'Specifies to want to use VB or VC developerment environment
    Private m_lViewListener As Integer 'Holds the type of developpement for views
    Private m_lViewListenerRequirements As Integer 'Holds the enabling conditions for views
    Private m_lViewListenerCommandType As Integer 'Holds the command type for views
    Private m_lCommandsEnablingConditions As Integer 'Holds the enabling options for commands
    Private m_sRecapString As String 'Holds the last line of the recap
    Private m_sBitmapRecapString As String 'Holds the last line of the recap for bitmap files
    Private m_sFormRecapString As String 'Holds the last line of the recap for form related files
    Private m_sViewListenerRecap As String 'Holds the second line of the recap
    Private m_sViewListenerRequirementsRecap As String 'Holds the third line of the recap
    Private m_sViewListenerCommandTypeRecap As String 'Holds the fourth line of the recap
    Private m_sCommandsEnablingConditionsRecap As String 'Holds the fifth line of the recap
    Private m_sTotalRecapString As String
    ''' <summary>
    ''' m_colTypeLibs, m_colTypeLibClsids, m_colTypeLibFilenames, m_colTypeLibNames, m_colMajorVers,
    ''' m_colMinorVers and m_colPaths are filled together by LookUpAvailableTypeLibs and are
    ''' parallel by index.
    ''' </summary>
    Private m_colTypeLibs As New Collection 'Collection for Available Type Libs
    Private m_colTypeLibClsids As New Collection 'Collection for Available Type Libs
    Private m_colTypeLibFilenames As New Collection 'Collection for Available Type Libs
    Private m_colTypeLibNames As New Collection 'Collection for Available Type Libs
    Private m_colSelectedTypeLibs As New Collection 'Collection for Available Type Libs
    Private m_colSelectedTypeLibNames As New Collection 'Collection for Available Type Libs
    Private m_colMajorVers As New Collection  'Collection for Available Type Libs
    Private m_colMinorVers As New Collection  'Collection for Available Type Libs
    Private m_colPaths As New Collection 'Collection for Available Type Libs

    Private mobjClassMgr As ClassMgrClass
    Private mobjModuleMgr As ModuleMgrClass
    Private mobjFormMgr As FormMgrClass
    Private mobjBitmapMgr As BitMapMgrClass
    Private mobjVBInst As Object

    ' 'Private Methods

    Private Sub Class_Initialize_Renamed()
        'Hard-coded intialization
        CurrentPath = CurDir()
        ' ProjectType is still 0 at this point, so the default project file name gets the .vbproj
        ' extension.
        ProjectName = "GeoMediaCommand"
        CompanyName = "Pelrenor"
        ApplicationName = "GeoMedia"
        m_bGeoMediaEventControlInAutoLoad = False
    End Sub

    Public Sub New()
        MyBase.New()
        Class_Initialize_Renamed()
    End Sub

    ' 'Public Methods
    Public Sub InitializeObjects(ByRef objWizard As Object)
        'Intializes class level objects so that they are populated

        If Not objWizard Is Nothing Then

            ' Class Manager
            If Not objWizard.ClassMgr Is Nothing Then
                ' The managers and the IDE instance are checked in this order, and the first
                ' missing one ends the method, leaving the later fields unset. Every method that
                ' uses the mobj fields needs this to have run.
                mobjClassMgr = objWizard.ClassMgr
            Else
                ' On Error Resume Next is set first, so the Err.Raise below is handled inside this
                ' method and no exception reaches the caller.
                On Error Resume Next
                Err.Clear()
                Err.Raise(vbObjectError + 22508, "General Manager Object", LoadResString(1))
                Exit Sub
            End If

            ' Module Manager
            If Not objWizard.ModuleMgr Is Nothing Then
                mobjModuleMgr = objWizard.ModuleMgr
            Else
                On Error Resume Next
                Err.Clear()
                Err.Raise(vbObjectError + 22510, "General Manager Object", LoadResString(2))
                Exit Sub
            End If

            ' Form Manager
            If Not objWizard.FormMgr Is Nothing Then
                mobjFormMgr = objWizard.FormMgr
            Else
                On Error Resume Next
                Err.Clear()
                Err.Raise(vbObjectError + 22509, "General Manager Object", LoadResString(3))
                Exit Sub
            End If

            ' Bitmap Manager
            If Not objWizard.BitmapMgr Is Nothing Then
                mobjBitmapMgr = objWizard.BitmapMgr
            Else
                On Error Resume Next
                Err.Clear()
                Err.Raise(vbObjectError + 22511, "General Manager Object", LoadResString(4))
                Exit Sub
            End If

            ' Visual Basic Instance
            If Not objWizard.VBInst Is Nothing Then
                mobjVBInst = objWizard.VBInst
            Else
                On Error Resume Next
                Err.Clear()
                Err.Raise(vbObjectError + 22512, "General Manager Object", LoadResString(156))
                Exit Sub
            End If
        Else
            On Error Resume Next
            Err.Clear()
            Err.Raise(vbObjectError + 22506, "General Manager Object", LoadResString(6))
            Exit Sub
        End If
    End Sub
    ' 'Public Properties

    'VB Instance Property
    Public Property VBInst() As Object
        Get
            VBInst = mobjVBInst
        End Get

        Set(ByVal Value As Object)
            mobjVBInst = Value
        End Set
    End Property

    ''' <summary>
    ''' The collection itself is returned, so callers that add or remove items change this object's
    ''' list.
    ''' </summary>
    Public ReadOnly Property TypeLibs() As Object
        Get
            TypeLibs = m_colTypeLibs
        End Get
    End Property
    Public ReadOnly Property SelectedTypeLibs() As Object
        Get
            SelectedTypeLibs = m_colSelectedTypeLibs
        End Get
    End Property
    Public ReadOnly Property SelectedTypeLibNames() As Object
        Get
            SelectedTypeLibNames = m_colSelectedTypeLibNames
        End Get
    End Property
    Public ReadOnly Property TypelibClsids() As Object
        Get
            TypelibClsids = m_colTypeLibClsids
        End Get
    End Property
    Public ReadOnly Property TypeLibFilenames() As Object
        Get
            TypeLibFilenames = m_colTypeLibFilenames
        End Get
    End Property
    Public ReadOnly Property TypeLibNames() As Object
        Get
            TypeLibNames = m_colTypeLibNames
        End Get
    End Property


    'True, if the command to be developed is InProc
    Public Property CommandIsInProc() As Boolean
        Get
            CommandIsInProc = m_bCommandIsInProc
        End Get

        Set(ByVal Value As Boolean)
            m_bCommandIsInProc = Value
        End Set
    End Property

    'True, if the command to be developed is modeless
    Public Property CommandIsModeless() As Boolean
        Get
            CommandIsModeless = m_bCommandIsModeless
        End Get

        Set(ByVal Value As Boolean)
            m_bCommandIsModeless = Value
        End Set
    End Property

    'True, if no form is to be developed for the command
    Public Property FormNotRequired() As Boolean
        Get
            FormNotRequired = m_bFormNotRequired
        End Get

        Set(ByVal Value As Boolean)
            m_bFormNotRequired = Value
        End Set
    End Property


    'True, if the command is a map view listener
    Public Property IsMapViewListener() As Boolean
        Get
            IsMapViewListener = m_bIsMapViewListener
        End Get

        Set(ByVal Value As Boolean)
            m_bIsMapViewListener = Value
        End Set
    End Property

    'type of development that will be made by the wizard
    Public Property WizardPurpose() As Integer
        Get
            WizardPurpose = m_lWizardPurpose
        End Get

        Set(ByVal Value As Integer)
            m_lWizardPurpose = Value
        End Set
    End Property
    'type of development environment
    Public Property ProjectType() As Integer
        Get
            ' 0 selects the Visual Basic templates and .vbproj files, and any other value selects
            ' C#.
            ProjectType = m_lProjectType
        End Get

        Set(ByVal Value As Integer)
            m_lProjectType = Value
        End Set
    End Property

    'type of development that will be made by the wizard
    Public Property ViewListener() As Integer
        Get
            ViewListener = m_lViewListener
        End Get

        Set(ByVal Value As Integer)
            m_lViewListener = Value
        End Set
    End Property

    'Enabling conditions for the application listener
    Public Property ViewListenerRequirements() As Integer
        Get
            ViewListenerRequirements = m_lViewListenerRequirements
        End Get

        Set(ByVal Value As Integer)
            m_lViewListenerRequirements = Value
        End Set
    End Property

    'Command types for commands issued from the application
    Public Property ViewListenerCommandType() As Integer
        Get
            ViewListenerCommandType = m_lViewListenerCommandType
        End Get

        Set(ByVal Value As Integer)
            m_lViewListenerCommandType = Value
        End Set
    End Property
    'Enabling conditions for commands
    Public Property CommandsEnablingConditions() As Integer
        Get
            CommandsEnablingConditions = m_lCommandsEnablingConditions
        End Get

        Set(ByVal Value As Integer)
            m_lCommandsEnablingConditions = Value
        End Set
    End Property

    'Holds the description of the command being developed
    Public Property RecapString() As String
        Get
            RecapString = m_sRecapString
        End Get

        Set(ByVal Value As String)
            m_sRecapString = Value
        End Set
    End Property

    'Holds the description of the simple command being developed
    Public Property TotalRecapString() As String
        Get
            TotalRecapString = m_sTotalRecapString
        End Get

        Set(ByVal Value As String)
            m_sTotalRecapString = Value
        End Set
    End Property

    'holds the last line of the recap for bitmap files
    Public Property BitmapRecapString() As String
        Get
            BitmapRecapString = m_sBitmapRecapString
        End Get

        Set(ByVal Value As String)
            m_sBitmapRecapString = Value
        End Set
    End Property

    Public Property FormRecapString() As String
        Get
            FormRecapString = m_sFormRecapString
        End Get

        Set(ByVal Value As String)
            m_sFormRecapString = Value
        End Set
    End Property

    Public Property ViewListenerRecap() As String
        Get
            ViewListenerRecap = m_sViewListenerRecap
        End Get

        Set(ByVal Value As String)
            m_sViewListenerRecap = Value
        End Set
    End Property

    Public Property ViewListenerRequirementsRecap() As String
        Get
            ViewListenerRequirementsRecap = m_sViewListenerRequirementsRecap
        End Get

        Set(ByVal Value As String)
            m_sViewListenerRequirementsRecap = Value
        End Set
    End Property

    Public Property ViewListenerCommandTypeRecap() As String
        Get
            ViewListenerCommandTypeRecap = m_sViewListenerCommandTypeRecap
        End Get

        Set(ByVal Value As String)
            m_sViewListenerCommandTypeRecap = Value
        End Set
    End Property


    Public Property CommandsEnablingConditionsRecap() As String
        Get
            CommandsEnablingConditionsRecap = m_sCommandsEnablingConditionsRecap
        End Get

        Set(ByVal Value As String)
            m_sCommandsEnablingConditionsRecap = Value
        End Set
    End Property

    'Property that holds the path where the Wizard is currently located
    Public Property CurrentPath() As String
        Get
            CurrentPath = m_szCurrentPath
        End Get

        Set(ByVal Value As String)
            ' Callers append file names directly to these paths, so the setter runs the value
            ' through AppendSlash rather than storing it as given.
            m_szCurrentPath = AppendSlash(Value)
        End Set
    End Property

    'Property that holds the path where the project is located
    Public Property CurrentPathSrc() As String
        Get
            CurrentPathSrc = m_szCurrentPathSrc
        End Get

        Set(ByVal Value As String)
            m_szCurrentPathSrc = AppendSlash(Value)
        End Set
    End Property

    'Property that holds the path where the project is located
    Public Property CurrentPathBin() As String
        Get
            CurrentPathBin = m_szCurrentPathBin
        End Get

        Set(ByVal Value As String)
            m_szCurrentPathBin = AppendSlash(Value)
        End Set
    End Property

    'Property that holds the name of the company on which the project is built
    Public Property CompanyName() As String
        Get
            CompanyName = m_szCompanyName
        End Get

        Set(ByVal Value As String)
            m_szCompanyName = Value
        End Set
    End Property

    'Property that holds the name of the application for which the project is built
    Public Property ApplicationName() As String
        Get
            ApplicationName = m_szApplicationName
        End Get

        Set(ByVal Value As String)
            m_szApplicationName = Value
        End Set
    End Property

    'Property that holds the name of the project
    Public Property ProjectName() As String
        Get
            ProjectName = m_szProjectName
        End Get

        Set(ByVal Value As String)
            m_szProjectName = Value
            ' ProjectType must be set before ProjectName, because the extension is fixed here and
            ' not recomputed when ProjectType changes later. 0 gives "<name>.vbproj" and any other
            ' value gives "<name>.csproj".
            If ProjectType = VB_PROJECT Then
                ProjectFilename = (Value) + ".vbproj"
            Else
                ProjectFilename = (Value) + ".csproj"
            End If
        End Set
    End Property

    'Property that holds the name of the project file
    Public Property ProjectFilename() As String
        Get
            ProjectFilename = m_szProjectFilename
        End Get

        Set(ByVal Value As String)
            m_szProjectFilename = Value
        End Set
    End Property
    'Property that holds the description of the project
    Public Property ProjectDesc() As String
        Get
            ProjectDesc = m_szProjectDesc
        End Get

        Set(ByVal Value As String)
            m_szProjectDesc = Value
        End Set
    End Property

    'Property that holds the complete path and name of the project file
    Public Property CompleteProjFilename() As String
        Get
            CompleteProjFilename = m_szCompleteProjFilename
        End Get

        Set(ByVal Value As String)
            m_szCompleteProjFilename = Value
        End Set
    End Property

    ''' <summary>
    ''' Fills the parallel type library collections from each application subkey under the
    ''' Applications key in HKEY_LOCAL_MACHINE. An application is added only if it has both a
    ''' TypeLib\Clsid and a TypeLib\TypeLibName default value, and GetUITypeLibName returns a
    ''' non-empty name, major version, minor version and path. Names already in m_colTypeLibs are
    ''' skipped, so a second call adds nothing twice.
    ''' </summary>
    Public Sub LookUpAvailableTypeLibs()
        'Cycles through applications looking for type libs
        Dim lEnumIndex As Integer
        Dim lNameLen As Integer
        Dim lValueLen As Integer
        Dim lQueryIndex As Integer
        Dim lResult As Integer
        Dim lQueryResult As Integer
        Dim hKey As Integer
        Dim hClsidKey As Integer
        Dim hNameKey As Integer
        Dim ftFiletime As FILETIME
        Dim bIsCLSID As Boolean
        Dim bIsName As Boolean
        Dim bDuplicate As Boolean
        Dim sSubKey As String
        Dim sName As String
        Dim sGUIDKey As String
        Dim sBuffer As String
        Dim sClsidBuffer As String
        Dim sNameBuffer As String
        Dim sTypeLibName As String
        Dim sMajorVersion As String
        Dim sMinorVersion As String
        Dim sPath As String

        'Walk Applications Keys
        lEnumIndex = 0
        sSubKey = "SOFTWARE\Pelrenor\Applications"
        lResult = RegOpenKeyEx(HKEY_LOCAL_MACHINE, sSubKey, 0, KEY_ENUMERATE_SUB_KEYS, hKey)

        ' The open result seeds the loop, so a missing Applications key skips it entirely. After
        ' that the loop stops at the first enumeration index that does not return success.
        While (lResult = ERROR_SUCCESS)
            ' The length arguments are in/out: the API overwrites them with the length written.
            ' They are therefore reset to the 255-character buffer size before every call.
            sName = Space$(255)
            lNameLen = Len(sName)
            sBuffer = Space$(255)
            lValueLen = Len(sBuffer)
            lResult = RegEnumKeyEx(hKey, lEnumIndex, sName, lNameLen, 0&, sBuffer, lValueLen, ftFiletime)
            If lResult = ERROR_SUCCESS Then
                'Run TypeLib Verify
                sSubKey = "SOFTWARE\Pelrenor\Applications\" & Left(sName, lNameLen) & "\TypeLib"
                lQueryResult = RegOpenKeyEx(HKEY_LOCAL_MACHINE, sSubKey, 0, 1, hNameKey)
                If (lQueryResult = ERROR_SUCCESS) Then
                    'We found some registered TypeLibs
                    bIsCLSID = False
                    sClsidBuffer = Space$(255)
                    lValueLen = Len(sClsidBuffer)
                    'Walk the CLSIDs
                    sSubKey = "SOFTWARE\Pelrenor\Applications\" & Left(sName, lNameLen) & "\TypeLib\Clsid"
                    lQueryResult = RegOpenKeyEx(HKEY_LOCAL_MACHINE, sSubKey, 0, 1, hClsidKey)
                    If (lQueryResult = ERROR_SUCCESS) Then
                        lQueryResult = RegQueryValueEx(hClsidKey, "", 0, 0, sClsidBuffer, lValueLen)
                        If (lQueryResult = ERROR_SUCCESS) Then
                            bIsCLSID = True
                        End If
                        RegCloseKey(hClsidKey)
                    End If
                    bIsName = False
                    sNameBuffer = Space$(255)
                    lValueLen = Len(sNameBuffer)
                    sSubKey = "SOFTWARE\Pelrenor\Applications\" & Left(sName, lNameLen) & "\TypeLib\TypeLibName"
                    lQueryResult = RegOpenKeyEx(HKEY_LOCAL_MACHINE, sSubKey, 0, 1, hClsidKey)
                    If (lQueryResult = ERROR_SUCCESS) Then
                        lQueryResult = RegQueryValueEx(hClsidKey, "", 0, 0, sNameBuffer, lValueLen)
                        If (lQueryResult = ERROR_SUCCESS) Then
                            bIsName = True
                        End If
                        RegCloseKey(hClsidKey)
                    End If
                    bDuplicate = False
                    ' Collection indexes run from 1 to Count.
                    For lQueryIndex = 1 To m_colTypeLibs.Count
                        If m_colTypeLibs(lQueryIndex) = Left(sName, lNameLen) Then
                            bDuplicate = True
                            Exit For
                        End If
                    Next
                    'Okay, here is where we want to get the real Names / Versions of this thing
                    If Not bDuplicate And bIsCLSID And bIsName Then
                        sTypeLibName = ""
                        sMajorVersion = ""
                        sMinorVersion = ""
                        sPath = ""
                        Call GetUITypeLibName(sClsidBuffer, sTypeLibName, sMajorVersion, sMinorVersion, sPath)
                        If Not sTypeLibName = "" And Not sMajorVersion = "" And Not sMinorVersion = "" And Not sPath = "" Then
                            'This is a documented type library, add it to the collections
                            m_colTypeLibs.Add(Left(sName, lNameLen), , , )
                            ' The CLSID buffer is still padded to 255 characters, and cutting
                            ' after the closing brace drops the rest. If no brace is present,
                            ' InStr gives 0 and the stored CLSID is empty.
                            m_colTypeLibClsids.Add(Left(sClsidBuffer, InStr(sClsidBuffer, "}")), , , )
                            ' lValueLen here is the length from the TypeLibName query, which
                            ' counts the terminating null. "abc" comes back as 4, and Left keeps 3
                            ' characters.
                            m_colTypeLibFilenames.Add(Left(sNameBuffer, lValueLen - 1), , , )
                            m_colTypeLibNames.Add(sTypeLibName, , , )
                            m_colMajorVers.Add(sMajorVersion, , , )
                            m_colMinorVers.Add(sMinorVersion, , , )
                            m_colPaths.Add(sPath, , , )

                        End If
                    End If
                    RegCloseKey(hNameKey)
                End If
            End If
            lEnumIndex = lEnumIndex + 1
        End While
        RegCloseKey(hKey)

    End Sub


    ''' <summary>
    ''' Looks up a type library under SOFTWARE\Classes\TypeLib by CLSID. On success szUIName is the
    ''' version key's default value, szMajVer the version key name, and szMinVer and szPath the
    ''' subkey name and win32 value found beneath it. Each output is left empty when its part of the
    ''' lookup fails, and the caller rejects any entry with an empty output.
    ''' </summary>
    Public Sub GetUITypeLibName(ByRef szClsid As String, ByRef szUIName As String, ByRef szMajVer As String, ByRef szMinVer As String, ByRef szPath As String)
        Dim lEnumIndex As Integer
        Dim lNameLen As Integer
        Dim lValueLen As Integer
        Dim lBufferLen As Integer
        Dim lResult As Integer
        Dim hKey As Integer
        Dim hUINameKey As Integer
        Dim hVerKey As Integer
        Dim hWin32 As Integer
        Dim hResult As Integer
        Dim ftFiletime As FILETIME
        Dim sSubKey As String
        Dim sWin32SubKey As String
        Dim sName As String
        Dim sBuffer As String
        Dim sClsidBuffer As String
        Dim sNameBuffer As String
        Dim sWin32Buffer As String
        Dim sVerBuffer As String
        Dim sVer As String
        Dim lVerLen As Integer
        Dim nVer As Integer
        'Get in the TypeLib Key
        sVer = ""
        lEnumIndex = 0
        sSubKey = "SOFTWARE\Classes\TypeLib\" & szClsid
        lResult = RegOpenKeyEx(HKEY_LOCAL_MACHINE, sSubKey, 0, KEY_ENUMERATE_SUB_KEYS, hKey)
        While (lResult = ERROR_SUCCESS)
            sVerBuffer = Space(255)
            lVerLen = Len(sVerBuffer)
            sBuffer = Space$(255)
            lValueLen = Len(sBuffer)
            ' Each iteration overwrites sVer, so when several version subkeys exist the last one
            ' enumerated is used.
            lResult = RegEnumKeyEx(hKey, lEnumIndex, sVerBuffer, lVerLen, 0&, sBuffer, lValueLen, ftFiletime)
            If lResult = ERROR_SUCCESS Then
                sVer = Left(sVerBuffer, lVerLen)
                nVer = lVerLen
            End If
            lEnumIndex = lEnumIndex + 1
        End While
        If Not sVer = "" Then
            ' szClsid arrives padded from the caller's buffer and is cut after the closing brace
            ' before the version key path is built.
            sSubKey = "SOFTWARE\Classes\TypeLib\" & Left(szClsid, InStr(szClsid, "}")) & "\" & Trim(sVer)
            lResult = RegOpenKeyEx(HKEY_LOCAL_MACHINE, sSubKey, 0, 1, hUINameKey)
            If lResult = ERROR_SUCCESS Then
                sNameBuffer = Space(255)
                lNameLen = Len(sNameBuffer)
                lResult = RegQueryValueEx(hUINameKey, "", 0, 0, sNameBuffer, lNameLen)
                If lResult = ERROR_SUCCESS Then
                    ' The returned length counts the terminating null, which is dropped.
                    szUIName = Left(sNameBuffer, lNameLen - 1)
                Else
                    szUIName = ""
                End If
                RegCloseKey(hUINameKey)
                ' The whole version key name, for example "1.0", is reported as the major version.
                szMajVer = Trim(sVer)
                szMinVer = ""
                szPath = ""
                hUINameKey = 0
                lResult = RegOpenKeyEx(HKEY_LOCAL_MACHINE, sSubKey, 0, KEY_ENUMERATE_SUB_KEYS, hUINameKey)
                lEnumIndex = 0
                ' Each subkey of the version key is probed for a win32 child. The last one with a
                ' readable default value supplies szMinVer and szPath.
                While (lResult = ERROR_SUCCESS)
                    sName = Space(255)
                    lNameLen = Len(sName)
                    sWin32Buffer = Space(255)
                    lValueLen = Len(sWin32Buffer)
                    sBuffer = Space(255)
                    lBufferLen = Len(sBuffer)
                    lResult = RegEnumKeyEx(hUINameKey, lEnumIndex, sName, lNameLen, 0&, sBuffer, lBufferLen, ftFiletime)
                    If lResult = ERROR_SUCCESS Then
                        sName = Left(sName, lNameLen)
                        sWin32SubKey = sSubKey & "\" & sName & "\win32"
                        hResult = RegOpenKeyEx(HKEY_LOCAL_MACHINE, sWin32SubKey, 0, 1, hWin32)
                        If hResult = ERROR_SUCCESS Then
                            hResult = RegQueryValueEx(hWin32, "", 0, 0, sWin32Buffer, lValueLen)
                            If hResult = ERROR_SUCCESS Then
                                szMinVer = sName
                                szPath = Left(sWin32Buffer, lValueLen - 1)
                            End If
                            RegCloseKey(hWin32)
                        End If
                    End If
                    lEnumIndex = lEnumIndex + 1
                End While
                If hUINameKey <> 0 Then
                    RegCloseKey(hUINameKey)
                End If
            Else
                szUIName = ""
                szMajVer = ""
                szMinVer = ""
                szPath = ""
            End If
        Else
            szUIName = ""
            szMajVer = ""
            szMinVer = ""
            szPath = ""
        End If
        RegCloseKey(hKey)
    End Sub


    ''' <summary>
    ''' Writes one Reference line, in this fixed order, for each library whose auto-load flag is
    ''' False. iFilenum must already be open for output.
    ''' </summary>
    Public Sub WriteReferences(ByRef iFilenum As Short)
        'writes the General references to the project file
        If Not m_bViewListenersTypeLibInAutoLoad Then
            PrintLine(iFilenum, "Reference=*\G{E9016861-BE3A-11CF-95E7-080036C06A02}#1.0#0#x:\Implementation\GMCmdMgr\bin\GMViewListeners.tlb#GMViewListeners")
        End If
        If Not m_bSelectSetTypeLibInAutoLoad Then
            PrintLine(iFilenum, "Reference=*\G{095FC8C1-B345-11CF-AF2F-08003601DC84}#1.0#0#x:\GeoMedia\bin\GMSelectSet.tlb#GMSelectset")
        End If
        If Not m_bGeometryTypeLibInAutoLoad Then
            PrintLine(iFilenum, "Reference=*\G{0A5D8590-BD7B-11CF-ABF3-08003601B769}#1.0#0#x:\GeoMedia\bin\GMGeometry.tlb#GMGeometry")
        End If
        If Not m_bGDOTypeLibInAutoLoad Then
            PrintLine(iFilenum, "Reference=*\G{11A6CDD0-78F6-11CF-83FC-080036830302}#1.0#0#x:\GeoMedia\bin\gdo.tlb#Pelrenor GDO 1.0 Object Library")
        End If
        If Not m_bRecordLegendEntryTypeLibInAutoLoad Then
            PrintLine(iFilenum, "Reference=*\G{1F825BF0-927D-11CF-A53C-080036534602}#1.0#0#x:\GeoMedia\bin\RecLgEt.tlb#GMRecordLegendEntry Type Library")
        End If
        If Not m_bLocateTypeLibInAutoLoad Then
            PrintLine(iFilenum, "Reference=*\G{228F0580-9EC6-11CF-9E47-08003601E012}#1.0#0#x:\GeoMedia\bin\locate.tlb#GMSmartLocateServer Object")
        End If
        If Not m_bLegendEntriesTypeLibInAutoLoad Then
            PrintLine(iFilenum, "Reference=*\G{42B84C31-C475-11CF-BF04-08003601E3E7}#1.0#0#x:\GeoMedia\bin\GMLegendEntries.tlb#GMLegendEntries")
        End If
        If Not m_bGeoMediaTypeLibInAutoLoad Then
            PrintLine(iFilenum, "Reference=*\G{76836DC1-AB3B-11CF-83DF-0800364AFF01}#1.0#0#x:\Apps\GeoMedia\bin\GeoMedia.tlb#GeoMedia")
        End If
        If Not m_bPickQuickDLLInAutoLoad Then
            PrintLine(iFilenum, "Reference=*\G{780C920E-C5EC-11CF-A1C7-08003669D302}#1.0#0#X:\geomedia\bin\qckpck.dll#Geomedia PickQuick Tool")
        End If
        If Not m_bHighLigetSetTypeLibInAutoLoad Then
            PrintLine(iFilenum, "Reference=*\G{A1A09F41-B289-11CF-A18F-08003606E802}#1.0#0#x:\GeoMedia\bin\GMHighlightset.tlb#GMHighlightset")
        End If
        If Not m_bLocateObjectTypeLibInAutoLoad Then
            PrintLine(iFilenum, "Reference=*\G{C6132220-C2E9-11CF-9E5C-08003601E012}#1.0#0#x:\GeoMedia\bin\locobj.tlb#GMLocatedObjectsCollection Object")
        End If
        If Not m_bLegendTypeLibInAutoLoad Then
            PrintLine(iFilenum, "Reference=*\G{C78A2620-9165-11CF-BED2-08003601E3E7}#1.0#0#x:\GeoMedia\bin\Legend.tlb#GMLegend Type Library")
        End If
    End Sub

    Public Sub ReloadProject(ByRef sProjectFileName As String)
        mobjVBInst.LoadProject(sProjectFileName, True)
        ' Clearing IsDirty keeps the just-loaded project from being reported as having unsaved
        ' changes.
        If mobjVBInst.ActiveProject.IsDirty Then
            mobjVBInst.ActiveProject.IsDirty = False
        End If
    End Sub

    Public Sub CompileProject()
    End Sub

    ''' <summary>
    ''' The command counts as taken when its key already exists under that application's 06.01
    ''' ApplicationCommands key.
    ''' </summary>
    Public Sub IsCommandUnique(ByRef szProj As String, ByRef szClass As String, ByRef bUnique As Boolean, ByRef appname As String)
        'Checks the name of the command to be added  to the registry app commands subkey
        bUnique = True
        Dim lEnumIndex As Integer
        Dim lNameLen As Integer
        Dim lValueLen As Integer
        Dim lQueryIndex As Integer
        Dim lResult As Integer
        Dim hKey As Integer
        Dim ftFiletime As FILETIME
        Dim sSubKey As String
        Dim sName As String
        Dim sBuffer As String
        Dim sNameBuffer As String

        'Look up the application command key
        sSubKey = "SOFTWARE\Pelrenor\" & appname & "\06.01\ApplicationCommands\" & mobjClassMgr.Classname
        ' The key name comes from mobjClassMgr.Classname, so InitializeObjects must have run. Any
        ' failure to open, including missing rights, leaves bUnique True.
        lResult = RegOpenKeyEx(HKEY_LOCAL_MACHINE, sSubKey, 0, 1, hKey)
        If lResult = ERROR_SUCCESS Then
            'We found an existing Command Key
            RegCloseKey(hKey)
            bUnique = False
        End If
    End Sub

    Public Sub AddCommandCtlToToolBox()
        'Add GeoMedia Command control to the toolbox

        On Error GoTo AddCommandCtlToToolBox_err
        Dim sErr As String
        sErr = LoadResString(182)

        mobjVBInst.ActiveProject.AddToolboxTypelib("{78E5620D-A18E-11CE-A008-08003601E53B}", 1, 0)
        Exit Sub

AddCommandCtlToToolBox_err:
        ' Only this one error number is resumed past, which ends the method quietly. Any other
        ' error is shown with the resource 182 text.
        If Err.Number = 60059 Then
            Resume Next
        End If
        DisplayErrorMessage(ErrorToString, sErr)

    End Sub

    Public Sub AddToSelected(ByRef szTypeLibName As String)
        Dim lQueryIndex As Integer
        Dim bDuplicate As Boolean
        bDuplicate = False
        ' Keeps the selected names free of duplicates, so RemoveFromSelected can stop at the first
        ' match.
        For lQueryIndex = 1 To m_colSelectedTypeLibNames.Count
            If szTypeLibName = m_colSelectedTypeLibNames(lQueryIndex) Then
                bDuplicate = True
                Exit For
            End If
        Next
        If Not bDuplicate Then
            m_colSelectedTypeLibNames.Add(szTypeLibName, , , )
        End If

    End Sub
    Public Sub RemoveFromSelected(ByRef szTypeLibName As String)
        Dim lQueryIndex As Integer
        For lQueryIndex = 1 To m_colSelectedTypeLibNames.Count
            If szTypeLibName = m_colSelectedTypeLibNames(lQueryIndex) Then
                ' The For bound was fixed at the old Count, so leaving right after Remove keeps
                ' the loop from indexing past the shrunken collection.
                m_colSelectedTypeLibNames.Remove(lQueryIndex)
                Exit For
            End If
        Next
    End Sub

    Public Sub AddMouseCtlToToolBox()
        'Add GeoMedia Mouse control to the toolbox

        On Error GoTo AddMouseCtlToToolBox_err
        Dim sErr As String
        sErr = LoadResString(183)
        mobjVBInst.ActiveProject.AddToolboxTypelib("{2C1C3A7E-ABC2-11CE-A008-08003601E53B}", 1, 0)
        Exit Sub

AddMouseCtlToToolBox_err:
        ' Same handling as AddCommandCtlToToolBox, with resource 183 for the message.
        If Err.Number = 60059 Then
            Resume Next
        End If
        DisplayErrorMessage(ErrorToString, sErr)

    End Sub

    Public Function AreComponentsDirty() As Boolean

        'Loops through components checking IsDirty
        'returns true if any one of the components is dirty
        On Error GoTo AreComponentsDirty_err
        Dim ibogus As Integer
        Dim bogus As Boolean
        Dim bRetCode As Boolean
        bRetCode = False
        Dim i As Integer
        Dim bDirty As Boolean
        ' Components are indexed from 0 here, through the late-bound IDE object.
        For i = 0 To mobjVBInst.ActiveProject.Components.Count - 1
            If mobjVBInst.ActiveProject.Components.Item(i).IsDirty() Then
                bRetCode = True
                Exit For
            End If
            ' Each clean component is reloaded from disk before moving on. bogus is cleared first,
            ' so only a failure caught by the handler below marks the project as dirty.
            bogus = False
            mobjVBInst.ActiveProject.Components.Item(i).Reload()
            If bogus Then
                bRetCode = True
                Exit For
            End If
        Next

        Return bRetCode

AreComponentsDirty_err:
        ' Resume Next returns to the line after the failing call, where bogus is tested.
        bogus = True
        Resume Next

        Return bRetCode

    End Function

    Public Function IsComponentInProject(ByRef szComp As String) As Boolean

        On Error GoTo IsComponentInProject_err
        ' Loops through components checking to see if szComp exists in collection of components
        'returns true if component is present

        Dim bRetCode As Boolean
        bRetCode = False

        Dim i As Integer
        For i = 0 To mobjVBInst.ActiveProject.Components.Count - 1
            If mobjVBInst.ActiveProject.Components.Item(i).Name = szComp Then
                bRetCode = True
                Exit For
            End If
        Next

        Return bRetCode

IsComponentInProject_err:
        ' Any failure is reported, and True is returned, so a failed check reads the same as an
        ' existing component.
        DisplayErrorMessage(ErrorToString)

        Return True

    End Function

    Public Sub StartNewProject()

        'If you stored the current project in C source code control
        'then start a new project here by resetting the CurrentPath directory to
        'some place where you would like to put your new project
        'otherwise you can comment the code in this subroutine
        'Example: project is located under C:\Np\NextWizProject\src and starting a
        'new project will mean that we will reset the CurrentPath parameter to C:\Np

        On Error GoTo StartNewProject_err
        ' Needs CurrentPathSrc and ProjectFilename to be set. Any load error is cleared and
        ' ignored.
        mobjVBInst.LoadProject(CurrentPathSrc & ProjectFilename, True)
        Exit Sub

StartNewProject_err:
        Err.Clear()
        Resume Next

    End Sub

    Public Sub CopyTemplate()
        'Copy template files to output project directory

        Dim bOverwrite As Boolean
        bOverwrite = False
        On Error GoTo CopyTemplate_err
        Dim lRetCode As Integer
        Dim BitmapName As String
        Dim TmpPath As String

        '----------------------------------------------------------------------------
        '                  Template for class Files
        '----------------------------------------------------------------------------
        'Compute relative path
        Dim path As String
        Dim ictr As Integer

        'Template files are copied from the VS80 templates folder
        Dim szTemplate1 As String
        Dim szTemplate2 As String
        Dim szTemplate3 As String
        Dim szTemplate4 As String
        Dim szTemplate5 As String
        Dim szTemplate6 As String
        Dim szTemplate7 As String
        Dim szTemplatepath As String
        Dim szNewClass As String
        Dim szNewProject As String
        Dim szNewBmpFile As String
        Dim szNewModule As String
        Dim szNewForm As String
        Dim szNewFormresx As String
        Dim szNewFormdesignervb As String

        path = System.Reflection.Assembly.GetExecutingAssembly.Location
        ' ictr is the 1-based position of the last backslash, and Substring(0, ictr - 1) keeps the
        ' folder without it. For "C:\Wiz\Wiz.dll" ictr is 7 and the folder is "C:\Wiz".
        ictr = InStrRev(Replace(path, "/", "\"), "\")

        'Create Templates path in VS80 environment...  NOTE:  tempalte files must be installed under VS80 "Templates" sub-dir for this to work
        If ProjectType = VB_PROJECT Then
            szTemplatepath = path.Substring(0, ictr - 1) & "\Templates\VB.NET\VS80\"
        Else
            szTemplatepath = path.Substring(0, ictr - 1) & "\Templates\CSharp\VS80\"
        End If

        'Set the template path string member to the full VS80 templates path
        Dim tmppath1 As String = szTemplatepath

        ' Copy the project subfolders.  These appear as subfolders under the project.   The CopyDir sub is a recursive function that allows
        ' for hierarchical subfolder copy.
        If ProjectType = VB_PROJECT Then
            ' CopyDir raises on any file already present at the destination. The handler above is
            ' active, so that ends CopyTemplate at the error message.
            CopyDir(tmppath1 & "My Project", CurrentPathSrc & "My Project")
        Else
            Call CopyDir(tmppath1 & "Properties", CurrentPathSrc & "Properties")
        End If

        'Copy the project file from the VS80 templates path
        If ProjectType = VB_PROJECT Then
            szTemplate1 = tmppath1 & "GEOMEDIACOMMAND.vbproj"
        Else
            szTemplate1 = tmppath1 & "GEOMEDIACOMMAND.csproj"
        End If

        ' CompleteProjFilename is set here and read later by ReadProject, WriteModifiedProject and
        ' ReadProjectuser, so CopyTemplate must run before them. ProjectName must already be
        ' final, since its setter chose the extension.
        CompleteProjFilename = CurrentPathSrc & m_szProjectFilename
        szNewProject = CompleteProjFilename
        ' The third argument is the overwrite flag, and bOverwrite is still False, so an existing
        ' destination file raises. The handler then shows resource 165 and skips every remaining
        ' copy.
        FileIO.FileSystem.CopyFile(szTemplate1, szNewProject, bOverwrite)

        ' Set the project file attribute so it is NOT read-only.  This is important if you intend to update
        ' the project content dynamically at a later date IN the VS80 environment.   Otherwise the IDE will
        ' make the changes, but then not see them saved (because the file is read only) and will try to rollback the set.
        lRetCode = SetFileAttributes(szNewProject, FILE_ATTRIBUTE_NORMAL)
        ' SetFileAttributes returns 0 on failure. The failure is only reported, and copying
        ' continues.
        If lRetCode = 0 Then
            MsgBox(LoadResString(166))
        End If

        'Class Server File
        If ProjectType = VB_PROJECT Then
            szTemplate2 = tmppath1 & "TemplateCmdSvr.vb"
        Else
            szTemplate2 = tmppath1 & "TemplateCmdSvr.cs"
        End If

        szNewClass = mobjClassMgr.CompleteFilename
        FileIO.FileSystem.CopyFile(szTemplate2, szNewClass, bOverwrite)
        lRetCode = SetFileAttributes(szNewClass, FILE_ATTRIBUTE_NORMAL)
        If lRetCode = 0 Then
            MsgBox(LoadResString(166))
        End If

        'Module File
        If ProjectType = VB_PROJECT Then
            ' Only the Visual Basic template has a separate module file.
            szTemplate3 = tmppath1 & "MainModule.vb"
            szNewModule = mobjModuleMgr.CompleteFilename
            FileIO.FileSystem.CopyFile(szTemplate3, szNewModule, bOverwrite)
            lRetCode = SetFileAttributes(szNewModule, FILE_ATTRIBUTE_NORMAL)
            If lRetCode = 0 Then
                MsgBox(LoadResString(166))
            End If
        End If

        ' Form resx file
        If Not FormNotRequired Then

            ' Both branches use the same MainForm.resX template.
            If ProjectType = VB_PROJECT Then
                szTemplate4 = tmppath1 & "MainForm.resX"
            Else
                szTemplate4 = tmppath1 & "MainForm.resX"
            End If

            szNewFormresx = CurrentPathSrc & mobjFormMgr.FormName & ".resx"
            FileIO.FileSystem.CopyFile(szTemplate4, szNewFormresx, bOverwrite)
            lRetCode = SetFileAttributes(szNewFormresx, FILE_ATTRIBUTE_NORMAL)
            If lRetCode = 0 Then
                MsgBox(LoadResString(166))
            End If
        End If

        'Form File
        If Not FormNotRequired Then
            If ProjectType = VB_PROJECT Then
                szTemplate5 = tmppath1 & "MainForm.vb"
            Else
                szTemplate5 = tmppath1 & "MainForm.cs"
            End If
            szNewForm = mobjFormMgr.CompleteFilename
            FileIO.FileSystem.CopyFile(szTemplate5, szNewForm, bOverwrite)
            lRetCode = SetFileAttributes(szNewForm, FILE_ATTRIBUTE_NORMAL)
            If lRetCode = 0 Then
                MsgBox(LoadResString(166))
            End If
        End If

        If Not FormNotRequired Then
            'designer.vb file
            If ProjectType = VB_PROJECT Then
                szTemplate6 = tmppath1 & "MainForm.Designer.vb"
                szNewFormdesignervb = CurrentPathSrc & mobjFormMgr.FormName & ".Designer.vb"
            Else
                szTemplate6 = tmppath1 & "MainForm.Designer.cs"
                szNewFormdesignervb = CurrentPathSrc & mobjFormMgr.FormName & ".Designer.cs"
            End If

            FileIO.FileSystem.CopyFile(szTemplate6, szNewFormdesignervb, bOverwrite)
            lRetCode = SetFileAttributes(szNewFormdesignervb, FILE_ATTRIBUTE_NORMAL)
            If lRetCode = 0 Then
                MsgBox(LoadResString(166))
            End If
        End If

        'Strongname.snk file
        ' It's easier to interogate the path of the project wizard file in code than it is to get the
        ' template path from setup in the IDE.  Therefore, just assume that the key file is always
        ' in the Templates directory beside the project wizard files...
        szTemplate7 = AppendSlash((path.Substring(0, ictr - 1))) & "Templates\StrongName.snk"
        ' The key file lands in the source folder, and ModifyAssembly later writes this same path
        ' into AssemblyInfo.vb.
        szNewFormdesignervb = CurrentPathSrc & "StrongName.snk"
        FileIO.FileSystem.CopyFile(szTemplate7, szNewFormdesignervb, bOverwrite)
        lRetCode = SetFileAttributes(szNewFormdesignervb, FILE_ATTRIBUTE_NORMAL)

        Dim szFile As String = "Axevent_ocx.dll"
        If IsMapViewListener Then
            'Copy the Axevent_ocx.dll into the bin directory
            path = System.Reflection.Assembly.GetExecutingAssembly.Location
            ictr = InStrRev(Replace(path, "/", "\"), "\")
            tmppath1 = AppendSlash((path.Substring(0, ictr - 1)))
            tmppath1 = tmppath1 & "..\Program\" & szFile

            ' Axevent_ocx.dll comes from the Program folder beside this assembly's folder and goes
            ' to the bin folder only for map-view listeners. ModifyProject adjusts the event
            ' control references in the opposite case.
            szTemplate6 = CurrentPathBin & szFile
            FileIO.FileSystem.CopyFile(tmppath1, szTemplate6, bOverwrite)
        End If

        Exit Sub

CopyTemplate_err:
        Err.Clear()
        MsgBox(LoadResString(165))

    End Sub

    ''' <summary>
    ''' Copies every file of src into dest and recurses into each subfolder, creating destination
    ''' folders as needed. dest is joined with "\", so it is passed without a trailing separator.
    ''' </summary>
    Public Sub CopyDir(ByVal src As String, ByVal dest As String)
        'Copies the files of a directory and its subfolders recursively

        Dim srchdir As New System.IO.DirectoryInfo(src)
        'If the directory doesn't exists than create it
        If Not System.IO.Directory.Exists(dest) Then
            System.IO.Directory.CreateDirectory(dest)
        End If

        ' CopyTo is called without overwrite, so a file already in dest raises. There is no
        ' handler here, so the error goes to the caller.
        For Each fi As System.IO.FileInfo In srchdir.GetFiles
            fi.CopyTo(dest & "\" & fi.Name)
        Next

        For Each di As System.IO.DirectoryInfo In srchdir.GetDirectories
            CopyDir(di.FullName, dest & "\" & di.Name)
        Next

    End Sub

    ''' <summary>
    ''' Makes six pairwise comparisons of the form, project, class and module names, ignoring case.
    ''' Form "Main" with module "MAIN" gives False.
    ''' </summary>
    Public Function NamesUnique() As Boolean
        'Checks if Classname fileds are different(Case insensitive comparison)
        If UCase(mobjFormMgr.FormName) = UCase(mobjClassMgr.Classname) Or _
           UCase(mobjFormMgr.FormName) = UCase(ProjectName) Or _
           UCase(mobjFormMgr.FormName) = UCase(mobjModuleMgr.ModuleName) Or _
           UCase(ProjectName) = UCase(mobjClassMgr.Classname) Or _
           UCase(ProjectName) = UCase(mobjModuleMgr.ModuleName) Or _
           UCase(mobjClassMgr.Classname) = UCase(mobjModuleMgr.ModuleName) Then
            NamesUnique = False
        Else
            NamesUnique = True
        End If
    End Function


    Public Function GetClassInProject() As String
        Dim szClass As String
        Dim i As Integer
        Dim ipos As Short
        Dim szExt As String
        Dim szName As String
        szClass = ""
        On Error GoTo GetClassInProject_err
        For i = 0 To mobjVBInst.ActiveProject.Components.Count - 1
            szName = mobjVBInst.ActiveProject.Components.Item(i).Name
            System.Diagnostics.Debug.WriteLine(mobjVBInst.ActiveProject.Components.Item(i).Type)
            System.Diagnostics.Debug.WriteLine(szName)
            ' ipos is the first dot, so only single-dot names can match. "Cmd.cls" yields "cls",
            ' while "a.b.cls" yields "b.cls".
            ipos = InStr(szName, ".")
            If ipos <> 0 Then
                szExt = Right(szName, Len(szName) - ipos)
                If szExt = "cls" Then
                    Return szName
                End If
            End If
        Next
        ' Falling out of the loop returns Nothing.
        Exit Function

GetClassInProject_err:
        DisplayErrorMessage(ErrorToString)
        Exit Function
    End Function

    Public Sub ReadProject()
        'Read the project file

        Dim vbpfile As System.IO.StreamReader
        ' The reader is opened before On Error is set, so a missing or locked project file raises
        ' to the caller instead of showing the resource message.
        vbpfile = New System.IO.StreamReader(CompleteProjFilename)

        Dim iIndex As Short
        Dim szLine As String

        ' gFileArray is one shared buffer that ReadProject, ReadAssembly and ReadProjectuser each
        ' replace. The matching Modify and Write calls must run before the next Read, or they act
        ' on another file's lines.
        ReDim gFileArray(50)
        On Error GoTo ReadProject_err
        Dim szModule As String
        szModule = LoadResString(167)
        While (vbpfile.Peek() <> -1)
            szLine = vbpfile.ReadLine
            gFileArray(iIndex) = szLine
            iIndex = iIndex + 1
            ' The buffer starts with 51 slots and grows by 50 whenever only two spare slots
            ' remain. After 48 lines iIndex is 48, and 48 + 2 = 50 equals UBound, so UBound
            ' becomes 100. iIndex is a Short, so a file past 32767 lines raises an overflow, which
            ' lands in the handler.
            If iIndex + 2 = UBound(gFileArray) Then
                ReDim Preserve gFileArray(UBound(gFileArray) + 50)
            End If
        End While
        ' szModule moves from resource 167 to 158 once reading is done, so the error message tells
        ' a read failure from a close failure.
        szModule = LoadResString(158)
        vbpfile.Close()
        Exit Sub

ReadProject_err:
        DisplayErrorMessage(ErrorToString, szModule)
        vbpfile.Close()
    End Sub
    Public Sub ReadAssembly()
        'Read the project file

        Dim iFileNum As Short
        Dim iIndex As Short
        Dim szLine As String                'A line from the file

        ReDim gFileArray(50)
        On Error GoTo ReadAssembly_err
        Dim szModule As String
        szModule = LoadResString(167)
        iFileNum = FreeFile()
        ' Reads AssemblyInfo.vb from the source folder into gFileArray, with the same growth rule
        ' as ReadProject.
        FileOpen(iFileNum, CurrentPathSrc & "AssemblyInfo.vb", OpenMode.Input)
        While Not EOF(iFileNum)
            szLine = LineInput(iFileNum)
            gFileArray(iIndex) = szLine
            iIndex = iIndex + 1
            If iIndex + 2 = UBound(gFileArray) Then
                ReDim Preserve gFileArray(UBound(gFileArray) + 50)
            End If
        End While
        szModule = LoadResString(158)
        FileClose(iFileNum)
        Exit Sub

ReadAssembly_err:
        DisplayErrorMessage(ErrorToString, szModule)
        If iFileNum <> 0 Then FileClose(iFileNum)
    End Sub
    Public Sub ModifyAssembly()
        'Adjust  Assemblyinfo

        Dim iIndex, Ipos As Short
        For iIndex = 0 To UBound(gFileArray)

            ' Unused slots hold Nothing, for which InStr returns 0, so they never match.
            Ipos = InStr(gFileArray(iIndex), "StrongName.snk")
            If Ipos Then
                ' Only the first line mentioning StrongName.snk is replaced, with an absolute
                ' path. For CurrentPathSrc "C:\P\src\" it becomes <Assembly:
                ' AssemblyKeyFile("C:\P\src\StrongName.snk")>, with Chr(34) supplying the quotes.
                ' If no line matches, the buffer is left as it was.
                gFileArray(iIndex) = "<Assembly: AssemblyKeyFile(" & Chr(34) & CurrentPathSrc & "StrongName.snk" & Chr(34) & ")> "

                Exit For
            End If
        Next
    End Sub
    Public Sub WriteModifiedAssembly()
        'Writes the modified AssemblyInfo

        Dim iFileNum As Short
        Dim iIndex As Short
        Dim sMod As String                  'For Err function
        Dim szImp As String = ""
        Dim szErr As String = ""

        On Error GoTo WriteModifiedAssembly_err
        'Open the Assemblyfile for output
        iFileNum = FreeFile()
        sMod = LoadResString(157)
        ' Output mode truncates the file, so ModifyAssembly must have run on lines read from this
        ' same file.
        FileOpen(iFileNum, CurrentPathSrc & "AssemblyInfo.vb", OpenMode.Output)

        'Write  file contents

        For iIndex = 0 To UBound(gFileArray)
            PrintLine(iFileNum, gFileArray(iIndex))
        Next iIndex

        'Close the Assemblyfile
        sMod = LoadResString(158)
        FileClose(iFileNum)
        Exit Sub

WriteModifiedAssembly_err:
        DisplayErrorMessage(ErrorToString, sMod)
        If iFileNum <> 0 Then FileClose(iFileNum)

    End Sub


    ''' <summary>
    ''' Works on project lines already in gFileArray, so ReadProject must come first and
    ''' WriteModifiedProject after. Form entries are adjusted only when a form is wanted; otherwise
    ''' the template's MainForm reference is adjusted instead.
    ''' </summary>
    Public Sub ModifyProject()
        'Adjust project file
        Dim szPojName As String

        'AdjustProjectFile
        If Not FormNotRequired Then
            szPojName = mobjFormMgr.FormFilename
            AdjustProjectForm((szPojName))
        End If

        If Not FormNotRequired Then
            'Form.Designer.vb
            AdjustProjectDesignForm(mobjFormMgr.FormName, mobjFormMgr.FormFilename)
        End If
        If Not FormNotRequired Then
            'Form.resx
            AdjustProjectFormresx(mobjFormMgr.FormName, mobjFormMgr.FormFilename)
        End If

        If FormNotRequired Then
            AdjustFormDesignProjectReference("MainForm", CompleteProjFilename)
        End If
        szPojName = mobjClassMgr.ClassFilename
        AdjustProjectClass((mobjClassMgr.Classname), (szPojName))

        szPojName = mobjModuleMgr.ModuleFilename
        AdjustProjectModule((mobjModuleMgr.ModuleName), (szPojName))

        szPojName = mobjClassMgr.Classname
        AdjustProjectAssembly((mobjClassMgr.Classname), (mobjClassMgr.Classname))

        ' These run only for commands that are not map-view listeners. The same flag makes
        ' CopyTemplate copy Axevent_ocx.dll for listeners.
        If Not IsMapViewListener Then
            AdjustProjectReference("EventControl", CompleteProjFilename)
            AdjustProjectReference1("Axevent_ocx", CompleteProjFilename)
        End If

    End Sub


    Public Sub WriteModifiedProject()
        'Writes the modified project

        Dim iFileNum As Short
        Dim iIndex As Short
        Dim sMod As String                  'For Err function
        Dim szImp As String = ""
        Dim szErr As String = ""

        On Error GoTo WriteModifiedProject_err
        'Open the project file for output
        iFileNum = FreeFile()
        sMod = LoadResString(157)
        ' Output mode truncates the file first. Every slot up to UBound is then written, including
        ' the spare slots past the last line read, which come out as empty lines.
        FileOpen(iFileNum, CompleteProjFilename, OpenMode.Output)

        'Write  file contents
        For iIndex = 0 To UBound(gFileArray)
            PrintLine(iFileNum, gFileArray(iIndex))
        Next iIndex

        'Close the project file
        sMod = LoadResString(158)
        FileClose(iFileNum)

        Exit Sub

WriteModifiedProject_err:


        DisplayErrorMessage(ErrorToString, sMod)
        If iFileNum <> 0 Then FileClose(iFileNum)

    End Sub


    Public Sub WriteRecap()
        'Writes a recap of what has been done during the wizard execution

        On Error GoTo WriteRecap_err
        Dim iFileNum As Short
        Dim sFilename As String
        ' Output mode replaces any existing recap file of this name.
        sFilename = CurrentPathSrc & mobjClassMgr.Classname & ".txt"


        iFileNum = FreeFile()
        Dim szModule As String
        szModule = LoadResString(184)
        FileOpen(iFileNum, sFilename, OpenMode.Output)
        PrintLine(iFileNum, TotalRecapString)
        szModule = LoadResString(164)
        FileClose(iFileNum)
        Exit Sub

WriteRecap_err:
        DisplayErrorMessage(ErrorToString, szModule)
        If iFileNum <> 0 Then FileClose(iFileNum)

    End Sub
    Public Sub WriteINI()
        'Writes Ini file
        On Error GoTo WriteINI_err
        Dim iRet As Short
        Dim sFileName As String
        Dim iMode As Short
        Dim modulename As String
        ' All keys go into one section named after the class, in <Classname>.ini under the bin
        ' folder.
        sFileName = CurrentPathBin & mobjClassMgr.Classname & ".ini"
        Dim szModule As String
        szModule = LoadResString(185)
        ' The ProgID is the project name, a dot, then the class name, so project "MyCmds" with
        ' class "Zoom" gives "MyCmds.Zoom". WriteXML builds the same value.
        modulename = ProjectName & "." & mobjClassMgr.Classname
        iRet = OSWritePrivateProfileString(mobjClassMgr.Classname, "ProgID", modulename, sFileName)
        iRet = OSWritePrivateProfileString(mobjClassMgr.Classname, "CommandType", CStr(ViewListenerCommandType), sFileName)
        iRet = OSWritePrivateProfileString(mobjClassMgr.Classname, "EnableMask", CStr(CommandsEnablingConditions), sFileName)
        iRet = OSWritePrivateProfileString(mobjClassMgr.Classname, "ListenerMask", CStr(ViewListenerRequirements), sFileName)
        ' IsModal is the inverse of CommandIsModeless: modeless writes 0 and modal writes 1.
        If CommandIsModeless Then
            iMode = 0
        Else
            iMode = 1
        End If
        iRet = OSWritePrivateProfileString(mobjClassMgr.Classname, "IsModal", CStr(iMode), sFileName)
        iRet = OSWritePrivateProfileString(mobjClassMgr.Classname, "Description", mobjClassMgr.CommandDesc, sFileName)
        iRet = OSWritePrivateProfileString(mobjClassMgr.Classname, "ToolTip", mobjClassMgr.CommandToolTip, sFileName)
        ' Location and file name are joined with no separator, so each bitmap location must end
        ' with one.
        iRet = OSWritePrivateProfileString(mobjClassMgr.Classname, "SmallMonoBitmapPath", mobjBitmapMgr.SMBitmapLocation & mobjBitmapMgr.SMBMPFilename, sFileName)
        iRet = OSWritePrivateProfileString(mobjClassMgr.Classname, "SmallColorBitmapPath", mobjBitmapMgr.SCBitmapLocation & mobjBitmapMgr.SCBMPFilename, sFileName)
        iRet = OSWritePrivateProfileString(mobjClassMgr.Classname, "LargeMonoBitmapPath", mobjBitmapMgr.LMBitmapLocation & mobjBitmapMgr.LMBMPFilename, sFileName)
        iRet = OSWritePrivateProfileString(mobjClassMgr.Classname, "LargeColorBitmapPath", mobjBitmapMgr.LCBitmapLocation & mobjBitmapMgr.LCBMPFilename, sFileName)

        Exit Sub
WriteINI_err:
        DisplayErrorMessage(ErrorToString, szModule)
    End Sub

    ''' <summary>
    ''' Builds &lt;Classname&gt;.xml in the bin folder with one ApplicationCommand element, and Save
    ''' replaces any existing file. The child elements appear in the file in the order they are
    ''' appended here.
    ''' </summary>
    Public Sub WriteXML()

        'Writes XML file, MUCH better than an INI file.
        On Error GoTo WriteXML_err
        Dim iRet As Short
        Dim sFileName As String
        Dim iMode As Short
        Dim modulename As String
        Dim xmlnode As Object

        sFileName = CurrentPathBin & mobjClassMgr.Classname & ".xml"

        Dim szModule As String
        szModule = LoadResString(185)

        modulename = ProjectName & "." & mobjClassMgr.Classname

        If CommandIsModeless Then
            iMode = 0
        Else
            iMode = 1
        End If

        'Create the xml document
        Dim NewXMLDoc As New XmlDocument
        Dim XMLinstruction As XmlNode
        Dim XMLComment As XmlNode
        Dim RootNode As XmlElement

        'Create the xml structure
        XMLinstruction = NewXMLDoc.CreateProcessingInstruction("xml", "version='1.0' encoding='UTF-8'")
        NewXMLDoc.AppendChild(XMLinstruction)
        XMLinstruction = Nothing

        ' Create a comment  <!--sample xml file created using XML DOM object.-->
        XMLComment = NewXMLDoc.CreateComment("sample xml file created using XML DOM object.")
        NewXMLDoc.AppendChild(XMLComment)
        XMLComment = Nothing

        ' Create the root element
        RootNode = NewXMLDoc.CreateElement("ApplicationCommands", "http://www.pelrenor.com/GeoMedia/appcmd")
        RootNode.SetAttribute("xmlns", "http://www.pelrenor.com/GeoMedia/appcmd")
        RootNode.SetAttribute("xmlns:xsi", "http://www.w3.org/2001/XMLSchema-instance")
        RootNode.SetAttribute("version", "1.0")
        NewXMLDoc.AppendChild(RootNode)

        '<ApplicationCommand>
        XMLComment = NewXMLDoc.CreateNode(XmlNodeType.Element, "ApplicationCommand", "http://www.pelrenor.com/GeoMedia/appcmd")

        '  <ProgId>GMFOO.CMD</ProgId>
        xmlnode = NewXMLDoc.CreateNode(XmlNodeType.Element, "ProgID", "http://www.pelrenor.com/GeoMedia/appcmd")
        ' XMLComment holds the ApplicationCommand element created above. Each child is appended to
        ' it, and it joins the root only after the last one.
        xmlnode.Innertext = ProjectName & "." & mobjClassMgr.Classname
        XMLComment.appendChild(xmlnode)
        xmlnode = Nothing
        xmlnode = NewXMLDoc.CreateNode(XmlNodeType.Element, "DllName", "http://www.pelrenor.com/GeoMedia/appcmd")
        xmlnode.Innertext = mobjClassMgr.Classname & ".dll"
        XMLComment.appendChild(xmlnode)
        xmlnode = Nothing

        '  <BitmapRootFileName></BitmapRootFileName> 
        xmlnode = NewXMLDoc.CreateNode(XmlNodeType.Element, "BitmapRootFileName", "http://www.pelrenor.com/GeoMedia/appcmd")
        'fill in if user wants to have local bitmap resources
        If (mobjBitmapMgr.ResourceType = RES_CUSTOM) Then
            ' BitmapRootFileName carries the class name only when ResourceType is 1; otherwise it
            ' is written empty.
            xmlnode.Innertext = mobjClassMgr.Classname
        Else
            xmlnode.Innertext = ""
        End If
        XMLComment.appendChild(xmlnode)
        xmlnode = Nothing

        '  <Description></Description> 
        xmlnode = NewXMLDoc.CreateNode(XmlNodeType.Element, "Description", "http://www.pelrenor.com/GeoMedia/appcmd")
        xmlnode.Innertext = mobjClassMgr.CommandDesc
        XMLComment.appendChild(xmlnode)
        xmlnode = Nothing

        '  <Tooltip></Tooltip> 
        xmlnode = NewXMLDoc.CreateNode(XmlNodeType.Element, "Tooltip", "http://www.pelrenor.com/GeoMedia/appcmd")
        xmlnode.Innertext = mobjClassMgr.CommandToolTip
        XMLComment.appendChild(xmlnode)
        xmlnode = Nothing

        '  <EnableMask></EnableMask> 
        xmlnode = NewXMLDoc.CreateNode(XmlNodeType.Element, "EnableMask", "http://www.pelrenor.com/GeoMedia/appcmd")
        xmlnode.Innertext = CStr(CommandsEnablingConditions)
        XMLComment.appendChild(xmlnode)
        xmlnode = Nothing

        '  <IsModal></IsModal> 
        xmlnode = NewXMLDoc.CreateNode(XmlNodeType.Element, "IsModal", "http://www.pelrenor.com/GeoMedia/appcmd")
        ' iMode is converted to text implicitly, which Option Strict Off permits.
        xmlnode.Innertext = iMode
        XMLComment.appendChild(xmlnode)
        xmlnode = Nothing

        '  <!--  Modeless commands must choose a priority.  Options are:
        '      MappingCommand, OverlayCommand, AnnotateCommand,  GraphicsCommand,EditingCommand, TrackerCommand,
        '      SelectionCommand, PlacementCommand, NavigationCommand, ViewChangeCommand, DefineSubViewCommand
        'All other priorities indicate that allowed commands have a modeless listener priority
        '-->
        xmlnode = NewXMLDoc.CreateNode(XmlNodeType.Element, "ModelessCommandPriority", "http://www.pelrenor.com/GeoMedia/appcmd")
        ' Values outside 0 to 6 match no case and leave the element empty.
        Select Case ViewListenerCommandType
            Case 0
                xmlnode.Innertext = "NotAMapViewListener"
            Case 1
                xmlnode.Innertext = "TrackerCommand"
            Case 2
                xmlnode.Innertext = "SelectionCommand"
            Case 3
                xmlnode.Innertext = "PlacementCommand"
            Case 4
                xmlnode.Innertext = "EditCommand"
            Case 5
                xmlnode.Innertext = "ViewChangeCommand"
            Case 6
                xmlnode.Innertext = "DefineSubviewCommand"
        End Select

        XMLComment.appendChild(xmlnode)
        xmlnode = Nothing

        '  <ModelessListenerMask></ModelessListenerMask> 
        xmlnode = NewXMLDoc.CreateNode(XmlNodeType.Element, "ModelessListenerMask", "http://www.pelrenor.com/GeoMedia/appcmd")
        xmlnode.Innertext = CStr(ViewListenerRequirements)
        XMLComment.appendChild(xmlnode)
        xmlnode = Nothing

        'append the complete root element to the current xml document
        NewXMLDoc.DocumentElement.AppendChild(XMLComment)
        XMLComment = Nothing
        RootNode = Nothing

        'Save the xml string to the disk
        NewXMLDoc.Save(sFileName)

        NewXMLDoc = Nothing

        Exit Sub
WriteXML_err:
        DisplayErrorMessage(ErrorToString, szModule)

    End Sub

    Public Sub ReadProjectuser()
        'Read the project file

        Dim iFileNum As Short
        Dim iIndex As Short
        Dim szLine As String                'A line from the file

        ReDim gFileArray(50)
        On Error GoTo ReadProjectuser_err
        Dim szModule As String
        szModule = LoadResString(167)
        iFileNum = FreeFile()
        ' Reads the .user file beside the project file, replacing whatever gFileArray held.
        FileOpen(iFileNum, CompleteProjFilename & ".user", OpenMode.Input)
        While Not EOF(iFileNum)
            szLine = LineInput(iFileNum)
            gFileArray(iIndex) = szLine
            iIndex = iIndex + 1
            If iIndex + 2 = UBound(gFileArray) Then
                ReDim Preserve gFileArray(UBound(gFileArray) + 50)
            End If
        End While
        szModule = LoadResString(158)
        FileClose(iFileNum)
        Exit Sub

ReadProjectuser_err:
        DisplayErrorMessage(ErrorToString, szModule)
        If iFileNum <> 0 Then FileClose(iFileNum)

    End Sub

    ''' <summary>
    ''' Unlike ModifyProject, this adjusts the form entries regardless of FormNotRequired, so
    ''' mobjFormMgr must be set.
    ''' </summary>
    Public Sub ModifyProjectuser()
        'Adjust project user file
        Dim szPojName As String

        'AdjustProjectFile
        szPojName = mobjFormMgr.FormFilename
        AdjustProjectForm((szPojName))
        'Form.resx
        AdjustProjectFormresx(mobjFormMgr.FormName, mobjFormMgr.FormFilename)

        szPojName = mobjClassMgr.ClassFilename
        AdjustProjectClass((mobjClassMgr.Classname), (szPojName))

        szPojName = mobjModuleMgr.ModuleFilename
        AdjustProjectModule((mobjModuleMgr.ModuleName), (szPojName))

        'Assemblyinfo
        szPojName = mobjClassMgr.Classname
        AdjustProjectAssembly((mobjClassMgr.Classname), (mobjClassMgr.Classname))


    End Sub

    Public Sub WriteModifiedProjectuser()
        'Writes the modified project

        Dim iFileNum As Short
        Dim iIndex As Short
        Dim sMod As String                  'For Err function
        Dim szImp As String = ""
        Dim szErr As String = ""

        On Error GoTo WriteModifiedProjectuser_err
        'Open the project file for output
        iFileNum = FreeFile()
        sMod = LoadResString(157)
        FileOpen(iFileNum, CompleteProjFilename & ".user", OpenMode.Output)

        'Write  file contents
        For iIndex = 0 To UBound(gFileArray)
            PrintLine(iFileNum, gFileArray(iIndex))
        Next iIndex

        'Close the project file
        sMod = LoadResString(158)
        FileClose(iFileNum)

        Exit Sub

WriteModifiedProjectuser_err:

        DisplayErrorMessage(ErrorToString, sMod)
        If iFileNum <> 0 Then FileClose(iFileNum)

    End Sub

End Class
