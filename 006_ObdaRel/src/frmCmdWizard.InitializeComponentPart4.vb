Partial Friend Class frmCmdWizard
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Frame2.TabIndex = 38
        Frame2.TabStop = False
        Frame2.Text = "Form Position"
        OptAsDesigned.BackColor = System.Drawing.SystemColors.Control
        OptAsDesigned.Cursor = System.Windows.Forms.Cursors.Default
        OptAsDesigned.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        OptAsDesigned.ForeColor = System.Drawing.SystemColors.ControlText
        OptAsDesigned.Location = New System.Drawing.Point(16, 96)
        OptAsDesigned.Name = "OptAsDesigned"
        OptAsDesigned.RightToLeft = System.Windows.Forms.RightToLeft.No
        OptAsDesigned.Size = New System.Drawing.Size(321, 17)
        OptAsDesigned.TabIndex = 42
        OptAsDesigned.TabStop = True
        OptAsDesigned.Text = "Form is displayed in the position in which it was &designed"
        OptAsDesigned.UseVisualStyleBackColor = False
        OptScreenCentered.BackColor = System.Drawing.SystemColors.Control
        OptScreenCentered.Cursor = System.Windows.Forms.Cursors.Default
        OptScreenCentered.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        OptScreenCentered.ForeColor = System.Drawing.SystemColors.ControlText
        OptScreenCentered.Location = New System.Drawing.Point(16, 72)
        OptScreenCentered.Name = "OptScreenCentered"
        OptScreenCentered.RightToLeft = System.Windows.Forms.RightToLeft.No
        OptScreenCentered.Size = New System.Drawing.Size(321, 17)
        OptScreenCentered.TabIndex = 41
        OptScreenCentered.TabStop = True
        OptScreenCentered.Text = "Form is centered in the &screen"
        OptScreenCentered.UseVisualStyleBackColor = False
        OptAppCentered.BackColor = System.Drawing.SystemColors.Control
        OptAppCentered.Cursor = System.Windows.Forms.Cursors.Default
        OptAppCentered.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        OptAppCentered.ForeColor = System.Drawing.SystemColors.ControlText
        OptAppCentered.Location = New System.Drawing.Point(16, 48)
        OptAppCentered.Name = "OptAppCentered"
        OptAppCentered.RightToLeft = System.Windows.Forms.RightToLeft.No
        OptAppCentered.Size = New System.Drawing.Size(321, 17)
        OptAppCentered.TabIndex = 40
        OptAppCentered.TabStop = True
        OptAppCentered.Text = "Form is &centered in the application window"
        OptAppCentered.UseVisualStyleBackColor = False
        OptNeverShown.BackColor = System.Drawing.SystemColors.Control
        OptNeverShown.Cursor = System.Windows.Forms.Cursors.Default
        OptNeverShown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        OptNeverShown.ForeColor = System.Drawing.SystemColors.ControlText
        OptNeverShown.Location = New System.Drawing.Point(16, 24)
        OptNeverShown.Name = "OptNeverShown"
        OptNeverShown.RightToLeft = System.Windows.Forms.RightToLeft.No
        OptNeverShown.Size = New System.Drawing.Size(296, 17)
        OptNeverShown.TabIndex = 39
        OptNeverShown.TabStop = True
        OptNeverShown.Text = "Form is never sho&wn to user ( needed to host OCX's)"
        OptNeverShown.UseVisualStyleBackColor = False
        txtFormName.AcceptsReturn = True
        txtFormName.BackColor = System.Drawing.SystemColors.Window
        txtFormName.Cursor = System.Windows.Forms.Cursors.IBeam
        txtFormName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtFormName.ForeColor = System.Drawing.SystemColors.WindowText
        txtFormName.Location = New System.Drawing.Point(200, 152)
        txtFormName.MaxLength = 0
        txtFormName.Name = "txtFormName"
        txtFormName.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtFormName.Size = New System.Drawing.Size(345, 19)
        txtFormName.TabIndex = 37
        cmdFrmNameCancel.BackColor = System.Drawing.SystemColors.Control
        cmdFrmNameCancel.Cursor = System.Windows.Forms.Cursors.Default
        cmdFrmNameCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdFrmNameCancel.ForeColor = System.Drawing.SystemColors.ControlText
        cmdFrmNameCancel.Location = New System.Drawing.Point(264, 328)
        cmdFrmNameCancel.Name = "cmdFrmNameCancel"
        cmdFrmNameCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdFrmNameCancel.Size = New System.Drawing.Size(65, 25)
        cmdFrmNameCancel.TabIndex = 44
        cmdFrmNameCancel.Text = "Cancel"
        cmdFrmNameCancel.UseVisualStyleBackColor = False
        cmdFrmNameBack.BackColor = System.Drawing.SystemColors.Control
        cmdFrmNameBack.Cursor = System.Windows.Forms.Cursors.Default
        cmdFrmNameBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdFrmNameBack.ForeColor = System.Drawing.SystemColors.ControlText
        cmdFrmNameBack.Location = New System.Drawing.Point(352, 328)
        cmdFrmNameBack.Name = "cmdFrmNameBack"
        cmdFrmNameBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdFrmNameBack.Size = New System.Drawing.Size(65, 25)
        cmdFrmNameBack.TabIndex = 45
        cmdFrmNameBack.Text = "< &Back"
        cmdFrmNameBack.UseVisualStyleBackColor = False
        cmdFrmNameNext.BackColor = System.Drawing.SystemColors.Control
        cmdFrmNameNext.Cursor = System.Windows.Forms.Cursors.Default
        cmdFrmNameNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdFrmNameNext.ForeColor = System.Drawing.SystemColors.ControlText
        cmdFrmNameNext.Location = New System.Drawing.Point(416, 328)
        cmdFrmNameNext.Name = "cmdFrmNameNext"
        cmdFrmNameNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdFrmNameNext.Size = New System.Drawing.Size(65, 25)
        cmdFrmNameNext.TabIndex = 46
        cmdFrmNameNext.Text = "&Next >"
        cmdFrmNameNext.UseVisualStyleBackColor = False
        Command14.BackColor = System.Drawing.SystemColors.Control
        Command14.Cursor = System.Windows.Forms.Cursors.Default
        Command14.Enabled = False
        Command14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Command14.ForeColor = System.Drawing.SystemColors.ControlText
        Command14.Location = New System.Drawing.Point(480, 328)
        Command14.Name = "Command14"
        Command14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Command14.Size = New System.Drawing.Size(65, 25)
        Command14.TabIndex = 47
        Command14.Text = "&Finish"
        Command14.UseVisualStyleBackColor = False
        cmdFrmNameHelp.BackColor = System.Drawing.SystemColors.Control
        cmdFrmNameHelp.Cursor = System.Windows.Forms.Cursors.Default
        cmdFrmNameHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdFrmNameHelp.ForeColor = System.Drawing.SystemColors.ControlText
        cmdFrmNameHelp.Location = New System.Drawing.Point(200, 328)
        cmdFrmNameHelp.Name = "cmdFrmNameHelp"
        cmdFrmNameHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdFrmNameHelp.Size = New System.Drawing.Size(65, 25)
        cmdFrmNameHelp.TabIndex = 43
        cmdFrmNameHelp.Text = "&Help"
        cmdFrmNameHelp.UseVisualStyleBackColor = False
        cmdFrmNameHelp.Visible = False
        Label27.BackColor = System.Drawing.SystemColors.Control
        Label27.Cursor = System.Windows.Forms.Cursors.Default
        Label27.Font = New System.Drawing.Font("Times New Roman", 18!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Label27.Location = New System.Drawing.Point(200, 16)
        Label27.Name = "Label27"
        Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label27.Size = New System.Drawing.Size(329, 25)
        Label27.TabIndex = 33
        Label27.Text = "Choose Form Name"
        Label14.BackColor = System.Drawing.SystemColors.Control
        Label14.Cursor = System.Windows.Forms.Cursors.Default
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Label14.Location = New System.Drawing.Point(200, 136)
        Label14.Name = "Label14"
        Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label14.Size = New System.Drawing.Size(129, 17)
        Label14.TabIndex = 36
        Label14.Text = "Form Na&me:"
        Label13.BackColor = System.Drawing.SystemColors.Control
        Label13.Cursor = System.Windows.Forms.Cursors.Default
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Label13.Location = New System.Drawing.Point(200, 64)
        Label13.Name = "Label13"
        Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label13.Size = New System.Drawing.Size(345, 41)
        Label13.TabIndex = 34
        Label13.Text = "A command might require a form to gather information from the user before comple"& _
            "ting execution.  Specify the name of this form and how the form should be posit"& _
            "ioned when displayed to the user."
        fraCmdName.BackColor = System.Drawing.SystemColors.Control
        fraCmdName.Controls.Add(cboCmdName)
        fraCmdName.Controls.Add(txtCmdDescription)
        fraCmdName.Controls.Add(txtCmdToolTip)
        fraCmdName.Controls.Add(picCmdName)
        fraCmdName.Controls.Add(txtCmdName)
        fraCmdName.Controls.Add(cmdCmdNameHelp)
        fraCmdName.Controls.Add(cmdCmdNameFinish)
        fraCmdName.Controls.Add(cmdCmdNameNext)
        fraCmdName.Controls.Add(cmdCmdNameBack)
        fraCmdName.Controls.Add(cmdCmdNameCancel)
        fraCmdName.Controls.Add(Label9)
        fraCmdName.Controls.Add(Label45)
        fraCmdName.Controls.Add(Label8)
        fraCmdName.Controls.Add(Label7)
        fraCmdName.Controls.Add(Label6)
        fraCmdName.Controls.Add(Label28)
        fraCmdName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        fraCmdName.ForeColor = System.Drawing.SystemColors.ControlText
        fraCmdName.Location = New System.Drawing.Point(8, 56)
        fraCmdName.Name = "fraCmdName"
        fraCmdName.RightToLeft = System.Windows.Forms.RightToLeft.No
        fraCmdName.Size = New System.Drawing.Size(553, 361)
        fraCmdName.TabIndex = 148
        fraCmdName.TabStop = False
        fraCmdName.Visible = False
        cboCmdName.BackColor = System.Drawing.SystemColors.Window
        cboCmdName.Cursor = System.Windows.Forms.Cursors.Default
        cboCmdName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboCmdName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboCmdName.ForeColor = System.Drawing.SystemColors.WindowText
        cboCmdName.Location = New System.Drawing.Point(192, 144)
        cboCmdName.Name = "cboCmdName"
        cboCmdName.RightToLeft = System.Windows.Forms.RightToLeft.No
        cboCmdName.Size = New System.Drawing.Size(345, 21)
        cboCmdName.TabIndex = 22
        txtCmdDescription.AcceptsReturn = True
        txtCmdDescription.BackColor = System.Drawing.SystemColors.Window
        txtCmdDescription.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCmdDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCmdDescription.ForeColor = System.Drawing.SystemColors.WindowText
        txtCmdDescription.Location = New System.Drawing.Point(200, 192)
        txtCmdDescription.MaxLength = 0
        txtCmdDescription.Name = "txtCmdDescription"
        txtCmdDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCmdDescription.Size = New System.Drawing.Size(345, 19)
        txtCmdDescription.TabIndex = 25
        txtCmdToolTip.AcceptsReturn = True
        txtCmdToolTip.BackColor = System.Drawing.SystemColors.Window
        txtCmdToolTip.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCmdToolTip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCmdToolTip.ForeColor = System.Drawing.SystemColors.WindowText
        txtCmdToolTip.Location = New System.Drawing.Point(200, 248)
        txtCmdToolTip.MaxLength = 0
        txtCmdToolTip.Name = "txtCmdToolTip"
        txtCmdToolTip.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCmdToolTip.Size = New System.Drawing.Size(345, 19)
        txtCmdToolTip.TabIndex = 27
        picCmdName.BackColor = System.Drawing.SystemColors.Control
        picCmdName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        picCmdName.Cursor = System.Windows.Forms.Cursors.Default
        picCmdName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        picCmdName.ForeColor = System.Drawing.SystemColors.ControlText
        picCmdName.Location = New System.Drawing.Point(8, 16)
        picCmdName.Name = "picCmdName"
        picCmdName.RightToLeft = System.Windows.Forms.RightToLeft.No
        picCmdName.Size = New System.Drawing.Size(177, 336)
        picCmdName.TabIndex = 178
        picCmdName.TabStop = False
        txtCmdName.AcceptsReturn = True
        txtCmdName.BackColor = System.Drawing.SystemColors.Window
        txtCmdName.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCmdName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCmdName.ForeColor = System.Drawing.SystemColors.WindowText
        txtCmdName.Location = New System.Drawing.Point(200, 136)
        txtCmdName.MaxLength = 0
        txtCmdName.Name = "txtCmdName"
        txtCmdName.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCmdName.Size = New System.Drawing.Size(345, 19)
        txtCmdName.TabIndex = 23
        cmdCmdNameHelp.BackColor = System.Drawing.SystemColors.Control
        cmdCmdNameHelp.Cursor = System.Windows.Forms.Cursors.Default
        cmdCmdNameHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCmdNameHelp.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCmdNameHelp.Location = New System.Drawing.Point(200, 328)
        cmdCmdNameHelp.Name = "cmdCmdNameHelp"
        cmdCmdNameHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCmdNameHelp.Size = New System.Drawing.Size(65, 25)
        cmdCmdNameHelp.TabIndex = 28
        cmdCmdNameHelp.Text = "&Help"
        cmdCmdNameHelp.UseVisualStyleBackColor = False
        cmdCmdNameHelp.Visible = False
        cmdCmdNameFinish.BackColor = System.Drawing.SystemColors.Control
        cmdCmdNameFinish.Cursor = System.Windows.Forms.Cursors.Default
        cmdCmdNameFinish.Enabled = False
        cmdCmdNameFinish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCmdNameFinish.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCmdNameFinish.Location = New System.Drawing.Point(480, 328)
        cmdCmdNameFinish.Name = "cmdCmdNameFinish"
        cmdCmdNameFinish.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCmdNameFinish.Size = New System.Drawing.Size(65, 25)
        cmdCmdNameFinish.TabIndex = 32
        cmdCmdNameFinish.Text = "&Finish"
        cmdCmdNameFinish.UseVisualStyleBackColor = False
        cmdCmdNameNext.BackColor = System.Drawing.SystemColors.Control
        cmdCmdNameNext.Cursor = System.Windows.Forms.Cursors.Default
        cmdCmdNameNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCmdNameNext.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCmdNameNext.Location = New System.Drawing.Point(416, 328)
        cmdCmdNameNext.Name = "cmdCmdNameNext"
        cmdCmdNameNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCmdNameNext.Size = New System.Drawing.Size(65, 25)
        cmdCmdNameNext.TabIndex = 31
        cmdCmdNameNext.Text = "&Next >"
        cmdCmdNameNext.UseVisualStyleBackColor = False
        cmdCmdNameBack.BackColor = System.Drawing.SystemColors.Control
        cmdCmdNameBack.Cursor = System.Windows.Forms.Cursors.Default
        cmdCmdNameBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCmdNameBack.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCmdNameBack.Location = New System.Drawing.Point(352, 328)
        cmdCmdNameBack.Name = "cmdCmdNameBack"
        cmdCmdNameBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCmdNameBack.Size = New System.Drawing.Size(65, 25)
        cmdCmdNameBack.TabIndex = 30
        cmdCmdNameBack.Text = "< &Back"
        cmdCmdNameBack.UseVisualStyleBackColor = False
        cmdCmdNameCancel.BackColor = System.Drawing.SystemColors.Control
        cmdCmdNameCancel.Cursor = System.Windows.Forms.Cursors.Default
        cmdCmdNameCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCmdNameCancel.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCmdNameCancel.Location = New System.Drawing.Point(264, 328)
        cmdCmdNameCancel.Name = "cmdCmdNameCancel"
        cmdCmdNameCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCmdNameCancel.Size = New System.Drawing.Size(65, 25)
        cmdCmdNameCancel.TabIndex = 29
        cmdCmdNameCancel.Text = "Cancel"
        cmdCmdNameCancel.UseVisualStyleBackColor = False
        Label9.BackColor = System.Drawing.SystemColors.Control
        Label9.Cursor = System.Windows.Forms.Cursors.Default
        Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Label9.Location = New System.Drawing.Point(200, 176)
        Label9.Name = "Label9"
        Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label9.Size = New System.Drawing.Size(345, 17)
        Label9.TabIndex = 24
        Label9.Text = "Command &Description:  (Status Message)"
        Label45.BackColor = System.Drawing.SystemColors.Control
        Label45.Cursor = System.Windows.Forms.Cursors.Default
        Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Label45.Location = New System.Drawing.Point(200, 232)
        Label45.Name = "Label45"
        Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label45.Size = New System.Drawing.Size(145, 17)
        Label45.TabIndex = 26
        Label45.Text = "Command &Tool Tip:"
        Label8.BackColor = System.Drawing.SystemColors.Control
        Label8.Cursor = System.Windows.Forms.Cursors.Default
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Label8.Location = New System.Drawing.Point(200, 120)
        Label8.Name = "Label8"
        Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label8.Size = New System.Drawing.Size(129, 17)
        Label8.TabIndex = 21
        Label8.Text = "Co&mmand Name:"
        Label7.BackColor = System.Drawing.SystemColors.Control
        Label7.Cursor = System.Windows.Forms.Cursors.Default
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Label7.Location = New System.Drawing.Point(200, 88)
        Label7.Name = "Label7"
        Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label7.Size = New System.Drawing.Size(329, 33)
        Label7.TabIndex = 20
        Label7.Text = "Please enter the command name, description and tool tip strings now."
        Label6.BackColor = System.Drawing.SystemColors.Control
        Label6.Cursor = System.Windows.Forms.Cursors.Default
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Label6.Location = New System.Drawing.Point(200, 64)
        Label6.Name = "Label6"
        Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label6.Size = New System.Drawing.Size(345, 25)
        Label6.TabIndex = 19
        Label6.Text = "Commands have a name, a description, and a tool tip."
        Label28.BackColor = System.Drawing.SystemColors.Control
        Label28.Cursor = System.Windows.Forms.Cursors.Default
        Label28.Font = New System.Drawing.Font("Times New Roman", 18!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Label28.Location = New System.Drawing.Point(200, 16)
        Label28.Name = "Label28"
        Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label28.Size = New System.Drawing.Size(329, 25)
        Label28.TabIndex = 18
        Label28.Text = "Choose Command Name"
        fraIntro.BackColor = System.Drawing.SystemColors.Control
        fraIntro.Controls.Add(picIntro)
        fraIntro.Controls.Add(cboappname)
        fraIntro.Controls.Add(Text4)
        fraIntro.Controls.Add(Text3)
        fraIntro.Controls.Add(optEditCommand)
        fraIntro.Controls.Add(optDeleteCommand)
        fraIntro.Controls.Add(optAddCommand)
        fraIntro.Controls.Add(optCreateProject)
        fraIntro.Controls.Add(cmdIntroHelp)
        fraIntro.Controls.Add(Command4)
        fraIntro.Controls.Add(cmdIntroNext)
        fraIntro.Controls.Add(Command2)
        fraIntro.Controls.Add(cmdIntroCancel)
        fraIntro.Controls.Add(Label26)
        fraIntro.Controls.Add(Label25)
        fraIntro.Controls.Add(Label32)
        fraIntro.Controls.Add(Label20)
        fraIntro.Controls.Add(Label1)
        fraIntro.Controls.Add(fraProjectType)
        fraIntro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        fraIntro.ForeColor = System.Drawing.SystemColors.ControlText
        fraIntro.Location = New System.Drawing.Point(8, 8)
        fraIntro.Name = "fraIntro"
        fraIntro.RightToLeft = System.Windows.Forms.RightToLeft.No
        fraIntro.Size = New System.Drawing.Size(553, 361)
        fraIntro.TabIndex = 0
        fraIntro.TabStop = False
        fraIntro.Visible = False
        picIntro.BackColor = System.Drawing.SystemColors.Control
        picIntro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        picIntro.Cursor = System.Windows.Forms.Cursors.Default
        picIntro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        picIntro.ForeColor = System.Drawing.SystemColors.ControlText
        picIntro.Location = New System.Drawing.Point(8, 16)
        picIntro.Name = "picIntro"
        picIntro.RightToLeft = System.Windows.Forms.RightToLeft.No
        picIntro.Size = New System.Drawing.Size(177, 336)
        picIntro.TabIndex = 179
        picIntro.TabStop = False
        cboappname.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboappname.Location = New System.Drawing.Point(376, 112)
        cboappname.Name = "cboappname"
        cboappname.Size = New System.Drawing.Size(161, 21)
        cboappname.TabIndex = 5
        Text4.AcceptsReturn = True
        Text4.BackColor = System.Drawing.SystemColors.Window
        Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Text4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Text4.ForeColor = System.Drawing.SystemColors.WindowText
        Text4.Location = New System.Drawing.Point(200, 112)
        Text4.MaxLength = 0
        Text4.Name = "Text4"
        Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Text4.Size = New System.Drawing.Size(161, 19)
        Text4.TabIndex = 3
        Text3.AcceptsReturn = True
        Text3.BackColor = System.Drawing.SystemColors.Window
        Text3.Cursor = System.Windows.Forms.Cursors.IBeam
        Text3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Text3.ForeColor = System.Drawing.SystemColors.WindowText
        Text3.Location = New System.Drawing.Point(376, 112)
        Text3.MaxLength = 0
        Text3.Name = "Text3"
        Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Text3.Size = New System.Drawing.Size(161, 19)
        Text3.TabIndex = 2
        Text3.Visible = False
        optEditCommand.BackColor = System.Drawing.SystemColors.Control
        optEditCommand.Cursor = System.Windows.Forms.Cursors.Default
        optEditCommand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optEditCommand.ForeColor = System.Drawing.SystemColors.ControlText
        optEditCommand.Location = New System.Drawing.Point(200, 263)
        optEditCommand.Name = "optEditCommand"
        optEditCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        optEditCommand.Size = New System.Drawing.Size(337, 17)
        optEditCommand.TabIndex = 11
        optEditCommand.TabStop = True
        optEditCommand.Text = "&Edit command set information"
        optEditCommand.UseVisualStyleBackColor = False
        optDeleteCommand.BackColor = System.Drawing.SystemColors.Control
        optDeleteCommand.Cursor = System.Windows.Forms.Cursors.Default
        optDeleteCommand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optDeleteCommand.ForeColor = System.Drawing.SystemColors.ControlText
        optDeleteCommand.Location = New System.Drawing.Point(200, 287)
        optDeleteCommand.Name = "optDeleteCommand"
        optDeleteCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        optDeleteCommand.Size = New System.Drawing.Size(337, 17)
        optDeleteCommand.TabIndex = 12
        optDeleteCommand.TabStop = True
        optDeleteCommand.Text = "&Delete command set information"
        optDeleteCommand.UseVisualStyleBackColor = False
        optAddCommand.BackColor = System.Drawing.SystemColors.Control
        optAddCommand.Cursor = System.Windows.Forms.Cursors.Default
        optAddCommand.Enabled = False
        optAddCommand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optAddCommand.ForeColor = System.Drawing.SystemColors.ControlText
        optAddCommand.Location = New System.Drawing.Point(200, 272)
        optAddCommand.Name = "optAddCommand"
        optAddCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        optAddCommand.Size = New System.Drawing.Size(313, 17)
        optAddCommand.TabIndex = 216
        optAddCommand.TabStop = True
        optAddCommand.Text = "Add GeoMedia command set information."
        optAddCommand.UseVisualStyleBackColor = False
        optAddCommand.Visible = False
        optCreateProject.BackColor = System.Drawing.SystemColors.Control
        optCreateProject.Checked = True
        optCreateProject.Cursor = System.Windows.Forms.Cursors.Default
        optCreateProject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCreateProject.ForeColor = System.Drawing.SystemColors.ControlText
        optCreateProject.Location = New System.Drawing.Point(200, 239)
        optCreateProject.Name = "optCreateProject"
        optCreateProject.RightToLeft = System.Windows.Forms.RightToLeft.No
        optCreateProject.Size = New System.Drawing.Size(337, 17)
        optCreateProject.TabIndex = 10
        optCreateProject.TabStop = True
        optCreateProject.Text = "&Create a new Project for a command"
        optCreateProject.UseVisualStyleBackColor = False
        cmdIntroHelp.BackColor = System.Drawing.SystemColors.Control
        cmdIntroHelp.Cursor = System.Windows.Forms.Cursors.Default
        cmdIntroHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdIntroHelp.ForeColor = System.Drawing.SystemColors.ControlText
        HelpProvider1.SetHelpKeyword(cmdIntroHelp, "introduction.htm")
        HelpProvider1.SetHelpNavigator(cmdIntroHelp, System.Windows.Forms.HelpNavigator.Topic)
        cmdIntroHelp.Location = New System.Drawing.Point(200, 328)
        cmdIntroHelp.Name = "cmdIntroHelp"
        cmdIntroHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        HelpProvider1.SetShowHelp(cmdIntroHelp, True)
        cmdIntroHelp.Size = New System.Drawing.Size(65, 25)
        cmdIntroHelp.TabIndex = 13
        cmdIntroHelp.Text = "&Help"
        cmdIntroHelp.UseVisualStyleBackColor = False
        cmdIntroHelp.Visible = False
        Command4.BackColor = System.Drawing.SystemColors.Control
        Command4.Cursor = System.Windows.Forms.Cursors.Default
        Command4.Enabled = False
        Command4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Command4.Location = New System.Drawing.Point(480, 328)
        Command4.Name = "Command4"
        Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Command4.Size = New System.Drawing.Size(65, 25)
        Command4.TabIndex = 17
        Command4.Text = "&Finish"
        Command4.UseVisualStyleBackColor = False
        cmdIntroNext.BackColor = System.Drawing.SystemColors.Control
        cmdIntroNext.Cursor = System.Windows.Forms.Cursors.Default
        cmdIntroNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdIntroNext.ForeColor = System.Drawing.SystemColors.ControlText
        cmdIntroNext.Location = New System.Drawing.Point(416, 328)
        cmdIntroNext.Name = "cmdIntroNext"
        cmdIntroNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdIntroNext.Size = New System.Drawing.Size(65, 25)
        cmdIntroNext.TabIndex = 16
        cmdIntroNext.Text = "&Next >"
        cmdIntroNext.UseVisualStyleBackColor = False
        Command2.BackColor = System.Drawing.SystemColors.Control
        Command2.Cursor = System.Windows.Forms.Cursors.Default
        Command2.Enabled = False
        Command2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Command2.Location = New System.Drawing.Point(352, 328)
        Command2.Name = "Command2"
        Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Command2.Size = New System.Drawing.Size(65, 25)
        Command2.TabIndex = 15
        Command2.Text = "< &Back"
        Command2.UseVisualStyleBackColor = False
        cmdIntroCancel.BackColor = System.Drawing.SystemColors.Control
        cmdIntroCancel.Cursor = System.Windows.Forms.Cursors.Default
        cmdIntroCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdIntroCancel.ForeColor = System.Drawing.SystemColors.ControlText
        cmdIntroCancel.Location = New System.Drawing.Point(264, 328)
        cmdIntroCancel.Name = "cmdIntroCancel"
        cmdIntroCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdIntroCancel.Size = New System.Drawing.Size(65, 25)
        cmdIntroCancel.TabIndex = 14
        cmdIntroCancel.Text = "Cancel"
        cmdIntroCancel.UseVisualStyleBackColor = False
        Label26.BackColor = System.Drawing.SystemColors.Control
        Label26.Cursor = System.Windows.Forms.Cursors.Default
        Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Label26.Location = New System.Drawing.Point(200, 96)
        Label26.Name = "Label26"
        Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label26.Size = New System.Drawing.Size(128, 17)
        Label26.TabIndex = 2
        Label26.Text = "Com&pany Name:"
        Label25.BackColor = System.Drawing.SystemColors.Control
        Label25.Cursor = System.Windows.Forms.Cursors.Default
        Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Label25.Location = New System.Drawing.Point(376, 96)
        Label25.Name = "Label25"
        Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label25.Size = New System.Drawing.Size(136, 17)
        Label25.TabIndex = 4
        Label25.Text = "&Application Name:"
        Label32.BackColor = System.Drawing.SystemColors.Control
        Label32.Cursor = System.Windows.Forms.Cursors.Default
        Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Label32.Location = New System.Drawing.Point(200, 210)
        Label32.Name = "Label32"
        Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label32.Size = New System.Drawing.Size(337, 33)
        Label32.TabIndex = 9
        Label32.Text = "Choose an option below and press the Next button to begin ."
        Label20.BackColor = System.Drawing.SystemColors.Control
        Label20.Cursor = System.Windows.Forms.Cursors.Default
        Label20.Font = New System.Drawing.Font("Times New Roman", 18!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Label20.Location = New System.Drawing.Point(200, 16)
        Label20.Name = "Label20"
        Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label20.Size = New System.Drawing.Size(329, 25)
        Label20.TabIndex = 0
        Label20.Text = "Introduction"
        Label1.BackColor = System.Drawing.SystemColors.Control
        Label1.Cursor = System.Windows.Forms.Cursors.Default
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Label1.Location = New System.Drawing.Point(200, 48)
        Label1.Name = "Label1"
        Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label1.Size = New System.Drawing.Size(345, 41)
        Label1.TabIndex = 1
        Label1.Text = "This wizard creates or edits commands for a GeoMedia application.  Provide the nam"& _
            "e of the company and the application, to which this belongs."
        fraProjectType.BackColor = System.Drawing.SystemColors.Control
        fraProjectType.Controls.Add(optVCProject)
        fraProjectType.Controls.Add(optVBProject)
        fraProjectType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        fraProjectType.ForeColor = System.Drawing.SystemColors.ControlText
        fraProjectType.Location = New System.Drawing.Point(200, 144)
        fraProjectType.Name = "fraProjectType"
        fraProjectType.RightToLeft = System.Windows.Forms.RightToLeft.No
        fraProjectType.Size = New System.Drawing.Size(336, 49)
        fraProjectType.TabIndex = 6
        fraProjectType.TabStop = False
        fraProjectType.Text = "Project Type"
        optVCProject.BackColor = System.Drawing.SystemColors.Control
        optVCProject.Checked = True
        optVCProject.Cursor = System.Windows.Forms.Cursors.Default
        optVCProject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optVCProject.ForeColor = System.Drawing.SystemColors.ControlText
        optVCProject.Location = New System.Drawing.Point(190, 24)
        optVCProject.Name = "optVCProject"
        optVCProject.RightToLeft = System.Windows.Forms.RightToLeft.No
        optVCProject.Size = New System.Drawing.Size(81, 17)
        optVCProject.TabIndex = 8
        optVCProject.TabStop = True
        optVCProject.Text = "Visual &C#"
        optVCProject.UseVisualStyleBackColor = False
        optVBProject.BackColor = System.Drawing.SystemColors.Control
        optVBProject.Cursor = System.Windows.Forms.Cursors.Default
        optVBProject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optVBProject.ForeColor = System.Drawing.SystemColors.ControlText
        optVBProject.Location = New System.Drawing.Point(15, 24)
        optVBProject.Name = "optVBProject"
        optVBProject.RightToLeft = System.Windows.Forms.RightToLeft.No
        optVBProject.Size = New System.Drawing.Size(88, 17)
        optVBProject.TabIndex = 7
        optVBProject.Text = "Visual &Basic"
        optVBProject.UseVisualStyleBackColor = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(890, 743)
        Me.Controls.Add(picCmdWizard)
        Me.Controls.Add(fraModeless)
        Me.Controls.Add(fraListeners)
        Me.Controls.Add(fraCommandType)
        Me.Controls.Add(fraEnablingConditions)
        Me.Controls.Add(fraFinish)
        Me.Controls.Add(fraAddBMP)
        Me.Controls.Add(fraCustomBMP)
        Me.Controls.Add(fraCommandClassification)
        Me.Controls.Add(fraProjName)
        Me.Controls.Add(fraFormName)
        Me.Controls.Add(fraCmdName)
        Me.Controls.Add(fraIntro)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(5, 24)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCmdWizard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GeoMedia Command Wizard"
        Me.fraFinish.ResumeLayout(False)
        CType(Me.picFinish, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraEnablingConditions.ResumeLayout(False)
        Me.Picture3.ResumeLayout(False)
        Me.Picture2.ResumeLayout(False)
        CType(Me.picEnablingConditions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCmdWizard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraCommandType.ResumeLayout(False)
        CType(Me.picCommandType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraListeners.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        CType(Me.picListener, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraModeless.ResumeLayout(False)
        CType(Me.picModeless, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraCustomBMP.ResumeLayout(False)
        CType(Me.picCustomBMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraAddBMP.ResumeLayout(False)
        CType(Me.picAddBMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame4.ResumeLayout(False)
        Me.fraCommandClassification.ResumeLayout(False)
        CType(Me.picComClass, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraProjName.ResumeLayout(False)
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picProjName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraFormName.ResumeLayout(False)
        CType(Me.picFormName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.fraCmdName.ResumeLayout(False)
        CType(Me.picCmdName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraIntro.ResumeLayout(False)
        CType(Me.picIntro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraProjectType.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
