' Partial declaration of a Windows Forms wizard form, holding its construction, disposal, a few
' private working fields and the WithEvents control fields. The constructor runs the field
' initializers and then the designer setup, and Dispose releases the designer's component
' container before handing off to the base form. The control fields are filled during construction
' and are public, so other code can reach them directly.
#Region "Imported Namespaces"
Option Strict Off
Imports VB = Microsoft.VisualBasic
#End Region

Partial Friend Class frmCmdWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VB runs the field initializers right after MyBase.New(), so mcolSubDirNames already holds an
    ''' empty Collection before InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Disposing is True for an explicit Dispose call and False from the finalizer; managed
    ''' components are released only in the first case, while the base call always runs so the
    ''' form's own resources are freed.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            ' The Nothing check keeps disposal from failing when no component container was ever
            ' created.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

#Region "Fields"

    ''' <summary>
    ''' A Microsoft.VisualBasic.Collection, which is indexed from 1, unlike the zero-based arrays
    ''' below.
    ''' </summary>
    Dim mcolSubDirNames As Collection = New Collection
    ''' <summary>
    ''' VB array bounds are upper bounds, so (1) gives two elements, indexes 0 and 1.
    ''' </summary>
    Dim cmdtypearray(1) As String
    ''' <summary>
    ''' Upper bound 2 gives three elements, indexes 0 to 2.
    ''' </summary>
    Dim cmdnamearray(2) As String

#End Region 'Fields

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles attach to these controls automatically.
    ''' </summary>
    Public WithEvents txtRecap As System.Windows.Forms.TextBox
    Public WithEvents cmdVBOnline As System.Windows.Forms.Button
    Public WithEvents cmdFAQ As System.Windows.Forms.Button
    Public WithEvents picFinish As System.Windows.Forms.PictureBox
    Public WithEvents cmdFinishHelp As System.Windows.Forms.Button
    Public WithEvents cmdFinishFinish As System.Windows.Forms.Button
    Public WithEvents Command7 As System.Windows.Forms.Button
    Public WithEvents cmdFinishBack As System.Windows.Forms.Button
    Public WithEvents cmdFinishCancel As System.Windows.Forms.Button
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents fraFinish As System.Windows.Forms.GroupBox
    Public WithEvents VScroll1 As System.Windows.Forms.VScrollBar
    ''' <summary>
    ''' Assigning a new instance to a WithEvents field moves its Handles-based handlers to that
    ''' instance, so replacing a check box at run time keeps its events wired.
    ''' </summary>
    Public WithEvents chkCustomEnablingRequirements As System.Windows.Forms.CheckBox
    Public WithEvents chkDataViewColumnTypeIsHypertext As System.Windows.Forms.CheckBox
    Public WithEvents chkDataviewActive As System.Windows.Forms.CheckBox
    Public WithEvents chkDataviewOneColumnSelected As System.Windows.Forms.CheckBox
    Public WithEvents chkDataviewColumnsSelected As System.Windows.Forms.CheckBox
    Public WithEvents chkDataviewOneRowSelected As System.Windows.Forms.CheckBox
    Public WithEvents chkDataViewOneCellSelected As System.Windows.Forms.CheckBox
    Public WithEvents chkDataViewCellsSelected As System.Windows.Forms.CheckBox
    Public WithEvents chkDataViewColumnTypeIsNumber As System.Windows.Forms.CheckBox
    Public WithEvents chkDataViewRowBeingEdited As System.Windows.Forms.CheckBox
    Public WithEvents chkGeoWorkSpaceIsOpen As System.Windows.Forms.CheckBox
    Public WithEvents chkDataViewRowsSelected As System.Windows.Forms.CheckBox
    Public WithEvents chkOneOrMoreQueriesExist As System.Windows.Forms.CheckBox
    Public WithEvents chkReadableConnectionsExist As System.Windows.Forms.CheckBox
    Public WithEvents chkWritableConnectionsExist As System.Windows.Forms.CheckBox
    Public WithEvents chkMapViewIsActive As System.Windows.Forms.CheckBox
    Public WithEvents chkDataViewOrMapViewIsActive As System.Windows.Forms.CheckBox
    Public WithEvents chkSelectSetCountIsOne As System.Windows.Forms.CheckBox
    Public WithEvents chkSelectSetCountIsOneOrMore As System.Windows.Forms.CheckBox
    Public WithEvents chkSelectSetHasGeometryFeature As System.Windows.Forms.CheckBox
    Public WithEvents chkSelectSetHasRaster As System.Windows.Forms.CheckBox
    Public WithEvents chkSelectSetHasNonRaster As System.Windows.Forms.CheckBox
    Public WithEvents chkSelectSetHasRecords As System.Windows.Forms.CheckBox
    Public WithEvents chkSelectSetDeleteEnabled As System.Windows.Forms.CheckBox
    Public WithEvents chkTwoOrMoreConnectionsExist As System.Windows.Forms.CheckBox
    Public WithEvents chkLegendIsVisible As System.Windows.Forms.CheckBox
    Public WithEvents chkOneorMoreConnectionsExist As System.Windows.Forms.CheckBox
    Public WithEvents chkDataViewUpdateable As System.Windows.Forms.CheckBox
    Public WithEvents chkDataViewHasColumns As System.Windows.Forms.CheckBox
    Public WithEvents chkDataViewHasRows As System.Windows.Forms.CheckBox
    Public WithEvents Picture2 As System.Windows.Forms.Panel
    Public WithEvents Picture3 As System.Windows.Forms.Panel
    Public WithEvents cmdEnablingConditionsCancel As System.Windows.Forms.Button
    Public WithEvents cmdEnablingConditionsBack As System.Windows.Forms.Button
    Public WithEvents cmdEnablingConditionsNext As System.Windows.Forms.Button
    Public WithEvents Command8 As System.Windows.Forms.Button

End Class
