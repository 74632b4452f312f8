' Stand-in for GeoMedia's command-manager type library (PCmdMgr), which has no folder here: the
' CommandManager members that the wizard calls, and a plain catalogue of user commands behind them.
' Nothing here installs catalogue commands (the wizard's own commands go to the registry through
' InstallAppcmd), so the catalogue that Initialize opens is empty unless a host adds to it.

<ComImport, Guid("5B4D3C2A-7E61-4F0B-9C8D-2A1E6F3B7C90"), CoClass(GetType(CommandManagerClass))>
Public Interface CommandManager
    Sub Initialize(ByVal Application As Object, ByVal CompanyName As String, ByVal ApplicationName As String)
    ReadOnly Property UserCount() As Integer
    Function CmdIDToIndex(ByVal CommandID As Integer) As Short
    Sub GetProperties(ByVal Index As Short, ByRef ProgID As Object, ByRef CommandType As Object, ByRef EnablingConditions As Object, ByRef ViewListenerRequirements As Object, ByRef IsModal As Object, ByRef HelpContextID As Object, ByRef Housekeeping As Object, ByRef HelpFile As Object, ByRef InstanceCount As Object, ByRef Flags As Object, ByRef Category As Object, ByRef CommandID As Object, ByRef Caption As Object, ByRef Name As Object, ByRef Description As Object, ByRef ToolTip As Object, ByRef SmallMonoBitmap As Object, ByRef SmallColorBitmap As Object, ByRef LargeMonoBitmap As Object, ByRef LargeColorBitmap As Object)
End Interface

' One command of the catalogue; the fields follow GetProperties' outputs.
Public Class CatalogCommand
    Public CommandID As Integer
    Public ProgID As String = ""
    Public CommandType As Integer
    Public EnablingConditions As Integer
    Public ViewListenerRequirements As Integer
    Public IsModal As Boolean
    Public Description As String = ""
    Public ToolTip As String = ""
    Public Bitmaps As String() = {"", "", "", ""}
End Class

Public Class CommandManagerClass
    Implements CommandManager

    ' Catalogues per "company\application", shared by every CommandManager of the process.
    Public Shared ReadOnly Catalogs As New Dictionary(Of String, List(Of CatalogCommand))(StringComparer.OrdinalIgnoreCase)
    Private mCommands As New List(Of CatalogCommand)

    Public Sub Initialize(ByVal Application As Object, ByVal CompanyName As String, ByVal ApplicationName As String) Implements CommandManager.Initialize
        Dim key As String = CompanyName & "\" & ApplicationName
        SyncLock Catalogs
            If Not Catalogs.TryGetValue(key, mCommands) Then
                mCommands = New List(Of CatalogCommand)
                Catalogs(key) = mCommands
            End If
        End SyncLock
    End Sub

    Public ReadOnly Property UserCount() As Integer Implements CommandManager.UserCount
        Get
            Return mCommands.Count
        End Get
    End Property

    Public Function CmdIDToIndex(ByVal CommandID As Integer) As Short Implements CommandManager.CmdIDToIndex
        Return CShort(mCommands.FindIndex(Function(c) c.CommandID = CommandID))
    End Function

    Public Sub GetProperties(ByVal Index As Short, ByRef ProgID As Object, ByRef CommandType As Object, ByRef EnablingConditions As Object, ByRef ViewListenerRequirements As Object, ByRef IsModal As Object, ByRef HelpContextID As Object, ByRef Housekeeping As Object, ByRef HelpFile As Object, ByRef InstanceCount As Object, ByRef Flags As Object, ByRef Category As Object, ByRef CommandID As Object, ByRef Caption As Object, ByRef Name As Object, ByRef Description As Object, ByRef ToolTip As Object, ByRef SmallMonoBitmap As Object, ByRef SmallColorBitmap As Object, ByRef LargeMonoBitmap As Object, ByRef LargeColorBitmap As Object) Implements CommandManager.GetProperties
        Dim c As CatalogCommand = mCommands(Index)
        ProgID = c.ProgID
        CommandType = c.CommandType
        EnablingConditions = c.EnablingConditions
        ViewListenerRequirements = c.ViewListenerRequirements
        IsModal = c.IsModal
        CommandID = c.CommandID
        Description = c.Description
        ToolTip = c.ToolTip
        SmallMonoBitmap = c.Bitmaps(0)
        SmallColorBitmap = c.Bitmaps(1)
        LargeMonoBitmap = c.Bitmaps(2)
        LargeColorBitmap = c.Bitmaps(3)
    End Sub
End Class
