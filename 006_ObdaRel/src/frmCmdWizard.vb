' Declares the fields of a Windows Forms dialog: a shared default instance and its initialization
' flag, references to manager objects and other forms, an enabling-conditions counter, and private
' bookkeeping values.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmCmdWizard
	Inherits System.Windows.Forms.Form
	
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Private Shared m_vb6FormDefInstance As frmCmdWizard
	Private Shared m_InitializingDefInstance As Boolean
	
	Dim mctlActivePicture As System.Windows.Forms.Control
	Dim mfrmCommandWizard As frmCmdWizard
	Dim mobjGenMgr As GeneralMgrClass
	Dim mobjFormMgr As FormMgrClass
	Dim mobjBitmapMgr As BitMapMgrClass
	Dim mobjClassMgr As ClassMgrClass
	Dim mobjModuleMgr As ModuleMgrClass
	Dim mfrmBMPError As System.Windows.Forms.Form
	Dim mfrmMulticmd As System.Windows.Forms.Form
	''' <summary>
	''' Typed as Object, so member calls on it bind at run time, which Option Strict Off permits.
	''' </summary>
	Dim mobjVBInst As Object
	''' <summary>
	''' Short is 16-bit, so the count tops out at 32767.
	''' </summary>
	Public intEnablingConditionsCount As Short
	Private m_CurDir As String
	Private m_FirstTime As Boolean
	Private cboindex As Integer
	
End Class
