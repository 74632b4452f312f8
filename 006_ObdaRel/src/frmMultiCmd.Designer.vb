Partial Class frmMultiCmd
#Region "Windows Form Designer generated code "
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
	'Form overrides dispose to clean up the component list.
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
	Public WithEvents txtMultiCmd As System.Windows.Forms.TextBox
	Public WithEvents lstMultiCmd As System.Windows.Forms.ListBox
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMultiCmd))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.ToolTip1.Active = True
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.txtMultiCmd = New System.Windows.Forms.TextBox
        Me.lstMultiCmd = New System.Windows.Forms.ListBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "Choose Command Name"
        Me.ClientSize = New System.Drawing.Size(282, 265)
        Me.Location = New System.Drawing.Point(76, 101)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ControlBox = True
        Me.Enabled = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmMultiCmd"
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
        Me.cmdCancel.Location = New System.Drawing.Point(200, 232)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.CausesValidation = True
        Me.cmdCancel.Enabled = True
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.TabStop = True
        Me.cmdCancel.Name = "cmdCancel"
        Me.txtMultiCmd.AutoSize = False
        Me.txtMultiCmd.Size = New System.Drawing.Size(265, 19)
        Me.txtMultiCmd.Location = New System.Drawing.Point(8, 80)
        Me.txtMultiCmd.ReadOnly = True
        Me.txtMultiCmd.TabIndex = 3
        Me.txtMultiCmd.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMultiCmd.AcceptsReturn = True
        Me.txtMultiCmd.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtMultiCmd.BackColor = System.Drawing.SystemColors.Window
        Me.txtMultiCmd.CausesValidation = True
        Me.txtMultiCmd.Enabled = True
        Me.txtMultiCmd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMultiCmd.HideSelection = True
        Me.txtMultiCmd.MaxLength = 0
        Me.txtMultiCmd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMultiCmd.MultiLine = False
        Me.txtMultiCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMultiCmd.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtMultiCmd.TabStop = True
        Me.txtMultiCmd.Visible = True
        Me.txtMultiCmd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtMultiCmd.Name = "txtMultiCmd"
        Me.lstMultiCmd.Size = New System.Drawing.Size(265, 98)
        Me.lstMultiCmd.Location = New System.Drawing.Point(8, 128)
        Me.lstMultiCmd.TabIndex = 2
        Me.lstMultiCmd.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMultiCmd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lstMultiCmd.BackColor = System.Drawing.SystemColors.Window
        Me.lstMultiCmd.CausesValidation = True
        Me.lstMultiCmd.Enabled = True
        Me.lstMultiCmd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstMultiCmd.IntegralHeight = True
        Me.lstMultiCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstMultiCmd.SelectionMode = System.Windows.Forms.SelectionMode.One
        Me.lstMultiCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstMultiCmd.Sorted = False
        Me.lstMultiCmd.TabStop = True
        Me.lstMultiCmd.Visible = True
        Me.lstMultiCmd.MultiColumn = False
        Me.lstMultiCmd.Name = "lstMultiCmd"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOK.Text = "OK"
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.Location = New System.Drawing.Point(120, 232)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.CausesValidation = True
        Me.cmdOK.Enabled = True
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.TabStop = True
        Me.cmdOK.Name = "cmdOK"
        Me.Label3.Text = "Command to process:"
        Me.Label3.Size = New System.Drawing.Size(265, 17)
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.TabIndex = 6
        Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Enabled = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.UseMnemonic = True
        Me.Label3.Visible = True
        Me.Label3.AutoSize = False
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3.Name = "Label3"
        Me.Label2.Text = "Commands found in registry:"
        Me.Label2.Size = New System.Drawing.Size(249, 17)
        Me.Label2.Location = New System.Drawing.Point(8, 112)
        Me.Label2.TabIndex = 5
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
        Me.Label1.Text = "Multiple instances of this command have been found in the registry.  Please choo" & _
        "se the command you wish to add to the GeoMedia command set."
        Me.Label1.Size = New System.Drawing.Size(265, 49)
        Me.Label1.Location = New System.Drawing.Point(8, 8)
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
        Me.Controls.Add(txtMultiCmd)
        Me.Controls.Add(lstMultiCmd)
        Me.Controls.Add(cmdOK)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
    End Sub
#End Region 
End Class
