' Stand-in for GeoMedia's warehouse access (GDO: GDatabase, GRecordset, GFields, GField, and the
' PClient Connection with its OriginatingPipe), over a real SQL engine: SQLite through Mono.Data.Sqlite.
' Statements run as the command writes them. A recordset reads its rows when it opens; AddNew / Edit /
' Update / Delete write through to the table at once. Interfaces are handed out by StandIn.Create;
' members no job calls throw NotSupportedException.
Imports System.Data
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite
Imports Pelrenor.GeoMedia.PDBPipe

' An object of interface type T whose calls go to the public member of the target with the same name.
Public Class StandIn
    Inherits RealProxy
    Private ReadOnly mTarget As Object

    Private Sub New(ByVal itf As Type, ByVal target As Object)
        MyBase.New(itf)
        mTarget = target
    End Sub

    Public Shared Function Create(Of T)(ByVal target As Object) As T
        Return CType(New StandIn(GetType(T), target).GetTransparentProxy(), T)
    End Function

    ' The plain object behind an interface that Create handed out.
    Public Shared Function TargetOf(ByVal obj As Object) As Object
        If obj IsNot Nothing AndAlso System.Runtime.Remoting.RemotingServices.IsTransparentProxy(obj) Then
            Dim p As StandIn = TryCast(System.Runtime.Remoting.RemotingServices.GetRealProxy(obj), StandIn)
            If p IsNot Nothing Then Return p.mTarget
        End If
        Return obj
    End Function

    Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
        Dim callMsg As IMethodCallMessage = CType(msg, IMethodCallMessage)
        Dim method As Reflection.MethodInfo = mTarget.GetType().GetMethod(callMsg.MethodName)
        If method Is Nothing Then
            Return New ReturnMessage(New NotSupportedException(callMsg.MethodName & " is not part of the GeoMedia stand-in."), callMsg)
        End If
        Dim args As Object() = callMsg.Args
        ' An optional argument left out comes as Missing: the plain member gets Nothing.
        For i As Integer = 0 To args.Length - 1
            If TypeOf args(i) Is Reflection.Missing Then args(i) = Nothing
        Next
        Try
            Dim result As Object = method.Invoke(mTarget, args)
            Return New ReturnMessage(result, args, args.Length, callMsg.LogicalCallContext, callMsg)
        Catch ex As Reflection.TargetInvocationException
            Return New ReturnMessage(ex.InnerException, callMsg)
        End Try
    End Function
End Class


' The warehouse: one SQLite database, made from its script where the file is not there yet.
Public Class WarehouseDatabase
    Public ReadOnly Connection As SqliteConnection
    Public ReadOnly Path As String

    Public Sub New(ByVal databasePath As String, ByVal schemaPath As String)
        Path = databasePath
        Dim isNew As Boolean = Not IO.File.Exists(databasePath)
        Connection = New SqliteConnection("Data Source=" & databasePath & ";Version=3")
        Connection.Open()
        If isNew AndAlso schemaPath <> "" Then
            Using cmd As SqliteCommand = Connection.CreateCommand()
                cmd.CommandText = IO.File.ReadAllText(schemaPath)
                cmd.ExecuteNonQuery()
            End Using
        End If
    End Sub

    Public ReadOnly Property Name() As String
        Get
            Return Path
        End Get
    End Property

    ' GDatabase.OpenRecordset: a table name or an SQL statement; the other arguments are not used here.
    Public Function OpenRecordset(ByVal Name As String, ByVal Type As Object, ByVal options As Object, ByVal SpatialOp As Object, ByVal SpatialGeometryFilter As Object, ByVal GeometryFieldName As Object) As GRecordset
        Return StandIn.Create(Of GRecordset)(New WarehouseRecordset(Me, Name, Nothing))
    End Function

    Public Function Execute(ByVal sql As String, ByVal values As IList(Of Object)) As Integer
        Using cmd As SqliteCommand = Connection.CreateCommand()
            cmd.CommandText = sql
            For Each v As Object In values
                Dim p As SqliteParameter = cmd.CreateParameter()
                p.Value = If(v Is Nothing, DBNull.Value, v)
                cmd.Parameters.Add(p)
            Next
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Function Scalar(ByVal sql As String) As Object
        Using cmd As SqliteCommand = Connection.CreateCommand()
            cmd.CommandText = sql
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Sub Close()
        Connection.Close()
    End Sub
End Class

' One recordset: its rows read when it opens, a current position, and an edit buffer.
Public Class WarehouseRecordset
    Private Const RowIdName As String = "__rowid__"
    Private ReadOnly mDb As WarehouseDatabase
    Private ReadOnly mTable As String
    Private ReadOnly mNames As New List(Of String)
    Private ReadOnly mRows As New List(Of Object())
    Private ReadOnly mRowIds As New List(Of Long)
    Private mPos As Integer
    Private mDeleted As Boolean
    Private mBuffer As Object()
    Private mChanged As Boolean()
    Private mEditMode As Short   ' 0 none, 1 edit, 2 add (as GDO's EditModeEnum)
    Public ReadOnly Source As String

    ' source: a table name or an SQL statement; filter: a WHERE condition on the table (the pipe's).
    Public Sub New(ByVal db As WarehouseDatabase, ByVal source As String, ByVal filter As String)
        mDb = db
        Me.Source = source
        Dim sql As String
        Dim m As Match = Regex.Match(source, "^\s*SELECT\s+\*\s+FROM\s+\[?(\w+)\]?(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If Regex.IsMatch(source, "^\s*\[?\w+\]?\s*$") Then
            ' A table: the rows are updatable.
            mTable = source.Trim().Trim("["c, "]"c)
            sql = "SELECT rowid AS " & RowIdName & ", * FROM [" & mTable & "]"
            If filter <> "" Then sql &= " WHERE " & filter
        ElseIf m.Success Then
            ' SELECT * FROM one table (with an alias and a condition): the rows are updatable as well.
            mTable = m.Groups(1).Value
            sql = Regex.Replace(source, "^\s*SELECT\s+\*", "SELECT rowid AS " & RowIdName & ", *", RegexOptions.IgnoreCase)
        Else
            sql = source
        End If
        Using cmd As SqliteCommand = db.Connection.CreateCommand()
            cmd.CommandText = sql
            Using reader As SqliteDataReader = cmd.ExecuteReader()
                Dim first As Integer = If(mTable Is Nothing, 0, 1)
                For i As Integer = first To reader.FieldCount - 1
                    mNames.Add(reader.GetName(i))
                Next
                While reader.Read()
                    Dim row(mNames.Count - 1) As Object
                    For i As Integer = 0 To mNames.Count - 1
                        row(i) = reader.GetValue(i + first)
                    Next
                    mRows.Add(row)
                    mRowIds.Add(If(mTable Is Nothing, 0L, Convert.ToInt64(reader.GetValue(0))))
                End While
            End Using
        End Using
        mPos = 0
    End Sub

    Public ReadOnly Property Table() As String
        Get
            Return mTable
        End Get
    End Property

    Public ReadOnly Property FieldNames() As IList(Of String)
        Get
            Return mNames
        End Get
    End Property

    Public ReadOnly Property GFields() As GFields
        Get
            Return StandIn.Create(Of GFields)(New WarehouseFields(Me))
        End Get
    End Property

    Public ReadOnly Property BOF() As Boolean
        Get
            Return mRows.Count = 0 OrElse mPos < 0
        End Get
    End Property

    Public ReadOnly Property EOF() As Boolean
        Get
            Return mRows.Count = 0 OrElse mPos >= mRows.Count
        End Get
    End Property

    Public ReadOnly Property RecordCount() As Integer
        Get
            Return mRows.Count
        End Get
    End Property

    Public ReadOnly Property EditMode() As Short
        Get
            Return mEditMode
        End Get
    End Property

    Public ReadOnly Property Name() As String
        Get
            Return If(mTable, Source)
        End Get
    End Property

    Public ReadOnly Property Updatable() As Boolean
        Get
            Return mTable IsNot Nothing
        End Get
    End Property

    Public Sub MoveFirst()
        mDeleted = False
        mPos = 0
    End Sub

    Public Sub MoveLast()
        mDeleted = False
        mPos = mRows.Count - 1
    End Sub

    ' After Delete the deleted row stays current (as in GDO): MoveNext goes to the row after it,
    ' MovePrevious to the row before it (or to BOF).
    Public Sub MoveNext()
        If mPos >= mRows.Count Then Throw New COMException("No current record.")
        If mDeleted Then mDeleted = False Else mPos += 1
    End Sub

    Public Sub MovePrevious()
        If mPos < 0 Then Throw New COMException("No current record.")
        mDeleted = False
        mPos -= 1
    End Sub

    Private Sub CheckUpdatable()
        If mTable Is Nothing Then Throw New COMException("The recordset is not updatable: " & Source)
    End Sub

    Private Sub CheckCurrent()
        If mDeleted OrElse BOF OrElse EOF Then Throw New COMException("No current record.")
    End Sub

    Public Sub AddNew()
        CheckUpdatable()
        ReDim mBuffer(mNames.Count - 1)
        ReDim mChanged(mNames.Count - 1)
        mEditMode = 2
    End Sub

    Public Sub Edit()
        CheckUpdatable()
        CheckCurrent()
        mBuffer = CType(mRows(mPos).Clone(), Object())
        ReDim mChanged(mNames.Count - 1)
        mEditMode = 1
    End Sub

    Public Sub CancelUpdate()
        mEditMode = 0
        mBuffer = Nothing
    End Sub

    Public Sub Update()
        If mEditMode = 0 Then Throw New COMException("Update without AddNew or Edit.")
        Dim cols As New List(Of String)
        Dim values As New List(Of Object)
        For i As Integer = 0 To mNames.Count - 1
            If mChanged(i) Then
                cols.Add("[" & mNames(i) & "]")
                values.Add(mBuffer(i))
            End If
        Next
        If mEditMode = 2 Then
            Dim sql As String
            If cols.Count = 0 Then
                sql = "INSERT INTO [" & mTable & "] DEFAULT VALUES"
            Else
                sql = "INSERT INTO [" & mTable & "] (" & String.Join(", ", cols) & ") VALUES (" & String.Join(", ", cols.Select(Function(c) "?")) & ")"
            End If
            mDb.Execute(sql, values)
            ' The new row joins the recordset at its end, as read back from the table.
            Using cmd As SqliteCommand = mDb.Connection.CreateCommand()
                cmd.CommandText = "SELECT rowid AS " & RowIdName & ", * FROM [" & mTable & "] WHERE rowid = last_insert_rowid()"
                Using reader As SqliteDataReader = cmd.ExecuteReader()
                    If reader.Read() Then
                        Dim row(mNames.Count - 1) As Object
                        For i As Integer = 0 To mNames.Count - 1
                            row(i) = reader.GetValue(reader.GetOrdinal(mNames(i)))
                        Next
                        mRows.Add(row)
                        mRowIds.Add(Convert.ToInt64(reader.GetValue(0)))
                    End If
                End Using
            End Using
        ElseIf cols.Count > 0 Then
            values.Add(mRowIds(mPos))
            mDb.Execute("UPDATE [" & mTable & "] SET " & String.Join(", ", cols.Select(Function(c) c & " = ?")) & " WHERE rowid = ?", values)
            mRows(mPos) = mBuffer
        End If
        mEditMode = 0
        mBuffer = Nothing
    End Sub

    Public Sub Delete()
        CheckUpdatable()
        CheckCurrent()
        mDb.Execute("DELETE FROM [" & mTable & "] WHERE rowid = ?", New Object() {mRowIds(mPos)})
        mRows.RemoveAt(mPos)
        mRowIds.RemoveAt(mPos)
        mDeleted = True
    End Sub

    ''' <summary>
    ''' Close does nothing in this stub, so the rows and the edit buffer stay usable afterwards,
    ''' where a closed real recordset can no longer be read or edited.
    ''' </summary>
    Public Sub Close()
    End Sub

    Public Function IndexOf(ByVal index As Object) As Integer
        If TypeOf index Is String Then
            Dim name As String = CStr(index).Trim("["c, "]"c)
            For i As Integer = 0 To mNames.Count - 1
                If String.Equals(mNames(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Throw New COMException("Item not found in this collection: " & name)
        End If
        Dim n As Integer = Convert.ToInt32(index)
        If n < 0 OrElse n >= mNames.Count Then Throw New COMException("Item not found in this collection: " & n)
        Return n
    End Function

    Public Function GetValue(ByVal i As Integer) As Object
        If mEditMode <> 0 Then Return mBuffer(i)
        CheckCurrent()
        Return mRows(mPos)(i)
    End Function

    Public Sub SetValue(ByVal i As Integer, ByVal value As Object)
        If mEditMode = 0 Then Throw New COMException("Update or CancelUpdate without AddNew or Edit.")
        mBuffer(i) = value
        mChanged(i) = True
    End Sub
End Class

Public Class WarehouseFields
    Private ReadOnly mRs As WarehouseRecordset

    Public Sub New(ByVal rs As WarehouseRecordset)
        mRs = rs
    End Sub

    Public ReadOnly Property Count() As Short
        Get
            Return CShort(mRs.FieldNames.Count)
        End Get
    End Property

    Public ReadOnly Property Item(ByVal index As Object) As GField
        Get
            Return StandIn.Create(Of GField)(New WarehouseField(mRs, mRs.IndexOf(index)))
        End Get
    End Property

    Public Function GetEnumerator() As Collections.IEnumerator
        Return Enumerable.Range(0, mRs.FieldNames.Count).Select(Function(i) Item(i)).GetEnumerator()
    End Function
End Class

Public Class WarehouseField
    Private ReadOnly mRs As WarehouseRecordset
    Private ReadOnly mIndex As Integer

    Public Sub New(ByVal rs As WarehouseRecordset, ByVal index As Integer)
        mRs = rs
        mIndex = index
    End Sub

    Public Property Value() As Object
        Get
            Return mRs.GetValue(mIndex)
        End Get
        Set(ByVal v As Object)
            mRs.SetValue(mIndex, v)
        End Set
    End Property

    Public ReadOnly Property Name() As String
        Get
            Return mRs.FieldNames(mIndex)
        End Get
    End Property
End Class

' The warehouse connection (PClient Connection): its database and its originating pipes.
Public Class WarehouseConnection
    Public ReadOnly Db As WarehouseDatabase
    Public ReadOnly ConnectionName As String

    Public Sub New(ByVal name As String, ByVal db As WarehouseDatabase)
        ConnectionName = name
        Me.Db = db
    End Sub

    Public ReadOnly Property Database() As GDatabase
        Get
            Return StandIn.Create(Of GDatabase)(Db)
        End Get
    End Property

    Public Sub CreateOriginatingPipe(ByRef OriginatingPipe As Pelrenor.GeoMedia.PClient.OriginatingPipe)
        OriginatingPipe = StandIn.Create(Of Pelrenor.GeoMedia.PClient.OriginatingPipe)(New WarehousePipe(Db))
    End Sub
End Class

' An originating pipe: a table (feature class), its geometry field and a filter; each read of
' OutputRecordset gives the rows that pass the filter now.
Public Class WarehousePipe
    Private ReadOnly mDb As WarehouseDatabase
    Public Property Table() As String = ""
    Public Property GeometryFieldName() As String = ""
    Public Property Filter() As String = ""

    Public Sub New(ByVal db As WarehouseDatabase)
        mDb = db
    End Sub

    Public ReadOnly Property OutputRecordset() As GRecordset
        Get
            Return StandIn.Create(Of GRecordset)(New WarehouseRecordset(mDb, Table, Filter))
        End Get
    End Property
End Class
