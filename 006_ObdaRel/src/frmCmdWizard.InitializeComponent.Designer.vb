Partial Friend Class frmCmdWizard
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.fraFinish = New System.Windows.Forms.GroupBox()
        Me.txtRecap = New System.Windows.Forms.TextBox()
        Me.cmdVBOnline = New System.Windows.Forms.Button()
        Me.cmdFAQ = New System.Windows.Forms.Button()
        Me.picFinish = New System.Windows.Forms.PictureBox()
        Me.cmdFinishHelp = New System.Windows.Forms.Button()
        Me.cmdFinishFinish = New System.Windows.Forms.Button()
        Me.Command7 = New System.Windows.Forms.Button()
        Me.cmdFinishBack = New System.Windows.Forms.Button()
        Me.cmdFinishCancel = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.fraEnablingConditions = New System.Windows.Forms.GroupBox()
        Me.VScroll1 = New System.Windows.Forms.VScrollBar()
        Me.chkCustomEnablingRequirements = New System.Windows.Forms.CheckBox()
        Me.Picture3 = New System.Windows.Forms.Panel()
        Me.Picture2 = New System.Windows.Forms.Panel()
        Me.chkDataViewColumnTypeIsHypertext = New System.Windows.Forms.CheckBox()
        Me.chkDataviewActive = New System.Windows.Forms.CheckBox()
        Me.chkDataviewOneColumnSelected = New System.Windows.Forms.CheckBox()
        Me.chkDataviewColumnsSelected = New System.Windows.Forms.CheckBox()
        Me.chkDataviewOneRowSelected = New System.Windows.Forms.CheckBox()
        Me.chkDataViewOneCellSelected = New System.Windows.Forms.CheckBox()
        Me.chkDataViewCellsSelected = New System.Windows.Forms.CheckBox()
        Me.chkDataViewColumnTypeIsNumber = New System.Windows.Forms.CheckBox()
        Me.chkDataViewRowBeingEdited = New System.Windows.Forms.CheckBox()
        Me.chkGeoWorkSpaceIsOpen = New System.Windows.Forms.CheckBox()
        Me.chkDataViewRowsSelected = New System.Windows.Forms.CheckBox()
        Me.chkOneOrMoreQueriesExist = New System.Windows.Forms.CheckBox()
        Me.chkReadableConnectionsExist = New System.Windows.Forms.CheckBox()
        Me.chkWritableConnectionsExist = New System.Windows.Forms.CheckBox()
        Me.chkMapViewIsActive = New System.Windows.Forms.CheckBox()
        Me.chkDataViewOrMapViewIsActive = New System.Windows.Forms.CheckBox()
        Me.chkSelectSetCountIsOne = New System.Windows.Forms.CheckBox()
        Me.chkSelectSetCountIsOneOrMore = New System.Windows.Forms.CheckBox()
        Me.chkSelectSetHasGeometryFeature = New System.Windows.Forms.CheckBox()
        Me.chkSelectSetHasRaster = New System.Windows.Forms.CheckBox()
        Me.chkSelectSetHasNonRaster = New System.Windows.Forms.CheckBox()
        Me.chkSelectSetHasRecords = New System.Windows.Forms.CheckBox()
        Me.chkSelectSetDeleteEnabled = New System.Windows.Forms.CheckBox()
        Me.chkTwoOrMoreConnectionsExist = New System.Windows.Forms.CheckBox()
        Me.chkLegendIsVisible = New System.Windows.Forms.CheckBox()
        Me.chkOneorMoreConnectionsExist = New System.Windows.Forms.CheckBox()
        Me.chkDataViewUpdateable = New System.Windows.Forms.CheckBox()
        Me.chkDataViewHasColumns = New System.Windows.Forms.CheckBox()
        Me.chkDataViewHasRows = New System.Windows.Forms.CheckBox()
        Me.cmdEnablingConditionsCancel = New System.Windows.Forms.Button()
        Me.cmdEnablingConditionsBack = New System.Windows.Forms.Button()
        Me.cmdEnablingConditionsNext = New System.Windows.Forms.Button()
        Me.Command8 = New System.Windows.Forms.Button()
        Me.cmdEnablingConditionsHelp = New System.Windows.Forms.Button()
        Me.picEnablingConditions = New System.Windows.Forms.PictureBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Enabl = New System.Windows.Forms.Label()
        Me.picCmdWizard = New System.Windows.Forms.PictureBox()
        Me.fraCommandType = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.optTracker = New System.Windows.Forms.RadioButton()
        Me.optViewChange = New System.Windows.Forms.RadioButton()
        Me.optDefineSubView = New System.Windows.Forms.RadioButton()
        Me.optEdit = New System.Windows.Forms.RadioButton()
        Me.optPlacement = New System.Windows.Forms.RadioButton()
        Me.optSelection = New System.Windows.Forms.RadioButton()
        Me.picCommandType = New System.Windows.Forms.PictureBox()
        Me.cmdCommandTypeHelp = New System.Windows.Forms.Button()
        Me.Command13 = New System.Windows.Forms.Button()
        Me.cmdCommandTypeNext = New System.Windows.Forms.Button()
        Me.cmdCommandTypeBack = New System.Windows.Forms.Button()
        Me.cmdCommandTypeCancel = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.fraListeners = New System.Windows.Forms.GroupBox()
        Me.chkTellMeAboutNewViews = New System.Windows.Forms.CheckBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.optHasCustomStartupRequirements = New System.Windows.Forms.RadioButton()
        Me.optListenToActiveMapView = New System.Windows.Forms.RadioButton()
        Me.optListenToAllMapViews = New System.Windows.Forms.RadioButton()
        Me.cmdListenerCancel = New System.Windows.Forms.Button()
        Me.cmdListenerBack = New System.Windows.Forms.Button()
        Me.cmdListenerNext = New System.Windows.Forms.Button()
        Me.Command6 = New System.Windows.Forms.Button()
        Me.cmdListenerHelp = New System.Windows.Forms.Button()
        Me.picListener = New System.Windows.Forms.PictureBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.fraModeless = New System.Windows.Forms.GroupBox()
        Me.picModeless = New System.Windows.Forms.PictureBox()
        Me.chkModelessMapViewListener = New System.Windows.Forms.CheckBox()
        Me.cmdModelessHelp = New System.Windows.Forms.Button()
        Me.Command10 = New System.Windows.Forms.Button()
        Me.cmdModelessNext = New System.Windows.Forms.Button()
        Me.cmdModelessBack = New System.Windows.Forms.Button()
        Me.cmdModelessCancel = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.fraCustomBMP = New System.Windows.Forms.GroupBox()
        Me.btnSMCustomBMP = New System.Windows.Forms.Button()
        Me.btnSCCustomBMP = New System.Windows.Forms.Button()
        Me.btnLMCustomBMP = New System.Windows.Forms.Button()
        Me.btnLCCustomBMP = New System.Windows.Forms.Button()
        Me.txtSMCustomBMPName = New System.Windows.Forms.TextBox()
        Me.txtSCCustomBMPName = New System.Windows.Forms.TextBox()
        Me.txtLMCustomBMPName = New System.Windows.Forms.TextBox()
        Me.cmdCustomBMPCancel = New System.Windows.Forms.Button()
        Me.cmdCustomBMPBack = New System.Windows.Forms.Button()
        Me.cmdCustomBMPNext = New System.Windows.Forms.Button()
        Me.Command19 = New System.Windows.Forms.Button()
        Me.cmdCustomBMPHelp = New System.Windows.Forms.Button()
        Me.txtLCCustomBMPName = New System.Windows.Forms.TextBox()
        Me.picCustomBMP = New System.Windows.Forms.PictureBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.fraAddBMP = New System.Windows.Forms.GroupBox()
        Me.picAddBMP = New System.Windows.Forms.PictureBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.optNoBMP = New System.Windows.Forms.RadioButton()
        Me.optCustomBMP = New System.Windows.Forms.RadioButton()
        Me.optDefaultBMP = New System.Windows.Forms.RadioButton()
        Me.cmdAddBMPHelp = New System.Windows.Forms.Button()
        Me.Command29 = New System.Windows.Forms.Button()
        Me.cmdAddBMPNext = New System.Windows.Forms.Button()
        Me.cmdAddBMPBack = New System.Windows.Forms.Button()
        Me.cmdAddBMPCancel = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.fraCommandClassification = New System.Windows.Forms.GroupBox()
        Me.optComClassModelessWithWindow = New System.Windows.Forms.RadioButton()
        Me.optComClassModal = New System.Windows.Forms.RadioButton()
        Me.optComClassModeless = New System.Windows.Forms.RadioButton()
        Me.cmdComClassCancel = New System.Windows.Forms.Button()
        Me.cmdComClassBack = New System.Windows.Forms.Button()
        Me.cmdComClassNext = New System.Windows.Forms.Button()
        Me.Command5 = New System.Windows.Forms.Button()
        Me.cmdComClassHelp = New System.Windows.Forms.Button()
        Me.picComClass = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.fraProjName = New System.Windows.Forms.GroupBox()
        Me.Picture4 = New System.Windows.Forms.PictureBox()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.txtNewSubDirName = New System.Windows.Forms.TextBox()
        Me.picProjName = New System.Windows.Forms.PictureBox()
        Me.drvProjLoc = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox()
        Me.dirProjLoc = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox()
        Me.txtProjName = New System.Windows.Forms.TextBox()
        Me.cmdProjHelp = New System.Windows.Forms.Button()
        Me.Command12 = New System.Windows.Forms.Button()
        Me.cmdProjNext = New System.Windows.Forms.Button()
        Me.cmdProjBack = New System.Windows.Forms.Button()
        Me.cmdProjCancel = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.fraFormName = New System.Windows.Forms.GroupBox()
        Me.chkNoForm = New System.Windows.Forms.CheckBox()
        Me.picFormName = New System.Windows.Forms.PictureBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.OptAsDesigned = New System.Windows.Forms.RadioButton()
        Me.OptScreenCentered = New System.Windows.Forms.RadioButton()
        Me.OptAppCentered = New System.Windows.Forms.RadioButton()
        Me.OptNeverShown = New System.Windows.Forms.RadioButton()
        Me.txtFormName = New System.Windows.Forms.TextBox()
        Me.cmdFrmNameCancel = New System.Windows.Forms.Button()
        Me.cmdFrmNameBack = New System.Windows.Forms.Button()
        Me.cmdFrmNameNext = New System.Windows.Forms.Button()
        Me.Command14 = New System.Windows.Forms.Button()
        Me.cmdFrmNameHelp = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.fraCmdName = New System.Windows.Forms.GroupBox()
        Me.cboCmdName = New System.Windows.Forms.ComboBox()
        Me.txtCmdDescription = New System.Windows.Forms.TextBox()
        Me.txtCmdToolTip = New System.Windows.Forms.TextBox()
        Me.picCmdName = New System.Windows.Forms.PictureBox()
        Me.txtCmdName = New System.Windows.Forms.TextBox()
        Me.cmdCmdNameHelp = New System.Windows.Forms.Button()
        Me.cmdCmdNameFinish = New System.Windows.Forms.Button()
        Me.cmdCmdNameNext = New System.Windows.Forms.Button()
        Me.cmdCmdNameBack = New System.Windows.Forms.Button()
        Me.cmdCmdNameCancel = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.fraIntro = New System.Windows.Forms.GroupBox()
        Me.picIntro = New System.Windows.Forms.PictureBox()
        Me.cboappname = New System.Windows.Forms.ComboBox()
        Me.Text4 = New System.Windows.Forms.TextBox()
        Me.Text3 = New System.Windows.Forms.TextBox()
        Me.optEditCommand = New System.Windows.Forms.RadioButton()
        Me.optDeleteCommand = New System.Windows.Forms.RadioButton()
        Me.optAddCommand = New System.Windows.Forms.RadioButton()
        Me.optCreateProject = New System.Windows.Forms.RadioButton()
        Me.cmdIntroHelp = New System.Windows.Forms.Button()
        Me.Command4 = New System.Windows.Forms.Button()
        Me.cmdIntroNext = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.cmdIntroCancel = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fraProjectType = New System.Windows.Forms.GroupBox()
        Me.optVCProject = New System.Windows.Forms.RadioButton()
        Me.optVBProject = New System.Windows.Forms.RadioButton()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.dlgCommon = New System.Windows.Forms.OpenFileDialog()
        Me.fraFinish.SuspendLayout()
        CType(Me.picFinish, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraEnablingConditions.SuspendLayout()
        Me.Picture3.SuspendLayout()
        Me.Picture2.SuspendLayout()
        CType(Me.picEnablingConditions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCmdWizard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraCommandType.SuspendLayout()
        CType(Me.picCommandType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraListeners.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.picListener, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraModeless.SuspendLayout()
        CType(Me.picModeless, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraCustomBMP.SuspendLayout()
        CType(Me.picCustomBMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraAddBMP.SuspendLayout()
        CType(Me.picAddBMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame4.SuspendLayout()
        Me.fraCommandClassification.SuspendLayout()
        CType(Me.picComClass, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraProjName.SuspendLayout()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picProjName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraFormName.SuspendLayout()
        CType(Me.picFormName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.fraCmdName.SuspendLayout()
        CType(Me.picCmdName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraIntro.SuspendLayout()
        CType(Me.picIntro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraProjectType.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraFinish
        '
        Me.fraFinish.BackColor = System.Drawing.SystemColors.Control
        Me.fraFinish.Controls.Add(Me.txtRecap)
        Me.fraFinish.Controls.Add(Me.cmdVBOnline)
        Me.fraFinish.Controls.Add(Me.cmdFAQ)
        Me.fraFinish.Controls.Add(Me.picFinish)
        Me.fraFinish.Controls.Add(Me.cmdFinishHelp)
        Me.fraFinish.Controls.Add(Me.cmdFinishFinish)
        Me.fraFinish.Controls.Add(Me.Command7)
        Me.fraFinish.Controls.Add(Me.cmdFinishBack)
        Me.fraFinish.Controls.Add(Me.cmdFinishCancel)
        Me.fraFinish.Controls.Add(Me.Label31)
        Me.fraFinish.Controls.Add(Me.Label3)
        Me.fraFinish.Controls.Add(Me.Label21)
        Me.fraFinish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraFinish.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraFinish.Location = New System.Drawing.Point(8, 544)
        Me.fraFinish.Name = "fraFinish"
        Me.fraFinish.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraFinish.Size = New System.Drawing.Size(553, 361)
        Me.fraFinish.TabIndex = 170
        Me.fraFinish.TabStop = False
        Me.fraFinish.Visible = False
        '
        'txtRecap
        '
        Me.txtRecap.AcceptsReturn = True
        Me.txtRecap.BackColor = System.Drawing.SystemColors.Control
        Me.txtRecap.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRecap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecap.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRecap.Location = New System.Drawing.Point(200, 96)
        Me.txtRecap.MaxLength = 0
        Me.txtRecap.Multiline = True
        Me.txtRecap.Name = "txtRecap"
        Me.txtRecap.ReadOnly = True
        Me.txtRecap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRecap.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRecap.Size = New System.Drawing.Size(337, 145)
        Me.txtRecap.TabIndex = 208
        Me.txtRecap.WordWrap = False
        '
        'cmdVBOnline
        '
        Me.cmdVBOnline.BackColor = System.Drawing.SystemColors.Control
        Me.cmdVBOnline.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdVBOnline.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVBOnline.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdVBOnline.Location = New System.Drawing.Point(376, 256)
        Me.cmdVBOnline.Name = "cmdVBOnline"
        Me.cmdVBOnline.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdVBOnline.Size = New System.Drawing.Size(161, 25)
        Me.cmdVBOnline.TabIndex = 147
        Me.cmdVBOnline.Text = "&VB Online"
        Me.cmdVBOnline.UseVisualStyleBackColor = False
        Me.cmdVBOnline.Visible = False
        '
        'cmdFAQ
        '
        Me.cmdFAQ.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFAQ.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFAQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFAQ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFAQ.Location = New System.Drawing.Point(376, 288)
        Me.cmdFAQ.Name = "cmdFAQ"
        Me.cmdFAQ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFAQ.Size = New System.Drawing.Size(161, 25)
        Me.cmdFAQ.TabIndex = 148
        Me.cmdFAQ.Text = "Frequently Asked &Questions"
        Me.cmdFAQ.UseVisualStyleBackColor = False
        '
        'picFinish
        '
        Me.picFinish.BackColor = System.Drawing.SystemColors.Control
        Me.picFinish.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFinish.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFinish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picFinish.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picFinish.Location = New System.Drawing.Point(8, 16)
        Me.picFinish.Name = "picFinish"
        Me.picFinish.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picFinish.Size = New System.Drawing.Size(177, 336)
        Me.picFinish.TabIndex = 175
        Me.picFinish.TabStop = False
        '
        'cmdFinishHelp
        '
        Me.cmdFinishHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFinishHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFinishHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFinishHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFinishHelp.Location = New System.Drawing.Point(200, 328)
        Me.cmdFinishHelp.Name = "cmdFinishHelp"
        Me.cmdFinishHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFinishHelp.Size = New System.Drawing.Size(65, 25)
        Me.cmdFinishHelp.TabIndex = 149
        Me.cmdFinishHelp.Text = "&Help"
        Me.cmdFinishHelp.UseVisualStyleBackColor = False
        Me.cmdFinishHelp.Visible = False
        '
        'cmdFinishFinish
        '
        Me.cmdFinishFinish.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFinishFinish.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFinishFinish.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFinishFinish.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFinishFinish.Location = New System.Drawing.Point(480, 328)
        Me.cmdFinishFinish.Name = "cmdFinishFinish"
        Me.cmdFinishFinish.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFinishFinish.Size = New System.Drawing.Size(65, 25)
        Me.cmdFinishFinish.TabIndex = 153
        Me.cmdFinishFinish.Text = "&Finish"
        Me.cmdFinishFinish.UseVisualStyleBackColor = False
        '
        'Command7
        '
        Me.Command7.BackColor = System.Drawing.SystemColors.Control
        Me.Command7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command7.Enabled = False
        Me.Command7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7.Location = New System.Drawing.Point(416, 328)
        Me.Command7.Name = "Command7"
        Me.Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command7.Size = New System.Drawing.Size(65, 25)
        Me.Command7.TabIndex = 152
        Me.Command7.Text = "&Next >"
        Me.Command7.UseVisualStyleBackColor = False
        '
        'cmdFinishBack
        '
        Me.cmdFinishBack.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFinishBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFinishBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFinishBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFinishBack.Location = New System.Drawing.Point(352, 328)
        Me.cmdFinishBack.Name = "cmdFinishBack"
        Me.cmdFinishBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFinishBack.Size = New System.Drawing.Size(65, 25)
        Me.cmdFinishBack.TabIndex = 151
        Me.cmdFinishBack.Text = "< &Back"
        Me.cmdFinishBack.UseVisualStyleBackColor = False
        '
        'cmdFinishCancel
        '
        Me.cmdFinishCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFinishCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFinishCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFinishCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFinishCancel.Location = New System.Drawing.Point(264, 328)
        Me.cmdFinishCancel.Name = "cmdFinishCancel"
        Me.cmdFinishCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFinishCancel.Size = New System.Drawing.Size(65, 25)
        Me.cmdFinishCancel.TabIndex = 150
        Me.cmdFinishCancel.Text = "Cancel"
        Me.cmdFinishCancel.UseVisualStyleBackColor = False
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(200, 256)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(161, 57)
        Me.Label31.TabIndex = 146
        Me.Label31.Text = "See Creating OLE Servers in Visual Basic Online for more information about creati" &
    "ng OLE Servers."
        Me.Label31.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(200, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(345, 25)
        Me.Label3.TabIndex = 145
        Me.Label3.Text = "The wizard will create a new skeleton project and create a command with the follo" &
    "wing specifications."
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(200, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(345, 33)
        Me.Label21.TabIndex = 144
        Me.Label21.Text = "Complete"
        '
        'fraEnablingConditions
        '
        Me.fraEnablingConditions.BackColor = System.Drawing.SystemColors.Control
        Me.fraEnablingConditions.Controls.Add(Me.VScroll1)
        Me.fraEnablingConditions.Controls.Add(Me.chkCustomEnablingRequirements)
        Me.fraEnablingConditions.Controls.Add(Me.Picture3)
        Me.fraEnablingConditions.Controls.Add(Me.cmdEnablingConditionsCancel)
        Me.fraEnablingConditions.Controls.Add(Me.cmdEnablingConditionsBack)
        Me.fraEnablingConditions.Controls.Add(Me.cmdEnablingConditionsNext)
        Me.fraEnablingConditions.Controls.Add(Me.Command8)
        Me.fraEnablingConditions.Controls.Add(Me.cmdEnablingConditionsHelp)
        Me.fraEnablingConditions.Controls.Add(Me.picEnablingConditions)
        Me.fraEnablingConditions.Controls.Add(Me.Label56)
        Me.fraEnablingConditions.Controls.Add(Me.Enabl)
        Me.fraEnablingConditions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraEnablingConditions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraEnablingConditions.Location = New System.Drawing.Point(8, 488)
        Me.fraEnablingConditions.Name = "fraEnablingConditions"
        Me.fraEnablingConditions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraEnablingConditions.Size = New System.Drawing.Size(553, 361)
        Me.fraEnablingConditions.TabIndex = 199
        Me.fraEnablingConditions.TabStop = False
        Me.fraEnablingConditions.Visible = False
        '
        'VScroll1
        '
        Me.VScroll1.Cursor = System.Windows.Forms.Cursors.Default
        Me.VScroll1.LargeChange = 2160
        Me.VScroll1.Location = New System.Drawing.Point(416, 160)
        Me.VScroll1.Maximum = 4149
        Me.VScroll1.Name = "VScroll1"
        Me.VScroll1.Size = New System.Drawing.Size(17, 153)
        Me.VScroll1.SmallChange = 360
        Me.VScroll1.TabIndex = 114
        Me.VScroll1.TabStop = True
        '
        'chkCustomEnablingRequirements
        '
        Me.chkCustomEnablingRequirements.BackColor = System.Drawing.SystemColors.Control
        Me.chkCustomEnablingRequirements.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCustomEnablingRequirements.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCustomEnablingRequirements.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCustomEnablingRequirements.Location = New System.Drawing.Point(200, 128)
        Me.chkCustomEnablingRequirements.Name = "chkCustomEnablingRequirements"
        Me.chkCustomEnablingRequirements.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCustomEnablingRequirements.Size = New System.Drawing.Size(201, 17)
        Me.chkCustomEnablingRequirements.TabIndex = 84
        Me.chkCustomEnablingRequirements.Text = "&Custom enabling requirements"
        Me.chkCustomEnablingRequirements.UseVisualStyleBackColor = False
        '
        'Picture3
        '
        Me.Picture3.BackColor = System.Drawing.SystemColors.Control
        Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture3.Controls.Add(Me.Picture2)
        Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture3.Location = New System.Drawing.Point(200, 160)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture3.Size = New System.Drawing.Size(209, 153)
        Me.Picture3.TabIndex = 115
        Me.Picture3.TabStop = True
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.Controls.Add(Me.chkDataViewColumnTypeIsHypertext)
        Me.Picture2.Controls.Add(Me.chkDataviewActive)
        Me.Picture2.Controls.Add(Me.chkDataviewOneColumnSelected)
        Me.Picture2.Controls.Add(Me.chkDataviewColumnsSelected)
        Me.Picture2.Controls.Add(Me.chkDataviewOneRowSelected)
        Me.Picture2.Controls.Add(Me.chkDataViewOneCellSelected)
        Me.Picture2.Controls.Add(Me.chkDataViewCellsSelected)
        Me.Picture2.Controls.Add(Me.chkDataViewColumnTypeIsNumber)
        Me.Picture2.Controls.Add(Me.chkDataViewRowBeingEdited)
        Me.Picture2.Controls.Add(Me.chkGeoWorkSpaceIsOpen)
        Me.Picture2.Controls.Add(Me.chkDataViewRowsSelected)
        Me.Picture2.Controls.Add(Me.chkOneOrMoreQueriesExist)
        Me.Picture2.Controls.Add(Me.chkReadableConnectionsExist)
        Me.Picture2.Controls.Add(Me.chkWritableConnectionsExist)
        Me.Picture2.Controls.Add(Me.chkMapViewIsActive)
        Me.Picture2.Controls.Add(Me.chkDataViewOrMapViewIsActive)
        Me.Picture2.Controls.Add(Me.chkSelectSetCountIsOne)
        Me.Picture2.Controls.Add(Me.chkSelectSetCountIsOneOrMore)
        Me.Picture2.Controls.Add(Me.chkSelectSetHasGeometryFeature)
        Me.Picture2.Controls.Add(Me.chkSelectSetHasRaster)
        Me.Picture2.Controls.Add(Me.chkSelectSetHasNonRaster)
        Me.Picture2.Controls.Add(Me.chkSelectSetHasRecords)
        Me.Picture2.Controls.Add(Me.chkSelectSetDeleteEnabled)
        Me.Picture2.Controls.Add(Me.chkTwoOrMoreConnectionsExist)
        Me.Picture2.Controls.Add(Me.chkLegendIsVisible)
        Me.Picture2.Controls.Add(Me.chkOneorMoreConnectionsExist)
        Me.Picture2.Controls.Add(Me.chkDataViewUpdateable)
        Me.Picture2.Controls.Add(Me.chkDataViewHasColumns)
        Me.Picture2.Controls.Add(Me.chkDataViewHasRows)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(0, 0)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(225, 721)
        Me.Picture2.TabIndex = 138
        Me.Picture2.TabStop = True
        '
        'chkDataViewColumnTypeIsHypertext
        '
        Me.chkDataViewColumnTypeIsHypertext.BackColor = System.Drawing.SystemColors.Control
        Me.chkDataViewColumnTypeIsHypertext.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDataViewColumnTypeIsHypertext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataViewColumnTypeIsHypertext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDataViewColumnTypeIsHypertext.Location = New System.Drawing.Point(8, 272)
        Me.chkDataViewColumnTypeIsHypertext.Name = "chkDataViewColumnTypeIsHypertext"
        Me.chkDataViewColumnTypeIsHypertext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDataViewColumnTypeIsHypertext.Size = New System.Drawing.Size(329, 17)
        Me.chkDataViewColumnTypeIsHypertext.TabIndex = 96
        Me.chkDataViewColumnTypeIsHypertext.Text = "Data view column type is hypertext"
        Me.chkDataViewColumnTypeIsHypertext.UseVisualStyleBackColor = False
        '
        'chkDataviewActive
        '
        Me.chkDataviewActive.BackColor = System.Drawing.SystemColors.Control
        Me.chkDataviewActive.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDataviewActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataviewActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDataviewActive.Location = New System.Drawing.Point(8, 8)
        Me.chkDataviewActive.Name = "chkDataviewActive"
        Me.chkDataviewActive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDataviewActive.Size = New System.Drawing.Size(329, 17)
        Me.chkDataviewActive.TabIndex = 85
        Me.chkDataviewActive.Text = "Data view is active"
        Me.chkDataviewActive.UseVisualStyleBackColor = False
        '
        'chkDataviewOneColumnSelected
        '
        Me.chkDataviewOneColumnSelected.BackColor = System.Drawing.SystemColors.Control
        Me.chkDataviewOneColumnSelected.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDataviewOneColumnSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataviewOneColumnSelected.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDataviewOneColumnSelected.Location = New System.Drawing.Point(8, 104)
        Me.chkDataviewOneColumnSelected.Name = "chkDataviewOneColumnSelected"
        Me.chkDataviewOneColumnSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDataviewOneColumnSelected.Size = New System.Drawing.Size(329, 17)
        Me.chkDataviewOneColumnSelected.TabIndex = 89
        Me.chkDataviewOneColumnSelected.Text = "Data view one column selected"
        Me.chkDataviewOneColumnSelected.UseVisualStyleBackColor = False
        '
        'chkDataviewColumnsSelected
        '
        Me.chkDataviewColumnsSelected.BackColor = System.Drawing.SystemColors.Control
        Me.chkDataviewColumnsSelected.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDataviewColumnsSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataviewColumnsSelected.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDataviewColumnsSelected.Location = New System.Drawing.Point(8, 128)
        Me.chkDataviewColumnsSelected.Name = "chkDataviewColumnsSelected"
        Me.chkDataviewColumnsSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDataviewColumnsSelected.Size = New System.Drawing.Size(329, 17)
        Me.chkDataviewColumnsSelected.TabIndex = 90
        Me.chkDataviewColumnsSelected.Text = "Data view columns selected"
        Me.chkDataviewColumnsSelected.UseVisualStyleBackColor = False
        '
        'chkDataviewOneRowSelected
        '
        Me.chkDataviewOneRowSelected.BackColor = System.Drawing.SystemColors.Control
        Me.chkDataviewOneRowSelected.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDataviewOneRowSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataviewOneRowSelected.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDataviewOneRowSelected.Location = New System.Drawing.Point(8, 152)
        Me.chkDataviewOneRowSelected.Name = "chkDataviewOneRowSelected"
        Me.chkDataviewOneRowSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDataviewOneRowSelected.Size = New System.Drawing.Size(329, 17)
        Me.chkDataviewOneRowSelected.TabIndex = 91
        Me.chkDataviewOneRowSelected.Text = "Data view one row selected"
        Me.chkDataviewOneRowSelected.UseVisualStyleBackColor = False
        '
        'chkDataViewOneCellSelected
        '
        Me.chkDataViewOneCellSelected.BackColor = System.Drawing.SystemColors.Control
        Me.chkDataViewOneCellSelected.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDataViewOneCellSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataViewOneCellSelected.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDataViewOneCellSelected.Location = New System.Drawing.Point(8, 200)
        Me.chkDataViewOneCellSelected.Name = "chkDataViewOneCellSelected"
        Me.chkDataViewOneCellSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDataViewOneCellSelected.Size = New System.Drawing.Size(329, 17)
        Me.chkDataViewOneCellSelected.TabIndex = 93
        Me.chkDataViewOneCellSelected.Text = "Data view one cell selected"
        Me.chkDataViewOneCellSelected.UseVisualStyleBackColor = False
        '
        'chkDataViewCellsSelected
        '
        Me.chkDataViewCellsSelected.BackColor = System.Drawing.SystemColors.Control
        Me.chkDataViewCellsSelected.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDataViewCellsSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataViewCellsSelected.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDataViewCellsSelected.Location = New System.Drawing.Point(8, 224)
        Me.chkDataViewCellsSelected.Name = "chkDataViewCellsSelected"
        Me.chkDataViewCellsSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDataViewCellsSelected.Size = New System.Drawing.Size(329, 17)
        Me.chkDataViewCellsSelected.TabIndex = 94
        Me.chkDataViewCellsSelected.Text = "Data view cells selected"
        Me.chkDataViewCellsSelected.UseVisualStyleBackColor = False
        '
        'chkDataViewColumnTypeIsNumber
        '
        Me.chkDataViewColumnTypeIsNumber.BackColor = System.Drawing.SystemColors.Control
        Me.chkDataViewColumnTypeIsNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDataViewColumnTypeIsNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataViewColumnTypeIsNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDataViewColumnTypeIsNumber.Location = New System.Drawing.Point(8, 248)
        Me.chkDataViewColumnTypeIsNumber.Name = "chkDataViewColumnTypeIsNumber"
        Me.chkDataViewColumnTypeIsNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDataViewColumnTypeIsNumber.Size = New System.Drawing.Size(329, 17)
        Me.chkDataViewColumnTypeIsNumber.TabIndex = 95
        Me.chkDataViewColumnTypeIsNumber.Text = "Data view column type is number"
        Me.chkDataViewColumnTypeIsNumber.UseVisualStyleBackColor = False
        '
        'chkDataViewRowBeingEdited
        '
        Me.chkDataViewRowBeingEdited.BackColor = System.Drawing.SystemColors.Control
        Me.chkDataViewRowBeingEdited.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDataViewRowBeingEdited.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataViewRowBeingEdited.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDataViewRowBeingEdited.Location = New System.Drawing.Point(8, 296)
        Me.chkDataViewRowBeingEdited.Name = "chkDataViewRowBeingEdited"
        Me.chkDataViewRowBeingEdited.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDataViewRowBeingEdited.Size = New System.Drawing.Size(329, 17)
        Me.chkDataViewRowBeingEdited.TabIndex = 97
        Me.chkDataViewRowBeingEdited.Text = "Data view row being edited"
        Me.chkDataViewRowBeingEdited.UseVisualStyleBackColor = False
        '
        'chkGeoWorkSpaceIsOpen
        '
        Me.chkGeoWorkSpaceIsOpen.BackColor = System.Drawing.SystemColors.Control
        Me.chkGeoWorkSpaceIsOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkGeoWorkSpaceIsOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGeoWorkSpaceIsOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkGeoWorkSpaceIsOpen.Location = New System.Drawing.Point(8, 320)
        Me.chkGeoWorkSpaceIsOpen.Name = "chkGeoWorkSpaceIsOpen"
        Me.chkGeoWorkSpaceIsOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkGeoWorkSpaceIsOpen.Size = New System.Drawing.Size(329, 17)
        Me.chkGeoWorkSpaceIsOpen.TabIndex = 98
        Me.chkGeoWorkSpaceIsOpen.Text = "GeoWorkSpace is open"
        Me.chkGeoWorkSpaceIsOpen.UseVisualStyleBackColor = False
        '
        'chkDataViewRowsSelected
        '
        Me.chkDataViewRowsSelected.BackColor = System.Drawing.SystemColors.Control
        Me.chkDataViewRowsSelected.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDataViewRowsSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataViewRowsSelected.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDataViewRowsSelected.Location = New System.Drawing.Point(8, 176)
        Me.chkDataViewRowsSelected.Name = "chkDataViewRowsSelected"
        Me.chkDataViewRowsSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDataViewRowsSelected.Size = New System.Drawing.Size(329, 17)
        Me.chkDataViewRowsSelected.TabIndex = 92
        Me.chkDataViewRowsSelected.Text = "Data view rows selected"
        Me.chkDataViewRowsSelected.UseVisualStyleBackColor = False
        '
        'chkOneOrMoreQueriesExist
        '
        Me.chkOneOrMoreQueriesExist.BackColor = System.Drawing.SystemColors.Control
        Me.chkOneOrMoreQueriesExist.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkOneOrMoreQueriesExist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOneOrMoreQueriesExist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOneOrMoreQueriesExist.Location = New System.Drawing.Point(8, 344)
        Me.chkOneOrMoreQueriesExist.Name = "chkOneOrMoreQueriesExist"
        Me.chkOneOrMoreQueriesExist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkOneOrMoreQueriesExist.Size = New System.Drawing.Size(329, 17)
        Me.chkOneOrMoreQueriesExist.TabIndex = 99
        Me.chkOneOrMoreQueriesExist.Text = "One or more queries exist"
        Me.chkOneOrMoreQueriesExist.UseVisualStyleBackColor = False
        '
        'chkReadableConnectionsExist
        '
        Me.chkReadableConnectionsExist.BackColor = System.Drawing.SystemColors.Control
        Me.chkReadableConnectionsExist.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkReadableConnectionsExist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReadableConnectionsExist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReadableConnectionsExist.Location = New System.Drawing.Point(8, 416)
        Me.chkReadableConnectionsExist.Name = "chkReadableConnectionsExist"
        Me.chkReadableConnectionsExist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkReadableConnectionsExist.Size = New System.Drawing.Size(329, 17)
        Me.chkReadableConnectionsExist.TabIndex = 102
        Me.chkReadableConnectionsExist.Text = "Readable connections exist"
        Me.chkReadableConnectionsExist.UseVisualStyleBackColor = False
        '
        'chkWritableConnectionsExist
        '
        Me.chkWritableConnectionsExist.BackColor = System.Drawing.SystemColors.Control
        Me.chkWritableConnectionsExist.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkWritableConnectionsExist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWritableConnectionsExist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkWritableConnectionsExist.Location = New System.Drawing.Point(8, 440)
        Me.chkWritableConnectionsExist.Name = "chkWritableConnectionsExist"
        Me.chkWritableConnectionsExist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkWritableConnectionsExist.Size = New System.Drawing.Size(329, 17)
        Me.chkWritableConnectionsExist.TabIndex = 103
        Me.chkWritableConnectionsExist.Text = "Writable connections exist"
        Me.chkWritableConnectionsExist.UseVisualStyleBackColor = False
        '
        'chkMapViewIsActive
        '
        Me.chkMapViewIsActive.BackColor = System.Drawing.SystemColors.Control
        Me.chkMapViewIsActive.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMapViewIsActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMapViewIsActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMapViewIsActive.Location = New System.Drawing.Point(8, 464)
        Me.chkMapViewIsActive.Name = "chkMapViewIsActive"
        Me.chkMapViewIsActive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMapViewIsActive.Size = New System.Drawing.Size(329, 17)
        Me.chkMapViewIsActive.TabIndex = 104
        Me.chkMapViewIsActive.Text = "Map view is active"
        Me.chkMapViewIsActive.UseVisualStyleBackColor = False
        '
        'chkDataViewOrMapViewIsActive
        '
        Me.chkDataViewOrMapViewIsActive.BackColor = System.Drawing.SystemColors.Control
        Me.chkDataViewOrMapViewIsActive.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDataViewOrMapViewIsActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDataViewOrMapViewIsActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDataViewOrMapViewIsActive.Location = New System.Drawing.Point(8, 488)
        Me.chkDataViewOrMapViewIsActive.Name = "chkDataViewOrMapViewIsActive"
        Me.chkDataViewOrMapViewIsActive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDataViewOrMapViewIsActive.Size = New System.Drawing.Size(329, 17)
        Me.chkDataViewOrMapViewIsActive.TabIndex = 105
        Me.chkDataViewOrMapViewIsActive.Text = "Data view or map view is active"
        Me.chkDataViewOrMapViewIsActive.UseVisualStyleBackColor = False
        '
        'chkSelectSetCountIsOne
        '
        Me.chkSelectSetCountIsOne.BackColor = System.Drawing.SystemColors.Control
        Me.chkSelectSetCountIsOne.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSelectSetCountIsOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectSetCountIsOne.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSelectSetCountIsOne.Location = New System.Drawing.Point(8, 512)
        Me.chkSelectSetCountIsOne.Name = "chkSelectSetCountIsOne"
        Me.chkSelectSetCountIsOne.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSelectSetCountIsOne.Size = New System.Drawing.Size(329, 17)
        Me.chkSelectSetCountIsOne.TabIndex = 106
        Me.chkSelectSetCountIsOne.Text = "Select set count is one"
        Me.chkSelectSetCountIsOne.UseVisualStyleBackColor = False
        '
        'chkSelectSetCountIsOneOrMore
        '
        Me.chkSelectSetCountIsOneOrMore.BackColor = System.Drawing.SystemColors.Control
        Me.chkSelectSetCountIsOneOrMore.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSelectSetCountIsOneOrMore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectSetCountIsOneOrMore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSelectSetCountIsOneOrMore.Location = New System.Drawing.Point(8, 536)
        Me.chkSelectSetCountIsOneOrMore.Name = "chkSelectSetCountIsOneOrMore"
        Me.chkSelectSetCountIsOneOrMore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSelectSetCountIsOneOrMore.Size = New System.Drawing.Size(329, 17)
        Me.chkSelectSetCountIsOneOrMore.TabIndex = 107
        Me.chkSelectSetCountIsOneOrMore.Text = "Select set count is one or more"
        Me.chkSelectSetCountIsOneOrMore.UseVisualStyleBackColor = False
        '
        'chkSelectSetHasGeometryFeature
        '
        Me.chkSelectSetHasGeometryFeature.BackColor = System.Drawing.SystemColors.Control
        Me.chkSelectSetHasGeometryFeature.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSelectSetHasGeometryFeature.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectSetHasGeometryFeature.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSelectSetHasGeometryFeature.Location = New System.Drawing.Point(8, 560)
        Me.chkSelectSetHasGeometryFeature.Name = "chkSelectSetHasGeometryFeature"
        Me.chkSelectSetHasGeometryFeature.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSelectSetHasGeometryFeature.Size = New System.Drawing.Size(329, 17)
        Me.chkSelectSetHasGeometryFeature.TabIndex = 108
        Me.chkSelectSetHasGeometryFeature.Text = "Select set has geometry feature"
        Me.chkSelectSetHasGeometryFeature.UseVisualStyleBackColor = False
        '
        'chkSelectSetHasRaster
        '
        Me.chkSelectSetHasRaster.BackColor = System.Drawing.SystemColors.Control
        Me.chkSelectSetHasRaster.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSelectSetHasRaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectSetHasRaster.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSelectSetHasRaster.Location = New System.Drawing.Point(8, 584)
        Me.chkSelectSetHasRaster.Name = "chkSelectSetHasRaster"
        Me.chkSelectSetHasRaster.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSelectSetHasRaster.Size = New System.Drawing.Size(329, 17)
        Me.chkSelectSetHasRaster.TabIndex = 109
        Me.chkSelectSetHasRaster.Text = "Select set has raster"
        Me.chkSelectSetHasRaster.UseVisualStyleBackColor = False
        '
        'chkSelectSetHasNonRaster
        '
        Me.chkSelectSetHasNonRaster.BackColor = System.Drawing.SystemColors.Control
        Me.chkSelectSetHasNonRaster.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSelectSetHasNonRaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectSetHasNonRaster.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSelectSetHasNonRaster.Location = New System.Drawing.Point(8, 608)
        Me.chkSelectSetHasNonRaster.Name = "chkSelectSetHasNonRaster"
        Me.chkSelectSetHasNonRaster.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSelectSetHasNonRaster.Size = New System.Drawing.Size(329, 17)
        Me.chkSelectSetHasNonRaster.TabIndex = 110
        Me.chkSelectSetHasNonRaster.Text = "Select set has non-raster"
        Me.chkSelectSetHasNonRaster.UseVisualStyleBackColor = False
        '
        'chkSelectSetHasRecords
        '
        Me.chkSelectSetHasRecords.BackColor = System.Drawing.SystemColors.Control
        Me.chkSelectSetHasRecords.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSelectSetHasRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectSetHasRecords.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSelectSetHasRecords.Location = New System.Drawing.Point(8, 632)
        Me.chkSelectSetHasRecords.Name = "chkSelectSetHasRecords"
        Me.chkSelectSetHasRecords.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSelectSetHasRecords.Size = New System.Drawing.Size(329, 17)
        Me.chkSelectSetHasRecords.TabIndex = 111
        Me.chkSelectSetHasRecords.Text = "Select set has records"
        Me.chkSelectSetHasRecords.UseVisualStyleBackColor = False
        '
        'chkSelectSetDeleteEnabled
        '
        Me.chkSelectSetDeleteEnabled.BackColor = System.Drawing.SystemColors.Control
        Me.chkSelectSetDeleteEnabled.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSelectSetDeleteEnabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectSetDeleteEnabled.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSelectSetDeleteEnabled.Location = New System.Drawing.Point(8, 656)
        Me.chkSelectSetDeleteEnabled.Name = "chkSelectSetDeleteEnabled"
        Me.chkSelectSetDeleteEnabled.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSelectSetDeleteEnabled.Size = New System.Drawing.Size(209, 33)
        Me.chkSelectSetDeleteEnabled.TabIndex = 112
        Me.chkSelectSetDeleteEnabled.Text = "Select set count is one or more OR Data view has cells or columns selected"
        Me.chkSelectSetDeleteEnabled.UseVisualStyleBackColor = False
        '
        'chkTwoOrMoreConnectionsExist
        '
        Me.chkTwoOrMoreConnectionsExist.BackColor = System.Drawing.SystemColors.Control
        Me.chkTwoOrMoreConnectionsExist.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTwoOrMoreConnectionsExist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTwoOrMoreConnectionsExist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTwoOrMoreConnectionsExist.Location = New System.Drawing.Point(8, 392)
        Me.chkTwoOrMoreConnectionsExist.Name = "chkTwoOrMoreConnectionsExist"
        Me.chkTwoOrMoreConnectionsExist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTwoOrMoreConnectionsExist.Size = New System.Drawing.Size(329, 17)
        Me.chkTwoOrMoreConnectionsExist.TabIndex = 101
        Me.chkTwoOrMoreConnectionsExist.Text = "Two or more connections exist"
        Me.chkTwoOrMoreConnectionsExist.UseVisualStyleBackColor = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
#End Region
End Class
