' Prompts for a file name against the directory shown in the file list box, refuses a name that
' already exists there, and otherwise keeps the name without any .RES or .RC extension for callers
' to read through RCFile. Confirm and Cancel hide the form instead of closing it, so one shared
' instance from DefInstance can be shown again and still be read. An empty RCFile means Cancel was
' pressed.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmBMPErr
    Inherits System.Windows.Forms.Form

    Private Shared m_vb6FormDefInstance As frmBMPErr
    Private Shared m_InitializingDefInstance As Boolean
    Private mszRCFile As String

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As frmBMPErr
        Get
            ' Creates a new instance if none exists or the old one was disposed; the flag lets the
            ' constructor record itself as the default instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmBMPErr()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmBMPErr)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public ReadOnly Property RCFile() As String
        Get
            RCFile = mszRCFile
        End Get
    End Property

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim lLoc, lRCLoc, lResLoc As Short

        ' An existing file name keeps the dialog open with a warning.
        If cwMain.DoesFileExist(cwMain.AppendSlash((filBMPErrFileList.Path)) & txtBMPErrName.Text, Nothing) Then
            lLoc = MsgBox(LoadResString(118) & gszNLCR & LoadResString(119), MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "GeoMedia Command Wizard")
        Else
            ' The first match anywhere in the name is used, not only a suffix: "Icons.res" gives
            ' 6, and Left(…, 5) yields "Icons".
            lResLoc = InStr(UCase(txtBMPErrName.Text), ".RES")
            lRCLoc = InStr(UCase(txtBMPErrName.Text), ".RC")
            If lResLoc > 0 Then
                mszRCFile = Strings.Left(txtBMPErrName.Text, lResLoc - 1)
            ElseIf lRCLoc > 0 Then
                mszRCFile = Strings.Left(txtBMPErrName.Text, lRCLoc - 1)
            Else
                mszRCFile = txtBMPErrName.Text
            End If
            ' Hiding rather than closing keeps mszRCFile readable after the dialog returns.
            txtBMPErrName.Text = ""
            Me.Hide()
        End If

    End Sub
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        mszRCFile = ""
        txtBMPErrName.Text = ""
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Each load clears any earlier result and centers the dialog on its parent.
    ''' </summary>
    Private Sub frmBMPErr_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        mszRCFile = ""
        txtBMPErrName.Text = ""
        Me.StartPosition = FormStartPosition.CenterParent

    End Sub
    Private Sub frmBMPErr_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed

    End Sub

End Class
