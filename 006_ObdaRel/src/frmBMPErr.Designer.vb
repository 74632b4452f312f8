Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing
Imports System.Windows.Forms
Partial Friend Class frmBMPErr
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBMPErr))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        ToolTip1.Active = True
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.txtBMPErrName = New System.Windows.Forms.TextBox
        Me.filBMPErrFileList = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Choose Resource Filename"
        Me.ClientSize = New System.Drawing.Size(376, 224)
        Me.Location = New System.Drawing.Point(73, 625)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.ControlBox = True
        Me.Enabled = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmBMPErr"
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.Size = New System.Drawing.Size(65, 25)
        Me.cmdCancel.Location = New System.Drawing.Point(296, 72)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.CausesValidation = True
        Me.cmdCancel.Enabled = True
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.TabStop = True
        Me.cmdCancel.Name = "cmdCancel"
        Me.txtBMPErrName.AutoSize = False
        Me.txtBMPErrName.Size = New System.Drawing.Size(265, 25)
        Me.txtBMPErrName.Location = New System.Drawing.Point(16, 32)
        Me.txtBMPErrName.TabIndex = 1
        Me.txtBMPErrName.Text = "Text1"
        Me.txtBMPErrName.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBMPErrName.AcceptsReturn = True
        Me.txtBMPErrName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtBMPErrName.BackColor = System.Drawing.SystemColors.Window
        Me.txtBMPErrName.CausesValidation = True
        Me.txtBMPErrName.Enabled = True
        Me.txtBMPErrName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBMPErrName.HideSelection = True
        Me.txtBMPErrName.ReadOnly = False
        Me.txtBMPErrName.MaxLength = 0
        Me.txtBMPErrName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBMPErrName.Multiline = False
        Me.txtBMPErrName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBMPErrName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtBMPErrName.TabStop = True
        Me.txtBMPErrName.Visible = True
        Me.txtBMPErrName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtBMPErrName.Name = "txtBMPErrName"
        Me.filBMPErrFileList.Size = New System.Drawing.Size(265, 110)
        Me.filBMPErrFileList.Location = New System.Drawing.Point(16, 88)
        Me.filBMPErrFileList.TabIndex = 3
        Me.filBMPErrFileList.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.filBMPErrFileList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.filBMPErrFileList.Archive = True
        Me.filBMPErrFileList.BackColor = System.Drawing.SystemColors.Window
        Me.filBMPErrFileList.CausesValidation = True
        Me.filBMPErrFileList.Enabled = True
        Me.filBMPErrFileList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.filBMPErrFileList.Hidden = False
        Me.filBMPErrFileList.Cursor = System.Windows.Forms.Cursors.Default
        Me.filBMPErrFileList.SelectionMode = System.Windows.Forms.SelectionMode.One
        Me.filBMPErrFileList.Normal = True
        Me.filBMPErrFileList.Pattern = "*.*"
        Me.filBMPErrFileList.ReadOnly = True
        Me.filBMPErrFileList.System = False
        Me.filBMPErrFileList.TabStop = True
        Me.filBMPErrFileList.TopIndex = 0
        Me.filBMPErrFileList.Visible = True
        Me.filBMPErrFileList.Name = "filBMPErrFileList"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOK.Text = "OK"
        Me.AcceptButton = Me.cmdOK
        Me.cmdOK.Size = New System.Drawing.Size(65, 25)
        Me.cmdOK.Location = New System.Drawing.Point(296, 32)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.CausesValidation = True
        Me.cmdOK.Enabled = True
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.TabStop = True
        Me.cmdOK.Name = "cmdOK"
        Me.Label2.Text = "&Files:"
        Me.Label2.Size = New System.Drawing.Size(257, 17)
        Me.Label2.Location = New System.Drawing.Point(16, 72)
        Me.Label2.TabIndex = 2
        Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Enabled = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.UseMnemonic = True
        Me.Label2.Visible = True
        Me.Label2.AutoSize = False
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2.Name = "Label2"
        Me.Label1.Text = "&Resource Filename:"
        Me.Label1.Size = New System.Drawing.Size(257, 17)
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        Me.Controls.Add(cmdCancel)
        Me.Controls.Add(txtBMPErrName)
        Me.Controls.Add(filBMPErrFileList)
        Me.Controls.Add(cmdOK)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
    End Sub
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents txtBMPErrName As System.Windows.Forms.TextBox
    Public WithEvents filBMPErrFileList As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
#End Region
End Class
