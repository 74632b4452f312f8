' Picker dialog: choosing a list entry copies its text into the text box, OK is enabled only while
' that box holds text, and both Cancel and closing empty the box, so a later read of it finds
' nothing.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmMultiCmd
	Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmMultiCmd
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmMultiCmd
		Get
			' Builds a new shared form when none exists or the last one was disposed, so a closed
			' form is never handed out again.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmMultiCmd()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmMultiCmd)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' Clearing before hiding is what sets Cancel apart from OK, which hides with the text left
        ' in place.
        txtMultiCmd.Text = ""
        Me.Hide()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.Hide()
    End Sub

    Private Sub frmMultiCmd_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' OK stays disabled until the TextChanged handler sees non-empty text.
        cmdOK.Enabled = False
    End Sub


    Private Sub frmMultiCmd_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed

        ' Closing empties the box in the same way as Cancel.
        txtMultiCmd.Text = ""

    End Sub

    Private Sub lstMultiCmd_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstMultiCmd.SelectedIndexChanged
        ' Filling the box here enables OK through the TextChanged handler.
        txtMultiCmd.Text = VB6.GetItemString(lstMultiCmd, lstMultiCmd.SelectedIndex)
    End Sub

    Private Sub txtMultiCmd_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMultiCmd.TextChanged
        If txtMultiCmd.Text <> "" Then
            cmdOK.Enabled = True
        Else
            cmdOK.Enabled = False
        End If
    End Sub

End Class
