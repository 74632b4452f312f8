' Declares Windows locale and string-resource functions and many entry points of a native support
' library for attaching locale resource DLLs, locale-aware validation and formatting, and registry
' preferences, and keeps shared globals that callers reuse between calls. ScaleForm loads two
' percentage strings through LoadString using whatever module handle GMResHandle holds, so
' GMResHandle must refer to a loaded resource module before it is called. ScaleForm then resizes
' the form and its top-level controls by those ratios. SetFont applies one font name and size to
' every top-level control. Buffer and status are overwritten by each ScaleForm call, so callers
' must not expect earlier contents to survive it.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Module I18UTIL


    '--- GetUserDefaultLCID ----------------------------------------------------------
    '   Returns: user default locale ID.                                (a WORD)
    '                                                                            
    Public Declare Function GetUserDefaultLCID Lib "kernel32" () As Integer

    '--- GetThreadLocale -------------------------------------------------------------
    '   Returns: The value of the Thread Locale currently set    (a DWORD)
    '                                                                           
    Public Declare Function GetThreadLocale Lib "kernel32" () As Integer

    '----------------------------------    
    Public Declare Function LoadString Lib "user32" Alias "LoadStringA" (ByVal hInstance As Integer, ByVal wID As Integer, ByVal lpBuffer As String, ByVal nBufferMax As Integer) As Integer
    ''' <summary>
    ''' ANSI variants are used, so text passed to and read from these calls goes through the system
    ''' code page rather than UTF-16.
    ''' </summary>
    Public Declare Function GetLocaleInfo Lib "kernel32" Alias "GetLocaleInfoA" (ByVal Locale As Integer, ByVal LCType As Integer, ByVal lpLCData As String, ByVal cchData As Integer) As Integer

    ''' <summary>
    ''' The Options argument takes the I18N_ constants below; their values 1, 2 and 4 are distinct
    ''' bits, so they can be combined with Or.
    ''' </summary>
    Public Declare Function AttachLocaleResourceDLL Lib "PSupt1" (ByVal ModuleName As String, ByVal DllName As String, ByVal Options As Integer, ByVal LangId As Integer, ByVal ReportErr As Boolean) As Integer

    ''' <summary>
    ''' Takes the Integer returned by AttachLocaleResourceDLL.
    ''' </summary>
    Public Declare Function DetachLocaleResourceDLL Lib "PSupt1" (ByVal hInstance As Integer) As Boolean

    Public Declare Function AreObjectsEqual Lib "PSupt1" (ByVal FirstObject As Object, ByVal SecondObject As Object) As Boolean

    Public Declare Function LoadStringWithParameter Lib "PSupt1" (ByVal hInstance As Integer, ByVal wID As Integer, ByVal lpBuffer As String, ByVal nBufferMax As Integer, ByVal lpParam As String) As Integer

    Public Declare Function LoadStringWith5Parameters Lib "PSupt1" (ByVal hInstance As Integer, ByVal wID As Integer, ByVal lpBuffer As String, ByVal nBufferMax As Integer, ByVal lpParam1 As String, ByVal lpParam2 As String, ByVal lpParam3 As String, ByVal lpParam4 As String, ByVal lpParam5 As String) As Integer

    ''' <summary>
    ''' Same as LoadStringWith5Parameters, but the template is passed directly as FormatString
    ''' instead of being looked up by resource ID.
    ''' </summary>
    Public Declare Function LoadResStringWith5Parameters Lib "PSupt1" (ByVal FormatString As String, ByVal lpBuffer As String, ByVal nBufferMax As Integer, ByVal lpParam1 As String, ByVal lpParam2 As String, ByVal lpParam3 As String, ByVal lpParam4 As String, ByVal lpParam5 As String) As Integer

    Public Declare Function GetLocalizedFilePath Lib "PSupt1" (ByVal hResource As Integer, ByVal lpProductName As String, ByVal lpProductSubKey As String, ByVal lpComponentName As String, ByVal lpFileName As String, ByVal lpLocalPathFile As String, ByVal MaxBuffer As Integer, ByVal hWnd As Integer) As Integer

    Public Declare Function CheckGeoWorkspaceCLSID Lib "PSupt1" (ByVal strFile As String) As Integer
    Public Declare Function GetGMApplicationDispatch Lib "PSupt1" () As Object

    ''' <summary>
    ''' The Validate and Format functions share one convention: the result text goes into the
    ''' caller-supplied OutputString, and BufferSize is passed ByRef so the callee can report a
    ''' length back. The Boolean result tells whether the call succeeded.
    ''' </summary>
    Public Declare Function ValidateNumber Lib "PSupt1" (ByVal InputString_Renamed As String, ByVal Fieldsize As Short, ByVal Format_Renamed As String, ByVal Minimum As Object, ByVal Maximum As Object, ByVal Precision As Short, ByRef OutputNumber As Object, ByVal OutputString As String, ByRef BufferSize As Integer) As Boolean

    ' NumberToString
    Public Declare Function FormatNumber_Renamed Lib "PSupt1" (ByVal InputNumber As Object, ByVal Format_Renamed As String, ByVal Precision As Short, ByVal OutputString As String, ByRef BufferSize As Integer) As Boolean

    'Currency Functions
    Public Declare Function ValidateCurrency Lib "PSupt1" (ByVal InputString_Renamed As String, ByVal Format_Renamed As String, ByVal Minimum As Object, ByVal Maximum As Object, ByVal Precision As Short, ByRef OutputCurrency As Object, ByVal OutputString As String, ByRef BufferSize As Integer) As Boolean
    Public Declare Function FormatCurrency_Renamed Lib "PSupt1" (ByVal InputNumber As Object, ByVal Format_Renamed As String, ByVal Precision As Short, ByVal OutputString As String, ByRef BufferSize As Integer) As Boolean

    'Date Functions
    Public Declare Function ValidateDate Lib "PSupt1" (ByVal InputString_Renamed As String, ByVal Format_Renamed As String, ByRef OutputDate As Object, ByVal OutputString As String, ByRef BufferSize As Integer) As Boolean
    Public Declare Function FormatDate Lib "PSupt1" (ByVal InputDate As Object, ByVal Format_Renamed As String, ByVal OutputString As String, ByRef BufferSize As Integer) As Boolean

    ' BooleanFunctions
    Public Declare Function ValidateBoolean Lib "PSupt1" (ByVal InputString_Renamed As String, ByVal Format_Renamed As String, ByRef OutputBoolean As Object, ByVal OutputString As String, ByRef BufferSize As Integer) As Boolean
    Public Declare Function FormatBoolean Lib "PSupt1" (ByVal InputBoolean As Object, ByVal Format_Renamed As String, ByVal OutputString As String, ByRef BufferSize As Integer) As Boolean

    ' CharacterFunctions
    Public Declare Function ValidateCharacter Lib "PSupt1" (ByVal InputString_Renamed As String, ByRef BufferSize As Integer, ByVal OutputString As String) As Boolean
    Public Declare Function FormatCharacter Lib "PSupt1" (ByVal InputString_Renamed As String, ByRef BufferSize As Integer, ByVal OutputString As String) As Boolean

    ' Windowname functions
    Public Declare Function ValidateWindowName Lib "PSupt1" (ByVal InputString_Renamed As String, ByRef BufferSize As Integer, ByVal OutputString As String) As Boolean
    Public Declare Function FormatWindowName Lib "PSupt1" (ByVal InputString_Renamed As String, ByRef BufferSize As Integer, ByVal OutputString As String) As Boolean

    ' Filename function
    Public Declare Function ValidateFilename Lib "PSupt1" (ByVal InputString_Renamed As String, ByVal OutputString As String, ByRef BufferSize As Integer) As Boolean

    ' GDO name function
    Public Declare Function ValidateGDOName Lib "PSupt1" (ByVal InputString_Renamed As String, ByVal OutputString As String, ByRef BufferSize As Integer) As Boolean


    ''' <summary>
    ''' The four registry functions address a value by path plus key name. Only
    ''' LoadPreferenceFromRegistry takes data ByRef, because it returns the stored value through it.
    ''' </summary>
    Public Declare Function StorePreferenceInRegistry Lib "PSupt1" (ByVal regPath As String, ByVal keyName As String, ByVal data As Object) As Integer
    Public Declare Function LoadPreferenceFromRegistry Lib "PSupt1" (ByVal regPath As String, ByVal keyName As String, ByRef data As Object) As Integer
    Public Declare Function UpdatePreferenceInRegistry Lib "PSupt1" (ByVal regPath As String, ByVal keyName As String, ByVal data As Object) As Integer
    Public Declare Function DeletePreferenceFromRegistry Lib "PSupt1" (ByVal regPath As String, ByVal keyName As String) As Integer

    Public Const GM_INSERTCD As Short = 1250
    Public Const GM_NOFILE As Short = 1247
    Public Const GM_FINDFILE As Short = 1248
    Public Const GM_REINSTALLFILE As Short = 1249

    '*** Locale Resource Options *** 
    ' These should be From PSupt1.dll

    Public Const I18N_SENSE_AND_ATTACH As Short = 1
    Public Const I18N_DEFAULT_TO_FIRST_INSTALLED As Short = 2
    Public Const I18N_USE_SPECIFIED_LOCALE As Short = 4


    '*** Windows 32-bit Help constants ***

    Public Const HELP_CONTEXT As Short = &H1S
    ''' <summary>
    ''' HH_ values are HTML Help commands and HELP_CONTEXT is the WinHelp command. The S suffix
    ''' makes each literal a Short.
    ''' </summary>
    Public Const HH_HELP_CONTEXT As Short = &HFS
    Public Const HH_DISPLAY_TOPIC As Short = &H0S

    '*** Error handling constants ***

    Public Const MAX_BUFFER As Short = 1000             '*** File pathname buffer size ***

    ''' <summary>
    ''' Fixed fallback text for a failed string-resource load.
    ''' </summary>
    Public Const GMLoadStringError As String = "An error occurred loading the specified string resource."

    '*** Global variables ***

    Public Handle As Integer
    ''' <summary>
    ''' ScaleForm stores the return value of each LoadString call here, so after it runs this holds
    ''' the result of the Y-scale load.
    ''' </summary>
    Public status As Integer

    ''' <summary>
    ''' Both variables are Integer. ScaleForm reads GMResHandle as the module from which the scale
    ''' strings are loaded.
    ''' </summary>
    Public GMResHandle, GMStatus As Integer
    ''' <summary>
    ''' Fixed length of 1000 matches MAX_BUFFER, which is passed as the size limit. The limit must
    ''' not exceed this length.
    ''' </summary>
    Public Buffer As New VB6.FixedLengthString(1000) '  ' Generic buffer for string loads
    Public GMBuffer As New VB6.FixedLengthString(1000)

    ''' <summary>
    ''' The IDS_ arguments are string-resource IDs, not scale values. Each resource is expected to
    ''' hold a percentage, for example "125" for 125%.
    ''' </summary>
    Sub ScaleForm(ByRef ThisForm As System.Windows.Forms.Form, ByRef IDS_X_SCALE As Integer, ByRef IDS_Y_SCALE As Integer)

        Dim X_Scale As Double
        Dim Y_Scale As Double
        Dim I As Short
        ' This handler covers only the resource loads and the form resize. The loop below runs
        ' under Resume Next instead.
        On Error GoTo ScaleFormError

        ' Load the X and Y scaling factors from the resource file.
        status = LoadString(GMResHandle, IDS_X_SCALE, Buffer.Value, I18UTIL.MAX_BUFFER)
        ' Val reads the leading number from the buffer text. Text with no leading number gives 0,
        ' which becomes a ratio of 0 and does not trigger the early exit.
        X_Scale = Val(Buffer.Value)
        status = LoadString(GMResHandle, IDS_Y_SCALE, Buffer.Value, I18UTIL.MAX_BUFFER)
        Y_Scale = Val(Buffer.Value)

        ' Percent to Ratio
        X_Scale = X_Scale / 100
        ' Example: "125" gives 125 / 100 = 1.25, so a control 400 pixels wide becomes about 500
        ' pixels after the twips round trip.
        Y_Scale = Y_Scale / 100

        ' Don't bother if ratios are 1
        If X_Scale = 1 And Y_Scale = 1 Then
            ' The method returns early only when both ratios are exactly 1. If only one axis is 1,
            ' the full resize still runs with that axis unchanged. The form keeps its Left and
            ' Top, which are only converted to twips and back, while its width and height are
            ' multiplied.
            Exit Sub
        End If

        ' Scale the form itself
        ThisForm.SetBounds(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(ThisForm.Left)), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(ThisForm.Top)), VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(ThisForm.Width) * X_Scale), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(ThisForm.Height) * Y_Scale))

        ' On error resume next because bad things can happen with some controls,
        ' such as the Grid.
        On Error Resume Next

        ' Size all the controls
        For I = 0 To ThisForm.Controls.Count - 1

            ' TypeName returns the runtime class name, so each case must match that name exactly,
            ' and subclasses with other names fall to Case Else.
            Select Case TypeName(ThisForm.Controls(I))
                Case "DriveListBox"
                    ' Left, top and width are scaled. Height is outside the specified bounds, so the 0
                    ' is ignored and the height stays unchanged.
                    ThisForm.Controls(I).SetBounds(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(ThisForm.Controls(I).Left) * X_Scale), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(ThisForm.Controls(I).Top) * Y_Scale), VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(ThisForm.Controls(I).Width) * X_Scale), 0, Windows.Forms.BoundsSpecified.Y Or Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Width)
                ' Same treatment as DriveListBox: position and width scale, and the height stays
                ' as it was.
                Case "ComboBox"
                    ThisForm.Controls(I).SetBounds(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(ThisForm.Controls(I).Left) * X_Scale), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(ThisForm.Controls(I).Top) * Y_Scale), VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(ThisForm.Controls(I).Width) * X_Scale), 0, Windows.Forms.BoundsSpecified.Y Or Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Width)
                ' Labels are neither moved nor resized.
                Case "Label"
                    ' dont do anything
                Case Else
                    ' All other controls
                    ThisForm.Controls(I).SetBounds(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(ThisForm.Controls(I).Left) * X_Scale), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(ThisForm.Controls(I).Top) * Y_Scale), VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(ThisForm.Controls(I).Width) * X_Scale), VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(ThisForm.Controls(I).Height) * Y_Scale))
            End Select
        Next I

        ' Keeps normal completion from falling through into the error message.
        Exit Sub

ScaleFormError:
        ' Reached only for errors raised before Resume Next takes over.
        MsgBox("Unexpected error in ScaleForm")

    End Sub

    ''' <summary>
    ''' The arguments are passed ByRef but are only read.
    ''' </summary>
    Sub SetFont(ByRef fontname As String, ByRef fontsize As Short, ByRef ThisForm As System.Windows.Forms.Form)
        Dim I As Short
        On Error GoTo SetFontError

        ' Set all the fonts in the form
        ' On error resume next because bad things can happen with some controls,
        ' such as the Grid.
        On Error Resume Next
        ' Form.Controls lists only direct children, so controls inside containers such as panels
        ' keep their fonts unless the container passes its font on.
        For I = 0 To ThisForm.Controls.Count - 1
            ' The name is changed first, and the size change then reads the already-renamed font,
            ' so both changes end up on the control. Under Resume Next, a control that rejects
            ' either assignment is skipped and the loop continues.
            ThisForm.Controls(I).Font = VB6.FontChangeName(ThisForm.Controls(I).Font, fontname)
            ThisForm.Controls(I).Font = VB6.FontChangeSize(ThisForm.Controls(I).Font, fontsize)
        Next I

        Exit Sub

SetFontError:
        MsgBox("Unexpected error in SetFont")

    End Sub

End Module
