' Writes chart labels and a chart rectangle into feature tables of the active document's first
' connection, and shows each as a legend entry in the active map view. Both methods follow the
' same pattern. They build geometry and convert it to storage form with the geometry storage
' service. Then they open an originating pipe filtered by key fields, and either edit the first
' matching row or add a new row carrying those keys. Finally they bind a styled legend entry to
' the pipe's output, append it at position 1, load it, and fit the map and legend. Both depend on
' the shared gobjGeoApp having an open document with at least one connection and an active map
' window.
Partial Public NotInheritable Class GraphicFunctions

#Region "Mètodes gràfics"

    '**************************************************************************************************
    '* Function Build_TextsOfParties2
    '* Desa els rètols (nom i percentatge) d'un partit i els afegeix a la llegenda
    '* Entrada: _pPartit Numero de partit
    '           _pOrigen coordenades de referència (lateral esquerre de la xapa)
    '**************************************************************************************************
    Public Function Build_TextsOfParties2(ByVal pPartit As Int64, _
                                          ByVal pOrigen As PBasic.point, _
                                          ByVal pComarca As String, _
                                          ByVal pGrafic As String, _
                                          ByVal pXRetolPercent As Double, _
                                          ByVal pYRetolPercent As Double, _
                                          ByVal pPercentatge As Double) As Boolean

        ' Stores two text labels for party pPartit: its name, placed at an offset from pOrigen,
        ' and pPercentatge, placed at (pXRetolPercent, pYRetolPercent). It then adds a legend
        ' entry drawn in the party's colours. Returns False after showing a message box if any
        ' call fails.
        Dim CpConnection As Pelrenor.GeoMedia.PClient.Connection
        Dim CpGeometryStorageService As Pelrenor.GeoMedia.PClient.GeometryStorageService, cpOriginatingPipe As Pelrenor.GeoMedia.PClient.OriginatingPipe, vStorageRetol, vStoragePercent
        Dim i As Integer, cont As Integer
        Dim TextPoint As New PBasic.TextPointGeometry, TextPercent As New PBasic.TextPointGeometry
        Dim mapview As Pelrenor.GeoMedia.MapviewLib.GMMapView
        Dim swBlanc As PView.StyleDefinition

        Dim vProperty As Pelrenor.GeoMedia.PClient.GMProperty, vLegendEntry As PView.LegendEntry
        Dim style As PView.StyleDefinition, subStyle1 As PView.StyleDefinition, subStyle2 As PView.StyleDefinition
        Dim CpStyleService As PView.StyleService
        Dim nom_layer As String, x_coord As Double, y_coord As Double

        Dim Percentatge As Double, recordsetRetol As GDO.GRecordset, Resultat As Boolean

        Resultat = True
        vProperty = New Pelrenor.GeoMedia.PClient.GMProperty

        On Error GoTo Error_Handler

        ' Rows are read and written through the first connection of the document, so that
        ' connection must be open and writable.
        CpConnection = gobjGeoApp.Document.Connections(1)
        CpGeometryStorageService = gobjGeoApp.CreateService("GeoMedia.GeometryStorageService")
        TextPoint = gobjGeoApp.CreateService("Geomedia.TextPointGeometry")
        TextPercent = gobjGeoApp.CreateService("Geomedia.TextPointGeometry")

        CpConnection.CreateOriginatingPipe(cpOriginatingPipe)
        mapview = gobjGeoApp.ActiveWindow.Mapview

        CpStyleService = gobjGeoApp.CreateService("GeoMedia.StyleService")
        'Busco el Style Area (Blanc) per ponerselo al legendEntry
        CpStyleService.GetStyle("Area Style", style)
        ' Item(0) and Item(1) must exist in the area style. Their width and translucency are set
        ' here and their colour later, per party, and a missing item sends control to the error
        ' handler.
        subStyle1 = style.StyleDefinitions.Item(0).StyleDefinitions.Item(0)
        subStyle1.StyleProperties.Item("Width").Value = 35
        subStyle2 = style.StyleDefinitions.Item(1).StyleDefinitions.Item(0)
        subStyle2.StyleProperties.Item("Translucency").Value = 35
        ' The text style takes the area style as its frame, with frame type figure. Labels drawn
        ' with it therefore sit on a shape filled with the colour chosen for the party below.
        CpStyleService.GetStyle("Text Style", swBlanc)
        swBlanc.StyleProperties.Item("FontName").Value = "Arial"
        swBlanc.StyleProperties.Item("FontBold").Value = True
        swBlanc.StyleProperties.Item("FontSize").Value = 400
        swBlanc.StyleProperties.Item("FrameType").Value = PView.StyleFrameTypeConstants.igFigure

        swBlanc.StyleProperties.Add("FrameStyle").Value = style

        ' Each party number from 1 to 6 sets the label text, one colour for both area sub-styles,
        ' and the text colour. The label X advances by 600000/70, about 8571.43 map units, per
        ' party, so party 3 sits about 25714.29 units right of pOrigen.X.
        Select Case UCase(pPartit)
            Case 1
                x_coord = pOrigen.X + 600000 / 70
                y_coord = pOrigen.Y - 4000
                nom_layer = "PP"
                subStyle1.StyleProperties.Item("Color").Value = RGB(0, 220, 220) 'PP
                subStyle2.StyleProperties.Item("Color").Value = RGB(0, 220, 220)
                swBlanc.StyleProperties.Item("Color").Value = RGB(255, 255, 255)

            Case 2
                x_coord = (pOrigen.X + 1200000 / 70)
                y_coord = (pOrigen.Y - 4000)
                nom_layer = "CIU"
                subStyle1.StyleProperties.Item("Color").Value = RGB(70, 70, 255) 'OK
                subStyle2.StyleProperties.Item("Color").Value = RGB(70, 70, 255) 'OK
                swBlanc.StyleProperties.Item("Color").Value = RGB(255, 255, 255)

            Case 3
                x_coord = pOrigen.X + 1800000 / 70
                y_coord = pOrigen.Y - 4000
                nom_layer = "ALTRES"
                subStyle1.StyleProperties.Item("Color").Value = RGB(173, 123, 16)
                subStyle2.StyleProperties.Item("Color").Value = RGB(173, 123, 16)
                swBlanc.StyleProperties.Item("Color").Value = RGB(255, 255, 255)

            Case 4
                x_coord = pOrigen.X + 2400000 / 70
                y_coord = pOrigen.Y - 4000
                nom_layer = "PSC"
                subStyle1.StyleProperties.Item("Color").Value = RGB(255, 0, 0)
                subStyle2.StyleProperties.Item("Color").Value = RGB(255, 0, 0)
                swBlanc.StyleProperties.Item("Color").Value = RGB(255, 255, 255)

            Case 5
                x_coord = pOrigen.X + 3000000 / 70
                y_coord = pOrigen.Y - 4000
                nom_layer = "ERC"
                subStyle1.StyleProperties.Item("Color").Value = RGB(249, 244, 0)
                subStyle2.StyleProperties.Item("Color").Value = RGB(249, 244, 0)
                ' Party 5 is the only case that sets a text colour other than white.
                swBlanc.StyleProperties.Item("Color").Value = RGB(255, 0, 0)


            Case 6
                x_coord = pOrigen.X + 3600000 / 70
                y_coord = pOrigen.Y - 4000
                nom_layer = "IC_V"
                subStyle1.StyleProperties.Item("Color").Value = RGB(0, 182, 0)
                subStyle2.StyleProperties.Item("Color").Value = RGB(0, 182, 0)
                swBlanc.StyleProperties.Item("Color").Value = RGB(255, 255, 255)

        End Select

        ' The name label sits 3000 units below pOrigen.Y. Its normal along +Z keeps the text in
        ' the map plane, and centre-centre alignment puts the middle of the text on the origin.
        With TextPoint
            .Origin.X = x_coord
            .Origin.Y = (pOrigen.Y - 3000)
            .Origin.Z = (0)
            .Normal.I = (0)
            .Normal.J = (0)
            .Normal.K = (1)
            .Alignment = JustificationConstants.gm3mCenterCenter
            .Rotation = 0
            .text = nom_layer
        End With

        With TextPercent
            .Origin.X = pXRetolPercent
            .Origin.Y = pYRetolPercent
            .Origin.Z = (0)
            .Normal.I = (0)
            .Normal.J = (0)
            .Normal.K = (1)
            .Alignment = JustificationConstants.gm3mCenterCenter
            .Rotation = 0
            ' Format with "Percent" multiplies by 100 and shows two decimals and a percent sign,
            ' so 0.125 becomes 12.50% (the decimal separator follows the locale). Callers must
            ' pass a fraction, not a percentage.
            .text = Format(pPercentatge, "Percent")
        End With

        ' Both geometries are converted before any table is opened, so their storage values are
        ' ready for either the edit branch or the insert branch.
        CpGeometryStorageService.GeometryToStorage(TextPoint, vStorageRetol)
        CpGeometryStorageService.GeometryToStorage(TextPercent, vStoragePercent)

        'Guardo como a retol al layer de textos

        With cpOriginatingPipe
            ' The party number selects one label table per party. Inside that table, rows are told
            ' apart by COMARCA, GRAFIC and TIPUS: TIPUS 1 holds the name label and TIPUS 2 the
            ' percentage.
            Select Case pPartit
                Case 1
                    .Table = "RetolPp"
                Case 2
                    .Table = "RetolCiu"
                Case 3
                    .Table = "RetolAltres"
                Case 4
                    .Table = "RetolPsc"
                Case 5
                    .Table = "RetolErc"
                Case 6
                    .Table = "RetolIcv"
            End Select
            .GeometryFieldName = "Geometry"
            ' Single quotes in the keys are doubled, so a value such as L'X becomes L''X inside
            ' the quoted filter literal.
            .Filter = "COMARCA='" & Replace(pComarca, "'", "''") & "' AND GRAFIC='" & Replace(pGrafic, "'", "''") & "' AND TIPUS=1"
        End With

        recordsetRetol = cpOriginatingPipe.OutputRecordset


        ' A non-empty result means a label already exists for this key. MoveLast followed by
        ' MoveFirst leaves the cursor on the first row, and only that row's geometry is replaced.
        ' Otherwise a new row is added with all three keys, so the same filter finds it on the
        ' next call.
        If recordsetRetol.BOF = False And recordsetRetol.EOF = False Then    'Si no està buit
            recordsetRetol.MoveLast()
            recordsetRetol.MoveFirst()
            With recordsetRetol
                .Edit()
                .GFields("Geometry").Value = vStorageRetol
                .Update()
            End With
        Else
            With recordsetRetol
                .AddNew()
                .GFields("COMARCA").Value = pComarca
                .GFields("GRAFIC").Value = pGrafic
                .GFields("TIPUS").Value = 1
                .GFields("Geometry").Value = vStorageRetol
                .Update()
            End With
        End If

        ' Filtering the same pipe again selects the percentage row; the table chosen above is
        ' still in use.
        With cpOriginatingPipe
            .Filter = "COMARCA='" & Replace(pComarca, "'", "''") & "' AND GRAFIC='" & Replace(pGrafic, "'", "''") & "' AND TIPUS=2"
        End With
        ' From here on the pipe's output is filtered to TIPUS=2, and the legend entry below reads
        ' that output.
        recordsetRetol = cpOriginatingPipe.OutputRecordset

        If recordsetRetol.BOF = False And recordsetRetol.EOF = False Then    'Si no està buit
            recordsetRetol.MoveLast()
            recordsetRetol.MoveFirst()

            With recordsetRetol
                .Edit()
                .GFields("Geometry").Value = vStoragePercent
                .Update()
            End With
        Else
            With recordsetRetol
                .AddNew()
                .GFields("COMARCA").Value = pComarca
                .GFields("GRAFIC").Value = pGrafic
                .GFields("TIPUS").Value = 2
                .GFields("Geometry").Value = vStoragePercent
                .Update()
            End With
        End If

        ' The legend entry shows the pipe's current rows in the framed text style. Appending at
        ' index 1 puts it first in the legend. LoadData must run after the append so its features
        ' are drawn before the map and legend are fitted.
        vLegendEntry = CreateObject("Geomedia.LegendEntry")

        vProperty.Name = "Title"
        vProperty.Value = "PARTIT: " & nom_layer

        With vLegendEntry
            .Name = "PARTIT: " & nom_layer
            .GeometryFieldName = "Geometry"
            .InputRecordset = cpOriginatingPipe.OutputRecordset
            .Style = swBlanc
            .PropertySet.Append(vProperty)
        End With

        'Mostrar la Leyenda
        mapview.Legend.LegendEntries.Append(vLegendEntry, 1)

        ' Set the data in the LegendEntry
        vLegendEntry.LoadData()

        ' Fit map to the data
        mapview.Fit()
        mapview.Legend.Fit()
' Reached both after success and, through Resume, after an error. References are cleared here, and
' Resultat is returned; it stays True unless the error handler ran.
Exit_Handler:
        x_coord = Nothing
        y_coord = Nothing
        Percentatge = Nothing
        i = Nothing
        cont = Nothing
        nom_layer = Nothing
        vStorageRetol = Nothing
        vStoragePercent = Nothing
        TextPoint = Nothing
        CpGeometryStorageService = Nothing
        cpOriginatingPipe = Nothing
        recordsetRetol = Nothing
        CpConnection = Nothing

        Build_TextsOfParties2 = Resultat
        Exit Function

' Any runtime error in the body jumps here. The handler reports the error number and description
' in a message box and makes the function return False instead of raising.
Error_Handler:
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Build TextOfparties2", MsgBoxStyle.Information)
        Resultat = False
        Resume Exit_Handler

    End Function

    ''' <summary>
    ''' Stores a 60000 by 45000 rectangle, with its lower-left corner at pOrigen, in GraficSectors
    ''' for the pComarca and pConvocatoria pair. It then shows the rectangle as a legend entry
    ''' titled with the name looked up for pComarca. The function has no declared return type, so
    ''' its Boolean result comes back as Object.
    ''' </summary>
    Public Function Build_ArcChart(ByVal pComarca As String, ByVal pOrigen As PBasic.point, ByVal pConvocatoria As Integer)

        Dim CpConnection As Pelrenor.GeoMedia.PClient.Connection
        Dim CpGeometryStorageService As Pelrenor.GeoMedia.PClient.GeometryStorageService, cpOriginatingPipe As Pelrenor.GeoMedia.PClient.OriginatingPipe, recordsetRetol As GDO.GRecordset, vStorageRetol
        Dim recordsetSectors As GDO.GRecordset
        Dim i As Integer
        Dim x_coord As Double, y_coord As Double, Z As Double
        Dim PoligonArc As New PBasic.PolygonGeometry
        Dim PuntArc As New PBasic.point
        Dim vProperty As Pelrenor.GeoMedia.PClient.GMProperty, vLegendEntry As PView.LegendEntry
        Dim style As PView.StyleDefinition, subStyle1 As PView.StyleDefinition, subStyle2 As PView.StyleDefinition
        Dim CpStyleService As PView.StyleService
        Dim mapview As Pelrenor.GeoMedia.MapviewLib.GMMapView, vGeneralFuncions
        Dim Resultat As Boolean

        Dim comarca As String

        Resultat = True

        vGeneralFuncions = New GeneralFuncions

        On Error GoTo Error_Handler

        ' Create point geometry in GeoMedia coordinate system, on User Coords
        x_coord = pOrigen.X
        y_coord = pOrigen.Y
        Z = pOrigen.Z
        CpConnection = gobjGeoApp.Document.Connections(1)
        CpGeometryStorageService = gobjGeoApp.CreateService("GeoMedia.GeometryStorageService")
        PuntArc = gobjGeoApp.CreateService("GeoMedia.Point")
        PoligonArc = gobjGeoApp.CreateService("GeoMedia.PolygonGeometry")
        'Creo un poligono amb 5 punts que formin un rectangle

        PuntArc.Y = PuntArc.Y - 10000
        ' Each pass resets the point to pOrigen and then offsets it for one corner: 1 is (X,Y), 2
        ' is (X,Y+45000), 3 is (X+60000,Y+45000), 4 is (X+60000,Y), and 5 repeats the origin to
        ' close the ring. With pOrigen at (1000,2000), corner 3 is (61000,47000).
        For i = 1 To 5
            PuntArc.X = pOrigen.X
            PuntArc.Y = pOrigen.Y
            PuntArc.Z = pOrigen.Z
            Select Case i
                Case 2
                    PuntArc.Y = pOrigen.Y + 45000
                Case 3
                    PuntArc.X = PuntArc.X + 60000
                    PuntArc.Y = PuntArc.Y + 45000
                Case 4
                    PuntArc.X = pOrigen.X + 60000
            End Select
            PoligonArc.Points.Add(PuntArc)
        Next

        ' Only the finished five-point polygon is converted; its storage value feeds both the edit
        ' branch and the insert branch below.
        CpGeometryStorageService.GeometryToStorage(PoligonArc, vStorageRetol)

        CpConnection.CreateOriginatingPipe(cpOriginatingPipe)

        With cpOriginatingPipe
            .Table = "GraficSectors"
            .GeometryFieldName = "Geometry"
            ' pConvocatoria is an integer and is concatenated without quotes; only pComarca needs
            ' its quotes doubled.
            .Filter = "COMARCA='" & Replace(pComarca, "'", "''") & "' AND CONVOCATORIA=" & pConvocatoria

        End With

        recordsetRetol = cpOriginatingPipe.OutputRecordset


        ' Same upsert as for the labels: the first matching row gets the new rectangle, or else a
        ' row keyed by COMARCA and CONVOCATORIA is added.
        If recordsetRetol.BOF = False And recordsetRetol.EOF = False Then    'Si no està buit
            recordsetRetol.MoveLast()
            recordsetRetol.MoveFirst()
            With recordsetRetol
                .Edit()
                .GFields("Geometry").Value = vStorageRetol
                .Update()
            End With
        Else
            With recordsetRetol
                .AddNew()
                .GFields("COMARCA").Value = pComarca
                .GFields("CONVOCATORIA").Value = pConvocatoria
                .GFields("Geometry").Value = vStorageRetol
                .Update()
            End With
        End If

        vProperty = New Pelrenor.GeoMedia.PClient.GMProperty
        ' Here the style service is constructed directly, whereas the label method obtains it from
        ' the application.
        CpStyleService = New PView.StyleService
        style = Nothing

        mapview = gobjGeoApp.ActiveWindow.Mapview

        ' The area style's first sub-style gets width 35 and a fixed outline colour. Its second
        ' sub-style gets a fill colour with translucency 35.
        CpStyleService.GetStyle("Area Style", style)
        subStyle1 = style.StyleDefinitions.Item(0).StyleDefinitions.Item(0)
        subStyle1.StyleProperties.Item("Width").Value = 35
        subStyle1.StyleProperties.Item("Color").Value = RGB(0, 0, 182)
        subStyle2 = style.StyleDefinitions.Item(1).StyleDefinitions.Item(0)
        subStyle2.StyleProperties.Item("Color").Value = RGB(185, 231, 198)
        subStyle2.StyleProperties.Item("Translucency").Value = 35

        ' The value looked up for pComarca, trimmed, becomes both the legend entry's name and its
        ' Title property, which reads Gràfic followed by that name.
        comarca = vGeneralFuncions.DLookup("[NOM_COMAR]", "COMARQUES", "D.[COMARCA]='" & Replace(pComarca, "'", "''") & "'")
        vLegendEntry = CreateObject("Geomedia.LegendEntry")
        vProperty.Name = "Title"
        vProperty.Value = "Gràfic " & Trim(comarca)

        With vLegendEntry
            .Name = Trim(comarca)
            .GeometryFieldName = "Geometry"
            ' Because the filter was not changed after the upsert, the legend entry reads exactly
            ' the rows for this pComarca and pConvocatoria.
            .InputRecordset = cpOriginatingPipe.OutputRecordset
            .Style = style
            .PropertySet.Append(vProperty)
        End With

        'Mostrar la Leyenda
        mapview.Legend.LegendEntries.Append(vLegendEntry, 1)

        ' Set the data in the LegendEntry
        vLegendEntry.LoadData()

        ' Fit map to the data
        mapview.Fit()
        mapview.Legend.Fit()
' Shared exit for the success and error paths. Resultat, as set before the jump here, decides the
' value returned.
Exit_Handler:
        x_coord = Nothing
        y_coord = Nothing
        Z = Nothing
        comarca = Nothing
        vStorageRetol = Nothing
        vGeneralFuncions = Nothing
        PuntArc = Nothing
        PoligonArc = Nothing
        subStyle1 = Nothing
        subStyle2 = Nothing
        style = Nothing
        vProperty = Nothing
        CpStyleService = Nothing
        vLegendEntry = Nothing
        mapview = Nothing
        CpGeometryStorageService = Nothing
        cpOriginatingPipe = Nothing
        recordsetRetol = Nothing
        recordsetSectors = Nothing
        CpConnection = Nothing

        Build_ArcChart = Resultat

        Exit Function

Error_Handler:

        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Build ArcChart", MsgBoxStyle.Information)

        Resultat = False
        Resume Exit_Handler

    End Function


#End Region


End Class
