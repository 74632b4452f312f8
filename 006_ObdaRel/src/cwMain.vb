' Builds a generated project from template text held in gFileArray. The Adjust, Change and Delete
' routines find template lines by substring and then overwrite, blank or insert them, while
' Uncomment strips comment markers from the marked blocks that a key selects. Registry helpers
' follow a ProgID to its CLSID and then to a server path or a default text. The enumeration
' helpers collect matching registry keys or files and let the user pick through frmMultiCmd when
' more than one matches. The path helpers split strings at slashes, and the remaining routines
' show errors, make temp file names, ask for the help file and declare Win32 calls.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.Win32
Module cwMain
	
    ''' <summary>
    ''' Line break placed between the parts of registry error messages. Main sets it to CrLf. Until
    ''' then it is Nothing, which &amp; joins as empty text, so those messages lose their blank
    ''' lines.
    ''' </summary>
    Public gszNLCR As String
    ''' <summary>
    ''' Shared text buffer with one element per line, which every Adjust, Change, Delete and
    ''' Uncomment routine reads and edits in place from index 0 to UBound. It must already be
    ''' dimensioned, because UBound raises on an unallocated array. Lines are removed by setting
    ''' them to empty rather than by shrinking the array, so indices stay valid from one routine to
    ''' the next; only AdjustProjectResource changes its length.
    ''' </summary>
    Public gFileArray() As String
    ''' <summary>
    ''' Path of the help file chosen in ShowHelp2. Once it is set, later calls reuse it and skip the
    ''' file dialog; Main resets it to empty.
    ''' </summary>
    Public gHelpFile As String
    Public paneltxt As String
	Public Const HKEY_CLASSES_ROOT As Integer = &H80000000
	Public Const HKEY_CURRENT_USER As Integer = &H80000001
	Public Const HKEY_LOCAL_MACHINE As Integer = &H80000002
	Public Const READ_CONTROL As Integer = &H20000
	Public Const STANDARD_RIGHTS_READ As Integer = (READ_CONTROL)
	Public Const STANDARD_RIGHTS_ALL As Integer = &H1F0000
	Public Const SPECIFIC_RIGHTS_ALL As Short = &HFFFFS
	Public Const SYNCHRONIZE As Integer = &H100000
	Public Const KEY_QUERY_VALUE As Short = &H1s
	Public Const KEY_ENUMERATE_SUB_KEYS As Short = &H8s
	Public Const KEY_NOTIFY As Short = &H10s
	Public Const KEY_SET_VALUE As Short = &H2s
	Public Const KEY_ALL_ACCESS As Short = &H3Fs
	Public Const KEY_READ As Boolean = STANDARD_RIGHTS_READ Or KEY_QUERY_VALUE Or KEY_ENUMERATE_SUB_KEYS Or KEY_NOTIFY
	Public Const REG_OPTION_NON_VOLATILE As Short = 0
	Public Const REG_OPTION_VOLATILE As Short = 1
	Public Const REG_OPENED_EXISTING_KEY As Short = &H2s
	
	Public Const ERROR_SUCCESS As Short = 0
	Public Const ERROR_FILE_NOT_FOUND As Short = 2
	Public Const ERROR_ACCESS_DENIED As Short = 5
	Public Const ERROR_NO_MORE_ITEMS As Short = 259

	''' <summary>
	''' Two 32-bit halves of a 64-bit time value, in the layout RegEnumKeyEx uses to write each
	''' key's last-write time.
	''' </summary>
	Public Structure FILETIME
		Dim dwLowDateTime As Integer
		Dim dwHighDateTime As Integer
	End Structure
	
	Public Const REG_NONE As Short = (0)
	Public Const REG_SZ As Short = (1)
	Public Const REG_EXPAND_SZ As Short = (2)
	Public Const REG_BINARY As Short = (3)
	Public Const REG_DWORD As Short = (4)
	Public Const REG_DWORD_LITTLE_ENDIAN As Short = (4)
	Public Const REG_DWORD_BIG_ENDIAN As Short = (5)
	Public Const REG_LINK As Short = (6)
	Public Const REG_MULTI_SZ As Short = (7)
	Public Const REG_RESOURCE_LIST As Short = (8)
	Public Const REG_FULL_RESOURCE_DESCRIPTOR As Short = (9)
	Public Const REG_RESOURCE_REQUIREMENTS_LIST As Short = (10)
	
	''' <summary>
	''' These ANSI profile calls write into ReturnString, so it must be pre-filled to at least
	''' NumBytes characters; the return value is the number of characters copied.
	''' </summary>
	Public Declare Function OSWritePrivateProfileString Lib "kernel32"  Alias "WritePrivateProfileStringA"(ByVal AppName As String, ByVal keyName As String, ByVal KeyDefault As String, ByVal filename As String) As Short
	Public Declare Function OSGetPrivateProfileString Lib "kernel32"  Alias "GetPrivateProfileStringA"(ByVal AppName As String, ByVal keyName As String, ByVal KeyDefault As String, ByVal ReturnString As String, ByVal NumBytes As Short, ByVal filename As String) As Short
	Public Declare Function OSGetProfileString Lib "kernel32"  Alias "GetProfileStringA"(ByVal AppName As String, ByVal keyName As String, ByVal KeyDefault As String, ByVal ReturnString As String, ByVal NumBytes As Short) As Short
	Public Declare Function GetWindowRect Lib "user32"  (ByVal hWnd As Integer, ByRef lpRect As RECT) As Integer
	''' <summary>
	''' The registry calls use the ANSI aliases with ByVal String buffers. Callers fill the buffer
	''' with spaces first and pass its length in the ByRef count, which comes back holding the bytes
	''' written, including the terminating null. ERROR_SUCCESS (0) means success, and
	''' GetRegisteredPath also tests for ERROR_FILE_NOT_FOUND (2).
	''' </summary>
	Public Declare Function RegOpenKeyEx Lib "advapi32"  Alias "RegOpenKeyExA"(ByVal hkey As Integer, ByVal lpSubKey As String, ByVal ulOptions As Integer, ByVal samDesired As Integer, ByRef phkResult As Integer) As Integer
	Public Declare Function RegCloseKey Lib "advapi32"  (ByVal hkey As Integer) As Integer
	Public Declare Function RegQueryValueEx Lib "advapi32"  Alias "RegQueryValueExA"(ByVal hkey As Integer, ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, ByVal szData As String, ByRef lpcbData As Integer) As Integer
	Public Declare Function RegQueryValue Lib "advapi32"  Alias "RegQueryValueA"(ByVal hkey As Integer, ByVal lpSubKey As String, ByVal lpValue As String, ByRef lpcbValue As Integer) As Integer
	Public Declare Function RegEnumKeyEx Lib "advapi32.dll"  Alias "RegEnumKeyExA"(ByVal hkey As Integer, ByVal dwIndex As Integer, ByVal lpName As String, ByRef lpcbName As Integer, ByVal lpReserved As Integer, ByVal lpClass As String, ByRef lpcbClass As Integer, ByRef lpftLastWriteTime As FILETIME) As Integer
	''' <summary>
	''' RegEnumKey takes the buffer size ByVal and does not return the name length, so
	''' SearchRegisteredCommand finds the end of each name by its null character.
	''' </summary>
	Public Declare Function RegEnumKey Lib "advapi32"  Alias "RegEnumKeyA"(ByVal hkey As Integer, ByVal dwIndex As Integer, ByVal lpName As String, ByVal cbName As Integer) As Integer
	Public Declare Function RegEnumValue Lib "advapi32.dll"  Alias "RegEnumValueA"(ByVal hkey As Integer, ByVal dwIndex As Integer, ByVal lpValueName As String, ByRef lpcbValueName As Integer, ByVal lpReserved As Integer, ByRef lpType As Integer, ByVal lpData As String, ByRef lpcbData As Integer) As Integer
	Public Declare Function RegSetValueEx Lib "advapi32"  Alias "RegSetValueExA"(ByVal hkey As Integer, ByVal lpValueName As String, ByVal Reserved As Integer, ByVal dwType As Integer, ByVal szData As String, ByVal cbData As Integer) As Integer
	Public Declare Function RegCreateKeyEx Lib "advapi32"  Alias "RegCreateKeyExA"(ByVal hkey As Integer, ByVal lpSubKey As String, ByVal Reserved As Integer, ByVal lpClass As String, ByVal dwOptions As Integer, ByVal samDesired As Integer, ByRef lpSecurityAttributes As SECURITY_ATTRIBUTES, ByRef phkResult As Integer, ByRef lpdwDisposition As Integer) As Integer
	
	
	''' <summary>
	''' Structure layout passed ByRef to RegCreateKeyEx; lLength holds the structure's size in
	''' bytes.
	''' </summary>
	Public Structure SECURITY_ATTRIBUTES
		Dim lLength As Integer
		Dim lpSecurityDescriptor As Integer
		Dim bInheritHandle As Boolean
	End Structure

	''' <summary>
	''' Rectangle filled by GetWindowRect, in screen coordinates, in left, top, right, bottom order.
	''' </summary>
	Public Structure RECT
        Dim iLeft As Integer
        Dim iTop As Integer
        Dim iright As Integer
        Dim ibottom As Integer
    End Structure
	
	''' <summary>
	''' The raster-operation codes below are passed as dwRop, and each selects a Boolean combination
	''' of source and destination pixels. For example, SRCAND ANDs source with destination, SRCPAINT
	''' ORs them, and NOTSRCCOPY writes the inverted source.
	''' </summary>
	Public Declare Function BitBlt Lib "gdi32"  (ByVal hDestDC As Integer, ByVal x As Integer, ByVal Y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As Integer, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal dwRop As Integer) As Integer
    Public Const SRCCOPY As Integer = &HCC0020
    Public Const SRCPAINT As Integer = &HEE0086
    Public Const SRCAND As Integer = &H8800C6
    Public Const SRCINVERT As Integer = &H660046
    Public Const SRCERASE As Integer = &H440328
    Public Const NOTSRCCOPY As Integer = &H330008
    Public Const NOTSRCERASE As Integer = &H1100A6
    Public Const MERGECOPY As Integer = &HC000CA
    Public Const MERGEPAINT As Integer = &HBB0226
    Public Const PATCOPY As Integer = &HF00021
    Public Const PATPAINT As Integer = &HFB0A09
    Public Const PATINVERT As Integer = &H5A0049
    Public Const DSTINVERT As Integer = &H550009
    Public Const BLACKNESS As Short = &H42s
    Public Const WHITENESS As Integer = &HFF0062

	Public Declare Function SetBkColor Lib "gdi32"  (ByVal hdc As Integer, ByVal crColor As Integer) As Integer
	Public Declare Function CreateCompatibleDC Lib "gdi32"  (ByVal hdc As Integer) As Integer
	Public Declare Function DeleteDC Lib "gdi32"  (ByVal hdc As Integer) As Integer
	Public Declare Function CreateCompatibleBitmap Lib "gdi32"  (ByVal hdc As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer) As Integer
	Public Declare Function SelectObject Lib "gdi32"  (ByVal hdc As Integer, ByVal hObject As Integer) As Integer
	Public Declare Function DeleteObject Lib "gdi32"  ( _
		ByVal hObject As Integer) _
		As Integer
		
	''' <summary>
	''' Field order of the GDI BITMAP structure; TransparentBlt takes bmWidth and bmHeight from it
	''' as the size of every blit.
	''' </summary>
	Public Structure BITMAP
		Dim bmType As Integer
		Dim bmWidth As Integer
		Dim bmHeight As Integer
		Dim bmWidthBytes As Integer
		Dim bmPlanes As Short
		Dim bmBitsPixel As Short
		Dim bmBits As Integer
	End Structure
	
	Public Declare  Sub Sleep  Lib "kernel32" (ByVal dwMilliseconds As Integer)
	
	Public Declare Function GetModuleUsage Lib "kernel32"  (ByVal hModule As Short) As Short
	''' <summary>
	''' With wUnique = 0, which is what GetATempFilename passes, the API builds a unique name from
	''' the path and prefix and also creates an empty file with that name.
	''' </summary>
	Public Declare Function GetTempFileName Lib "kernel32"  Alias "GetTempFileNameA"(ByVal lpszPath As String, ByVal lpPrefixString As String, ByVal wUnique As Integer, ByVal lpTempFileName As String) As Integer
	Public Declare Function GetWindowsDirectory Lib "kernel32"  Alias "GetWindowsDirectoryA"(ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
	Public Declare Function CopyFile Lib "kernel32"  Alias "CopyFileA"(ByVal lpExistingFileName As String, ByVal lpNewFileName As String, ByVal bFailIfExists As Integer) As Integer
	Public Declare Function SetFileAttributes Lib "kernel32"  Alias "SetFileAttributesA"(ByVal lpFileName As String, ByVal dwFileAttributes As Integer) As Integer
	Public Declare Function GetUserDefaultLangID Lib "kernel32" () As Short
    Public Const HELP_QUIT As Short = &H2s
    Public Const HELP_CONTEXTPOPUP As Integer = &H8
	' ------------------------------------------------------------------------------------------
	' Parameters for GetDeviceCaps
	' ------------------------------------------------------------------------------------------
    Public Const FILE_ATTRIBUTE_NORMAL As Short = &H80s
    ''' <summary>
    ''' Indices for GetDeviceCaps that return the display's logical pixels per inch, horizontally
    ''' and vertically.
    ''' </summary>
    Public Const LOGPIXELSX As Short = 88
    Public Const LOGPIXELSY As Short = 90
	Public Declare Function GetDeviceCaps Lib "gdi32"  (ByVal hdc As Integer, ByVal nIndex As Integer) As Integer
	Public Declare Function GetDC Lib "user32" (ByVal hWnd As Integer) As Integer
	Public Declare Function ReleaseDC Lib "user32"  (ByVal hWnd As Integer, ByVal hdc As Integer) As Integer
	Public Declare Function ShellExecute Lib "shell32.dll"  Alias "ShellExecuteA"(ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

    ''' <summary>
    ''' Start-up routine that sets the shared line break and clears the cached help path, so the
    ''' first help request asks for the file.
    ''' </summary>
    Public Sub Main()
        gszNLCR = vbCrLf
        gHelpFile = ""
    End Sub
    ''' <summary>
    ''' Shows a single exclamation box with an OK button. Without a detail, the VB error text is
    ''' shown alone. With a detail, the detail is shown, then two spaces, then the VB text, unless
    ''' the current Err number causes the VB text to be left out.
    ''' </summary>
    Public Sub DisplayErrorMessage(ByRef szVBError As String, Optional ByRef szDetailedError As Object = Nothing, Optional ByRef szCurrProc As Object = Nothing, Optional ByRef szCurrProcLoc As Object = Nothing)
        'Here is where you would insert standard error handling code
        'sDetailedError is one of three parameters:  Err.Number, sVSError, sVBAError,
        'OSError, sVBError, sADOError, sRDO Error
        'sCurrProc = Name of the current procedure in which the error occured
        'sCurrProcLoc = Set to a unique # to locate the line in the procedure.
        Dim ErrorInfo As String
        Dim sVBError As String
        Dim ButtonsAndIcon As Short
        Dim retval As Short

        ' IsNothing is True for an unassigned String, such as the one SaveComponents passes, but
        ' False for "", so an empty detail still takes the detailed path.
        If IsNothing(szDetailedError) = True Then
            ErrorInfo = szVBError
        Else
            ' An Err number greater than -2147221504 drops the VB text. With Err.Number 5 or 0,
            ' only the detail and two trailing spaces are shown; a number at or below that value
            ' keeps both parts.
            If Err().Number > -2147221504 Then
                sVBError = ""
            Else
                sVBError = szVBError
            End If
            ErrorInfo = szDetailedError & "  " & sVBError
        End If

        ButtonsAndIcon = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation

        retval = MsgBox(ErrorInfo, ButtonsAndIcon, "GeoMedia Command Wizard")
        ' Empties the caller's variable through the ByRef parameter, so a reused detail string
        ' does not carry an old message into the next call.
        If IsNothing(szDetailedError) = False Then
            szDetailedError = ""
        End If
    End Sub
	''' <summary>
	''' Returns through szTempName a unique temporary file name in the folder named by the TEMP
	''' environment variable, with szFilename used as the name prefix. szTempName comes back as the
	''' 144-character buffer, holding the path, a null and space padding, so callers trim it. When
	''' TEMP is empty, no API call is made and szTempName stays all spaces.
	''' </summary>
	Public Sub GetATempFilename(ByRef szFilename As String, ByRef szTempName As String)
		Dim retval As Integer
		Dim Unique As Integer
		Dim szWindowsPath As String
        On Error GoTo GetATempFilename_Error
		' The ANSI API writes the name into this pre-sized buffer, so the buffer must already have
		' its full length before the call.
		szTempName = Space(144)
		Unique = 0
		szWindowsPath = ""
		szWindowsPath = Environ("TEMP")
		If szWindowsPath <> "" Then
			retval = GetTempFileName(szWindowsPath, szFilename, Unique, szTempName)
		End If
        Exit Sub
' Error path: clears the pending error and calls Err.Raise with vbObjectError + 22505, using
' resource string 151 as the description.
GetATempFilename_Error:
        'Get current settings
        On Error Resume Next
        'CleanUp
        Err().Clear()

        'Raise err
        Err().Raise(vbObjectError + 22505, "Command Wizard", LoadResString(151))
	End Sub
    '============================================================================
    'TransparentBlt - Transparency Inher. April 96 MSDN
    '============================================================================
    Public Sub TransparentBlt(ByRef dest As System.Windows.Forms.Control, ByVal lSrcBmp As Integer, ByVal lDestX As Integer, ByVal lDestY As Integer, ByVal lTransColor As Integer)

        Dim lngResult As Integer
        Dim lngMonoDC As Integer
        Dim lngMaskDC As Integer
        Dim lngMemDC As Integer
        Dim lngInvMaskDC As Integer
        Dim lngTargetDC As Integer
        Dim lngOrigBackgroundColor As Integer
        Dim lngOrigSrcBmp As Integer
        Dim lngMonoBmp As Integer
        Dim lngMemBmp As Integer
        Dim lngMaskBmp As Integer
        Dim lngInvMaskBmp As Integer
        Dim lngOrigMonoBmp As Integer
        Dim lngOrigMemBmp As Integer
        Dim lngOrigMaskBmp As Integer
        Dim lngOrigInvMaskBmp As Integer
        Dim bmpSource As BITMAP
        Dim tmpbmpSource As RECT

        ' Only a PictureBox destination is handled; for any other control the routine returns
        ' without drawing.
        If TypeOf dest Is PictureBox Then
            ' Each SelectObject returns the object that was previously selected in that DC, and
            ' these are kept so every DC can be restored before cleanup.
            lngOrigSrcBmp = SelectObject(lngMemDC, lSrcBmp)
            lngOrigMonoBmp = SelectObject(lngMonoDC, lngMonoBmp)
            lngOrigMaskBmp = SelectObject(lngMaskDC, lngMaskBmp)
            lngOrigInvMaskBmp = SelectObject(lngInvMaskDC, lngInvMaskBmp)
            lngOrigMemBmp = SelectObject(lngTargetDC, lngMemBmp)
            lngResult = BitBlt(lngMonoDC, 0, 0, bmpSource.bmWidth, bmpSource.bmHeight, lngMemDC, 0, 0, SRCCOPY)
            ' SetBkColor returns the previous background colour. In a colour-to-monochrome blit,
            ' pixels matching the background colour become white and all others black. The second
            ' SetBkColor restores the saved colour; because lTransColor is ByVal, only the local
            ' copy is overwritten.
            lngOrigBackgroundColor = SetBkColor(lngMemDC, lTransColor)
            lngResult = BitBlt(lngMaskDC, 0, 0, bmpSource.bmWidth, bmpSource.bmHeight, lngMemDC, 0, 0, SRCCOPY)
            lTransColor = SetBkColor(lngMemDC, lngOrigBackgroundColor)
            ' The mask and its NOTSRCCOPY inverse are each ANDed into a different image, so the
            ' two images have zeroed pixels in complementary places. The SRCPAINT that follows ORs
            ' them, keeping each pixel from whichever image still holds it.
            lngResult = BitBlt(lngInvMaskDC, 0, 0, bmpSource.bmWidth, bmpSource.bmHeight, lngMaskDC, 0, 0, NOTSRCCOPY)
            lngResult = BitBlt(lngTargetDC, 0, 0, bmpSource.bmWidth, bmpSource.bmHeight, lngMaskDC, 0, 0, SRCAND)
            lngResult = BitBlt(lngMemDC, 0, 0, bmpSource.bmWidth, bmpSource.bmHeight, lngInvMaskDC, 0, 0, SRCAND)
            lngResult = BitBlt(lngTargetDC, 0, 0, bmpSource.bmWidth, bmpSource.bmHeight, lngMemDC, 0, 0, SRCPAINT)
            ' Copies back the image that the first blit saved into the mono DC, undoing the SRCAND
            ' applied to the memory DC.
            lngResult = BitBlt(lngMemDC, 0, 0, bmpSource.bmWidth, bmpSource.bmHeight, lngMonoDC, 0, 0, SRCCOPY)
            ' The original objects go back into every DC before any bitmap is deleted, because GDI
            ' does not delete a bitmap that is still selected into a DC. The DCs are deleted last.
            lngResult = SelectObject(lngMemDC, lngOrigSrcBmp)
            lngResult = SelectObject(lngMonoDC, lngOrigMonoBmp)
            lngResult = SelectObject(lngTargetDC, lngOrigMemBmp)
            lngResult = SelectObject(lngMaskDC, lngOrigMaskBmp)
            lngResult = SelectObject(lngInvMaskDC, lngOrigInvMaskBmp)
            lngResult = DeleteObject(lngMonoBmp)
            lngResult = DeleteObject(lngMaskBmp)
            lngResult = DeleteObject(lngInvMaskBmp)
            lngResult = DeleteObject(lngMemBmp)
            lngResult = DeleteDC(lngMemDC)
            lngResult = DeleteDC(lngMonoDC)
            lngResult = DeleteDC(lngInvMaskDC)
            lngResult = DeleteDC(lngMaskDC)
            lngResult = DeleteDC(lngTargetDC)
        End If
        Exit Sub

    End Sub
	''' <summary>
	''' Sends Alt+F and then V to the window with focus. In SendKeys syntax, % is Alt, and the
	''' parentheses keep Alt held while F and V are typed. DoEvents then pumps the message queue so
	''' the keys can be processed.
	''' </summary>
	Public Sub SaveComponents()
		Dim sDetailedError As String
        On Error GoTo SaveComponents_Error
        System.Windows.Forms.SendKeys.Send("%(FV)")
        System.Windows.Forms.Application.DoEvents()

		Exit Sub
SaveComponents_Error: 
		' sDetailedError is never assigned, so it arrives as Nothing and DisplayErrorMessage shows
		' the error text alone.
		DisplayErrorMessage(ErrorToString(), sDetailedError)
		
     End Sub
    ''' <summary>
    ''' Returns True when Dir finds at least one entry matching szFile, so a wildcard pattern such
    ''' as "*.vbp" tests for any match. vAttrib, when given, replaces FileAttribute.Normal as the
    ''' attribute mask. An empty name or any runtime error gives False. Calling Dir restarts the
    ''' shared Dir search, so this must not run between the Dir() steps of an enumeration such as
    ''' SearchProjectFile.
    ''' </summary>
    Public Function DoesFileExist(ByRef szFile As Object, Optional ByRef vAttrib As Object = Nothing) As Boolean
        Dim szDirResult As String
        DoesFileExist = False
        On Error GoTo DoesFileExist_Error
        If szFile <> "" Then
            If IsNothing(vAttrib) Then
                szDirResult = Dir(CStr(szFile), FileAttribute.Normal)
            Else
                szDirResult = Dir(CStr(szFile), CInt(vAttrib))
            End If

            If szDirResult = "" Then
                DoesFileExist = False
            Else
                DoesFileExist = True
            End If
        Else
            DoesFileExist = False
        End If
        Exit Function

DoesFileExist_Error: 

        DoesFileExist = False
        Exit Function
    End Function
    ''' <summary>
    ''' Adds a trailing backslash only when one is missing: "C:\tmp" gives "C:\tmp\", and "C:\tmp\"
    ''' comes back unchanged. An empty path gives "". Only a backslash counts, so "C:/tmp/" becomes
    ''' "C:/tmp/\".
    ''' </summary>
    Public Function AppendSlash(ByRef szPath As String) As String
        AppendSlash = ""
        If szPath <> "" Then
            If VB.Right(szPath, 1) = "\" Then
                AppendSlash = szPath
            Else
                AppendSlash = szPath & "\"
            End If
        End If
    End Function
	''' <summary>
	''' One nesting level for Uncomment. bUncommentNestedString says whether plain lines inside that
	''' level lose their comment marker, and nCount stores the level number when the level is
	''' opened.
	''' </summary>
	Public Structure NestedStrings
		Dim nCount As Short
		Dim bUncommentNestedString As Boolean
	End Structure
''' <summary>
''' Returns everything up to and including the last backslash (or slash). sPath is consumed through ByRef. For
''' "C:\a\b.txt" this returns "C:\a\" and leaves sPath as "b.txt". A path with no backslash returns
''' "".
''' </summary>
Public Function GetDirName(ByRef sPath As String) As String
    Dim nCar As Short
    Dim sTempo As String
    Dim bEnd As Boolean
    sTempo = ""
    Do 
        ' Replace swaps one character for one, so the position found in the normalised copy is
        ' also valid in sPath. The returned prefix therefore keeps the original separators:
        ' "C:/a\b.txt" gives "C:/a\" and leaves sPath as "b.txt".
        nCar = VB.InStr(Replace(sPath, "/", "\"), "\")
        ' A nonzero Short counts as True, so the loop ends once InStr returns 0.
        If nCar Then
            bEnd = False
            sTempo = sTempo & VB.Left(sPath, nCar)
            sPath = VB.Right(sPath, VB.Len(sPath) - nCar)
        Else
            bEnd = True
        End If
    Loop Until bEnd

    GetDirName = sTempo
End Function
''' <summary>
''' Like GetDirName, but it splits only at forward slashes, and only where at least 8 characters
''' would remain after the slash; the rest stays in sPath. "a/b/c/12345678" returns "a/b/c/" and
''' leaves "12345678". For "a/bcdefg", only 6 characters follow the slash, so it returns "" and
''' sPath is unchanged.
''' </summary>
Public Function GetDirName1(ByRef sPath As String) As String
    Dim nCar As Short
    Dim sTempo As String
    Dim bEnd As Boolean
    Dim NewLen As Integer
    sTempo = ""
    ' NewLen tracks Len(sPath) - 8 as sPath shrinks, so the test NewLen >= nCar is the same as
    ' Len(sPath) - nCar >= 8.
    NewLen = VB.Len(sPath) - 8
    Do 
        nCar = VB.InStr(sPath, "/")
        ' nCar is a Short and the comparison is a Boolean, which And treats bitwise as -1 or 0.
        ' The result is therefore nonzero exactly when a slash was found and the length condition
        ' holds.
        If nCar And (NewLen >= nCar) Then
            bEnd = False
            sTempo = sTempo & VB.Left(sPath, nCar)
            sPath = VB.Right(sPath, VB.Len(sPath) - nCar)
            NewLen = NewLen - nCar
        Else
            bEnd = True
        End If
    Loop Until bEnd

    GetDirName1 = sTempo
End Function
Public Function GetParentDir(ByRef sPath As String) As String

'========================================================================
' Procedure:  GetParentDir  (Function)
'
' Description:
'    Returns just the Parent Directory portion of a complete file path.
'
' Parameters:
'    ByRef sPath    In   Full Path name.
'
' Returns:
'    Parent Directory path (could be root path if no parent exists)
'
' Assumptions:
'    How can you have a parent directory unless you are not dealing with
'    a root directory?  So, it is assumed that there is a root-level directory
'    in the string.  However, if it turns out that the root is the only directory
'    in the path, then the root is returned.  In other words, a parent directory
'    path will always be returned.
'========================================================================
'

' Procedure specific declarations:

    Dim nCar           As Short
    Dim sParentPart    As String
    Dim bEnd           As Boolean
    Dim LastLetter     As String

' Initialize string to return
    sParentPart = ""

' If a trailing slash was already added, then remove it
' to avoid confusion later in this process.
    LastLetter = VB.Mid(sPath, VB.Len(sPath), VB.Len(sPath))
    ' Dropping one trailing backslash makes the last folder behave like a file name. "C:\a\b\"
    ' becomes "C:\a\b", the loop collects "C:\a\", and sPath is left as "b". Only backslashes act
    ' as separators here, unlike GetDirName and GetFileName.
    If LastLetter = "\" Then
        sPath = VB.Left(sPath, VB.Len(sPath) - 1)
    End If

    Do 

        ' Each pass moves the text up to and including the first backslash into the result, so
        ' after the loop sPath holds only the last segment.
        nCar = VB.InStr(sPath, "\")              ' Get first slash.
        If nCar Then
            bEnd = False
            sParentPart = sParentPart & VB.Left(sPath, nCar) 'Very important to keep the "\"
            sPath = VB.Right(sPath, VB.Len(sPath) - nCar)
        Else
            bEnd = True
        End If

' Continue procesing above code until there are no more slashes.
    Loop Until bEnd

' Return string.
    GetParentDir = sParentPart

End Function
Public Function GetFileName(ByRef sPath As String) As String

'========================================================================
' Procedure:  GetFileName  (Function)
'
' Description:
'    Returns just the filename portion of a complete file path.
'
' Parameters:
'    ByRef sPath    In   Full Path name.
'
' Returns:
'    File name, and possibly extension, depending on what
'    input string is.
'
' Assumptions:
'    None.
'========================================================================
'

' Procedure specific declarations:

    Dim nCar     As Short
    Dim sRest    As String
    Dim bEnd     As Boolean

    ' Works on a copy, so the caller's sPath is left unchanged even though it is ByRef. Both / and
    ' \ act as separators: "C:/a\b.txt" gives "b.txt", and a path ending in a separator gives "".
    sRest = sPath
    Do 

        nCar = VB.InStr(Replace(sRest, "/", "\"), "\")              ' Get first slash.
        If nCar Then
            bEnd = False
            sRest = VB.Right(sRest, VB.Len(sRest) - nCar)
        Else
            bEnd = True
        End If

' Continue procesing above code until there are no more slashes.
    Loop Until bEnd

' Return string.
    GetFileName = sRest

End Function
''' <summary>
''' Reads the display's logical DPI through a device context for the form and shows it in a message
''' box. It then compares 12 twips per pixel with the current TwipsPerPixel values, and returns at
''' once when both ratios equal 1.
''' </summary>
Public Sub SetDeviceIndependentWindow(ByRef ThisForm As System.Windows.Forms.Form)
    Dim iVBTwipsPerPixel_h As Integer
    Dim iVBTwipsPerPixel_w As Integer
    Dim dTwipsPerPixelRatio_h As Double
    Dim dTwipsPerPixelRatio_w As Double
    Dim I As Integer
    Dim hdcTMP As Integer
    Dim nPixelsPerInchX As Integer
    Dim nPixelsPerInchY As Integer
    iVBTwipsPerPixel_h = 12
    iVBTwipsPerPixel_w = 12
    ' The DC from GetDC is released right after the two GetDeviceCaps reads, so the handle is not
    ' held.
    hdcTMP = GetDC(ThisForm.Handle.ToInt32())
    nPixelsPerInchX = GetDeviceCaps(hdcTMP, LOGPIXELSX)
    nPixelsPerInchY = GetDeviceCaps(hdcTMP, LOGPIXELSY)
    MsgBox("Logical X: " & Str(nPixelsPerInchX) & " Logical Y: " & Str(nPixelsPerInchY))
    ReleaseDC(ThisForm.Handle.ToInt32(), hdcTMP)
    ' TwipsPerPixelX is 1440 divided by the logical DPI. At 96 DPI it is 15, giving a ratio of 12
    ' / 15 = 0.8; at 120 DPI it is 12, giving a ratio of 1.
    dTwipsPerPixelRatio_w = iVBTwipsPerPixel_w / Support.TwipsPerPixelX
    dTwipsPerPixelRatio_h = iVBTwipsPerPixel_h / Support.TwipsPerPixelY
    ' Both ratios must be exactly 1, which with 12 twips per pixel means 120 DPI on both axes.
    If dTwipsPerPixelRatio_w = 1 And dTwipsPerPixelRatio_h = 1 Then
        Exit Sub
    End If
    For I = 0 To ThisForm.Controls.Count - 1
        If TypeOf ThisForm.Controls.Item(I) Is VB6.DriveListBox Then
        ElseIf TypeOf ThisForm.Controls.Item(I) Is System.Windows.Forms.ComboBox Then
        ElseIf TypeOf ThisForm.Controls.Item(I) Is System.Windows.Forms.TextBox Then
        ElseIf TypeOf ThisForm.Controls.Item(I) Is System.Windows.Forms.Label Then
        End If
    Next I
End Sub
Public Sub Uncomment(ByRef sKey As String, ByRef sFileName As String)
'========================================================================
' Procedure:  Uncomment  (Property)
'
' Description:
'    Uncomment/comment a portion of the code
'
' Parameters:
'    ByRef sKey     In   String to search in order to start the uncomment/comment task
'    ByRef sFileName     In   file extension
'
' Returns:
'    bUncomment   Defined if the function uncomment/comment actions
'                       have to be executed or not
'
'**************************************************************************************

	' Variable used to know if the task uncomment/comment has to be executed
	' or not
	Dim bUncomment As Boolean
	
	' Numbers of loops defined
	' Array used to build  each loops

	Dim NestedString(50) As NestedStrings
	' Index used to read all part comment for each loops
	Dim nIndex As Short
	' Index used for all loop
	Dim nMainIndex As Short
	' Other index and variable used to calculate
	Dim nIndex2, nIndex3 As Short
	Dim sString1, sString2 As String
	Dim sExtension As String
	Dim nExtLen As Short
	
	
	' Scans gFileArray once, top to bottom. Lines are passed over until one contains sKey. From
	' that line on, each marker line pushes a nesting level, flagged by whether the marker line
	' itself contains sKey. Each end marker pops a level, and plain lines lose their first comment
	' marker when the current level is flagged. NestedString holds levels 0 to 50; level 0 is
	' never flagged, so plain lines before the first marker stay as they are.
	bUncomment = False
	    For nMainIndex = 0 To UBound(gFileArray)
			If Not (bUncomment) Then
				' The line containing sKey is processed below in the same pass, so if it is also a
				' marker line it opens a level straight away.
				nIndex2 = InStr(gFileArray(nMainIndex), sKey)
				If (nIndex2) Then
					bUncomment = True
					nIndex = 0
				End If
			End If
			
			If (bUncomment) Then
				'----------------------------------------------------------------------------
				'Check if the file is a .vb
				'If yes, manage the string list keys with '
				'---------------------------------------------------------------------------
				nExtLen = Len(sFileName)
				' Right(sFileName, nExtLen - (nExtLen - 2)) is just the last two characters:
				' "Main.vb" gives "vb". Any other ending, not only "cs", takes the // branch.
				sExtension = VB.Right(sFileName, nExtLen - (nExtLen - 2))
				If (sExtension = "vb") Then
					'Get index for the part
					nIndex2 = InStr(gFileArray(nMainIndex), "'WIZARD")
					' "'ENDWIZARD" does not contain "'WIZARD", because its apostrophe is followed
					' by END, so the two tests tell opening and closing lines apart. A line
					' containing both takes the opening branch.
					nIndex3 = InStr(gFileArray(nMainIndex), "'ENDWIZARD")
					'If  no     comment
					If ((nIndex2 = 0) And (nIndex3 = 0)) Then
						'----------------------------------------- Part not Comment ------ -- - ----------------
						'Check if the current string is according to the Key designed in the
						'Teammot file. If yes, uncomment it.
						'-----------------------------------------------------------------------------------
						If (NestedString(nIndex).bUncommentNestedString) Then
							' Removes only the first apostrophe, so "    'x = 1" becomes "    x =
							' 1". A line with no apostrophe is left as it is.
							nIndex2 = InStr(gFileArray(nMainIndex), "'")
							If (nIndex2) Then
								sString1 = VB.Left(gFileArray(nMainIndex), nIndex2 - 1)
								sString2 = VB.Mid(gFileArray(nMainIndex), nIndex2 + 1, Len(gFileArray(nMainIndex)))
								gFileArray(nMainIndex) = sString1 & sString2
							End If
						End If
					Else
						'---------------------------------------------------------------------------
						'Now each time we find a comment start ( nIndex2 <> 0 and nIndex3 = 0),
						'we memorized it and know       the part is uncomment.
						'When back to comment ( nIndex2 = 0 and nIndex2 <> 0 , the part is now
						'according to the parameter to uncomment. We have to check this condition
						'to uncomment or not the current lines.
						'When nIndex3 <> 0, it menas we exit the part, so the part is already
						'uncomment. We have to get the initial state if they is a loop.

                        'When the part start     comment
                        '---------------------------------------------------------------------------
                        If nIndex2 <> 0 Then
                            'Save the current state in the structure
                            '------------------------------------------------------------------------
                            nIndex = nIndex + 1
                            ' Pushes a level. The marker line's own sKey test decides whether the
                            ' lines up to the matching end marker are uncommented, so a nested
                            ' block whose marker lacks sKey stays commented.
                            NestedString(nIndex).nCount = nIndex
                            nIndex2 = InStr(gFileArray(nMainIndex), sKey)
                            If (nIndex2) Then
                                NestedString(nIndex).bUncommentNestedString = True
                            Else
                                NestedString(nIndex).bUncommentNestedString = False
                            End If
                        ElseIf nIndex3 <> 0 Then
                            'Restore the initial state of bComment
                            '------------------------------------------------------------------------
                            If nIndex > 1 Then
                                ' Pops one level on an end marker. At level 1 or 0, it instead
                                ' stops uncommenting, and the lines that follow are passed over
                                ' until another line contains sKey.
                                nIndex = nIndex - 1
                            Else
                                bUncomment = False
                            End If
                        End If
                    End If
                Else
                    '----------------------------------------------------------------------------
                    'Check if the file is a .cs
                    'If yes, manage the string list keys with //
                    '---------------------------------------------------------------------------
                    'Get index for the part
                    nIndex2 = InStr(gFileArray(nMainIndex), "//WIZARD")
                    ' Same nesting logic as the .vb branch, using // markers.
                    nIndex3 = InStr(gFileArray(nMainIndex), "//ENDWIZARD")
                    'If  no     comment
                    If ((nIndex2 = 0) And (nIndex3 = 0)) Then
                        '----------------------------------------- Part not Comment ------ -- - ----------------
                        'Check if the current string is according to the Key designed in the
                        'Teammot file. If yes, uncomment it.
                        '-----------------------------------------------------------------------------------
                        If (NestedString(nIndex).bUncommentNestedString) Then
                            nIndex2 = InStr(gFileArray(nMainIndex), "/")
                            If (nIndex2) Then
                                ' Drops both slashes. "    //x = 1;" (slash at 5) keeps "    " plus
                                ' "x = 1;".
                                sString1 = VB.Left(gFileArray(nMainIndex), nIndex2 - 1)
                                sString2 = VB.Mid(gFileArray(nMainIndex), nIndex2 + 2, Len(gFileArray(nMainIndex)))
                                gFileArray(nMainIndex) = sString1 & sString2
                            End If
                        End If
                    Else
                        '---------------------------------------------------------------------------
                        'Now each time we find a comment start ( nIndex2 <> 0 and nIndex3 = 0),
                        'we memorized it and know       the part is uncomment.
                        'When back to comment ( nIndex2 = 0 and nIndex2 <> 0 , the part is now
                        'according to the parameter to uncomment. We have to check this condition
                        'to uncomment or not the current lines.
                        'When nIndex3 <> 0, it menas we exit the part, so the part is already
                        'uncomment. We have to get the initial state if they is a loop.

                        'When the part start     comment
                        '---------------------------------------------------------------------------
                        If nIndex2 <> 0 Then
                            'Save the current state in the structure
                            '------------------------------------------------------------------------
                            nIndex = nIndex + 1
                            NestedString(nIndex).nCount = nIndex
                            nIndex2 = InStr(gFileArray(nMainIndex), sKey)
                            If (nIndex2) Then
                                NestedString(nIndex).bUncommentNestedString = True
                            Else
                                NestedString(nIndex).bUncommentNestedString = False
                            End If
                        ElseIf nIndex3 <> 0 Then
                            'Restore the initial state of bComment
                            '------------------------------------------------------------------------
                            If nIndex > 1 Then
                                nIndex = nIndex - 1
                            Else
                                bUncomment = False
                            End If
                        End If
                    End If
                End If
            End If
        Next nMainIndex
End Sub
''' <summary>
''' Overwrites the first line containing "Module" anywhere with "Module  " plus the new name. The
''' rest of that line is discarded, and later lines are untouched.
''' </summary>
Public Sub AdjustAttributeName(ByRef sAttributeName As String)
	Dim nPropertyIndex As Short
	Dim nIndex As Short
	For nPropertyIndex = 0 To UBound(gFileArray)
		nIndex = InStr(gFileArray(nPropertyIndex), "Module")
		If (nIndex) Then
			gFileArray(nPropertyIndex) = "Module  " & sAttributeName
			Exit For
		End If
	Next nPropertyIndex
End Sub
''' <summary>
''' On the first line containing "GeoMediaCommand.TemplateCmdSvr", replaces every TemplateCmdSvr and
''' then every GeoMediaCommand. With "MyCmd" and "MyLib", that text becomes "MyLib.MyCmd". The
''' second Replace also rewrites any "GeoMediaCommand" inside the name just inserted.
''' </summary>
Public Sub AdjustProgidName(ByRef sAttributeName As String, ByRef sAttributeName1 As String)
    Dim nPropertyIndex As Short
    Dim nIndex As Short
    For nPropertyIndex = 0 To UBound(gFileArray)
        nIndex = InStr(gFileArray(nPropertyIndex), "GeoMediaCommand.TemplateCmdSvr")
        If (nIndex) Then
            ' Start 1 with count -1 replaces every occurrence, using case-sensitive matching by
            ' default.
            gFileArray(nPropertyIndex) = Replace(gFileArray(nPropertyIndex), "TemplateCmdSvr", sAttributeName, 1, -1)
            gFileArray(nPropertyIndex) = Replace(gFileArray(nPropertyIndex), "GeoMediaCommand", sAttributeName1, 1, -1)
            Exit For
        End If
    Next nPropertyIndex
End Sub
''' <summary>
''' Replaces the first line containing "Attribute VB_Description = " with that attribute set to the
''' description and the tooltip joined by "\\n". VB strings have no escapes, so these are three
''' literal characters: "Draw" and "Draws" give "Draw\\nDraws" in quotes.
''' </summary>
Public Sub AdjustUndoCommentString(ByRef sCommandDescription As String, ByRef sCommandToolTip As String)
	Dim nPropertyIndex As Short
	Dim nIndex As Short
	For nPropertyIndex = 0 To UBound(gFileArray)
		nIndex = InStr(gFileArray(nPropertyIndex), "Attribute VB_Description = ")
		If (nIndex) Then
			gFileArray(nPropertyIndex) = "Attribute VB_Description = " & """" & sCommandDescription & "\\n" & sCommandToolTip & """"
			Exit For
		End If
	Next nPropertyIndex
End Sub
''' <summary>
''' Replaces every "frmMainForm" on every line with the new form name, rather than stopping at the
''' first match. AdjustFormName does the same.
''' </summary>
Public Sub ChangeFormNameString(ByRef sFormNameString As String)
	Dim nPropertyIndex As Short
	Dim nIndex As Short
	For nPropertyIndex = 0 To UBound(gFileArray)
		nIndex = InStr(gFileArray(nPropertyIndex), "frmMainForm")
		If (nIndex) Then
			gFileArray(nPropertyIndex) = Replace(gFileArray(nPropertyIndex), "frmMainForm", sFormNameString, 1, -1)
		End If
	Next nPropertyIndex
End Sub
''' <summary>
''' Empties every line that mentions "frmMainForm"; the lines stay in the array as blanks.
''' </summary>
Public Sub DeleteFormNameString(ByRef sFormNameString As String)
	Dim nPropertyIndex As Short
	Dim nIndex As Short
	For nPropertyIndex = 0 To UBound(gFileArray)
		nIndex = InStr(gFileArray(nPropertyIndex), "frmMainForm")
		If (nIndex) Then
			gFileArray(nPropertyIndex) = ""
		End If
	Next nPropertyIndex
End Sub
Public Sub AdjustFormName(ByRef sFormName As String)
	Dim nPropertyIndex As Short
	Dim nIndex As Short
	For nPropertyIndex = 0 To UBound(gFileArray)
		nIndex = InStr(gFileArray(nPropertyIndex), "frmMainForm")
		If (nIndex) Then
			gFileArray(nPropertyIndex) = Replace(gFileArray(nPropertyIndex), "frmMainForm", sFormName, 1, -1)
		End If
	Next nPropertyIndex
End Sub
''' <summary>
''' Overwrites the first caption line with an assignment at a fixed indent. A name ending in "vb"
''' gets "Me.Text"; otherwise the line uses "this.Text" and ends with a semicolon. The whole line is
''' replaced, so anything else on it is lost.
''' </summary>
Public Sub AdjustFormCaption(ByRef sFormCaption As String, ByRef sFileName As String)
    Dim nPropertyIndex As Short
    Dim nIndex As Short
    Dim nExtLen As String
    Dim sExtension As String
    For nPropertyIndex = 0 To UBound(gFileArray)
        nExtLen = Len(sFileName)
        ' nExtLen is a String here, but the arithmetic converts it back to a number, so the result
        ' is again the last two characters of sFileName. It is recomputed on each pass with the
        ' same result.
        sExtension = VB.Right(sFileName, nExtLen - (nExtLen - 2))
        If (sExtension = "vb") Then
            nIndex = InStr(gFileArray(nPropertyIndex), "Me.Text")
            If (nIndex) Then
                ' For the caption "Edit", the .vb line becomes    Me.Text         =   "Edit".
                gFileArray(nPropertyIndex) = "   Me.Text" & "         =   " & """" & sFormCaption & """"
                Exit For
            End If
        Else
            nIndex = InStr(gFileArray(nPropertyIndex), "this.Text")
            If (nIndex) Then
                gFileArray(nPropertyIndex) = "   this.Text" & "         =   " & """" & sFormCaption & """" & ";"
                Exit For
            End If
        End If
    Next nPropertyIndex
End Sub
''' <summary>
''' Under HKEY_CLASSES_ROOT, follows the ProgID to its CLSID and then to
''' CLSID\{clsid}\InprocServer32, and returns the value named keyvalue from that key. If that value
''' is not found, the default value of a LocalServer32 subkey of that key is tried instead. Failures
''' return the literal text "Error", which callers must test for. Every failure except a missing
''' ProgID key also shows a resource-string message.
''' </summary>
Public Function GetRegisteredPath(ByRef sProgId As String, ByVal keyvalue As String) As String
	Dim sFullPath As String
	Dim nStyle As Short
	Dim hParentKey, hKey As Integer
    Dim res As Integer
	Dim szTempString As String
	Dim sMessage As String
	Dim cbData As Integer
    Dim rep As VB6.FixedLengthString = New VB6.FixedLengthString(255)

	'Locate path of TMO
	res = RegOpenKeyEx(HKEY_CLASSES_ROOT, sProgId, 0, KEY_QUERY_VALUE, hParentKey)
	If (res = ERROR_SUCCESS) Then
		' Buffer filled to 255 characters so the ANSI call has room to write; cbData carries the
		' size in and the returned length out.
		rep.Value = Space(255)
		cbData = Len(rep.Value)
        ' Reads the default value of the ProgID's CLSID subkey, which holds the class's braced
        ' GUID text.
        res = RegQueryValue((hParentKey), "CLSID", rep.Value, cbData)
		
		If (res <> ERROR_SUCCESS) Then
			
			szTempString = LoadResString(171)
			nStyle = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
			MsgBox(szTempString, nStyle)
			GetRegisteredPath = "Error"
            res = RegCloseKey(hParentKey)
		Else
			res = RegCloseKey(hParentKey)
			rep.Value = Left(rep.Value, cbData)
			sFullPath = rep.Value
			
            ' The returned length counts the terminating null, so cbData - 1 characters are kept.
            ' A braced CLSID of 38 characters comes back with cbData = 39.
            szTempString = New String(rep.Value, 0, cbData - 1)
            ' Builds the key path CLSID\{...}\InprocServer32 from the GUID text, without its null.
            szTempString = szTempString & "\InprocServer32"
			szTempString = "CLSID\" & szTempString
			res = RegOpenKeyEx(HKEY_CLASSES_ROOT, szTempString, 0, KEY_QUERY_VALUE, hParentKey)
			If (res <> ERROR_SUCCESS) Then
				sMessage = LoadResString(172)
				sMessage = sMessage & gszNLCR & gszNLCR & szTempString
				nStyle = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
				MsgBox(sMessage, nStyle)
				GetRegisteredPath = "Error"
                res = RegCloseKey(hParentKey)
			Else
                rep.Value = Space(255)
				cbData = Len(rep.Value)
                ' lpType is passed as the literal 1 through a ByRef parameter, so the type the API
                ' writes back is discarded.
                res = RegQueryValueEx(hParentKey, keyvalue, 0, 1, rep.Value, cbData)
                ' 2 is ERROR_FILE_NOT_FOUND, which is returned when keyvalue is not a value of
                ' InprocServer32.
                If res = 2 Then
                    res = RegQueryValue(hParentKey, "LocalServer32", rep.Value, cbData)
                    If res = 2 Then
                        szTempString = LoadResString(173)
                        nStyle = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
                        MsgBox(szTempString, nStyle)
                        GetRegisteredPath = "Error"
                        res = RegCloseKey(hParentKey)
                        Exit Function
                    End If
                End If
				res = RegCloseKey(hParentKey)
                ' For CodeBase, the text is taken from index 8 onward instead of index 0, past its
                ' "file:///".
                If keyvalue = "CodeBase" Then
                    GetRegisteredPath = New String(rep.Value, 8, cbData - 9)
                Else
                    GetRegisteredPath = New String(rep.Value, 0, cbData - 1)
                End If
			End If
		End If
		
	Else
		' No message is shown here; a missing ProgID key simply yields "Error".
		GetRegisteredPath = "Error"
	End If
	
End Function
''' <summary>
''' Follows the ProgID to its CLSID, reads the default value of HKEY_CLASSES_ROOT\CLSID\{clsid}, and
''' returns that text without its null. Each failing step shows its own resource-string message and
''' returns "Error".
''' </summary>
Public Function GetRegisteredCommandDescriptionAndToolTip(ByRef sProgId As String) As String
	Dim sFullPath As String
	Dim nStyle As Short
	Dim hParentKey, hKey As Integer
    Dim res As Integer
	Dim szTempString As String
	Dim szClsid As String
	Dim sMessage As String
	Dim cbData As Integer
    Dim rep As VB6.FixedLengthString = New VB6.FixedLengthString(255)

    res = RegOpenKeyEx(HKEY_CLASSES_ROOT, sProgId, 0, KEY_QUERY_VALUE, hParentKey)
    If (res = ERROR_SUCCESS) Then
        rep.Value = Space(255)
        cbData = Len(rep.Value)
        res = RegQueryValue((hParentKey), "Clsid", rep.Value, cbData)

        If (res <> ERROR_SUCCESS) Then
            szTempString = LoadResString(171)
            nStyle = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            MsgBox(szTempString, nStyle)
            GetRegisteredCommandDescriptionAndToolTip = "Error"
            res = RegCloseKey(hParentKey)
        Else
            res = RegCloseKey(hParentKey)
            ' Keeps all cbData characters including the terminating null; the ANSI call reads the
            ' name only up to that null.
            szClsid = Left(rep.Value, cbData)

            szTempString = "CLSID"
            ' Opens the CLSID key itself and then queries the {clsid} subkey by name, instead of
            ' building the full path as GetRegisteredPath does.
            res = RegOpenKeyEx(HKEY_CLASSES_ROOT, szTempString, 0, KEY_QUERY_VALUE, hParentKey)
            If (res <> ERROR_SUCCESS) Then
                sMessage = LoadResString(172)
                sMessage = sMessage & gszNLCR & gszNLCR & szTempString
                nStyle = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
                MsgBox(sMessage, nStyle)
                GetRegisteredCommandDescriptionAndToolTip = "Error"
                res = RegCloseKey(hParentKey)
            Else
                rep.Value = Space(255)
                cbData = Len(rep.Value)
                res = RegQueryValue((hParentKey), szClsid, rep.Value, cbData)

                If (res <> ERROR_SUCCESS) Then
                    sMessage = LoadResString(174)
                    sMessage = sMessage & gszNLCR & gszNLCR & szClsid
                    nStyle = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
                    MsgBox(sMessage, nStyle)
                    GetRegisteredCommandDescriptionAndToolTip = "Error"
                    res = RegCloseKey(hParentKey)
                Else
                    res = RegCloseKey(hParentKey)
                    ' cbData - 1 drops the terminating null counted in the returned length.
                    GetRegisteredCommandDescriptionAndToolTip = Left(rep.Value, cbData - 1)
                End If
            End If
        End If
    Else
		
		' Unlike GetRegisteredPath, a missing ProgID key shows a message here.
		szTempString = LoadResString(180)
		nStyle = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
		MsgBox(szTempString, nStyle)
		GetRegisteredCommandDescriptionAndToolTip = "Error"
        res = RegCloseKey(hParentKey)
    End If
	
End Function
''' <summary>
''' Overwrites the first line containing "Description" anywhere with "Description=" plus the new
''' text.
''' </summary>
Public Sub AdjustProjectDescription(ByRef sDescription As String)
	Dim nPropertyIndex As Short
	Dim nIndex As Short
	For nPropertyIndex = 0 To UBound(gFileArray)
		nIndex = InStr(gFileArray(nPropertyIndex), "Description")
		If (nIndex) Then
			gFileArray(nPropertyIndex) = "Description=" & sDescription
			Exit For
		End If
	Next nPropertyIndex
End Sub
''' <summary>
''' Rewrites every line that names the template form file: MainForm.vb, or MainForm.cs when
''' sFormFilename does not end in "vb". A line that also contains "&lt;DependentUpon&gt;" becomes a
''' DependentUpon element naming sFormFilename, and any other matching line becomes a Compile
''' Include element. An empty sFormFilename blanks the matching lines instead.
''' </summary>
Public Sub AdjustProjectForm(ByRef sFormFilename As String)
    Dim nPropertyIndex As Short
    Dim nIndex As Short
    Dim nExtLen As Short
    Dim sExtension As String
    Dim nIndex1 As Short
    For nPropertyIndex = 0 To UBound(gFileArray)
        nExtLen = Len(sFormFilename)
        sExtension = VB.Right(sFormFilename, nExtLen - (nExtLen - 2))
        If (sExtension = "vb") Then
            nIndex = InStr(gFileArray(nPropertyIndex), "MainForm.vb")
        Else
            nIndex = InStr(gFileArray(nPropertyIndex), "MainForm.cs")
        End If
        If (nIndex) Then
            If sFormFilename <> "" Then
                ' nIndex1 stays 0, so this test is True exactly when the line contains
                ' "<DependentUpon>".
                If nIndex1 <> InStr(gFileArray(nPropertyIndex), "<DependentUpon>") Then
                    gFileArray(nPropertyIndex) = "<DependentUpon>" & sFormFilename & "</DependentUpon>"
                Else
                    gFileArray(nPropertyIndex) = "<Compile Include =" & """" & sFormFilename & """" & ">"
                End If
            Else
                gFileArray(nPropertyIndex) = ""
            End If
        End If
    Next nPropertyIndex
End Sub
''' <summary>
''' Replaces the first line mentioning MainForm.resx with an EmbeddedResource element; FormName
''' "MyForm" gives &lt;EmbeddedResource Include ="MyForm.resx"&gt;.
''' </summary>
Public Sub AdjustProjectFormresx(ByRef FormName As String, ByRef sFormFilename As String)

    Dim nPropertyIndex As Short
    Dim nIndex As Short
    Dim nExtLen As Short
    Dim sExtension As String
    Dim sformnameresx As String
    sformnameresx = FormName & ".resx"
	For nPropertyIndex = 0 To UBound(gFileArray)
        nIndex = InStr(gFileArray(nPropertyIndex), "MainForm.resx")
        If (nIndex) Then
            If sformnameresx <> "" Then
                gFileArray(nPropertyIndex) = "<EmbeddedResource Include =" & """" & sformnameresx & """" & ">"
            Else
                gFileArray(nPropertyIndex) = ""
            End If
            Exit For
        End If
	Next nPropertyIndex
End Sub
''' <summary>
''' The ending of sFormFilename picks which designer file name to look for, but the new Compile
''' element is built from FormName, and every matching line is rewritten. With FormName "MyForm" and
''' a .vb file, the result is &lt;Compile Include ="MyForm.Designer.vb"&gt;.
''' </summary>
Public Sub AdjustProjectDesignForm(ByRef FormName As String, ByRef sFormFilename As String)
    Dim nPropertyIndex As Short
    Dim nIndex As Short
    Dim nExtLen As Short
    Dim sExtension As String = ""
    Dim nIndex1 As Short
    Dim sformnameresx As String
    sformnameresx = FormName & ".resx"
    For nPropertyIndex = 0 To UBound(gFileArray)
        nExtLen = Len(sFormFilename)
        sExtension = VB.Right(sFormFilename, nExtLen - (nExtLen - 2))
        If (sExtension = "vb") Then
            nIndex = InStr(gFileArray(nPropertyIndex), "MainForm.Designer.vb")
            If (nIndex) Then
                gFileArray(nPropertyIndex) = "<Compile Include =" & """" & FormName & ".Designer.vb" & """" & ">"
            End If
        Else
            nIndex = InStr(gFileArray(nPropertyIndex), "MainForm.Designer.cs")
            If (nIndex) Then
                gFileArray(nPropertyIndex) = "<Compile Include =" & """" & FormName & ".Designer.cs" & """" & ">"
            End If
        End If
    Next nPropertyIndex
End Sub
''' <summary>
''' Replaces the first line naming the template class file with a self-closing Compile element for
''' sClassFilename. TemplateCmdSvr.vb or TemplateCmdSvr.cs is chosen by the last two characters of
''' that name.
''' </summary>
Public Sub AdjustProjectClass(ByRef sClassname As String, ByRef sClassFilename As String)
    Dim nPropertyIndex As Short
    Dim nIndex As Short
    Dim nExtLen As Short
    Dim sExtension As String
    For nPropertyIndex = 0 To UBound(gFileArray)
        nExtLen = Len(sClassFilename)
        sExtension = VB.Right(sClassFilename, nExtLen - (nExtLen - 2))
        If (sExtension = "vb") Then
            nIndex = InStr(gFileArray(nPropertyIndex), "TemplateCmdSvr.vb")
        Else
            nIndex = InStr(gFileArray(nPropertyIndex), "TemplateCmdSvr.cs")
        End If
        If (nIndex) Then
            gFileArray(nPropertyIndex) = "<Compile Include =" & """" & sClassFilename & """" & "/>"
            Exit For
        End If
    Next nPropertyIndex
End Sub
''' <summary>
''' Same replacement as AdjustProjectClass, for the MainModule file. Len and Right accept the Object
''' argument through late binding, and this element has no space before "=".
''' </summary>
Public Sub AdjustProjectModule(ByRef sModulename As String, ByRef sModuleFilename As Object)
    Dim nPropertyIndex As Short
    Dim nIndex As Short
    Dim nExtLen As Short
    Dim sExtension As String
    For nPropertyIndex = 0 To UBound(gFileArray)
        nExtLen = Len(sModuleFilename)
        sExtension = VB.Right(sModuleFilename, nExtLen - (nExtLen - 2))
        If (sExtension = "vb") Then
            nIndex = InStr(gFileArray(nPropertyIndex), "MainModule.vb")
        Else
            nIndex = InStr(gFileArray(nPropertyIndex), "MainModule.cs")
        End If
        If (nIndex) Then
            gFileArray(nPropertyIndex) = "<Compile Include=" & """" & sModuleFilename & Chr(34) & "/>"
            Exit For
        End If
    Next nPropertyIndex
End Sub
''' <summary>
''' Overwrites the first line containing "AssemblyName" with an AssemblyName element holding
''' sModuleFilename.
''' </summary>
Public Sub AdjustProjectAssembly(ByRef sModulename As String, ByRef sModuleFilename As Object)
	Dim nPropertyIndex As Short
	Dim nIndex As Short
	For nPropertyIndex = 0 To UBound(gFileArray)
		nIndex = InStr(gFileArray(nPropertyIndex), "AssemblyName")
		If (nIndex) Then
            gFileArray(nPropertyIndex) = "<AssemblyName>" & sModuleFilename & "</AssemblyName>"
			Exit For
		End If
	Next nPropertyIndex
End Sub
''' <summary>
''' Blanks a whole COMReference block, from the first line containing sOCX down to and including the
''' next line whose trimmed text is "&lt;/COMReference&gt;". The search then resumes, so every block
''' that mentions sOCX is cleared. If no closing line follows, every line to the end is blanked.
''' </summary>
Public Sub AdjustProjectReference(ByRef sOCX As String, ByRef sFileName As Object)
	Dim nPropertyIndex As Short
	Dim nIndex As Short
    Dim bReplace As Boolean
    Dim bsOCXFound As Boolean
    bReplace = False
    bsOCXFound = False
    For nPropertyIndex = 0 To UBound(gFileArray)
        If Not (bsOCXFound) Then
            ' sOCX is matched as a plain substring, so it also matches inside longer names.
            nIndex = InStr(gFileArray(nPropertyIndex), sOCX)
            If (nIndex) Then
                bsOCXFound = True
            End If
        End If
        If (bsOCXFound) Then
            If Not (bReplace) Then
                ' The matched line is emptied before the end test, so it never counts as the
                ' closing line, even if it contains "</COMReference>".
                gFileArray(nPropertyIndex) = ""
                bReplace = True
            End If
            If Trim(gFileArray(nPropertyIndex)) <> "</COMReference>" Then
                gFileArray(nPropertyIndex) = ""
            Else
                gFileArray(nPropertyIndex) = ""
                bsOCXFound = False
                bReplace = False
            End If
        End If
    Next nPropertyIndex
End Sub
''' <summary>
''' Same block blanking as AdjustProjectReference, ending at a line whose trimmed text is
''' "&lt;/Reference&gt;".
''' </summary>
Public Sub AdjustProjectReference1(ByRef sOCX As String, ByRef sFileName As Object)
    Dim nPropertyIndex As Short
    Dim nIndex As Short
    Dim bReplace As Boolean
    Dim bsOCXFound As Boolean
    bReplace = False
    bsOCXFound = False
    For nPropertyIndex = 0 To UBound(gFileArray)
        If Not (bsOCXFound) Then
            nIndex = InStr(gFileArray(nPropertyIndex), sOCX)
            If (nIndex) Then
                bsOCXFound = True
            End If
        End If
        If (bsOCXFound) Then
            If Not (bReplace) Then
                gFileArray(nPropertyIndex) = ""
                bReplace = True
            End If
            If Trim(gFileArray(nPropertyIndex)) <> "</Reference>" Then
                gFileArray(nPropertyIndex) = ""
            Else
                gFileArray(nPropertyIndex) = ""
                bsOCXFound = False
                bReplace = False
            End If
        End If
    Next nPropertyIndex
End Sub
''' <summary>
''' Same block blanking, ending at the first later line whose trimmed text is "&lt;/Compile&gt;" or
''' "&lt;/EmbeddedResource&gt;", whichever comes first.
''' </summary>
Public Sub AdjustFormDesignProjectReference(ByRef sOCX As String, ByRef sFileName As Object)
    Dim nPropertyIndex As Short
    Dim nIndex As Short
    Dim bReplace As Boolean
    Dim bsOCXFound As Boolean
    bReplace = False
    bsOCXFound = False
    For nPropertyIndex = 0 To UBound(gFileArray)
        If Not (bsOCXFound) Then
            nIndex = InStr(gFileArray(nPropertyIndex), sOCX)
            If (nIndex) Then
                bsOCXFound = True
            End If
        End If
        If (bsOCXFound) Then
            If Not (bReplace) Then
                gFileArray(nPropertyIndex) = ""
                bReplace = True
            End If
            If (Trim(gFileArray(nPropertyIndex)) <> "</Compile>") And (Trim(gFileArray(nPropertyIndex)) <> "</EmbeddedResource>") Then
                gFileArray(nPropertyIndex) = ""
            Else
                gFileArray(nPropertyIndex) = ""
                bsOCXFound = False
                bReplace = False
            End If
        End If
    Next nPropertyIndex
End Sub
''' <summary>
''' Overwrites the first ExeName32= line with the quoted DLL path. No separator is inserted, so
''' sCurrentPathbin needs its trailing backslash: "C:\bin\" and "MyCmd" give
''' ExeName32="C:\bin\MyCmd.dll". AppendSlash produces that form.
''' </summary>
Public Sub AdjustProjectExeName32(ByRef sClassname As String, ByRef sCurrentPathbin As String)
	Dim nPropertyIndex As Short
	Dim nIndex As Short
	For nPropertyIndex = 0 To UBound(gFileArray)
		nIndex = InStr(gFileArray(nPropertyIndex), "ExeName32=")
		If (nIndex) Then
			gFileArray(nPropertyIndex) = "ExeName32=" & """" & sCurrentPathbin & sClassname & ".dll" & """"
			Exit For
		End If
	Next nPropertyIndex
End Sub
''' <summary>
''' Overwrites the first line containing "Name=" with "Name=" plus the quoted project name. The
''' match can be anywhere in the line, so a line such as ExeName32=... also counts if it comes
''' first; GetProjectName, by contrast, needs "Name=" at the start.
''' </summary>
Public Sub AdjustProjectName(ByRef sProjectName As Object)
	Dim nPropertyIndex As Short
	Dim nIndex As Short
	For nPropertyIndex = 0 To UBound(gFileArray)
		nIndex = InStr(gFileArray(nPropertyIndex), "Name=")
		If (nIndex) Then
			gFileArray(nPropertyIndex) = "Name=" & """" & sProjectName & """"
			Exit For
		End If
	Next nPropertyIndex
End Sub
''' <summary>
''' Sets the ResFile32= line to the given value, or empties that line when the value is empty. If no
''' such line exists and the value is not empty, a new line is inserted at index 0. If the value is
''' empty and no line exists, nothing changes.
''' </summary>
Public Sub AdjustProjectResource(ByRef AddRemoveString As String)
	Dim nPropertyIndex As Short
	Dim nIndex As Short
	For nPropertyIndex = 0 To UBound(gFileArray)
		nIndex = InStr(gFileArray(nPropertyIndex), "ResFile32=")
		If (nIndex) Then
			If AddRemoveString <> "" Then
				gFileArray(nPropertyIndex) = "ResFile32=" & AddRemoveString
			Else
				gFileArray(nPropertyIndex) = ""
			End If
			Exit Sub
		End If
	Next nPropertyIndex
	If AddRemoveString <> "" Then
		ReDim Preserve gFileArray(UBound(gFileArray) + 1)
		' Shifting runs from the new last index down to 1, so each element is copied before it is
		' overwritten. ["A","B"] becomes ["A","A","B"] and then ["ResFile32=x","A","B"].
		For nPropertyIndex = UBound(gFileArray) To 1 Step - 1
			gFileArray(nPropertyIndex) = gFileArray(nPropertyIndex - 1)
		Next nPropertyIndex
		gFileArray(0) = "ResFile32=" & AddRemoveString
	End If
	
End Sub
''' <summary>
''' Reads the project file line by line and returns the value of the first line starting with
''' "Name=", without its quotes, or "" when there is no such line. A file or read error shows a
''' message and returns "".
''' </summary>
Public Function GetProjectName(ByRef sVBPFile As String) As String
    Dim I, nPropertyIndex As Short
    Dim szTempString As String
    Dim sLine, sKey As String
    GetProjectName = ""
    On Error GoTo GetProjectName_Error
    ' FreeFile returns an unused, nonzero file number, so once it is assigned the error path can
    ' tell that a file may need closing.
    nPropertyIndex = FreeFile()
    ' szTempString names the current stage for the error message: resource 167 while the file is
    ' being read, and 158 once reading has finished.
    szTempString = LoadResString(167)
    FileOpen(nPropertyIndex, sVBPFile, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
    Do While EOF(nPropertyIndex) = False
        sLine = LineInput(nPropertyIndex)
        ' I = 1 requires the key at the very start of the line, so keys such as ExeName32= are not
        ' taken.
        I = InStr(sLine, "Name=")
        If (I = 1) Then
            I = InStr(sLine, "=")
            sKey = VB.Right(sLine, Len(sLine) - I)
            ' Strips the first and last characters, which are the quotes: Name="MyProj" gives
            ' MyProj. A value shorter than two characters makes the length negative, so Mid raises
            ' and the error path returns "".
            sKey = Mid(sKey, 2, Len(sKey) - 2)
            GetProjectName = sKey
            Exit Do
        End If
    Loop
    szTempString = LoadResString(158)
    FileClose(nPropertyIndex)
    Exit Function

GetProjectName_Error: 
    DisplayErrorMessage(ErrorToString(), szTempString)
    If nPropertyIndex <> 0 Then FileClose(nPropertyIndex)
    GetProjectName = ""
End Function
''' <summary>
''' Walks every subkey of HKEY_CLASSES_ROOT by index and collects the names that contain sSubKey as
''' a case-sensitive substring. With no match it returns "", and with one match it returns that
''' name. With several, it shows frmMultiCmd listing them and returns the text left in txtMultiCmd
''' after the dialog closes.
''' </summary>
Public Function SearchRegisteredCommand(ByRef sSubKey As String) As String
    Dim size, res3 As Integer
    Dim hParentKey As Integer
    Dim res As Integer
    Dim I, nCar As Short
    Dim frmMulti As New frmMultiCmd
    Dim rep As VB6.FixedLengthString = New VB6.FixedLengthString(255)

    SearchRegisteredCommand = ""
    res = 0
    nCar = 0

    Do
        ' The same 255-character buffer is reused for each index, and each key name ends at its
        ' first null, which is why only the text before it is kept.
        size = Len(rep.Value)
        ' Indices are taken in order from 0 until the API reports ERROR_NO_MORE_ITEMS.
        res3 = RegEnumKey(HKEY_CLASSES_ROOT, res, rep.Value, size)
        If InStr(rep.Value, sSubKey) <> 0 Then
            I = InStr(rep.Value, vbNullChar)
            If I Then
                frmMulti.lstMultiCmd.Items.Add(Left(rep.Value, I - 1))
                SearchRegisteredCommand = Left(rep.Value, I - 1)
                nCar = nCar + 1
            End If
        End If
        res = res + 1
    Loop Until res3 = ERROR_NO_MORE_ITEMS

    ' nCar counts the matches, and the dialog is shown only when more than one name matched.
    If nCar > 1 Then
        'Call the multi cmd form
        frmMulti.StartPosition = FormStartPosition.CenterParent
        frmMulti.ShowDialog()
        SearchRegisteredCommand = frmMulti.txtMultiCmd.Text
        frmMulti.Close()
    End If

End Function
''' <summary>
''' Lists the entries matching the pattern in sSrcDir, such as a folder plus "*.vbp". It returns the
''' only match, or "" when nothing matches. With two or more matches, it shows frmMultiCmd
''' relabelled from resource strings 175 to 179 and returns the text left in txtMultiCmd.
''' </summary>
Public Function SearchProjectFile(ByRef sSrcDir As String) As String
	'
	Dim I As Short
	Dim sPartialName As String
	Dim frmMulti As New frmMultiCmd
	
	'Call the multi cmd form
	I = 0
    ' Dir with a pattern starts a search, and each later Dir() without arguments returns the next
    ' match of that same search until it returns "".
    sPartialName = Dir(sSrcDir, FileAttribute.Normal)
	'this is something we must do to initialize Dir()
	SearchProjectFile = sPartialName
	If sPartialName <> "" Then
		Do 
			frmMulti.lstMultiCmd.Items.Add(sPartialName)
            sPartialName = Dir()
			I = I + 1
        Loop Until Len(sPartialName) = 0
    End If
	If I > 1 Then
		frmMulti.StartPosition = FormStartPosition.CenterParent
		frmMulti.Text = LoadResString(175)
		frmMulti.Label1.Text = LoadResString(176) & "  " & LoadResString(177)
		frmMulti.Label3.Text = LoadResString(178)
        frmMulti.Label2.Text = LoadResString(179)
		frmMulti.ShowDialog()
		SearchProjectFile = frmMulti.txtMultiCmd.Text
		frmMulti.Close()
	End If
	
End Function
''' <summary>
''' Makes sure a help file path is known. If gHelpFile is empty, it asks for the file through the
''' common dialog on frmCmdWizard and stores the choice; cancelling returns at once. If the path is
''' still empty afterwards, a message titled with the assembly's product name is shown. Any runtime
''' error is cleared and ignored.
''' </summary>
Public Sub ShowHelp2(ByVal hWnd As Integer)
    On Error GoTo HelpError_Proc

    Dim szTempString As String
    Dim IDDoc As Object
    Dim rc As Integer
    szTempString = ""
    ' Only the first successful call asks; later calls find gHelpFile already set and skip the
    ' dialog.
    If gHelpFile = "" Then
        If szTempString <> "" Then
            GoTo GetHelpFile
        End If
        With frmCmdWizard.DefInstance.dlgCommon
            .Filter = "Command Wizard helpfile (CmdWiz61.chm)|CmdWiz61.chm"
            .FilterIndex = 1
            Dim dres As Windows.Forms.DialogResult
            dres = .ShowDialog()
            If dres = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            If .FileName <> "" Then
                gHelpFile = .FileName
            Else
                gHelpFile = ""
            End If
        End With
    End If

GetHelpFile:
    If gHelpFile = "" Then
        MsgBox(LoadResString(42), MsgBoxStyle.OkOnly, System.Diagnostics.FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location).ProductName)
    End If

    Err().Clear()
    Exit Sub
HelpError_Proc:
    If Err().Number <> 0 Then
        Err().Clear()
    End If
End Sub
End Module
