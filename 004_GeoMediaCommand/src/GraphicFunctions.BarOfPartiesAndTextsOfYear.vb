' Builds the map features of a vote-share bar chart for one comarca: party bars and the short year
' labels that sit under them. Build_BarOfParties turns a party's votes-to-voters ratio into a
' rectangle and writes it to that party's own table, keyed by comarca and year. It then colours
' the bar for the party and adds it to the active map view's legend. Build_TextsOfYearInBarGrafic
' writes one text point per party and year into a single label table and shows all labels of the
' comarca under one legend entry. Both functions use the same X offset for each party, so labels
' line up with bars, and both report failure through a message box and a False return.
Option Strict Off
Option Explicit On

Imports Pelrenor.GeoMedia.MapviewLib
Imports PView
Imports Pelrenor.GeoMedia.PClient
Imports PBasic
Imports GDO

Partial Public NotInheritable Class GraphicFunctions

#Region "Apartat de Barres de partits"
    ''' <summary>
    ''' Creates or updates one bar for one party and year. numOrdre 0 draws the left bar of the
    ''' party's slot and numOrdre 1 draws the right bar. Returns True unless a step raised an error.
    ''' </summary>
    Public Function Build_BarOfParties(ByVal pResultats As frmCHARTSDATA.ResultatsPartits, ByVal pOrigen As point, ByVal pComarca As String, ByVal numOrdre As Integer) As Boolean
        Dim bGravar As Boolean = True
        Dim objGeneralFuncions As Object = New GeneralFuncions
        Dim pServiceGeometry As GeometryStorageService
        Dim pOrigPipe As OriginatingPipe
        Dim pGeometriaSk As Object
        Dim pGeometria As New PolygonGeometry
        Dim pPunt As New point

        Dim objGRs As GDO.GRecordset
        Dim pOrigenX, pFinX, pAlturaMitja, pPercentatge As Double
        Dim pConnection As Connection

        Dim intVertex As Integer
        'Error capture
        On Error GoTo ErrHand

        ' The document's first connection serves the bar tables and the legend's recordset.
        pConnection = gobjGeoApp.Document.Connections(1)
        pServiceGeometry = gobjGeoApp.CreateService("GeoMedia.GeometryStorageService")

        'Assignem les coordenades als vèrtexs del poligon
        'Obrirem la taula de GEOMETRIES i editem una nova geometria
        pPunt = gobjGeoApp.CreateService("GeoMedia.Point")
        pGeometria = gobjGeoApp.CreateService("GeoMedia.PolygonGeometry")

        ' Each party owns a slot at a fixed offset from pOrigen.X: PP at 10000, then 8000 further
        ' for each party up to IC_V at 50000. For CIU with pOrigen.X = 100000, numOrdre 0 gives
        ' pOrigenX = 115000 and numOrdre 1 gives pFinX = 118500. Each bar is 2500 wide, so the two
        ' bars sit 1000 apart. An unlisted name leaves both values at 0. Matching here is exact,
        ' while the table and colour choices below compare after UCase and Trim.
        Select Case pResultats.Partit
            Case "PP"
                If numOrdre = 0 Then
                    pOrigenX = (pOrigen.X + 10000) - 3000
                Else
                    pFinX = (pOrigen.X + 10000) + 500
                End If
            Case "CIU"
                If numOrdre = 0 Then
                    pOrigenX = (pOrigen.X + 18000) - 3000
                Else
                    pFinX = (pOrigen.X + 18000) + 500
                End If
            Case "ALTRES"
                If numOrdre = 0 Then
                    pOrigenX = (pOrigen.X + 26000) - 3000
                Else
                    pFinX = (pOrigen.X + 26000) + 500
                End If
            Case "PSC"
                If numOrdre = 0 Then
                    pOrigenX = (pOrigen.X + 34000) - 3000
                Else
                    pFinX = (pOrigen.X + 34000) + 500
                End If
            Case "ERC"
                If numOrdre = 0 Then
                    pOrigenX = (pOrigen.X + 42000) - 3000
                Else
                    pFinX = (pOrigen.X + 42000) + 500
                End If
            Case "IC_V"
                If numOrdre = 0 Then
                    pOrigenX = (pOrigen.X + 50000) - 3000
                Else
                    pFinX = (pOrigen.X + 50000) + 500
                End If
        End Select

        ' Builds a closed ring that goes up, across and down, then repeats the first corner. A
        ' numOrdre other than 0 or 1 adds no vertices, and that empty polygon is what gets stored.
        If numOrdre = 0 Then
            'Assignem les coordenades d'acord amb els valor calculats
            For intVertex = 1 To 5
                Select Case intVertex
                    Case 1 'Geometria
                        pPunt.X = pOrigenX
                        pPunt.Y = pOrigen.Y
                    Case 2
                        pPunt.X = pOrigenX
                        ' Height is the vote share scaled so that 100% reaches 40000 above the
                        ' base. With 2500 votes out of 10000 voters, the top is at pOrigen.Y +
                        ' 10000.
                        pPunt.Y = pOrigen.Y + ((pResultats.Vots / pResultats.Votans) * 40000)
                    Case 3
                        pPunt.X = pOrigenX + 2500
                        pPunt.Y = pOrigen.Y + ((pResultats.Vots / pResultats.Votans) * 40000)
                    Case 4
                        pPunt.X = pOrigenX + 2500
                        pPunt.Y = pOrigen.Y
                    Case 5 'Geometria
                        pPunt.X = pOrigenX
                        pPunt.Y = pOrigen.Y
                End Select
                ' The same point object is refilled with each corner's coordinates before it is
                ' added.
                pGeometria.Points.Add(pPunt)
            Next intVertex
        ElseIf numOrdre = 1 Then
            'Assignem les coordenades d'acord amb els valor calculats
            For intVertex = 1 To 5
                Select Case intVertex
                    Case 1 'Geometria
                        pPunt.X = pFinX
                        pPunt.Y = pOrigen.Y
                    Case 2
                        pPunt.X = pFinX
                        pPunt.Y = pOrigen.Y + ((pResultats.Vots / pResultats.Votans) * 40000)
                    Case 3
                        pPunt.X = pFinX + 2500
                        pPunt.Y = pOrigen.Y + ((pResultats.Vots / pResultats.Votans) * 40000)
                    Case 4
                        pPunt.X = pFinX + 2500
                        pPunt.Y = pOrigen.Y
                    Case 5 'Geometria
                        pPunt.X = pFinX
                        pPunt.Y = pOrigen.Y
                End Select
                pGeometria.Points.Add(pPunt)
            Next intVertex
        End If

        '============================================================
        'Generem la geometria a l'índex espacial
        pServiceGeometry.GeometryToStorage(pGeometria, pGeometriaSk)

        'Creem un originín de dades del taula de Geometries
        pConnection.CreateOriginatingPipe(pOrigPipe)
        ' Each party has its own bar table. The filter narrows it to this comarca and year, so
        ' running again for the same party edits the existing row instead of adding another.
        With pOrigPipe
            Select Case UCase(Trim((pResultats.Partit)))
                Case "PP"
                    .Table = "BarresPp"
                Case "CIU"
                    .Table = "BarresCiu"
                Case "ALTRES"
                    .Table = "BarresAltres"
                Case "PSC"
                    .Table = "BarresPsc"
                Case "ERC"
                    .Table = "BarresErc"
                Case "IC_V"
                    .Table = "BarresIcv"
            End Select

            .GeometryFieldName = "Geometry"
            ' Single quotes in the comarca name are doubled so the name stays inside the SQL
            ' literal. Str puts a leading space before a positive number, and Trim removes it so
            ' the year text matches what was stored.
            .Filter = "COMARCA='" & Replace(pComarca, "'", "''") & "' AND ANYO='" & Trim(Str(pResultats.Anyo)) & "'"
        End With

        'Recupero el recordset de sortida situant-me en l'últim registre
        objGRs = pOrigPipe.OutputRecordset

        'Si existeix, editem les dades i en cas que no, les creem
        If Not objGRs.EOF And Not objGRs.BOF Then
            ' After MoveLast and MoveFirst, the current record is the first match, so Edit changes
            ' only that row even when several rows match.
            objGRs.MoveLast()
            objGRs.MoveFirst()
            With objGRs
                .Edit()
                ' Votes are stored as text with group separators: 12345 becomes 12,345 when the
                ' locale groups with commas.
                .GFields("NOMBRE_VOTS").Value = Format(pResultats.Vots, "#,##0.")
                ' The share is stored as a fraction, not a percentage: 2500 votes out of 10000
                ' voters gives 0.25.
                .GFields("PERCENTATGE").Value = pResultats.Vots / pResultats.Votans
                .GFields("Geometry").Value = pGeometriaSk
                .Update()
            End With
        Else
            'Creem un nou registre i el guardem a la Base de dades de coneixements
            With objGRs

                'Actualitzem tots els camps
                .AddNew()

                ' A new row also needs the key fields, written in the same text form that the
                ' filter compares against, so the next call finds and edits this row.
                .GFields("COMARCA").Value = pComarca
                .GFields("ANYO").Value = Trim(Str(pResultats.Anyo))
                .GFields("NOMBRE_VOTS").Value = Format(pResultats.Vots, "#,##0.")
                .GFields("PERCENTATGE").Value = pResultats.Vots / pResultats.Votans
                .GFields("Geometry").Value = pGeometriaSk
                .Update()

            End With
        End If

        'Creem la Llegenda
        Dim propertySet As New Pelrenor.GeoMedia.PClient.GMProperty

        Dim pStyleService As New StyleService
        Dim pMapView As GMMapView
        Dim pLegendEntry As LegendEntry

        Dim pStyle, pStylePerim, pStyleTransc As StyleDefinition

        pStyle = Nothing
        pMapView = gobjGeoApp.ActiveWindow.Mapview

        ' In the area style, the first nested definition gets Width 35 and the second gets
        ' Translucency 35. Both then take the same party colour below.
        pStyleService.GetStyle("Area Style", pStyle)

        pStylePerim = pStyle.StyleDefinitions.Item(0).StyleDefinitions.Item(0)
        pStylePerim.StyleProperties.Item("Width").Value = 35

        pStyleTransc = pStyle.StyleDefinitions.Item(1).StyleDefinitions.Item(0)
        pStyleTransc.StyleProperties.Item("Translucency").Value = 35

        'Selecionem un tipus de ratllat i color segons el partit
        Select Case UCase(Trim((pResultats.Partit)))
            Case "PP"
                pStylePerim.StyleProperties.Item("Color").Value = RGB(0, 220, 220)
                pStyleTransc.StyleProperties.Item("Color").Value = RGB(0, 220, 220)
            Case "CIU"
                pStylePerim.StyleProperties.Item("Color").Value = RGB(70, 70, 255)
                pStyleTransc.StyleProperties.Item("Color").Value = RGB(70, 70, 255)
            Case "ALTRES"
                pStylePerim.StyleProperties.Item("Color").Value = RGB(173, 123, 16)
                pStyleTransc.StyleProperties.Item("Color").Value = RGB(173, 123, 16)
            Case "PSC"
                pStylePerim.StyleProperties.Item("Color").Value = RGB(255, 0, 0)
                pStyleTransc.StyleProperties.Item("Color").Value = RGB(255, 0, 0)
            Case "ERC"
                pStylePerim.StyleProperties.Item("Color").Value = RGB(249, 244, 0)
                pStyleTransc.StyleProperties.Item("Color").Value = RGB(249, 244, 0)
            Case "IC_V"
                pStylePerim.StyleProperties.Item("Color").Value = RGB(0, 182, 0)
                pStyleTransc.StyleProperties.Item("Color").Value = RGB(0, 182, 0)
        End Select

        'PropertySet de la LegendEntry
        pLegendEntry = CreateObject("Geomedia.LegendEntry")
        ' The title and entry name are the upper-cased, trimmed party and year, so each party-year
        ' pair gets its own legend entry.
        propertySet.Name = "Title"
        propertySet.Value = UCase(Trim((pResultats.Partit))) & " - " & UCase(Trim(pResultats.Anyo))
        With pLegendEntry
            .Name = UCase(Trim((pResultats.Partit))) & " - " & UCase(Trim(pResultats.Anyo))
            .GeometryFieldName = "Geometry"
            ' The entry reads the pipe's filtered output, so it shows only this party's bars for
            ' this comarca and year, drawn in the coloured style.
            .InputRecordset = pOrigPipe.OutputRecordset
            .Style = pStyle
            .PropertySet.Append(propertySet)
        End With

        'Afegim la Legend
        pMapView.Legend.LegendEntries.Append(pLegendEntry, 1)
        ' The entry is appended at position 1 and its data loaded first, then the view and the
        ' legend are fitted so the new bar is visible.
        pLegendEntry.LoadData()

        'Mostrem la Llegenda i el Mapview
        pMapView.Fit()
        pMapView.Legend.Fit()

' Reached on success and, through Resume, after an error. Resume clears the error, and the
' function returns False only when ErrHand ran.
ExitHere:
        pOrigenX = 0
        pFinX = 0
        pAlturaMitja = 0
        pPercentatge = 0

        pGeometriaSk = Nothing
        pGeometria = Nothing
        pStyle = Nothing
        pStylePerim = Nothing
        pStyleTransc = Nothing
        pStyleService = Nothing
        propertySet = Nothing
        pLegendEntry = Nothing
        pMapView = Nothing
        pServiceGeometry = Nothing
        pOrigPipe = Nothing
        objGRs = Nothing
        pConnection = Nothing
        Build_BarOfParties = bGravar
        Exit Function
ErrHand:
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Build Bar Of Parties", MsgBoxStyle.Information)
        bGravar = False
        Resume ExitHere
    End Function
    'Paràmetres: Anys, Coordenades origen, comarca
    Public Function Build_TextsOfYearInBarGrafic(ByVal pAnys() As Integer, ByVal pOrigen As point, ByVal pComarca As String) As Boolean
        ' Writes a short year label for every party slot of the comarca into RetolsAnysBarres and
        ' shows all of them under one legend entry. pAnys holds the years: labels for index 0 go
        ' under each slot's left bar, and labels for index 1 under the right bar. Returns False if
        ' any step raised an error.
        Dim bGravar As Boolean = True
        Dim objGeneralFuncions As Object = New GeneralFuncions
        Dim pServiceGeometry As GeometryStorageService
        Dim pMapview As GMMapView
        Dim pOrigPipe As OriginatingPipe
        Dim vTextSk As Object
        Dim pText As New TextPointGeometry

        Dim objGRs As GDO.GRecordset
        Dim pConnection As Connection
        Dim pLegendEntry As LegendEntry
        Dim propertySet As New Pelrenor.GeoMedia.PClient.GMProperty
        Dim pStyleService As StyleService
        Dim obj As GDatabase
        Dim pStyle As StyleDefinition
        Dim intAnys As Integer
        Dim SQLString As String
        Dim pPuntY, pPuntZ As Double
        Dim pEtiquetes(6) As Double
        Dim pPuntsX(6) As Double
        Dim NomPart As String
        Dim intPartit As Integer

        'Error capture
        On Error GoTo ErrHand

        'Obrirem la taula de GEOMETRIES i editem una nova geometria
        pConnection = gobjGeoApp.Document.Connections(1)
        pServiceGeometry = gobjGeoApp.CreateService("GeoMedia.GeometryStorageService")

        'Inicialitzem la geometria
        pText = gobjGeoApp.CreateService("Geomedia.TextPointGeometry")

        'Després del càlcul s'haurian de dividir d'acord amb els dos rangs:
        For intAnys = 0 To UBound(pAnys) - 1
            ' Index 0 labels sit 1500 left of each slot offset, and index 1 labels sit 2000 right
            ' of it. For pOrigen.X = 100000 and the CIU slot, that gives 116500 and 120000. These
            ' fall inside the left bar's span (115000 to 117500) and the right bar's span (118500
            ' to 121000). Only indices 0 and 1 are given positions.
            Select Case intAnys
                Case 0
                    'Assignem les coordenades als textos del primer anys
                    For intPartit = 0 To 5
                        Select Case intPartit
                            Case 0
                                pEtiquetes(0) = (pOrigen.X + 10000) - 1500
                            Case 1
                                pEtiquetes(1) = (pOrigen.X + 18000) - 1500
                            Case 2
                                pEtiquetes(2) = (pOrigen.X + 26000) - 1500
                            Case 3
                                pEtiquetes(3) = (pOrigen.X + 34000) - 1500
                            Case 4
                                pEtiquetes(4) = (pOrigen.X + 42000) - 1500
                            Case 5
                                pEtiquetes(5) = (pOrigen.X + 50000) - 1500
                        End Select
                    Next intPartit
                Case 1
                    'Assignem les coordenades als textos del segon anys
                    For intPartit = 0 To 5
                        Select Case intPartit
                            Case 0
                                pPuntsX(0) = (pOrigen.X + 10000) + 2000
                            Case 1
                                pPuntsX(1) = (pOrigen.X + 18000) + 2000
                            Case 2
                                pPuntsX(2) = (pOrigen.X + 26000) + 2000
                            Case 3
                                pPuntsX(3) = (pOrigen.X + 34000) + 2000
                            Case 4
                                pPuntsX(4) = (pOrigen.X + 42000) + 2000
                            Case 5
                                pPuntsX(5) = (pOrigen.X + 50000) + 2000
                        End Select
                    Next intPartit
            End Select
        Next intAnys

        'Donem d'alçada la mateixa Y al 5 punts
        pPuntY = pOrigen.Y
        pPuntZ = pOrigen.Z

        ' Every label uses pOrigen's Y and Z, which is the bars' base line.
        For intAnys = 0 To UBound(pAnys) - 1
            For intPartit = 0 To 5
                If intAnys = 0 Then
                    ' X comes from the position array matching the year index, and the party index
                    ' selects the slot within it.
                    pText.Origin.X = pEtiquetes(intPartit)
                ElseIf intAnys = 1 Then
                    pText.Origin.X = pPuntsX(intPartit)
                End If

                With pText
                    .Origin.Y = pPuntY
                    .Origin.Z = pPuntZ
                    .Normal.I = 0
                    .Normal.J = 0
                    .Normal.K = 1
                    .Alignment = 8
                    .Rotation = 0

                    ' Trim turns the integer year into text, and Right keeps only its last two
                    ' characters as the label.
                    .text = Right(Trim(pAnys(intAnys)), 2)

                End With

                'Generem la geometria a l'índex espacial
                pServiceGeometry.GeometryToStorage(pText, vTextSk)

                'Creem un originín de dades del taula de Geometries
                pConnection.CreateOriginatingPipe(pOrigPipe)
                With pOrigPipe
                    .Table = "RetolsAnysBarres"
                    .GeometryFieldName = "Geometry"

                    ' Party indices 0 to 5 are looked up as PARTITS IDs 1 to 6 to get the name
                    ' that keys the record.
                    NomPart = objGeneralFuncions.dlookup("[NOM]", "PARTITS", "D.[ID]=" & (intPartit + 1))

                    ' The key is comarca, party name and year. Quotes in both names are doubled so
                    ' they stay inside their literals.
                    .Filter = "COMARCA='" & Replace(pComarca, "'", "''") & "' AND PARTIT='" & Replace(NomPart, "'", "''") & "' AND ANYO='" & Trim(Str(pAnys(intAnys))) & "'"
                End With

                'Recupero el recordset de sortida situant-me en l'últim registre
                objGRs = pOrigPipe.OutputRecordset

                'Si existeix, editem les dades i en cas que no, les creem
                If Not objGRs.BOF And Not objGRs.EOF Then
                    ' An existing label only has its geometry replaced. Its key fields stay as
                    ' first written.
                    objGRs.MoveLast()
                    objGRs.MoveFirst()
                    With objGRs
                        .Edit()
                        .GFields("Geometry").Value = vTextSk
                        .Update()
                    End With
                Else
                    'Creem un nou registre i el guardem a la Base de dades de coneixements
                    With objGRs

                        'Actualitzem tots els camps
                        .AddNew()

                        ' A new label row gets all three key fields, in the form the filter
                        ' compares against.
                        .GFields("COMARCA").Value = pComarca
                        .GFields("PARTIT").Value = NomPart
                        .GFields("ANYO").Value = Trim(Str(pAnys(intAnys)))

                        .GFields("Geometry").Value = vTextSk
                        .Update()
                    End With
                End If
            Next intPartit
        Next intAnys

        'Activarem el Mapview 
        pMapview = gobjGeoApp.ActiveWindow.Mapview

        'Montem un estil per últim pas 
        pStyleService = gobjGeoApp.CreateService("GeoMedia.StyleService")

        'Obrim un estil per als textos de les comarques
        pStyleService.GetStyle("Text Style", pStyle)

        ' Labels are drawn in bold Arial at size 380 in dark blue.
        With pStyle
            .StyleProperties.Item("FontName").Value = "Arial"
            .StyleProperties.Item("FontBold").Value = True
            .StyleProperties.Item("FontSize").Value = 380
            .StyleProperties.Item("Color").Value = RGB(0, 0, 182)
        End With

        'Crear un PropertySet per indicar el nom de la Llegenda
        pLegendEntry = CreateObject("Geomedia.LegendEntry")
        propertySet.Name = "Title"
        propertySet.Value = "Retols anys"

        'Creem la consulta i obtenim el recordset per a la capa
        obj = pConnection.Database
        ' Unlike the bars, the legend source here is a plain query over every label of the
        ' comarca. As a result, all party and year labels share the single "Retols anys" entry.
        SQLString = "SELECT R.COMARCA, R.PARTIT, R.ANYO, R.Geometry, R.Geometry_SK"
        SQLString = SQLString & " FROM RETOLSANYSBARRES AS R WHERE R.COMARCA='" & Replace(pComarca, "'", "''") & "';"
        objGRs = obj.OpenRecordset(SQLString, CShort(2))

        If Not objGRs.BOF And Not objGRs.EOF Then
            objGRs.MoveLast()
            objGRs.MoveFirst()
        End If

        'Fem l'assignació dels paràmetres a la llegenda de la Vista mapa.
        With pLegendEntry
            .Name = "Retols anys"
            .GeometryFieldName = "Geometry"
            .InputRecordset = objGRs
            .Style = pStyle
            .PropertySet.Append(propertySet)
        End With

        'Afegim la Legend
        pMapview.Legend.LegendEntries.Append(pLegendEntry, 1)
        ' Same order as for the bars: append at position 1, load the data, then fit the view and
        ' the legend.
        pLegendEntry.LoadData()

        'Mostrem la Llegenda i el Mapview
        pMapview.Fit()
        pMapview.Legend.Fit()

' Shared exit for success and error. Erase releases the position arrays, and the function returns
' False only when ErrHand ran.
ExitHere:
        Erase pEtiquetes
        Erase pPuntsX
        pPuntY = 0
        pPuntZ = 0
        intAnys = 0
        intPartit = 0
        NomPart = vbNullString
        vTextSk = Nothing
        pText = Nothing
        pMapview = Nothing
        pLegendEntry = Nothing
        propertySet = Nothing
        pStyleService = Nothing
        pStyle = Nothing
        objGeneralFuncions = Nothing
        pServiceGeometry = Nothing
        pOrigPipe = Nothing
        objGRs = Nothing
        pConnection = Nothing
        Build_TextsOfYearInBarGrafic = bGravar
        Exit Function
' Shows the error number and description, then marks the result False and resumes at the shared
' exit.
ErrHand:
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Build TextsOfYearBar", MsgBoxStyle.Information)
        bGravar = False
        Resume ExitHere
    End Function

    Private Structure LabelGraphic
        Dim vX As Double
        Dim vStr As String
        Dim vStrGran As String
    End Structure

#End Region

End Class
