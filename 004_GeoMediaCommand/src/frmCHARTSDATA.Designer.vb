<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCHARTSDATA
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnDibuixarGrafic = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupGrafics = New System.Windows.Forms.GroupBox
        Me.RadioButBarres = New System.Windows.Forms.RadioButton
        Me.RadioButSectors = New System.Windows.Forms.RadioButton
        Me.RadioButLinies = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbConvocatoria1 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbPartit = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbComarca = New System.Windows.Forms.ComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmbConvocatoria2 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnImportarDades = New System.Windows.Forms.Button
        Me.BtnIncorporaDades = New System.Windows.Forms.Button
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupGrafics.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Arial", 18.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(16, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(370, 59)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Comandament de Geomedia per representar dades temàtiques"
        '
        'btnDibuixarGrafic
        '
        Me.btnDibuixarGrafic.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDibuixarGrafic.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnDibuixarGrafic.Location = New System.Drawing.Point(299, 374)
        Me.btnDibuixarGrafic.Name = "btnDibuixarGrafic"
        Me.btnDibuixarGrafic.Size = New System.Drawing.Size(87, 53)
        Me.btnDibuixarGrafic.TabIndex = 10
        Me.btnDibuixarGrafic.Tag = "Comença el procés per generar i col·locar el gràfic"
        Me.btnDibuixarGrafic.Text = "Dibuixar Gràfic"
        Me.btnDibuixarGrafic.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(11, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 39)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Seleccionar tipus de gràfic: . . . . . ."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(191, 205)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 15)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Línies"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(253, 205)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 15)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = GRAFIC_SECTORS
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(323, 205)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 15)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = GRAFIC_BARRES
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.Barres
        Me.PictureBox3.InitialImage = My.Resources.Resources.Barres
        Me.PictureBox3.Location = New System.Drawing.Point(305, 18)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(45, 50)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 19
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.pastel_php
        Me.PictureBox2.InitialImage = My.Resources.Resources.pastel_php
        Me.PictureBox2.Location = New System.Drawing.Point(239, 18)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(45, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Lineas2
        Me.PictureBox1.InitialImage = My.Resources.Resources.Lineas2
        Me.PictureBox1.Location = New System.Drawing.Point(173, 18)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(45, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'GroupGrafics
        '
        Me.GroupGrafics.Controls.Add(Me.RadioButBarres)
        Me.GroupGrafics.Controls.Add(Me.RadioButSectors)
        Me.GroupGrafics.Controls.Add(Me.RadioButLinies)
        Me.GroupGrafics.Location = New System.Drawing.Point(168, 63)
        Me.GroupGrafics.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupGrafics.Name = "GroupGrafics"
        Me.GroupGrafics.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupGrafics.Size = New System.Drawing.Size(182, 34)
        Me.GroupGrafics.TabIndex = 1
        Me.GroupGrafics.TabStop = False
        Me.GroupGrafics.Tag = "Seleccionar un dels gràfics"
        '
        'RadioButBarres
        '
        Me.RadioButBarres.AutoSize = True
        Me.RadioButBarres.Location = New System.Drawing.Point(155, 13)
        Me.RadioButBarres.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButBarres.Name = "RadioButBarres"
        Me.RadioButBarres.Size = New System.Drawing.Size(14, 13)
        Me.RadioButBarres.TabIndex = 4
        Me.RadioButBarres.TabStop = True
        Me.RadioButBarres.UseVisualStyleBackColor = True
        '
        'RadioButSectors
        '
        Me.RadioButSectors.AutoSize = True
        Me.RadioButSectors.Location = New System.Drawing.Point(87, 13)
        Me.RadioButSectors.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButSectors.Name = "RadioButSectors"
        Me.RadioButSectors.Size = New System.Drawing.Size(14, 13)
        Me.RadioButSectors.TabIndex = 3
        Me.RadioButSectors.TabStop = True
        Me.RadioButSectors.UseVisualStyleBackColor = True
        '
        'RadioButLinies
        '
        Me.RadioButLinies.AutoSize = True
        Me.RadioButLinies.Location = New System.Drawing.Point(19, 13)
        Me.RadioButLinies.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButLinies.Name = "RadioButLinies"
        Me.RadioButLinies.Size = New System.Drawing.Size(14, 13)
        Me.RadioButLinies.TabIndex = 2
        Me.RadioButLinies.TabStop = True
        Me.RadioButLinies.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupGrafics)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Panel1.Location = New System.Drawing.Point(16, 105)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(370, 121)
        Me.Panel1.TabIndex = 24
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(11, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 17)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Convocatòries: . . ."
        '
        'cmbConvocatoria1
        '
        Me.cmbConvocatoria1.FormattingEnabled = True
        Me.cmbConvocatoria1.Location = New System.Drawing.Point(193, 48)
        Me.cmbConvocatoria1.Name = "cmbConvocatoria1"
        Me.cmbConvocatoria1.Size = New System.Drawing.Size(53, 22)
        Me.cmbConvocatoria1.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(12, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 17)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Partit/s: . . . . . . . . ."
        '
        'cmbPartit
        '
        Me.cmbPartit.FormattingEnabled = True
        Me.cmbPartit.Location = New System.Drawing.Point(148, 78)
        Me.cmbPartit.Name = "cmbPartit"
        Me.cmbPartit.Size = New System.Drawing.Size(203, 22)
        Me.cmbPartit.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(11, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 17)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Comarca: . . . . . . ."
        '
        'cmbComarca
        '
        Me.cmbComarca.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbComarca.FormattingEnabled = True
        Me.cmbComarca.Location = New System.Drawing.Point(147, 19)
        Me.cmbComarca.Name = "cmbComarca"
        Me.cmbComarca.Size = New System.Drawing.Size(203, 22)
        Me.cmbComarca.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cmbConvocatoria2)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.cmbConvocatoria1)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.cmbPartit)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.cmbComarca)
        Me.Panel2.Location = New System.Drawing.Point(16, 226)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(370, 129)
        Me.Panel2.TabIndex = 31
        Me.Panel2.Tag = "Seleccioni comarca, convocatoria y partit"
        '
        'cmbConvocatoria2
        '
        Me.cmbConvocatoria2.FormattingEnabled = True
        Me.cmbConvocatoria2.Location = New System.Drawing.Point(298, 48)
        Me.cmbConvocatoria2.Name = "cmbConvocatoria2"
        Me.cmbConvocatoria2.Size = New System.Drawing.Size(52, 22)
        Me.cmbConvocatoria2.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(258, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 17)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "Final:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(146, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 17)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Inicial:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(30, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 22)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Seleccionar"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.Location = New System.Drawing.Point(30, 216)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 22)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "Seleccionar"
        '
        'btnImportarDades
        '
        Me.btnImportarDades.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportarDades.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnImportarDades.Location = New System.Drawing.Point(15, 370)
        Me.btnImportarDades.Name = "btnImportarDades"
        Me.btnImportarDades.Size = New System.Drawing.Size(87, 53)
        Me.btnImportarDades.TabIndex = 9
        Me.btnImportarDades.Tag = "Obre el quadre de diàlog per escollir l'arxiu"
        Me.btnImportarDades.Text = "Importar Dades"
        Me.btnImportarDades.UseVisualStyleBackColor = True
        '
        'BtnIncorporaDades
        '
        Me.BtnIncorporaDades.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIncorporaDades.ForeColor = System.Drawing.Color.DarkBlue
        Me.BtnIncorporaDades.Location = New System.Drawing.Point(110, 370)
        Me.BtnIncorporaDades.Name = "BtnIncorporaDades"
        Me.BtnIncorporaDades.Size = New System.Drawing.Size(87, 53)
        Me.BtnIncorporaDades.TabIndex = 34
        Me.BtnIncorporaDades.Tag = "Obre el quadre de diàlog per escollir l'arxiu"
        Me.BtnIncorporaDades.Text = "Incorporar Dades a BD"
        Me.BtnIncorporaDades.UseVisualStyleBackColor = True
        '
        'frmCHARTSDATA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(405, 439)
        Me.Controls.Add(Me.BtnIncorporaDades)
        Me.Controls.Add(Me.btnImportarDades)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnDibuixarGrafic)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(158, 422)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCHARTSDATA"
        Me.Text = "Dades en Grafics als Mapes"
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupGrafics.ResumeLayout(False)
        Me.GroupGrafics.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents btnDibuixarGrafic As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupGrafics As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButBarres As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButSectors As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButLinies As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbConvocatoria1 As System.Windows.Forms.ComboBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbPartit As System.Windows.Forms.ComboBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbComarca As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents btnImportarDades As System.Windows.Forms.Button
    Friend WithEvents cmbConvocatoria2 As System.Windows.Forms.ComboBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents BtnIncorporaDades As System.Windows.Forms.Button

End Class
