' Stand-in for GeoMedia's map view (MapviewLib GMMapView) and its legend (PView Legend,
' LegendEntries, LegendEntry). It keeps the legend, the display scale and the view, and records the
' view operations asked of it; it draws nothing (a renderer is not rebuilt).
Imports Pelrenor.GeoMedia.PView
Imports Pelrenor.GeoMedia.PDBPipe
Imports Pelrenor.GeoMedia.MapviewLib

' A legend entry; the code makes it with CreateObject("Geomedia.LegendEntry").
<ProgId("Geomedia.LegendEntry")>
Public Class GMLegendEntry
    Implements LegendEntry
    Private ReadOnly mProperties As New GMPropertySet()
    Public Property Name() As String = "" Implements _DGMLegendEntry.Name
    Public Property GeometryFieldName() As String = "" Implements _DGMLegendEntry.GeometryFieldName
    Public Property InputRecordset() As GRecordset Implements _DGMLegendEntry.InputRecordset
    Public Property Style() As Object Implements _DGMLegendEntry.Style
    ' The features read by the last LoadData (-1: not loaded).
    Public LoadedCount As Integer = -1

    Public ReadOnly Property PropertySet() As Pelrenor.GeoMedia.PClient.GMProperties Implements _DGMLegendEntry.PropertySet
        Get
            Return StandIn.Create(Of Pelrenor.GeoMedia.PClient.GMProperties)(mProperties)
        End Get
    End Property

    Public ReadOnly Property Title() As String
        Get
            Return Convert.ToString(mProperties.GetValue("Title"))
        End Get
    End Property

    ''' <summary>
    ''' Only the recordset's RecordCount is kept, as LoadedCount, and no features are read.
    ''' GeoMedia's legend entry loads the recordset's features for display.
    ''' </summary>
    Public Sub LoadData(Optional ByVal vbForceLoad As Object = Nothing) Implements _DGMLegendEntry.LoadData
        LoadedCount = If(InputRecordset Is Nothing, 0, InputRecordset.RecordCount)
    End Sub

    ' The table the entry shows (from its recordset).
    Public ReadOnly Property Source() As String
        Get
            Dim rs As WarehouseRecordset = TryCast(StandIn.TargetOf(InputRecordset), WarehouseRecordset)
            Return If(rs Is Nothing, "", rs.Name)
        End Get
    End Property

    Public Function Describe() As String
        Dim styleText As String = ""
        Dim d As GMStyleDefinition = TryCast(StandIn.TargetOf(Style), GMStyleDefinition)
        If d IsNot Nothing Then styleText = d.Describe()
        Return Name & " | title: " & Title & " | " & Source & "." & GeometryFieldName & " | features: " & LoadedCount & " | style: " & styleText
    End Function

    ''' <summary>
    ''' GeoMedia's legend entry keeps a display scale range. Here both the getter and the setter
    ''' throw NotSupportedException.
    ''' </summary>
    Public Sub GetDisplayScaleRange(ByRef Minimum As Double, ByRef Maximum As Double) Implements _DGMLegendEntry.GetDisplayScaleRange
        Throw New NotSupportedException("GetDisplayScaleRange is not part of the GeoMedia stand-in.")
    End Sub
    Public Sub SetDisplayScaleRange(ByVal Minimum As Double, ByVal Maximum As Double) Implements _DGMLegendEntry.SetDisplayScaleRange
        Throw New NotSupportedException("SetDisplayScaleRange is not part of the GeoMedia stand-in.")
    End Sub
    ''' <summary>
    ''' GeoMedia's legend entry returns a new entry from Copy, DisplayCopy and GroupCopy. Here all
    ''' three throw NotSupportedException.
    ''' </summary>
    Public Function Copy() As Object Implements _DGMLegendEntry.Copy
        Throw New NotSupportedException("Copy is not part of the GeoMedia stand-in.")
    End Function
    Public Function DisplayCopy() As LegendEntry Implements _DGMLegendEntry.DisplayCopy
        Throw New NotSupportedException("DisplayCopy is not part of the GeoMedia stand-in.")
    End Function
    Public Function GroupCopy() As LegendEntry Implements _DGMLegendEntry.GroupCopy
        Throw New NotSupportedException("GroupCopy is not part of the GeoMedia stand-in.")
    End Function
    Public Function ValidateSource() As Boolean Implements _DGMLegendEntry.ValidateSource
        Return InputRecordset IsNot Nothing
    End Function
End Class

Public Class GMLegendEntries
    Public ReadOnly Items As New List(Of LegendEntry)

    Public ReadOnly Property Count() As Integer
        Get
            Return Items.Count
        End Get
    End Property

    ' One-based, or by name.
    Public ReadOnly Property Item(ByVal index As Object) As Object
        Get
            Return Items(IndexOf(index))
        End Get
    End Property

    Private Function IndexOf(ByVal index As Object) As Integer
        If TypeOf index Is String Then
            Dim i As Integer = Items.FindIndex(Function(e) e.Name = CStr(index))
            If i < 0 Then Throw New COMException("No legend entry " & CStr(index))
            Return i
        End If
        Dim n As Integer = Convert.ToInt32(index)
        If n < 1 OrElse n > Items.Count Then Throw New COMException("No legend entry " & n)
        Return n - 1
    End Function

    ' Append(entry): at the end; Append(entry, before): before the entry at that one-based position.
    Public Sub Append(ByVal LegendEntry As Object, ByVal BeforeIndex As Object, ByVal AfterIndex As Object)
        Dim entry As LegendEntry = DirectCast(LegendEntry, LegendEntry)
        If IsGiven(BeforeIndex) AndAlso Items.Count > 0 Then
            Items.Insert(IndexOf(BeforeIndex), entry)
        ElseIf IsGiven(AfterIndex) AndAlso Items.Count > 0 Then
            Items.Insert(IndexOf(AfterIndex) + 1, entry)
        Else
            Items.Add(entry)
        End If
    End Sub

    Public Function Remove(ByVal index As Object) As Object
        Dim i As Integer = IndexOf(index)
        Dim entry As LegendEntry = Items(i)
        Items.RemoveAt(i)
        Return entry
    End Function

    Public Function GetEnumerator() As Collections.IEnumerator
        Return Items.GetEnumerator()
    End Function

    Private Shared Function IsGiven(ByVal v As Object) As Boolean
        Return v IsNot Nothing AndAlso Not TypeOf v Is Reflection.Missing
    End Function
End Class

Public Class GMLegend
    Public ReadOnly Entries As New GMLegendEntries()
    Public FitCount As Integer

    Public ReadOnly Property LegendEntries() As LegendEntries
        Get
            Return StandIn.Create(Of LegendEntries)(Entries)
        End Get
    End Property

    Public Sub Fit()
        FitCount += 1
    End Sub

    Public Sub Refresh()
    End Sub
End Class

' The map view: its legend, display scale and view (the area last zoomed to, or the whole map after
' Fit), and the operations asked of it in order.
Public Class GMMapViewObject
    Implements GMMapView
    Public ReadOnly LegendObject As New GMLegend()
    Public ReadOnly Operations As New List(Of String)
    Public View As String = "whole map"

    Public ReadOnly Property Legend() As Legend Implements GMMapView.Legend
        Get
            Return StandIn.Create(Of Legend)(LegendObject)
        End Get
    End Property

    Public Property DisplayScale() As Double = 1000000 Implements GMMapView.DisplayScale
    Public Property ZoomFactor() As Double = 2 Implements GMMapView.ZoomFactor
    Private mBackground As Integer = &HFFFFFF
    Public Property BackgroundColor() As Integer Implements GMMapView.BackgroundColor
        Get
            Return mBackground
        End Get
        Set(ByVal value As Integer)
            mBackground = value
            Operations.Add("BackgroundColor " & value)
        End Set
    End Property

    Public Sub Fit() Implements GMMapView.Fit
        View = "whole map"
        Operations.Add("Fit")
    End Sub

    ''' <summary>
    ''' The call is only recorded, and View keeps the last area. GeoMedia's map view goes back to
    ''' the view shown before.
    ''' </summary>
    Public Sub PreviousView() Implements GMMapView.PreviousView
        Operations.Add("PreviousView")
    End Sub

    ''' <summary>
    ''' UseCenter, X, Y, Z and Redraw are ignored, and View is left as it was. Only DisplayScale
    ''' changes: from the default 1000000 with ZoomFactor 2, a zoom in gives 500000 and a zoom out
    ''' gives 2000000. GeoMedia's map view also redraws the zoomed area.
    ''' </summary>
    Public Sub Zoom(ByVal ZoomIn As Boolean, ByVal UseCenter As Boolean, ByVal X As Double, ByVal Y As Double, ByVal Z As Double, ByVal Redraw As Boolean) Implements GMMapView.Zoom
        DisplayScale = If(ZoomIn, DisplayScale / ZoomFactor, DisplayScale * ZoomFactor)
        Operations.Add("Zoom " & If(ZoomIn, "in", "out"))
    End Sub

    Public Sub ZoomArea(ByVal X1 As Double, ByVal Y1 As Double, ByVal Z1 As Double, ByVal X2 As Double, ByVal Y2 As Double, ByVal Z2 As Double) Implements GMMapView.ZoomArea
        View = String.Format(Globalization.CultureInfo.InvariantCulture, "({0} {1}) - ({2} {3})", X1, Y1, X2, Y2)
        Operations.Add("ZoomArea " & View)
    End Sub

    ''' <summary>
    ''' The deltas are only recorded, and View and DisplayScale stay as they were. GeoMedia's map
    ''' view moves the displayed area.
    ''' </summary>
    Public Sub Pan(ByVal DeltaX As Double, ByVal DeltaY As Double, ByVal DeltaZ As Double) Implements GMMapView.Pan
        Operations.Add(String.Format(Globalization.CultureInfo.InvariantCulture, "Pan {0} {1}", DeltaX, DeltaY))
    End Sub

    Public Sub Rotate(ByVal Angle As Double) Implements GMMapView.Rotate
        Operations.Add("Rotate " & Angle)
    End Sub

    Public Sub Refresh() Implements GMMapView.Refresh
        Operations.Add("Refresh")
    End Sub

    Public ReadOnly Property Entries() As List(Of GMLegendEntry)
        Get
            Return LegendObject.Entries.Items.Select(Function(e) DirectCast(StandIn.TargetOf(e), GMLegendEntry)).ToList()
        End Get
    End Property
End Class
