Option Strict Off
Option Explicit On
Partial Friend Class frmCmdWizard
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents fraIntro As System.Windows.Forms.GroupBox
	Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Friend WithEvents cboappname As System.Windows.Forms.ComboBox
	Friend WithEvents Label29 As System.Windows.Forms.Label
	Friend WithEvents Label30 As System.Windows.Forms.Label
	Friend WithEvents Label33 As System.Windows.Forms.Label
	Friend WithEvents dlgCommon As System.Windows.Forms.OpenFileDialog
#End Region
End Class
