Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBA = Microsoft.VisualBasic.Compatibility

Partial Friend Class frmCmdWizard
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' WithEvents turns each field into a property. Assigning a new control moves every
	''' Handles-clause handler from the old instance to the new one, and assigning Nothing silently
	''' detaches them.
	''' </summary>
	Public WithEvents cmdEnablingConditionsHelp As System.Windows.Forms.Button
	''' <summary>
	''' Every control field here is declared Public, but the enclosing class is Friend, so code
	''' outside this assembly still cannot reach these fields.
	''' </summary>
	Public WithEvents picEnablingConditions As System.Windows.Forms.PictureBox
	Public WithEvents Label56 As System.Windows.Forms.Label
	Public WithEvents Enabl As System.Windows.Forms.Label
	''' <summary>
	''' The GroupBox field closes each run of declarations. The fields before it share a name stem,
	''' but being declared together does not place them inside it; parentage is set where controls
	''' are added to a container.
	''' </summary>
	Public WithEvents fraEnablingConditions As System.Windows.Forms.GroupBox
	''' <summary>
	''' A Handles clause compiles only against a field declared WithEvents. Renaming any field here,
	''' or dropping the keyword, breaks each handler bound to it by name.
	''' </summary>
	Public WithEvents picCmdWizard As System.Windows.Forms.PictureBox
	''' <summary>
	''' Whether these radio buttons exclude one another depends on the container they are added to
	''' at run time, not on their being declared next to each other.
	''' </summary>
	Public WithEvents optTracker As System.Windows.Forms.RadioButton
	Public WithEvents optViewChange As System.Windows.Forms.RadioButton
	Public WithEvents optDefineSubView As System.Windows.Forms.RadioButton
	Public WithEvents optEdit As System.Windows.Forms.RadioButton
	Public WithEvents optPlacement As System.Windows.Forms.RadioButton
	Public WithEvents optSelection As System.Windows.Forms.RadioButton
	Public WithEvents picCommandType As System.Windows.Forms.PictureBox
	''' <summary>
	''' The Help, Next, Back and Cancel buttons recur with a different stem in each group, so a
	''' handler written for one group does not fire for another's buttons unless its Handles clause
	''' lists them too.
	''' </summary>
	Public WithEvents cmdCommandTypeHelp As System.Windows.Forms.Button
	''' <summary>
	''' A Handles clause binds to this exact field name, so renaming it to something more
	''' descriptive means updating every clause that names it.
	''' </summary>
	Public WithEvents Command13 As System.Windows.Forms.Button
	Public WithEvents cmdCommandTypeNext As System.Windows.Forms.Button
	Public WithEvents cmdCommandTypeBack As System.Windows.Forms.Button
	Public WithEvents cmdCommandTypeCancel As System.Windows.Forms.Button
	Public WithEvents Label53 As System.Windows.Forms.Label
	Public WithEvents Label54 As System.Windows.Forms.Label
	Public WithEvents fraCommandType As System.Windows.Forms.GroupBox
	''' <summary>
	''' A CheckBox is independent of the radio buttons around it; checking it does not clear or set
	''' any option in this group.
	''' </summary>
	Public WithEvents chkTellMeAboutNewViews As System.Windows.Forms.CheckBox
	Public WithEvents optHasCustomStartupRequirements As System.Windows.Forms.RadioButton
	Public WithEvents optListenToActiveMapView As System.Windows.Forms.RadioButton
	Public WithEvents optListenToAllMapViews As System.Windows.Forms.RadioButton
	''' <summary>
	''' This GroupBox sits among the fields of the group named by fraListeners. If it holds the
	''' three listen options, they exclude each other only within it.
	''' </summary>
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents cmdListenerCancel As System.Windows.Forms.Button
	Public WithEvents cmdListenerBack As System.Windows.Forms.Button
	Public WithEvents cmdListenerNext As System.Windows.Forms.Button
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents cmdListenerHelp As System.Windows.Forms.Button
	Public WithEvents picListener As System.Windows.Forms.PictureBox
	Public WithEvents Label24 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents fraListeners As System.Windows.Forms.GroupBox
	Public WithEvents picModeless As System.Windows.Forms.PictureBox
	Public WithEvents chkModelessMapViewListener As System.Windows.Forms.CheckBox
	Public WithEvents cmdModelessHelp As System.Windows.Forms.Button
	Public WithEvents Command10 As System.Windows.Forms.Button
	Public WithEvents cmdModelessNext As System.Windows.Forms.Button
	Public WithEvents cmdModelessBack As System.Windows.Forms.Button
	Public WithEvents cmdModelessCancel As System.Windows.Forms.Button
	Public WithEvents Label52 As System.Windows.Forms.Label
	Public WithEvents Label51 As System.Windows.Forms.Label
	Public WithEvents fraModeless As System.Windows.Forms.GroupBox
	''' <summary>
	''' The four buttons and the four text boxes pair up by their two-letter prefix. Handlers must
	''' keep those pairs matched, because the shared prefix is the only link the declarations show.
	''' </summary>
	Public WithEvents btnSMCustomBMP As System.Windows.Forms.Button
	Public WithEvents btnSCCustomBMP As System.Windows.Forms.Button
	Public WithEvents btnLMCustomBMP As System.Windows.Forms.Button
	Public WithEvents btnLCCustomBMP As System.Windows.Forms.Button
	Public WithEvents txtSMCustomBMPName As System.Windows.Forms.TextBox
	Public WithEvents txtSCCustomBMPName As System.Windows.Forms.TextBox
	Public WithEvents txtLMCustomBMPName As System.Windows.Forms.TextBox
	Public WithEvents cmdCustomBMPCancel As System.Windows.Forms.Button
	Public WithEvents cmdCustomBMPBack As System.Windows.Forms.Button
	Public WithEvents cmdCustomBMPNext As System.Windows.Forms.Button
	Public WithEvents Command19 As System.Windows.Forms.Button
	Public WithEvents cmdCustomBMPHelp As System.Windows.Forms.Button
	''' <summary>
	''' This text box is declared after the navigation buttons but belongs with the other three name
	''' boxes. Declaration order does not affect layout or tab order.
	''' </summary>
	Public WithEvents txtLCCustomBMPName As System.Windows.Forms.TextBox
	Public WithEvents picCustomBMP As System.Windows.Forms.PictureBox
	Public WithEvents Label44 As System.Windows.Forms.Label
	Public WithEvents Label43 As System.Windows.Forms.Label
	Public WithEvents Label42 As System.Windows.Forms.Label
	Public WithEvents Label41 As System.Windows.Forms.Label
	Public WithEvents Label40 As System.Windows.Forms.Label
	Public WithEvents Label39 As System.Windows.Forms.Label
	Public WithEvents fraCustomBMP As System.Windows.Forms.GroupBox
	Public WithEvents picAddBMP As System.Windows.Forms.PictureBox
	''' <summary>
	''' These three options sit together and are followed by Frame4. If they are added to that
	''' frame, exactly one of them can be checked once any one has been.
	''' </summary>
	Public WithEvents optNoBMP As System.Windows.Forms.RadioButton
	Public WithEvents optCustomBMP As System.Windows.Forms.RadioButton
	Public WithEvents optDefaultBMP As System.Windows.Forms.RadioButton
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents cmdAddBMPHelp As System.Windows.Forms.Button
	Public WithEvents Command29 As System.Windows.Forms.Button
	Public WithEvents cmdAddBMPNext As System.Windows.Forms.Button
	Public WithEvents cmdAddBMPBack As System.Windows.Forms.Button
	Public WithEvents cmdAddBMPCancel As System.Windows.Forms.Button
	Public WithEvents Label36 As System.Windows.Forms.Label
	Public WithEvents Label38 As System.Windows.Forms.Label
	''' <summary>
	''' As with the other GroupBox fields, its handlers fire only once an instance has been assigned
	''' to this field.
	''' </summary>
	Public WithEvents fraAddBMP As System.Windows.Forms.GroupBox
	''' <summary>
	''' This is declared apart from the other option buttons. Its handlers still fire only once a
	''' control instance has been assigned to this field.
	''' </summary>
	Public WithEvents optComClassModelessWithWindow As System.Windows.Forms.RadioButton
End Class
