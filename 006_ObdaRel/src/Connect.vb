' Registers one named command with the Visual Studio automation host when the add-in connects,
' puts its control on the command bar named by strCommandBarItem, and deletes the command on
' disconnection. When the host runs that command through Exec, loadcmd creates five manager
' objects and the wizard form. It hands each of them this Connect instance, through which they can
' reach each other via the read-only properties, then shows the form modally and disposes it. The
' managers are rebuilt on every run and stay referenced in the fields afterwards. VBInst returns
' the host object that OnConnection stores at its end.
Option Strict Off
Option Explicit On

Imports ObdaRel.cwConsts
Imports PCmdMgr_tlb
Public Class Connect
    Implements Extensibility.IDTExtensibility2
    Implements EnvDTE.IDTCommandTarget
    Private mobjGenMgr As GeneralMgrClass
    Private mobjClassMgr As ClassMgrClass
    Private mobjModuleMgr As ModuleMgrClass
    Private mobjFormMgr As FormMgrClass
    Private mobjBitmapMgr As BitMapMgrClass
    Private mobjVBEInst As EnvDTE.DTE
    Private mobjIDEAppInst As Object
    ''' <summary>
    ''' Read only inside OnConnection, so changing it after connection does not move a control that
    ''' has already been added.
    ''' </summary>
    Public strCommandBarItem As String = "Tools"


    Public ReadOnly Property GenMgr() As Object
        Get
            Return mobjGenMgr
        End Get
    End Property
    Public ReadOnly Property ModuleMgr() As Object
        Get
            Return mobjModuleMgr
        End Get
    End Property
    Public ReadOnly Property ClassMgr() As Object
        Get
            ' Assigning to the property name sets the return value, the same as the Return used by
            ' the other properties.
            ClassMgr = mobjClassMgr
        End Get
    End Property
    Public ReadOnly Property FormMgr() As Object
        Get
            Return mobjFormMgr
        End Get
    End Property
    Public ReadOnly Property BitmapMgr() As Object
        Get
            Return mobjBitmapMgr
        End Get
    End Property
    Public ReadOnly Property VBInst() As Object
        Get
            VBInst = mobjIDEAppInst
        End Get
    End Property
    Public Sub OnBeginShutdown(ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnBeginShutdown

    End Sub

    Public Sub OnAddInsUpdate(ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnAddInsUpdate

    End Sub

    Public Sub OnStartupComplete(ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnStartupComplete

    End Sub


    ''' <summary>
    ''' CommandObj stays Nothing if AddNamedCommand threw during OnConnection, so the guard skips
    ''' Delete in that case.
    ''' </summary>
    Public Sub OnDisconnection(ByVal RemoveMode As Extensibility.ext_DisconnectMode, ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnDisconnection
        ' Delete the command bar item in its disconnection.
        If CommandObj IsNot Nothing Then
            CommandObj.Delete()
        End If
    End Sub


    Public Sub OnConnection(ByVal application As Object, ByVal connectMode As Extensibility.ext_ConnectMode, ByVal addInInst As Object, ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnConnection
        applicationObject = CType(application, EnvDTE80.DTE2)
        Dim AddInInstance As EnvDTE.AddIn = CType(addInInst, EnvDTE.AddIn)
        ' A failure to create the command, or to find the command bar, is shown in a message box
        ' rather than stopping the connection, and the host object is still stored afterwards.
        Try
            ' Create the command.
            CommandObj = _
                applicationObject.Commands.AddNamedCommand( _
                AddInInstance, "ObdaRel", "GeoMedia Command Wizard", _
                    "Executes the command for test2003", _
                    True, 0, Nothing, 3)

            ' Add the command to the tools menu
            CommandObj.AddControl( _
                applicationObject.CommandBars.Item(strCommandBarItem))
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
        End Try
        ' VBInst returns this value, so it stays Nothing until OnConnection has reached this line.
        mobjIDEAppInst = applicationObject
    End Sub

    ''' <summary>
    ''' Runs once per invocation of the command. All five managers are constructed before any
    ''' InitializeObjects call, so each one receives a Connect whose manager properties already
    ''' return non-Nothing objects. The form is then initialised and loaded explicitly before it is
    ''' shown.
    ''' </summary>
    Private Sub loadcmd()

        Dim myForm As New frmCmdWizard
        mobjGenMgr = New GeneralMgrClass
        mobjBitmapMgr = New BitMapMgrClass
        mobjClassMgr = New ClassMgrClass
        mobjModuleMgr = New ModuleMgrClass
        mobjFormMgr = New FormMgrClass
        mobjGenMgr.InitializeObjects(Me)
        mobjClassMgr.InitializeObjects(Me)
        mobjFormMgr.InitializeObjects(Me)
        mobjBitmapMgr.InitializeObjects(Me)
        mobjModuleMgr.InitializeObjects(Me)
        myForm.InitializeObjects(Me)
        myForm.frmCmdWizard_Load()
        myForm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here once
        ' the dialog returns.
        myForm.Dispose()
    End Sub


    ''' <summary>
    ''' Only the default execute option on the full command name is claimed. That name is the short
    ''' name "ObdaRel" passed to AddNamedCommand, prefixed with ObdaRel.Connect. Any other name or
    ''' option leaves handled False.
    ''' </summary>
    Public Sub Exec(ByVal cmdName As String, ByVal executeOption As EnvDTE.vsCommandExecOption, ByRef varIn As Object, ByRef varOut As Object, ByRef handled As Boolean) Implements EnvDTE.IDTCommandTarget.Exec
        handled = False
        If (executeOption = EnvDTE.vsCommandExecOption.vsCommandExecOptionDoDefault) Then
            If (cmdName = "ObdaRel.Connect.ObdaRel") Then
                handled = True
                Call loadcmd()
                Exit Sub
            End If
        End If
    End Sub


    Public Sub QueryStatus(ByVal cmdName As String, ByVal neededText As EnvDTE.vsCommandStatusTextWanted, ByRef statusOption As EnvDTE.vsCommandStatus, ByRef commandText As Object) Implements EnvDTE.IDTCommandTarget.QueryStatus
        If (neededText = EnvDTE.vsCommandStatusTextWanted.vsCommandStatusTextWantedNone) Then
            If (cmdName = "ObdaRel.Connect.ObdaRel") Then
                ' The status values are distinct bits, Supported being 1 and Enabled 2, so adding
                ' them gives 3, meaning both. For any other neededText, statusOption is left as
                ' the host passed it.
                statusOption = EnvDTE.vsCommandStatus.vsCommandStatusEnabled + EnvDTE.vsCommandStatus.vsCommandStatusSupported
            Else
                statusOption = EnvDTE.vsCommandStatus.vsCommandStatusUnsupported
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both are set in OnConnection; CommandObj is later read by OnDisconnection.
    ''' </summary>
    Private applicationObject As EnvDTE80.DTE2
    Private CommandObj As EnvDTE.Command
End Class
