' Stand-in for the GeoMedia application object that a command is handed (Initialize): the open
' workspace's Document (Name, Connections, highlight and select colours), the active map window and
' CreateService. It is a plain managed object, so the command's late-bound calls reach it (Mono does
' not late-bind through COM). Also the COM activation of the interop's creatable classes: Mono
' creates a [ComImport] class through ole32's CoCreateInstance, which the Windows stand-in
' (stubs/Win32) hands to the factory registered here.
Imports System.Runtime.InteropServices
Imports Pelrenor.GeoMedia

Public Class GeoMediaApplication
    Public ReadOnly Property Document() As GeoMediaDocument
    Public ReadOnly Property ActiveWindow() As MapWindow = New MapWindow()

    Private Sub New(ByVal doc As GeoMediaDocument)
        Document = doc
    End Sub

    ' Opens a workspace (.gws): its name and its warehouse connection (the database is made from
    ' the schema script where it is missing). The map shows the comarques and their names.
    Public Shared Function Open(ByVal workspacePath As String) As GeoMediaApplication
        ComActivation.Register()
        Dim full As String = IO.Path.GetFullPath(workspacePath)
        Dim folder As String = IO.Path.GetDirectoryName(full)
        Dim doc As New GeoMediaDocument(IO.Path.GetFileName(full), full)
        Dim settings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each line As String In IO.File.ReadAllLines(full)
            Dim t As String = line.Trim()
            If t.StartsWith("[") AndAlso settings.ContainsKey("Warehouse") Then
                doc.ConnectionList.Add(OpenConnection(folder, settings))
                settings.Clear()
            End If
            Dim eq As Integer = t.IndexOf("="c)
            If eq > 0 AndAlso Not t.StartsWith(";") Then settings(t.Substring(0, eq).Trim()) = t.Substring(eq + 1).Trim()
        Next
        If settings.ContainsKey("Warehouse") Then doc.ConnectionList.Add(OpenConnection(folder, settings))
        Dim app As New GeoMediaApplication(doc)
        ' Both legend entries are fixed here, whatever the workspace file holds. Both read the
        ' COMARQUES table of the first connection. GeoMedia instead restores a workspace's legend
        ' from the workspace itself.
        If doc.ConnectionList.Count > 0 Then app.AddLayer("Comarques", "COMARQUES")
        If doc.ConnectionList.Count > 0 Then app.AddLayer("NomComarques", "COMARQUES")
        Return app
    End Function

    Private Shared Function OpenConnection(ByVal folder As String, ByVal settings As Dictionary(Of String, String)) As WarehouseConnection
        Dim schema As String = ""
        If settings.ContainsKey("Schema") Then schema = IO.Path.Combine(folder, settings("Schema"))
        Dim db As New WarehouseDatabase(IO.Path.Combine(folder, settings("Warehouse")), schema)
        Return New WarehouseConnection(If(settings.ContainsKey("Name"), settings("Name"), settings("Warehouse")), db)
    End Function

    Private Sub AddLayer(ByVal name As String, ByVal table As String)
        Dim entry As New GMLegendEntry With {.Name = name, .GeometryFieldName = "Geometry"}
        entry.InputRecordset = Document.ConnectionList(0).Db.OpenRecordset(table, Nothing, Nothing, Nothing, Nothing, Nothing)
        entry.LoadData()
        ActiveWindow.MapviewObject.LegendObject.Entries.Items.Add(entry)
    End Sub

    ' The map view of the active window.
    Public ReadOnly Property MapView() As GMMapViewObject
        Get
            Return ActiveWindow.MapviewObject
        End Get
    End Property

    ''' <summary>
    ''' Only the twelve progIds listed below give an object, matched without regard to case. Any
    ''' other progId, including the style and geometry classes that ComActivation.Create also makes,
    ''' throws a COMException here. GeoMedia's CreateService can make other services too.
    ''' </summary>
    Public Function CreateService(ByVal progId As String) As Object
        Select Case progId.ToLowerInvariant()
            Case "geomedia.geometrystorageservice" : Return New GMGeometryStorageService()
            Case "geomedia.point" : Return New GMPoint()
            Case "geomedia.points" : Return New GMPoints()
            Case "geomedia.linegeometry" : Return New GMLineGeometry()
            Case "geomedia.polylinegeometry" : Return New GMPolylineGeometry()
            Case "geomedia.polygongeometry" : Return New GMPolygonGeometry()
            Case "geomedia.boundarygeometry" : Return New GMBoundaryGeometry()
            Case "geomedia.geometrycollection" : Return New GMGeometryCollection()
            Case "geomedia.compositepolygongeometry" : Return New GMCompositePolygonGeometry()
            Case "geomedia.arcgeometry" : Return New GMArcGeometry()
            Case "geomedia.textpointgeometry" : Return New GMTextPointGeometry()
            Case "geomedia.styleservice" : Return New GMStyleService()
        End Select
        Throw New COMException("CreateService: no service " & progId & " in the GeoMedia stand-in.")
    End Function

    Public Sub Close()
        For Each c As WarehouseConnection In Document.ConnectionList
            c.Db.Close()
        Next
    End Sub
End Class

Public Class GeoMediaDocument
    Public ReadOnly Property Name() As String
    Public ReadOnly Property FullName() As String
    Public ReadOnly ConnectionList As New List(Of WarehouseConnection)
    Public Property highlightColor() As Integer = &HFFFF
    Public Property selectcolor() As Integer = &HFF00

    Public Sub New(ByVal name As String, ByVal fullName As String)
        Me.Name = name
        Me.FullName = fullName
    End Sub

    Public ReadOnly Property Connections() As GeoMediaConnections
        Get
            Return New GeoMediaConnections(ConnectionList)
        End Get
    End Property
End Class

Public Class GeoMediaConnections
    Private ReadOnly mList As List(Of WarehouseConnection)

    Public Sub New(ByVal list As List(Of WarehouseConnection))
        mList = list
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return mList.Count
        End Get
    End Property

    ' One-based, as GeoMedia's collections.
    Default Public ReadOnly Property Item(ByVal index As Object) As PClient.Connection
        Get
            Return StandIn.Create(Of PClient.Connection)(mList(Convert.ToInt32(index) - 1))
        End Get
    End Property
End Class

Public Class MapWindow
    Public ReadOnly MapviewObject As New GMMapViewObject()

    Public ReadOnly Property Mapview() As MapviewLib.GMMapView
        Get
            Return MapviewObject
        End Get
    End Property
End Class

' The creatable classes of the interop libraries, made by the factory that the Windows stand-in's
' CoCreateInstance calls.
Public NotInheritable Class ComActivation
    Private Delegate Function ComFactory(ByRef clsid As Guid, ByRef iid As Guid, ByRef ppv As IntPtr) As Integer

    <DllImport("ole32")>
    Private Shared Sub Win32StandIn_SetComFactory(ByVal fn As ComFactory)
    End Sub

    Private Shared mFactory As ComFactory
    Private Const REGDB_E_CLASSNOTREG As Integer = &H80040154

    Private Sub New()
    End Sub

    Public Shared Sub Register()
        If mFactory IsNot Nothing Then Return
        mFactory = AddressOf Factory
        Win32StandIn_SetComFactory(mFactory)
    End Sub

    Public Shared Function Create(ByVal clsid As Guid) As Object
        If clsid = GetType(PView.StyleServiceClass).GUID Then Return New GMStyleService()
        If clsid = GetType(PClient.GMPropertyClass).GUID Then Return New GMPropertyObject()
        If clsid = GetType(PClient.GeometryEditServiceClass).GUID Then Return New GMGeometryEditService()
        If clsid = GetType(PClient.GeometryStorageServiceClass).GUID Then Return New GMGeometryStorageService()
        If clsid = GetType(PBasic.pointClass).GUID Then Return New GMPoint()
        If clsid = GetType(PBasic.PointsClass).GUID Then Return New GMPoints()
        If clsid = GetType(PBasic.LineGeometryClass).GUID Then Return New GMLineGeometry()
        If clsid = GetType(PBasic.PolylineGeometryClass).GUID Then Return New GMPolylineGeometry()
        If clsid = GetType(PBasic.PolygonGeometryClass).GUID Then Return New GMPolygonGeometry()
        If clsid = GetType(PBasic.BoundaryGeometryClass).GUID Then Return New GMBoundaryGeometry()
        If clsid = GetType(PBasic.GeometryCollectionClass).GUID Then Return New GMGeometryCollection()
        If clsid = GetType(PBasic.CompositePolygonGeometryClass).GUID Then Return New GMCompositePolygonGeometry()
        If clsid = GetType(PBasic.ArcGeometryClass).GUID Then Return New GMArcGeometry()
        If clsid = GetType(PBasic.TextPointGeometryClass).GUID Then Return New GMTextPointGeometry()
        If clsid = GetType(PBasic.VectorClass).GUID Then Return New GMVector()
        Return Nothing
    End Function

    Private Shared Function Factory(ByRef clsid As Guid, ByRef iid As Guid, ByRef ppv As IntPtr) As Integer
        ppv = IntPtr.Zero
        Dim obj As Object = Create(clsid)
        If obj Is Nothing Then Return REGDB_E_CLASSNOTREG
        Dim unk As IntPtr = Marshal.GetIUnknownForObject(obj)
        Dim hr As Integer = Marshal.QueryInterface(unk, iid, ppv)
        Marshal.Release(unk)
        Return hr
    End Function
End Class

' GeometryEditService: the form makes one and does not use it.
Public Class GMGeometryEditService
End Class
