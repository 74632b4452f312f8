partial class frmMainForm
{
    /// <summary>
    /// Required designer variable.
    /// </summary>
    private System.ComponentModel.IContainer components = null;

    /// <summary>
    /// Clean up any resources being used.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
        if (disposing && (components != null))
        {
            components.Dispose();
        }
        base.Dispose(disposing);
    }

    /// <summary>
    /// Required method for Designer support - do not modify
    /// the contents of this method with the code editor.
    /// </summary>
    private void InitializeComponent()
    {
        this.AxEventControl1 = new AxPelrenor.GeoMedia.GMEventControlLib.AxEventControl();
        this.btnClose = new System.Windows.Forms.Button();
        ((System.ComponentModel.ISupportInitialize)(this.AxEventControl1)).BeginInit();
        this.SuspendLayout();
        //
        // AxEventControl1
        //
        this.AxEventControl1.Enabled = true;
        this.AxEventControl1.Location = new System.Drawing.Point(8, 8);
        this.AxEventControl1.Name = "AxEventControl1";
        this.AxEventControl1.Size = new System.Drawing.Size(32, 32);
        this.AxEventControl1.TabIndex = 1;
        //
        // btnClose
        //
        this.btnClose.Location = new System.Drawing.Point(200, 232);
        this.btnClose.Name = "btnClose";
        this.btnClose.Size = new System.Drawing.Size(75, 23);
        this.btnClose.TabIndex = 0;
        this.btnClose.Text = "Close";
        this.btnClose.UseVisualStyleBackColor = true;
        this.btnClose.Click += new System.EventHandler(this.btnClose_Click);
        //
        // frmMainForm
        //
        this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
        this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
        this.ClientSize = new System.Drawing.Size(284, 264);
        this.Controls.Add(this.AxEventControl1);
        this.Controls.Add(this.btnClose);
        this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
        this.MaximizeBox = false;
        this.MinimizeBox = false;
        this.Name = "frmMainForm";
        this.ShowInTaskbar = false;
        this.Text = "frmMainForm";
        ((System.ComponentModel.ISupportInitialize)(this.AxEventControl1)).EndInit();
        this.ResumeLayout(false);

    }

    private AxPelrenor.GeoMedia.GMEventControlLib.AxEventControl AxEventControl1;
    private System.Windows.Forms.Button btnClose;
}
