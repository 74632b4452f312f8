' Draws election charts for one comarca on the active GeoMedia map. Build_LineOfParties plots one
' party's vote share over two to four results as a polyline, and Build_TextsOfArcChart places the
' caption box of the sector chart. Both methods follow the same steps: build a geometry with
' services from the global gobjGeoApp, serialise it with the geometry storage service, and write
' it through an originating pipe on the document's first connection. The pipe is filtered by
' comarca, so the first matching row is edited or, if none exists, a new row is added. Each method
' then styles the features, appends a legend entry at position 1 of the active map view and refits
' the map and legend; on error it shows a message box, runs the same cleanup and returns False.
Option Strict Off
Option Explicit On

Imports PBasic

Partial Public NotInheritable Class GraphicFunctions

    ''' <summary>
    ''' Stores and displays one line per party per comarca, with pResultats(0).Partit choosing both
    ''' the table and the colour. Each result becomes a vertex whose X spreads evenly to the right
    ''' of pOrigen and whose Y rises with Vots/Votans. The label stored with the line lists each
    ''' result's Anyo and vote count.
    ''' </summary>
    Public Function Build_LineOfParties(ByVal pResultats() As frmCHARTSDATA.ResultatsPartits, ByVal pOrigen As PBasic.point, ByVal pComarca As String) As Boolean
        Dim mPoints As New PBasic.Points
        Dim GeometryStorageService As Pelrenor.GeoMedia.PClient.GeometryStorageService
        Dim Pts As Integer
        Dim pMapWindow As Pelrenor.GeoMedia.MapviewLib.GMMapView
        Dim mGMProperty As Pelrenor.GeoMedia.PClient.GMProperty
        Dim mLegendEntry As PView.LegendEntry
        Dim mStyleDef As PView.StyleDefinition
        Dim mStyleService As PView.StyleService

        Dim pPoint1, pPoint2, pPoint3, mPt4, pPoint6 As PBasic.point
        Dim objGenericFunctions As Object
        Dim pReturnOK As Boolean
        Dim mConnection As Pelrenor.GeoMedia.PClient.Connection
        Dim q As Pelrenor.GeoMedia.PClient.OriginatingPipe
        Dim pComarcaNom As String
        Dim mPipe As Object
        Dim g_rst As GDO.GRecordset
        Dim mLine As PBasic.PolylineGeometry
        Dim mCoordVots As String

        pPoint1 = New PBasic.point
        mLine = New PBasic.PolylineGeometry
        pReturnOK = True
        objGenericFunctions = New GeneralFuncions

        ' From here any failure jumps to ErrHandler, which shows the error and returns False after
        ' cleanup.
        On Error GoTo ErrHandler
        Dim mOrigenX As Double = pOrigen.X
        Dim mOrigenY As Double = pOrigen.Y
        Dim mOrigenZ As Double = pOrigen.Z
        ' Every read and write in this method goes through the document's first connection, so the
        ' party tables must live there.
        mConnection = gobjGeoApp.Document.Connections(1)
        GeometryStorageService = gobjGeoApp.CreateService("GeoMedia.GeometryStorageService")

        ' These points come from the application's service factory and replace any earlier
        ' instances; only the ones used by the chosen case end up in mLine.
        pPoint1 = gobjGeoApp.CreateService("GeoMedia.Point")
        pPoint2 = gobjGeoApp.CreateService("GeoMedia.Point")
        pPoint3 = gobjGeoApp.CreateService("GeoMedia.Point")
        mPt4 = gobjGeoApp.CreateService("GeoMedia.Point")
        pPoint6 = gobjGeoApp.CreateService("GeoMedia.Point")
        mPoints = gobjGeoApp.CreateService("GeoMedia.Points")

        mLine = gobjGeoApp.CreateService("GeoMedia.PolylineGeometry")

        'ponemos las coordenadas para los primeros puntos
        Select Case UBound(pResultats)
            ' The case is chosen by the array's upper bound, not its length. A bound of 2 plots
            ' indices 0 and 1, 3 plots 0 to 2, and 4 plots 0 to 3. Any other bound adds no vertex
            ' and leaves mCoordVots unset before both are stored.
            Case 2
                For Pts = 0 To 1
                    Select Case Pts
                        Case 0
                            'ponemos las coordenadas para los puntos extremos de las lineas
                            pPoint2.X = mOrigenX + 20000
                            ' Height is the vote share scaled to 40000. For example, Vots 1500 of
                            ' Votans 6000 gives 0.25, so the vertex sits 10000 above the origin; a
                            ' full share reaches 40000.
                            pPoint2.Y = mOrigenY + (40000 * (pResultats(Pts).Vots / pResultats(Pts).Votans))
                            'ponemos las coordenadas para la primera linea
                            mLine.Points.Add(pPoint2)
                            ' The label starts with "Vots: " and the first year and votes. Each
                            ' later vertex appends ", year(votes)", so the label lists the results
                            ' in the order they are plotted.
                            mCoordVots = "Vots: " & pResultats(Pts).Anyo & "(" & Format(pResultats(Pts).Vots, "#,0.") & ")"
                        Case 1
                            'ponemos las coordenadas para los puntos extremos de las lineas
                            pPoint3.X = mOrigenX + 40000
                            pPoint3.Y = mOrigenY + (40000 * (pResultats(Pts).Vots / pResultats(Pts).Votans))
                            'ponemos las coordenadas para la primera linea
                            mLine.Points.Add(pPoint3)
                            mCoordVots = mCoordVots & ", " & pResultats(Pts).Anyo & "(" & Format(pResultats(Pts).Vots, "#,0.") & ")"
                    End Select
                Next
            ' With three vertices the step is 15000, ending at origin+45000.
            Case 3
                For Pts = 0 To 2
                    Select Case Pts
                        Case 0
                            'ponemos las coordenadas para los puntos extremos de las lineas
                            pPoint2.X = mOrigenX + 15000
                            pPoint2.Y = mOrigenY + (40000 * (pResultats(Pts).Vots / pResultats(Pts).Votans))
                            'ponemos las coordenadas para la primera linea
                            mLine.Points.Add(pPoint2)
                            mCoordVots = "Vots: " & pResultats(Pts).Anyo & "(" & Format(pResultats(Pts).Vots, "#,0.") & ")"
                        Case 1
                            'ponemos las coordenadas para los puntos extremos de las lineas
                            pPoint3.X = mOrigenX + 30000
                            pPoint3.Y = mOrigenY + (40000 * (pResultats(Pts).Vots / pResultats(Pts).Votans))
                            'ponemos las coordenadas para la primera linea
                            mLine.Points.Add(pPoint3)
                            mCoordVots = mCoordVots & ", " & pResultats(Pts).Anyo & "(" & Format(pResultats(Pts).Vots, "#,0.") & ")"
                        Case 2
                            'ponemos las coordenadas para los puntos extremos de las lineas
                            mPt4.X = mOrigenX + 45000
                            mPt4.Y = mOrigenY + (40000 * (pResultats(Pts).Vots / pResultats(Pts).Votans))
                            'ponemos las coordenadas para la primera linea
                            mLine.Points.Add(mPt4)
                            mCoordVots = mCoordVots & ", " & pResultats(Pts).Anyo & "(" & Format(pResultats(Pts).Vots, "#,0.") & ")"
                    End Select
                Next
            ' With four vertices the step is 12000, ending at origin+48000.
            Case 4
                For Pts = 0 To 3
                    Select Case Pts
                        Case 0
                            'ponemos las coordenadas para los puntos extremos de las lineas
                            pPoint2.X = mOrigenX + 12000
                            pPoint2.Y = mOrigenY + (40000 * (pResultats(Pts).Vots / pResultats(Pts).Votans))
                            'ponemos las coordenadas para la primera linea
                            mLine.Points.Add(pPoint2)
                            mCoordVots = "Vots: " & pResultats(Pts).Anyo & "(" & Format(pResultats(Pts).Vots, "#,0.") & ")"
                        Case 1
                            'ponemos las coordenadas para los puntos extremos de las lineas
                            pPoint3.X = mOrigenX + 24000
                            pPoint3.Y = mOrigenY + (40000 * (pResultats(Pts).Vots / pResultats(Pts).Votans))
                            'ponemos las coordenadas para la primera linea
                            mLine.Points.Add(pPoint3)
                            mCoordVots = mCoordVots & ", " & pResultats(Pts).Anyo & "(" & Format(pResultats(Pts).Vots, "#,0.") & ")"
                        Case 2
                            'ponemos las coordenadas para los puntos extremos de las lineas
                            mPt4.X = mOrigenX + 36000
                            mPt4.Y = mOrigenY + (40000 * (pResultats(Pts).Vots / pResultats(Pts).Votans))
                            'ponemos las coordenadas para la primera linea
                            mLine.Points.Add(mPt4)
                            mCoordVots = mCoordVots & ", " & pResultats(Pts).Anyo & "(" & Format(pResultats(Pts).Vots, "#,0.") & ")"
                        Case 3
                            'ponemos las coordenadas para los puntos extremos de las lineas
                            pPoint6.X = mOrigenX + 48000
                            pPoint6.Y = mOrigenY + (40000 * (pResultats(Pts).Vots / pResultats(Pts).Votans))
                            'ponemos las coordenadas para la primera linea
                            mLine.Points.Add(pPoint6)
                            mCoordVots = mCoordVots & ", " & pResultats(Pts).Anyo & "(" & Format(pResultats(Pts).Vots, "#,0.") & ")"
                    End Select
                Next
        End Select
        ' Serialises the polyline into mPipe; that stored form is what gets written to the
        ' Geometry field below.
        GeometryStorageService.GeometryToStorage(mLine, mPipe)

        mConnection.CreateOriginatingPipe(q)
        With q
            ' The party code is trimmed and upper-cased before matching. Only these six codes
            ' select a table, and the same codes select the line colour below, so a new party
            ' needs an entry in both places.
            Select Case UCase(Trim(pResultats(0).Partit))
                Case "PP"
                    .Table = "LiniaPp"
                Case "CIU"
                    .Table = "LiniaCiu"
                Case "ALTRES"
                    .Table = "LiniaAltres"
                Case "PSC"
                    .Table = "LiniaPsc"
                Case "ERC"
                    .Table = "LiniaErc"
                Case "IC_V"
                    .Table = "LiniaIcv"
            End Select
            .GeometryFieldName = "Geometry"
            ' Single quotes in the comarca code are doubled so the value stays inside the filter's
            ' string literal.
            .Filter = "COMARCA='" & Replace(pComarca, "'", "''") & "'"
        End With
        g_rst = q.OutputRecordset
        ' When rows already match, the cursor is moved to the last row and back to the first. Only
        ' that first row gets the new geometry and label, so repeated calls overwrite rather than
        ' add lines.
        If Not g_rst.BOF And Not g_rst.EOF Then
            g_rst.MoveLast()
            g_rst.MoveFirst()
            With g_rst
                .Edit()
                .GFields("Geometry").Value = mPipe
                .GFields("ETIQUETA").Value = mCoordVots
                .Update()
            End With
        Else
            ' The new row records COMARCA so that the same filter finds it and edits it on the
            ' next call.
            With g_rst
                .AddNew()
                .GFields("COMARCA").Value = pComarca
                .GFields("Geometry").Value = mPipe
                .GFields("ETIQUETA").Value = mCoordVots
                .Update()
            End With
        End If

        mGMProperty = New Pelrenor.GeoMedia.PClient.GMProperty
        mStyleService = New PView.StyleService
        pMapWindow = gobjGeoApp.ActiveWindow.Mapview
        mStyleService = gobjGeoApp.CreateService("GeoMedia.StyleService")

        'creamos el estilo para la linea del partido
        mStyleService.GetStyle("Simple Line Style", mStyleDef)
        ' Line width 70 is set for every party; only the colour below depends on the party code.
        With mStyleDef
            .StyleProperties.Item("Width").Value = 70
            Select Case UCase(Trim(pResultats(0).Partit))
                Case "PP"
                    mStyleDef.StyleProperties.Item("Color").Value = RGB(0, 220, 220)
                Case "CIU"
                    mStyleDef.StyleProperties.Item("Color").Value = RGB(70, 70, 255)
                Case "ALTRES"
                    mStyleDef.StyleProperties.Item("Color").Value = RGB(173, 123, 16)
                Case "PSC"
                    mStyleDef.StyleProperties.Item("Color").Value = RGB(255, 0, 0)
                Case "ERC"
                    mStyleDef.StyleProperties.Item("Color").Value = RGB(249, 244, 0)
                Case "IC_V"
                    mStyleDef.StyleProperties.Item("Color").Value = RGB(0, 182, 0)
            End Select
        End With
        pComarcaNom = objGenericFunctions.DLookup("[NOM_COMAR]", "COMARQUES", "D.[COMARCA]='" & Replace(pComarca, "'", "''") & "'")
        ' The legend entry is what makes the stored line visible on the map.
        mLegendEntry = CreateObject("Geomedia.LegendEntry")
        mGMProperty.Name = "Title"
        ' The title property shows the trimmed, upper-cased party code, which is also the entry
        ' name.
        mGMProperty.Value = "Partit: " & UCase(Trim(pResultats(0).Partit))
        With mLegendEntry
            .Name = UCase(Trim(pResultats(0).Partit))
            .GeometryFieldName = "Geometry"
            ' The entry reads the pipe's recordset, so it shows only this comarca's row from the
            ' party table.
            .InputRecordset = q.OutputRecordset
            .Style = mStyleDef
            .PropertySet.Append(mGMProperty)
        End With
        ' The entry is inserted at position 1 of the map view's legend entries; LoadData then
        ' draws it and both Fit calls rescale the view.
        pMapWindow.Legend.LegendEntries.Append(mLegendEntry, 1)
        mLegendEntry.LoadData()
        pMapWindow.Fit()
        pMapWindow.Legend.Fit()

' The success path and the error path both run this cleanup, so every object is released and
' pReturnOK decides the result.
ExitProc:
        mOrigenX = 0
        mOrigenY = 0
        mOrigenZ = 0
        mPipe = Nothing
        mPoints = Nothing
        pPoint1 = Nothing
        pPoint2 = Nothing
        pPoint3 = Nothing
        mPt4 = Nothing
        pPoint6 = Nothing
        mLine = Nothing
        mStyleDef = Nothing
        mStyleService = Nothing
        mGMProperty = Nothing
        mLegendEntry = Nothing
        pMapWindow = Nothing
        GeometryStorageService = Nothing
        q = Nothing
        g_rst = Nothing
        mConnection = Nothing
        Build_LineOfParties = pReturnOK
        Exit Function

ErrHandler:
        ' pReturnOK is set to False after the message, so the caller sees False even though the
        ' error does not propagate.
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Build Line Of Parties", MsgBoxStyle.Information)
        pReturnOK = False
        Resume ExitProc
    End Function

    '-----------------------------------------------------------------------------
    '   Nombre : Build_TextsOfArcChart
    '   Objetivo: Crea el texto del rótulo del gráfico de sectores
    '-----------------------------------------------------------------------------
    Public Function Build_TextsOfArcChart(ByVal pOrigen As PBasic.point, ByVal pComarca As String, _
              ByVal pConvocatoria As Integer, ByVal pVotants As Long) As Boolean
        ' Writes one caption per comarca and convocatoria as a text point. Its text joins the
        ' comarca name from COMARQUES, the convocatoria and the voter count. It is drawn with a
        ' bold blue font inside a framed area style.
        Dim GeometryStorageService As Pelrenor.GeoMedia.PClient.GeometryStorageService
        Dim pMapWindow As Pelrenor.GeoMedia.MapviewLib.GMMapView
        Dim pStyleDef As PView.StyleDefinition
        Dim mGMProperty As Pelrenor.GeoMedia.PClient.GMProperty
        Dim mLegendEntry As PView.LegendEntry
        Dim mStyleDefText, mStyleDef0, mStyleDef1 As PView.StyleDefinition
        Dim mStyleService As PView.StyleService
        Dim mCoordsTexts As String
        Dim mConnection As Pelrenor.GeoMedia.PClient.Connection
        Dim pReturnOK As Boolean
        Dim objGenericFunctions As New GeneralFuncions
        Dim q As Pelrenor.GeoMedia.PClient.OriginatingPipe
        Dim pComarcaNom As String
        Dim mPipe As Object
        Dim g_rst As GDO.GRecordset
        Dim mTextGeom As New PBasic.TextPointGeometry

        pReturnOK = True
        On Error GoTo ErrHandler

        mConnection = gobjGeoApp.Document.Connections(1)
        GeometryStorageService = gobjGeoApp.CreateService("GeoMedia.GeometryStorageService")
        mTextGeom = gobjGeoApp.CreateService("Geomedia.TextPointGeometry")

        ' This pipe is replaced by the second CreateOriginatingPipe call below before it is given
        ' a table.
        mConnection.CreateOriginatingPipe(q)
        ' The name comes from COMARQUES, matched on the comarca code with quotes doubled. It is
        ' trimmed before use.
        pComarcaNom = objGenericFunctions.DLookup("[NOM_COMAR]", "COMARQUES", "D.[COMARCA]='" & Replace(pComarca, "'", "''") & "'")

        ' For a convocatoria N and 12345 voters, the caption reads "Comarca: <name> Eleccions: N -
        ' Votants: 12,345", with thousands grouping from the format string.
        mCoordsTexts = "Comarca: " & Trim(pComarcaNom) & " Eleccions: " & pConvocatoria & " - Votants: " & Format(pVotants, "#,##0.")
        With mTextGeom
            ' Offsets of 30000 across and 42750 up centre the caption over the party lines drawn
            ' from the same origin. That is the middle of their X range, just above their 40000
            ' maximum height.
            .Origin.Y = pOrigen.Y + 42750
            .Text = mCoordsTexts
            .Origin.X = pOrigen.X + 30000
            .Origin.Z = 0
            ' A normal of (0,0,1) with zero rotation keeps the text flat in the map plane, and
            ' centre-centre alignment puts its middle on the origin.
            .Normal.I = 0
            .Normal.J = 0
            .Normal.K = 1
            .Alignment = JustificationConstants.gm3mCenterCenter
            .Rotation = 0
        End With

        GeometryStorageService.GeometryToStorage(mTextGeom, mPipe)

        mConnection.CreateOriginatingPipe(q)
        With q
            .Table = "RetolGraficSectors"
            .GeometryFieldName = "Geometry"
            ' The filter includes CONVOCATORIA, so each election keeps its own caption row for the
            ' comarca.
            .Filter = "COMARCA='" & Replace(pComarca, "'", "''") & "' AND CONVOCATORIA=" & pConvocatoria
        End With

        g_rst = q.OutputRecordset
        If Not g_rst.BOF And Not g_rst.EOF Then
            g_rst.MoveLast()
            g_rst.MoveFirst()
            With g_rst
                ' Only the geometry is replaced, because COMARCA and CONVOCATORIA already match
                ' the filter.
                .Edit()
                .GFields("Geometry").Value = mPipe
                .Update()
            End With
        Else
            With g_rst
                .AddNew()
                ' The new row gets both key fields so that the same filter finds it on the next
                ' call.
                .GFields("COMARCA").Value = pComarca
                .GFields("CONVOCATORIA").Value = pConvocatoria
                .GFields("Geometry").Value = mPipe
                .Update()
            End With
        End If

        mGMProperty = New Pelrenor.GeoMedia.PClient.GMProperty
        pMapWindow = gobjGeoApp.ActiveWindow.Mapview
        mStyleService = gobjGeoApp.CreateService("GeoMedia.StyleService")

        'estilo del marco del rótulo
        mStyleService.GetStyle("Area Style", pStyleDef)

        'Boundary style
        mStyleDef0 = pStyleDef.StyleDefinitions.Item(0).StyleDefinitions.Item(0)
        ' The area style is read as nested definitions: child 0's first sub-definition is the
        ' boundary and child 1's first sub-definition is the interior.
        mStyleDef0.StyleProperties.Item("Width").Value = 35
        mStyleDef0.StyleProperties.Item("Color").Value = RGB(0, 0, 182)

        'Interior style
        mStyleDef1 = pStyleDef.StyleDefinitions.Item(1).StyleDefinitions.Item(0)
        mStyleDef1.StyleProperties.Item("Color").Value = RGB(180, 180, 255)
        ' The interior is light blue with translucency 35, so features under the caption box stay
        ' partly visible.
        mStyleDef1.StyleProperties.Item("Translucency").Value = 35

        mStyleService.GetStyle("Text Style", mStyleDefText)
        mStyleDefText.StyleProperties.Item("FontName").Value = "Arial"
        mStyleDefText.StyleProperties.Item("Color").Value = RGB(0, 0, 182)
        mStyleDefText.StyleProperties.Item("FontBold").Value = True
        mStyleDefText.StyleProperties.Item("FontSize").Value = 400
        ' Frame type 1 together with the area style as FrameStyle draws the caption inside a box
        ' with a blue border and light fill.
        mStyleDefText.StyleProperties.Item("FrameType").Value = CType(1, PView.StyleFrameTypeConstants)
        mStyleDefText.StyleProperties.Add("FrameStyle").Value = pStyleDef

        mLegendEntry = CreateObject("Geomedia.LegendEntry")

        mGMProperty.Name = "Title"
        mGMProperty.Value = "Rètol Sectors"

        ' The filter is widened to the comarca alone before the legend reads the recordset. The
        ' legend entry therefore takes the caption rows of every convocatoria stored for this
        ' comarca, not only the one just written.
        q.Filter = "COMARCA='" & Replace(pComarca, "'", "''") & "'"

        With mLegendEntry
            .Name = "Rètol Sectors"
            .GeometryFieldName = "Geometry"
            .InputRecordset = q.OutputRecordset
            .Style = mStyleDefText

            .PropertySet.Append(mGMProperty)
        End With

        ' The entry is inserted at position 1 of the legend entries, and LoadData draws it before
        ' the map and legend are refitted.
        pMapWindow.Legend.LegendEntries.Append(mLegendEntry, 1)
        mLegendEntry.LoadData()
        pMapWindow.Fit()
        pMapWindow.Legend.Fit()
' The success path and the error path both release all objects here, and pReturnOK decides the
' result.
ExitProc:
        mCoordsTexts = vbNullString
        objGenericFunctions = Nothing
        mPipe = Nothing
        mTextGeom = Nothing
        mStyleDef0 = Nothing
        mStyleDef1 = Nothing
        mStyleDefText = Nothing
        pStyleDef = Nothing
        mGMProperty = Nothing
        mStyleService = Nothing
        mLegendEntry = Nothing
        pMapWindow = Nothing
        GeometryStorageService = Nothing
        q = Nothing
        g_rst = Nothing
        mConnection = Nothing
        Build_TextsOfArcChart = pReturnOK
        Exit Function
ErrHandler:
        ' After the message, pReturnOK becomes False and control resumes at the cleanup, so the
        ' caller gets False instead of an exception.
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Build Text of Graphic Lines", MsgBoxStyle.Information)
        pReturnOK = False
        Resume ExitProc
    End Function
End Class
