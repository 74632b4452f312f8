' Stand-in for GeoMedia's geometry objects (the PBasic type library: point, Points, line, polyline,
' polygon, boundary, collection, composite polygon, arc, text point, vector) and for its
' GeometryStorageService, which turns a geometry into the value stored in a geometry field and back.
' The stored value here is text of the stand-in's own (e.g. POLYGON((x y z, ...)), see GeometryText).
Imports System.Globalization
Imports System.Text
Imports Pelrenor.GeoMedia.PBasic

Public Class GMPoint
    Implements point
    Public Property X() As Double Implements _DGMPoint.X
    Public Property Y() As Double Implements _DGMPoint.Y
    Public Property Z() As Double Implements _DGMPoint.Z
    Public ReadOnly Property [Type]() As String
        Get
            Return "PointGeometry"
        End Get
    End Property
    Public Shared Function CopyOf(ByVal p As point) As GMPoint
        Return New GMPoint With {.X = p.X, .Y = p.Y, .Z = p.Z}
    End Function
End Class

Public Class GMVector
    Implements Vector
    Public Property I() As Double Implements _DGMVector.I
    Public Property J() As Double Implements _DGMVector.J
    Public Property K() As Double Implements _DGMVector.K
End Class

' Points: Add keeps a copy of the point, as GeoMedia does (the code adds one point object many times).
Public Class GMPoints
    Implements Points
    Public ReadOnly List As New List(Of point)

    Default Public ReadOnly Property Item(ByVal index As Object) As point Implements _DGMPoints.Item
        Get
            Return List(Convert.ToInt32(index) - 1)
        End Get
    End Property

    Public ReadOnly Property Count() As Integer Implements _DGMPoints.Count
        Get
            Return List.Count
        End Get
    End Property

    Public Sub Add(ByVal Point As point, Optional ByVal Index As Object = Nothing) Implements _DGMPoints.Add
        Dim copy As GMPoint = GMPoint.CopyOf(Point)
        If Index Is Nothing OrElse TypeOf Index Is Reflection.Missing Then List.Add(copy) Else List.Insert(Convert.ToInt32(Index) - 1, copy)
    End Sub
End Class

Public Class GMGeometryCollection
    Implements GeometryCollection
    Public ReadOnly List As New List(Of Object)

    Default Public ReadOnly Property Item(ByVal index As Object) As Object Implements _DGMGeometryCollection.Item
        Get
            Return List(Convert.ToInt32(index) - 1)
        End Get
    End Property

    Public ReadOnly Property Count() As Integer Implements _DGMGeometryCollection.Count
        Get
            Return List.Count
        End Get
    End Property

    ' Keeps a copy: the code reuses a geometry object after adding it.
    Public Sub Add(ByVal Geometry As Object, Optional ByVal Index As Object = Nothing) Implements _DGMGeometryCollection.Add
        Dim copy As Object = GeometryText.Copy(Geometry)
        If Index Is Nothing OrElse TypeOf Index Is Reflection.Missing Then List.Add(copy) Else List.Insert(Convert.ToInt32(Index) - 1, copy)
    End Sub

    Public ReadOnly Property [Type]() As String
        Get
            Return "GeometryCollection"
        End Get
    End Property
End Class

Public Class GMCompositePolygonGeometry
    Implements CompositePolygonGeometry
    Public ReadOnly List As New List(Of Object)

    Public Sub Add(ByVal Geometry As Object, Optional ByVal Index As Object = Nothing) Implements _DGMCompositePolygonGeometry.Add
        Dim copy As Object = GeometryText.Copy(Geometry)
        If Index Is Nothing OrElse TypeOf Index Is Reflection.Missing Then List.Add(copy) Else List.Insert(Convert.ToInt32(Index) - 1, copy)
    End Sub

    Public ReadOnly Property [Type]() As String
        Get
            Return "CompositePolygonGeometry"
        End Get
    End Property
End Class

Public Class GMLineGeometry
    Implements LineGeometry
    Private ReadOnly mStart As New GMPoint
    Private ReadOnly mEnd As New GMPoint
    Public ReadOnly Property Start() As point Implements _DGMLineGeometry.Start
        Get
            Return mStart
        End Get
    End Property
    Public ReadOnly Property [End]() As point Implements _DGMLineGeometry.End
        Get
            Return mEnd
        End Get
    End Property
    Public ReadOnly Property [Type]() As String
        Get
            Return "LineGeometry"
        End Get
    End Property
End Class

Public Class GMPolylineGeometry
    Implements PolylineGeometry
    Private ReadOnly mPoints As New GMPoints
    Public ReadOnly Property Points() As Points Implements _DGMPolylineGeometry.Points
        Get
            Return mPoints
        End Get
    End Property
    Public ReadOnly Property [Type]() As String
        Get
            Return "PolylineGeometry"
        End Get
    End Property
End Class

Public Class GMPolygonGeometry
    Implements PolygonGeometry
    Private ReadOnly mPoints As New GMPoints
    Public ReadOnly Property Points() As Points Implements _DGMPolygonGeometry.Points
        Get
            Return mPoints
        End Get
    End Property
    Public ReadOnly Property [Type]() As String
        Get
            Return "PolygonGeometry"
        End Get
    End Property
End Class

' A boundary: an exterior and its holes.
Public Class GMBoundaryGeometry
    Implements BoundaryGeometry
    Public Property Exterior() As Object Implements _DGMBoundaryGeometry.Exterior
    Public ReadOnly Holes As New List(Of Object)
    Public ReadOnly Property [Type]() As String
        Get
            Return "BoundaryGeometry"
        End Get
    End Property
End Class

Public Class GMArcGeometry
    Implements ArcGeometry
    Private ReadOnly mStart As New GMPoint, mEnd As New GMPoint, mOrigin As New GMPoint
    Private ReadOnly mNormal As New GMVector With {.K = 1}
    Public ReadOnly Property Start() As point Implements _DGMArcGeometry.Start
        Get
            Return mStart
        End Get
    End Property
    Public ReadOnly Property [End]() As point Implements _DGMArcGeometry.End
        Get
            Return mEnd
        End Get
    End Property
    Public ReadOnly Property Origin() As point Implements _DGMArcGeometry.Origin
        Get
            Return mOrigin
        End Get
    End Property
    Public ReadOnly Property Normal() As Vector Implements _DGMArcGeometry.Normal
        Get
            Return mNormal
        End Get
    End Property
    Public Property Radius() As Double Implements _DGMArcGeometry.Radius
    Public Property GreaterThanPi() As Boolean Implements _DGMArcGeometry.GreaterThanPi
    Public ReadOnly Property [Type]() As String
        Get
            Return "ArcGeometry"
        End Get
    End Property
End Class

Public Class GMTextPointGeometry
    Implements TextPointGeometry
    Private ReadOnly mOrigin As New GMPoint
    Private ReadOnly mNormal As New GMVector With {.K = 1}
    Public ReadOnly Property Origin() As point Implements _DGMTextPointGeometry.Origin
        Get
            Return mOrigin
        End Get
    End Property
    Public ReadOnly Property Normal() As Vector Implements _DGMTextPointGeometry.Normal
        Get
            Return mNormal
        End Get
    End Property
    Public Property Rotation() As Double Implements _DGMTextPointGeometry.Rotation
    Public Property Alignment() As Integer Implements _DGMTextPointGeometry.Alignment
    Public Property Text() As String = "" Implements _DGMTextPointGeometry.Text
    Public ReadOnly Property [Type]() As String
        Get
            Return "TextPointGeometry"
        End Get
    End Property
End Class

' GeometryStorageService: geometry to the stored value and back.
Public Class GMGeometryStorageService
    Implements Pelrenor.GeoMedia.PClient.GeometryStorageService

    Public Sub GeometryToStorage(ByVal Geometry As Object, ByRef chunk As Object) Implements Pelrenor.GeoMedia.PClient.DGMGeometryStorageService.GeometryToStorage
        ' GeoMedia's service hands back a binary geometry blob, while this one gives the text
        ' string that Write builds, so any code that inspects or compares the stored value sees
        ' text here.
        chunk = GeometryText.Write(Geometry)
    End Sub

    Public Sub StorageToGeometry(ByVal chunk As Object, ByRef Geometry As Object) Implements Pelrenor.GeoMedia.PClient.DGMGeometryStorageService.StorageToGeometry
        Geometry = GeometryText.Read(CStr(chunk))
    End Sub

    Public Sub SetGeometry(ByVal field As Pelrenor.GeoMedia.PDBPipe.GField, ByVal Geometry As Object) Implements Pelrenor.GeoMedia.PClient.DGMGeometryStorageService.SetGeometry
        ' GeoMedia's SetGeometry puts a binary blob into the geometry field; here the field's
        ' Value becomes a string, which is what a caller reading field.Value directly will find.
        field.Value = GeometryText.Write(Geometry)
    End Sub

    Public Sub GetGeometry(ByVal field As Pelrenor.GeoMedia.PDBPipe.GField, ByRef Geometry As Object) Implements Pelrenor.GeoMedia.PClient.DGMGeometryStorageService.GetGeometry
        ' Only a text value can be decoded here, through CStr and Read, where GeoMedia's
        ' GetGeometry decodes the binary blob that its own SetGeometry wrote.
        Geometry = GeometryText.Read(CStr(field.Value))
    End Sub
End Class

' The stored form: NAME(items), where an item is a coordinate tuple "x y z", a quoted text, a number,
' a parenthesised list or another geometry:
'   POINT(x y z)                LINE(x y z, x y z)            POLYLINE(x y z, ...)
'   POLYGON((x y z, ...))       BOUNDARY(exterior, hole, ...) COLLECTION(geometry, ...)
'   COMPOSITEPOLYGON(geometry, ...)
'   ARC((origin), (start), (end), (normal), radius, greaterThanPi)
'   TEXTPOINT((origin), (normal), rotation, alignment, 'text')
Public NotInheritable Class GeometryText
    Private Sub New()
    End Sub

    Public Shared Function Copy(ByVal g As Object) As Object
        Return Read(Write(g))
    End Function

    Private Shared Function N(ByVal d As Double) As String
        Return d.ToString("R", CultureInfo.InvariantCulture)
    End Function

    Private Shared Function P(ByVal pt As point) As String
        Return N(pt.X) & " " & N(pt.Y) & " " & N(pt.Z)
    End Function

    Private Shared Function Pts(ByVal list As Points) As String
        Dim parts As New List(Of String)
        For i As Integer = 1 To list.Count
            parts.Add(P(list(i)))
        Next
        Return String.Join(", ", parts)
    End Function

    Public Shared Function Write(ByVal g As Object) As String
        g = StandIn.TargetOf(g)
        If TypeOf g Is point Then Return "POINT(" & P(DirectCast(g, point)) & ")"
        If TypeOf g Is LineGeometry Then
            Dim l As LineGeometry = DirectCast(g, LineGeometry)
            Return "LINE(" & P(l.Start) & ", " & P(l.End) & ")"
        End If
        If TypeOf g Is PolylineGeometry Then Return "POLYLINE(" & Pts(DirectCast(g, PolylineGeometry).Points) & ")"
        If TypeOf g Is PolygonGeometry Then Return "POLYGON((" & Pts(DirectCast(g, PolygonGeometry).Points) & "))"
        If TypeOf g Is GMBoundaryGeometry Then
            Dim b As GMBoundaryGeometry = DirectCast(g, GMBoundaryGeometry)
            Return "BOUNDARY(" & String.Join(", ", New Object() {b.Exterior}.Concat(b.Holes).Select(Function(x) Write(x))) & ")"
        End If
        If TypeOf g Is GMGeometryCollection Then Return "COLLECTION(" & String.Join(", ", DirectCast(g, GMGeometryCollection).List.Select(Function(x) Write(x))) & ")"
        If TypeOf g Is GMCompositePolygonGeometry Then Return "COMPOSITEPOLYGON(" & String.Join(", ", DirectCast(g, GMCompositePolygonGeometry).List.Select(Function(x) Write(x))) & ")"
        If TypeOf g Is ArcGeometry Then
            Dim a As ArcGeometry = DirectCast(g, ArcGeometry)
            Return "ARC((" & P(a.Origin) & "), (" & P(a.Start) & "), (" & P(a.End) & "), (" & N(a.Normal.I) & " " & N(a.Normal.J) & " " & N(a.Normal.K) & "), " & N(a.Radius) & ", " & If(a.GreaterThanPi, "1", "0") & ")"
        End If
        If TypeOf g Is TextPointGeometry Then
            Dim t As TextPointGeometry = DirectCast(g, TextPointGeometry)
            Return "TEXTPOINT((" & P(t.Origin) & "), (" & N(t.Normal.I) & " " & N(t.Normal.J) & " " & N(t.Normal.K) & "), " & N(t.Rotation) & ", " & t.Alignment & ", '" & If(t.Text, "").Replace("'", "''") & "')"
        End If
        Throw New COMException("GeometryStorageService: not a geometry (" & If(g Is Nothing, "Nothing", g.GetType().FullName) & ").")
    End Function

    ' The parsed form: a name with items, a tuple of numbers, or a text.
    Private Class Node
        Public Name As String
        Public Items As New List(Of Node)
        Public Nums As New List(Of Double)
        Public Text As String
    End Class

    Public Shared Function Read(ByVal s As String) As Object
        Dim pos As Integer = 0
        Return Build(ParseNode(s, pos))
    End Function

    Private Shared Sub SkipBlanks(ByVal s As String, ByRef pos As Integer)
        While pos < s.Length AndAlso Char.IsWhiteSpace(s(pos))
            pos += 1
        End While
    End Sub

    Private Shared Function ParseNode(ByVal s As String, ByRef pos As Integer) As Node
        SkipBlanks(s, pos)
        Dim node As New Node
        If pos < s.Length AndAlso s(pos) = "'"c Then
            Dim sb As New StringBuilder
            pos += 1
            Do
                If pos >= s.Length Then Throw New FormatException("Unclosed text in stored geometry.")
                If s(pos) = "'"c Then
                    If pos + 1 < s.Length AndAlso s(pos + 1) = "'"c Then
                        sb.Append("'"c) : pos += 2
                    Else
                        pos += 1 : Exit Do
                    End If
                Else
                    sb.Append(s(pos)) : pos += 1
                End If
            Loop
            node.Text = sb.ToString()
            Return node
        End If
        Dim start As Integer = pos
        While pos < s.Length AndAlso Char.IsLetter(s(pos))
            pos += 1
        End While
        node.Name = s.Substring(start, pos - start).ToUpperInvariant()
        SkipBlanks(s, pos)
        If pos < s.Length AndAlso s(pos) = "("c Then
            pos += 1
            Do
                node.Items.Add(ParseNode(s, pos))
                SkipBlanks(s, pos)
                If pos >= s.Length Then Throw New FormatException("Unclosed list in stored geometry.")
                If s(pos) = ","c Then
                    pos += 1
                ElseIf s(pos) = ")"c Then
                    pos += 1 : Exit Do
                Else
                    Throw New FormatException("Unexpected '" & s(pos) & "' in stored geometry.")
                End If
            Loop
        ElseIf node.Name = "" Then
            ' A tuple of numbers.
            Do
                SkipBlanks(s, pos)
                Dim b As Integer = pos
                While pos < s.Length AndAlso (Char.IsDigit(s(pos)) OrElse "+-.eE".IndexOf(s(pos)) >= 0)
                    pos += 1
                End While
                If pos = b Then Exit Do
                node.Nums.Add(Double.Parse(s.Substring(b, pos - b), CultureInfo.InvariantCulture))
            Loop
        End If
        Return node
    End Function

    Private Shared Sub SetPoint(ByVal target As point, ByVal n As Node)
        ' A tuple, or a bare list holding one tuple.
        If n.Nums.Count = 0 AndAlso n.Items.Count = 1 Then n = n.Items(0)
        target.X = n.Nums(0)
        target.Y = n.Nums(1)
        target.Z = If(n.Nums.Count > 2, n.Nums(2), 0)
    End Sub

    Private Shared Sub SetVector(ByVal target As Vector, ByVal n As Node)
        If n.Nums.Count = 0 AndAlso n.Items.Count = 1 Then n = n.Items(0)
        target.I = n.Nums(0)
        target.J = n.Nums(1)
        target.K = n.Nums(2)
    End Sub

    Private Shared Sub AddPoints(ByVal target As Points, ByVal tuples As IEnumerable(Of Node))
        For Each t As Node In tuples
            Dim pt As New GMPoint
            SetPoint(pt, t)
            target.Add(pt)
        Next
    End Sub

    Private Shared Function Num(ByVal n As Node) As Double
        Return n.Nums(0)
    End Function

    Private Shared Function Build(ByVal n As Node) As Object
        Select Case n.Name
            Case "POINT"
                Dim pt As New GMPoint
                SetPoint(pt, n.Items(0))
                Return pt
            Case "LINE"
                Dim l As New GMLineGeometry
                SetPoint(l.Start, n.Items(0))
                SetPoint(l.End, n.Items(1))
                Return l
            Case "POLYLINE"
                Dim pl As New GMPolylineGeometry
                AddPoints(pl.Points, n.Items)
                Return pl
            Case "POLYGON"
                Dim pg As New GMPolygonGeometry
                AddPoints(pg.Points, n.Items(0).Items)
                Return pg
            Case "BOUNDARY"
                Dim b As New GMBoundaryGeometry
                b.Exterior = Build(n.Items(0))
                For Each h As Node In n.Items.Skip(1)
                    b.Holes.Add(Build(h))
                Next
                Return b
            Case "COLLECTION"
                Dim c As New GMGeometryCollection
                For Each item As Node In n.Items
                    c.List.Add(Build(item))
                Next
                Return c
            Case "COMPOSITEPOLYGON"
                Dim cp As New GMCompositePolygonGeometry
                For Each item As Node In n.Items
                    cp.List.Add(Build(item))
                Next
                Return cp
            Case "ARC"
                Dim a As New GMArcGeometry
                SetPoint(a.Origin, n.Items(0))
                SetPoint(a.Start, n.Items(1))
                SetPoint(a.End, n.Items(2))
                SetVector(a.Normal, n.Items(3))
                a.Radius = Num(n.Items(4))
                a.GreaterThanPi = Num(n.Items(5)) <> 0
                Return a
            Case "TEXTPOINT"
                Dim t As New GMTextPointGeometry
                SetPoint(t.Origin, n.Items(0))
                SetVector(t.Normal, n.Items(1))
                t.Rotation = Num(n.Items(2))
                t.Alignment = CInt(Num(n.Items(3)))
                t.Text = n.Items(4).Text
                Return t
        End Select
        Throw New FormatException("Not a stored geometry: " & n.Name)
    End Function
End Class
