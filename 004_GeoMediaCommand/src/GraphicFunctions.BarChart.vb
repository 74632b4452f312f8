' Builds a bar-chart frame for one region code at a given map origin, stores it as a geometry
' record, and shows it in the active map view's legend. Build_BarChart collects a 60000 by 45000
' rectangle and five horizontal lines into one geometry collection. It converts them to storage
' form and writes them to GraficBarres, editing the row that matches COMARCA or adding one. It
' then tunes the nested parts of a compound style, looks up a display name through DLookup, and
' adds a legend entry bound to the same pipe before fitting map and legend. Any error shows a
' message box and makes the function return False.
Imports System.Data.OleDb

Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.Win32

Imports GDO
Imports Pelrenor.GeoMedia.PClient
Imports System.IntPtr
Imports PView
Imports Pelrenor.GeoMedia.PView
Imports PBasic



Partial Public NotInheritable Class GraphicFunctions

#Region "Funciones Graficas -----------------------------------------------------------"
    ''' <summary>
    ''' Returns lDraw as an Object: True unless a step raised an error. pComarca serves both as the
    ''' filter value and as the key of a new row, and pOrigen is the chart's lower-left corner.
    ''' </summary>
    Public Function Build_BarChart(ByVal pComarca As String, ByVal pOrigen As PBasic.point) As Object
        Dim lobjGeoServ As GeometryStorageService
        Dim i As Integer
        Dim vMap As Pelrenor.GeoMedia.MapviewLib.GMMapView
        Dim vProperty As GMProperty
        Dim vlegend As PView.LegendEntry
        Dim poStyle As PView.StyleDefinition
        Dim poStyle1 As PView.StyleDefinition
        Dim poLayerStyle As PView.StyleDefinition
        Dim poPiramideStyle As PView.StyleDefinition
        Dim poAreaStyle As PView.StyleDefinition
        Dim poStyleServ As PView.StyleService
        Dim MyGeomteryCollect As PBasic.GeometryCollection
        Dim MyConnection As Pelrenor.GeoMedia.PClient.Connection
        Dim lDraw As Boolean
        Dim vGeom As Object
        Dim vOrigPipe As Pelrenor.GeoMedia.PClient.OriginatingPipe
        Dim vvPoint As PBasic.point
        Dim BarLFijo As PBasic.LineGeometry
        Dim BarLVertical As PBasic.LineGeometry
        Dim BarColor1 As PBasic.LineGeometry
        Dim BarColor2 As PBasic.LineGeometry
        Dim BarColor3 As PBasic.LineGeometry
        Dim LegendTitle As String
        Dim Polygone As PBasic.PolygonGeometry
        Dim vGFuncBar As Object
        Dim RsGeo As GRecordset
        Dim Rs2 As GRecordset

        vvPoint = New PBasic.point
        BarLFijo = New PBasic.LineGeometry
        BarLVertical = New PBasic.LineGeometry
        BarColor1 = New PBasic.LineGeometry
        BarColor2 = New PBasic.LineGeometry
        BarColor3 = New PBasic.LineGeometry
        Polygone = New PBasic.PolygonGeometry
        MyGeomteryCollect = New PBasic.GeometryCollection
        lDraw = True
        ' Late-bound helper object, used only for the DLookup call that fetches the legend title.
        vGFuncBar = New GeneralFuncions
        ' The handler only covers steps from here on, so failures in the constructors above are
        ' not routed to Err_rtn.
        On Error GoTo Err_rtn

        ' Uses the connection at index 1 of the document's collection as the target for the
        ' GraficBarres table.
        MyConnection = gobjGeoApp.Document.Connections(1)
        lobjGeoServ = gobjGeoApp.CreateService("GeoMedia.GeometryStorageService")
        vvPoint = gobjGeoApp.CreateService("GeoMedia.Point")
        BarLFijo = gobjGeoApp.CreateService("GeoMedia.LineGeometry")
        BarLVertical = gobjGeoApp.CreateService("GeoMedia.LineGeometry")
        BarColor1 = gobjGeoApp.CreateService("GeoMedia.LineGeometry")
        BarColor2 = gobjGeoApp.CreateService("GeoMedia.LineGeometry")
        BarColor3 = gobjGeoApp.CreateService("GeoMedia.LineGeometry")
        Polygone = gobjGeoApp.CreateService("GeoMedia.PolygonGeometry")
        MyGeomteryCollect = gobjGeoApp.CreateService("GeoMedia.GeometryCollection")

        ''===============================================
        ''==== Creem el polígon contenidor de les Barres
        ''===============================================
        For i = 1 To 5
            ' Each pass resets the shared point to the origin and then offsets it. With origin
            ' (100000, 200000) the vertices are (100000,200000), (100000,245000), (160000,245000),
            ' (160000,200000), and Case Else returns to the origin on pass 5, closing the ring.
            vvPoint.X = pOrigen.X
            vvPoint.Y = pOrigen.Y
            vvPoint.Z = pOrigen.Z
            Select Case i
                Case 2
                    vvPoint.Y = pOrigen.Y + 45000
                Case 3
                    vvPoint.X = vvPoint.X + 60000
                    vvPoint.Y = vvPoint.Y + 45000
                Case 4
                    vvPoint.X = pOrigen.X + 60000
                Case Else
            End Select
            Polygone.Points.Add(vvPoint)

        Next i
        MyGeomteryCollect.Add(Polygone)

        ' From here vvPoint refers to pOrigen itself and is only read.
        vvPoint = pOrigen
        '==================================================================================================
        '==== Dibuixem Les BARRES, les asignem un estil.
        '==================================================================================================
        For i = 0 To 80 Step 20
            ' i takes 0, 20, 40, 60 and 80, each choosing one line object. Y is origin + 400*i +
            ' 5000, giving 5000, 13000, 21000, 29000 and 37000 above the origin, all inside the
            ' 45000-high frame and each spanning the full 60000 width.
            Select Case i
                Case 0
                    BarLFijo.Start.X = vvPoint.X
                    BarLFijo.Start.Y = vvPoint.Y + (40000.0 * i / 100) + 5000
                    BarLFijo.Start.Z = vvPoint.Z
                    BarLFijo.End.X = vvPoint.X + 60000
                    BarLFijo.End.Y = vvPoint.Y + (40000.0 * i / 100) + 5000
                    BarLFijo.End.Z = vvPoint.Z
                    MyGeomteryCollect.Add(BarLFijo)
                Case 20
                    BarLVertical.Start.X = vvPoint.X
                    BarLVertical.Start.Y = vvPoint.Y + (40000.0 * i / 100) + 5000
                    BarLVertical.Start.Z = vvPoint.Z
                    BarLVertical.End.X = vvPoint.X + 60000
                    BarLVertical.End.Y = vvPoint.Y + (40000.0 * i / 100) + 5000
                    BarLVertical.End.Z = vvPoint.Z
                    MyGeomteryCollect.Add(BarLVertical)
                Case 40
                    BarColor1.Start.X = vvPoint.X
                    BarColor1.Start.Y = vvPoint.Y + (40000.0 * i / 100) + 5000
                    BarColor1.Start.Z = vvPoint.Z
                    BarColor1.End.X = vvPoint.X + 60000
                    BarColor1.End.Y = vvPoint.Y + (40000.0 * i / 100) + 5000
                    BarColor1.End.Z = vvPoint.Z
                    MyGeomteryCollect.Add(BarColor1)
                Case 60
                    BarColor2.Start.X = vvPoint.X
                    BarColor2.Start.Y = vvPoint.Y + (40000.0 * i / 100) + 5000
                    BarColor2.Start.Z = vvPoint.Z
                    BarColor2.End.X = vvPoint.X + 60000
                    BarColor2.End.Y = vvPoint.Y + (40000.0 * i / 100) + 5000
                    BarColor2.End.Z = vvPoint.Z
                    MyGeomteryCollect.Add(BarColor2)
                Case 80
                    BarColor3.Start.X = vvPoint.X
                    BarColor3.Start.Y = vvPoint.Y + (40000.0 * i / 100) + 5000
                    BarColor3.Start.Z = vvPoint.Z
                    BarColor3.End.X = vvPoint.X + 60000
                    BarColor3.End.Y = vvPoint.Y + (40000.0 * i / 100) + 5000
                    BarColor3.End.Z = vvPoint.Z
                    MyGeomteryCollect.Add(BarColor3)
            End Select
        Next i

        ' Turns the whole collection (frame plus five lines) into one storage value in vGeom, so
        ' the chart is saved as a single geometry.
        lobjGeoServ.GeometryToStorage(MyGeomteryCollect, vGeom)

        MyConnection.CreateOriginatingPipe(vOrigPipe)
        With vOrigPipe
            .Table = "GraficBarres"
            .GeometryFieldName = "Geometry"
            ' Single quotes in the code are doubled so the value cannot end the SQL string literal
            ' early.
            .Filter = "COMARCA='" & Replace(pComarca, "'", "''") & "'"
        End With

        RsGeo = vOrigPipe.OutputRecordset

        ' When rows match, MoveLast then MoveFirst leaves the cursor on the first match and only
        ' that row's geometry is replaced. Otherwise a new row is added, carrying the COMARCA key
        ' so later calls find it.
        If Not RsGeo.BOF And Not RsGeo.EOF Then
            RsGeo.MoveLast()
            RsGeo.MoveFirst()
            With RsGeo
                .Edit()
                .GFields("Geometry").Value = vGeom
                .Update()
            End With
        Else
            With RsGeo
                .AddNew()
                .GFields("COMARCA").Value = pComarca
                .GFields("Geometry").Value = vGeom
                .Update()
            End With
        End If

        ''===============================================
        ''==== Creem la llegenda per als gràfics
        ''===============================================

        vProperty = New GMProperty
        poStyleServ = New PView.StyleService

        poStyle = Nothing
        poStyle1 = Nothing
        poLayerStyle = Nothing

        vMap = gobjGeoApp.ActiveWindow.Mapview
        poStyleServ.GetStyle("Compound Style", poStyle)
        poStyleServ.GetStyle("Area Style", poStyle1)

        ' The style fetched as Area Style is replaced by the compound style's first nested
        ' definition. The edits below therefore change parts of poStyle, the style the legend
        ' entry uses.
        poStyle1 = poStyle.StyleDefinitions(0).StyleDefinitions(0)

        poPiramideStyle = poStyle1.StyleDefinitions(0).StyleDefinitions(0)
        ' Nested definition 0 is given a width of 35 and a blue colour, and definition 1 below
        ' gets a light green fill at translucency 35.
        poPiramideStyle.StyleProperties("Width").Value = 35 'Width del Marge
        poPiramideStyle.StyleProperties("Color").Value = RGB(0, 0, 182)

        poAreaStyle = poStyle1.StyleDefinitions(1).StyleDefinitions(0)
        poAreaStyle.StyleProperties("Color").Value = RGB(185, 231, 198)
        poAreaStyle.StyleProperties("Translucency").Value = 35

        poStyleServ.GetStyle("Linear Style", poLayerStyle)
        ' Same pattern: the fetched Linear Style is replaced by the compound style's second part,
        ' which gets width 35 and a brown colour.
        poLayerStyle = poStyle.StyleDefinitions(1).StyleDefinitions(0)
        poLayerStyle.StyleProperties("Width").Value = 35
        poLayerStyle.StyleProperties("Color").Value = RGB(109, 78, 10)
        poLayerStyle.StyleProperties("SequenceType").Value = 5

        ' Reads NOM_COMAR from COMARQUES for this code, with the value quote-escaped as in the
        ' pipe filter. The trimmed result names the legend entry and follows "Gràfic " in its
        ' Title property.
        LegendTitle = vGFuncBar.DLookup("[NOM_COMAR]", "COMARQUES", "D.[COMARCA]='" & Replace(pComarca, "'", "''") & "'")

        vlegend = CreateObject("Geomedia.LegendEntry", "")
        vProperty.Name = "Title"
        vProperty.Value = "Gràfic " & Trim(LegendTitle)

        With vlegend
            .Name = Trim(LegendTitle)
            .GeometryFieldName = "Geometry"
            ' Binds the entry to the pipe filtered to this region, so the legend shows the row
            ' just written.
            .InputRecordset = vOrigPipe.OutputRecordset
            .Style = poStyle
            .PropertySet.Append(vProperty)
        End With

        ' Inserts the entry at position 1 of the legend list. LoadData then runs after the entry
        ' is attached, and Fit calls zoom the map and legend to the content.
        vMap.Legend.LegendEntries.Append(vlegend, 1)
        vlegend.LoadData()

        vMap.Fit()
        vMap.Legend.Fit()

' Shared exit for both success and error paths; releases the COM references before returning.
Exit_Function:
        LegendTitle = Nothing
        vGeom = Nothing
        vGFuncBar = Nothing
        vvPoint = Nothing
        BarLVertical = Nothing
        BarColor1 = Nothing
        BarColor2 = Nothing
        BarColor3 = Nothing
        Polygone = Nothing
        MyGeomteryCollect = Nothing
        poStyle1 = Nothing
        poLayerStyle = Nothing
        poPiramideStyle = Nothing
        poAreaStyle = Nothing
        poStyle = Nothing
        vProperty = Nothing
        poStyleServ = Nothing
        vlegend = Nothing
        vMap = Nothing
        lobjGeoServ = Nothing
        vOrigPipe = Nothing
        RsGeo = Nothing
        Rs2 = Nothing
        MyConnection = Nothing
        ' The result is set here so the error path, which resumes at Exit_Function, returns False.
        Build_BarChart = lDraw
        Exit Function

Err_rtn:
        ' Reports the error number and text, marks the build as failed, and resumes at the cleanup
        ' block instead of raising the error.
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Build BarChart", MsgBoxStyle.Information)
        lDraw = False
        Resume Exit_Function

    End Function
#End Region

End Class
