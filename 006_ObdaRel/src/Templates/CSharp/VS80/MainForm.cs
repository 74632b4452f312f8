/*
 * Fixed-size dialog whose designer-built Close button closes it through btnClose_Click.
 */
using System;
using System.Windows.Forms;

public partial class frmMainForm : Form
{
    public frmMainForm()
    {
        // Creates the controls and connects the Close button's Click handler.
        InitializeComponent();
    }

    private void btnClose_Click(object sender, EventArgs e)
    {
        this.Close();
    }
}
