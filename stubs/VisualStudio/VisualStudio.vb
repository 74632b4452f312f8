' Stand-in for Visual Studio, the host that loads the ObdaRel add-in: the DTE2 that Connect is handed
' (Commands.AddNamedCommand giving a Command with AddControl / Delete, CommandBars.Item), and the
' AddIn. Visual Studio itself does not run here; HostObject hands out the EnvDTE interfaces over
' the plain classes below, and members that no job calls throw NotSupportedException.
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies

' An object of interface type T whose calls go to the public member of the target with the same name.
Public Class HostObject
    Inherits RealProxy
    Private ReadOnly mTarget As Object

    Private Sub New(ByVal itf As Type, ByVal target As Object)
        MyBase.New(itf)
        mTarget = target
    End Sub

    Public Shared Function Create(Of T)(ByVal target As Object) As T
        Return CType(New HostObject(GetType(T), target).GetTransparentProxy(), T)
    End Function

    Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
        Dim callMsg As IMethodCallMessage = CType(msg, IMethodCallMessage)
        Dim method As Reflection.MethodInfo = mTarget.GetType().GetMethod(callMsg.MethodName)
        If method Is Nothing Then
            Return New ReturnMessage(New NotSupportedException(callMsg.MethodName & " is not part of the Visual Studio stand-in."), callMsg)
        End If
        Dim args As Object() = callMsg.Args
        Try
            Dim result As Object = method.Invoke(mTarget, args)
            Return New ReturnMessage(result, args, args.Length, callMsg.LogicalCallContext, callMsg)
        Catch ex As Reflection.TargetInvocationException
            Return New ReturnMessage(ex.InnerException, callMsg)
        End Try
    End Function
End Class

Public Class Dte
    Public ReadOnly CommandList As New CommandsHost(Me)
    Public ReadOnly Bars As New CommandBars()

    Public ReadOnly Property Commands() As EnvDTE.Commands
        Get
            Return HostObject.Create(Of EnvDTE.Commands)(CommandList)
        End Get
    End Property

    Public ReadOnly Property CommandBars() As Object
        Get
            Return Bars
        End Get
    End Property

    Public ReadOnly Property Version() As String
        Get
            ' Always "8.0" in this stub, where Visual Studio reports the version that is running.
            Return "8.0"
        End Get
    End Property
End Class

Public Class CommandsHost
    Public ReadOnly Items As New List(Of CommandHost)
    Private ReadOnly mDte As Dte

    Public Sub New(ByVal owner As Dte)
        mDte = owner
    End Sub

    ''' <summary>
    ''' Only the name, button text and tooltip are kept. MSOButton, Bitmap, ContextUIGUIDs and the
    ''' disabled flags are ignored here, while Visual Studio uses them for the button's image and
    ''' for when the command is shown and enabled.
    ''' </summary>
    Public Function AddNamedCommand(ByVal AddInInstance As EnvDTE.AddIn, ByVal Name As String, ByVal ButtonText As String, ByVal Tooltip As String, ByVal MSOButton As Boolean, ByVal Bitmap As Integer, ByRef ContextUIGUIDs As Object(), ByVal vsCommandDisabledFlagsValue As Integer) As EnvDTE.Command
        Dim fullName As String = AddInInstance.ProgID & "." & Name
        If Items.Exists(Function(c) c.Name = fullName) Then Throw New ArgumentException("A command named " & fullName & " already exists.")
        Dim cmd As New CommandHost(Me, mDte, fullName, ButtonText, Tooltip)
        Items.Add(cmd)
        Return HostObject.Create(Of EnvDTE.Command)(cmd)
    End Function

    Public ReadOnly Property Count() As Integer
        Get
            Return Items.Count
        End Get
    End Property
End Class

Public Class CommandHost
    Private ReadOnly mCommands As CommandsHost
    Private ReadOnly mDte As Dte
    Public ReadOnly ButtonText As String
    Public ReadOnly Tooltip As String
    Private mName As String

    Public Sub New(ByVal commands As CommandsHost, ByVal owner As Dte, ByVal fullName As String, ByVal text As String, ByVal tip As String)
        mCommands = commands
        mDte = owner
        mName = fullName
        ButtonText = text
        Tooltip = tip
    End Sub

    Public ReadOnly Property Name() As String
        Get
            Return mName
        End Get
    End Property

    Public Function AddControl(ByVal Owner As Object, ByVal Position As Integer) As Object
        ' Position is ignored and the control is always appended, unlike Visual Studio, which
        ' places the control at that index on the bar.
        CType(Owner, CommandBar).Controls.Add(Me)
        Return Me
    End Function

    Public Sub Delete()
        mCommands.Items.Remove(Me)
        For Each bar As CommandBar In mDte.Bars.Bars
            bar.Controls.Remove(Me)
        Next
    End Sub
End Class

Public Class CommandBars
    Public ReadOnly Bars As New List(Of CommandBar) From {New CommandBar("MenuBar"), New CommandBar("Tools"), New CommandBar("Standard")}

    Public Function Item(ByVal Index As Object) As CommandBar
        Dim bar As CommandBar = Bars.Find(Function(b) b.Name = CStr(Index))
        If bar Is Nothing Then Throw New ArgumentException("No command bar named " & CStr(Index) & ".")
        Return bar
    End Function
End Class

Public Class CommandBar
    Public ReadOnly Name As String
    Public ReadOnly Controls As New List(Of CommandHost)

    Public Sub New(ByVal barName As String)
        Name = barName
    End Sub
End Class

Public Class AddIn
    Public ReadOnly Property ProgID() As String
        Get
            Return "ObdaRel.Connect"
        End Get
    End Property

    Public ReadOnly Property Name() As String
        Get
            Return "GeoMedia Command Wizard"
        End Get
    End Property
End Class
