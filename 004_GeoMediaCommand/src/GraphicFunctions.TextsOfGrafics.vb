' Writes the text labels of a chart drawn at a given origin into the RetolsLinies table and then
' shows them through a new legend entry in the active map view. One text point geometry object is
' moved and relabelled for each label, converted to storage form, and upserted into a row matched
' on COMARCA and ETI. The same originating pipe serves every lookup and, with a wider filter, the
' legend entry, so its Table and GeometryFieldName stay set from the last label written. Any
' runtime error jumps to the handler, which reports it and returns False after the shared release
' block.
Imports PBasic
Imports Pelrenor.GeoMedia.PClient
Imports Pelrenor.GeoMedia.MapviewLib
Imports Pelrenor.GeoMedia.GeoMedia
Imports PView
Imports Pelrenor.GeoMedia.PView

Partial Public NotInheritable Class GraphicFunctions

''' <summary>
''' Returns True when every label and the legend entry are done; on any error it returns False
''' without undoing rows already updated.
''' </summary>
Public Function Build_TextsOfGrafics(ByVal pResultats() As frmCHARTSDATA.ResultatsPartits, ByVal pOrigen As PBasic.point, ByVal pComarca As String, ByVal pGrafic As String) As Boolean

    Dim mConnection As Pelrenor.GeoMedia.PClient.Connection
    Dim vPipe3 As Pelrenor.GeoMedia.PClient.OriginatingPipe
    Dim vDestRS As GDO.GRecordset
    Dim vLabel As String
    Dim vDatos As String
    Dim mTextObject As New PBasic.TextPointGeometry
    Dim oGeometryStorageService As Pelrenor.GeoMedia.PClient.GeometryStorageService
    Dim vGeometry As Object
    Dim i As Integer
    Dim j As Integer

    Dim vOrigenX As Double
    Dim vOrigenY As Double
    Dim vOrigenZ As Double

    Dim vLblG() As LabelGraphic

    Dim objGenericFunctions As Object

    Dim obool As Boolean

    obool = True
    objGenericFunctions = New GeneralFuncions()

    On Error GoTo ErrorManager

    vOrigenX = pOrigen.X
    vOrigenY = pOrigen.Y
    vOrigenZ = pOrigen.Z

    ' All reads and writes go through the first connection of the active document.
    mConnection = gobjGeoApp.Document.Connections(1)

    oGeometryStorageService = gobjGeoApp.CreateService("GeoMedia.GeometryStorageService")
    ' The instance created by the declaration is replaced by the one from CreateService, and that
    ' object is reused for every label below.
    mTextObject = gobjGeoApp.CreateService("Geomedia.TextPointGeometry")

    mConnection.CreateOriginatingPipe(vPipe3)

    Dim vComarca As String

    ' Doubling apostrophes keeps the criterion valid for codes containing a quote; the looked-up
    ' name is only used for the title text.
    vComarca = objGenericFunctions.DLookup("[NOM_COMAR]", "COMARQUES", "D.[COMARCA]='" & Replace(pComarca, "'", "''") & "'")

    vLabel = "GraC"

    ' Only indices 0 and 1 feed DATOS, joined by "; ". With UBound 2 both years appear; with
    ' UBound 1 only the first does. The "#,#00." format groups thousands and shows at least two
    ' digits, so 1234 becomes "1,234" (locale separator).
    For i = 0 To UBound(pResultats) - 1
        Select Case i
            Case 0
                vDatos = "Any " & Str(pResultats(i).Anyo) & " Cens: " & Format(pResultats(i).Cens, "#,#00.") & " Votants: " & Format(pResultats(i).Votans, "#,#00.") & "; "
            Case 1
                vDatos = vDatos & "Any " & Str(pResultats(i).Anyo) & " Cens: " & Format(pResultats(i).Cens, "#,#00.") & " Votants: " & Format(pResultats(i).Votans, "#,#00.")
            Case Else
        End Select
    Next i

    ' The title sits 30000 right of the origin, and 39600 above it for a line chart or 38000 above
    ' it otherwise.
    With mTextObject
        .Origin.X = pOrigen.X + 30000
        If pGrafic = "Linies" Then
            .Origin.Y = pOrigen.Y + 39600
        Else
            .Origin.Y = pOrigen.Y + 38000
        End If
        .Origin.Z = 0
        .text = "Comarca: " & Trim(vComarca)

        '- Drawing direction
        .Normal.I = 0
        .Normal.J = 0
        .Normal.K = 1
        .Alignment = JustificationConstants.gm3mCenterCenter
        .Rotation = 0
    End With

    ' Conversion must follow all property changes, because vGeometry is what gets stored, not the
    ' text object itself.
    oGeometryStorageService.GeometryToStorage(mTextObject, vGeometry)

    With vPipe3
        .Table = "RetolsLinies"
        .GeometryFieldName = "Geometry"
        .Filter = "COMARCA='" & Replace(pComarca, "'", "''") & "' AND ETI='" & vLabel & "'"
    End With
    vDestRS = vPipe3.OutputRecordset

    ' When a title row already exists, only its geometry moves and its DATOS is kept. MoveLast
    ' then MoveFirst leaves the first matching row current, so if several rows match, only that
    ' one is edited.
    If Not vDestRS.BOF And Not vDestRS.EOF Then
        With vDestRS
            vDestRS.MoveLast()
            vDestRS.MoveFirst()
            .Edit()
            .GFields.Item("Geometry").Value = vGeometry
            .Update()
        End With
    Else
        With vDestRS
            .AddNew()
            .GFields.Item("COMARCA").Value = pComarca
            .GFields.Item("ETI").Value = vLabel
            .GFields.Item("DATOS").Value = vDatos
            .GFields.Item("Geometry").Value = vGeometry
            .Update()
        End With
    End If

    ' This loop writes five axis labels, 0% to 80%. Y is the origin plus 400 per percent: for i =
    ' 40 that is +16000, plus 5000 more for a line chart, giving +21000.
    For i = 0 To 80 Step 20
        vLabel = Trim(Str(i)) & "%"

        With mTextObject
            .Origin.X = pOrigen.X + 500
            If pGrafic = "Linies" Then
                .Origin.Y = pOrigen.Y + (40000 * (i / 100)) + 5000
            Else
                .Origin.Y = pOrigen.Y + (40000 * (i / 100))
            End If
            .Origin.Z = 0
            ' The normal and rotation are set again on every pass because the same object carries
            ' whatever the previous label left in it.
            .Normal.I = 0
            .Normal.J = 0
            .Normal.K = 1
            .Alignment = 1
            .Rotation = 0
            .text = vLabel
        End With

        oGeometryStorageService.GeometryToStorage(mTextObject, vGeometry)

        With vPipe3
            .Table = "RetolsLinies"
            .GeometryFieldName = "Geometry"
            .Filter = "COMARCA='" & Replace(pComarca, "'", "''") & "' AND ETI='" & vLabel & "'"
        End With
        vDestRS = vPipe3.OutputRecordset

        ' Percentage rows are keyed by county and label text, and never receive DATOS.
        If Not vDestRS.BOF And Not vDestRS.EOF Then
            With vDestRS
                vDestRS.MoveLast()
                vDestRS.MoveFirst()
                .Edit()
                .GFields.Item("Geometry").Value = vGeometry
                .Update()
            End With
        Else
            With vDestRS
                .AddNew()
                .GFields.Item("COMARCA").Value = pComarca
                .GFields.Item("ETI").Value = vLabel
                .GFields.Item("Geometry").Value = vGeometry
                .Update()
            End With
        End If

    Next i

    ' Year labels are written only for line charts, and their number depends on
    ' UBound(pResultats). For 2, j runs 2 and 4, giving X offsets 20000 and 40000. For 3, j runs
    ' 25, 50 and 75, giving 15000, 30000 and 45000. For 4, the offsets are 12000, 24000, 36000 and
    ' 48000.
    If pGrafic = "Linies" Then
        Select Case UBound(pResultats)
            Case 2
                ' ReDim allocates one element more than is filled; the loop below stops before the
                ' unfilled last element.
                ReDim vLblG(2)
                j = 0
                For i = 0 To 1
                    j = j + 2
                    vLblG(i).vX = pOrigen.X + (60000 * (j / 6))
                    vLblG(i).vStr = Trim(Str(pResultats(i).Anyo))
                    vLblG(i).vStrGran = "Any: " & Trim(Str(pResultats(i).Anyo)) & ". Cens: " & Format(pResultats(i).Cens, "#,#00.") & ". Votants: " & Format(pResultats(i).Votans, "#,#00.")
                Next i
            Case 3
                ReDim vLblG(3)
                j = 0
                For i = 0 To 2
                    j = j + 25
                    vLblG(i).vX = pOrigen.X + (60000 * (j / 100))
                    vLblG(i).vStr = Trim(Str(pResultats(i).Anyo))
                    vLblG(i).vStrGran = "Any: " & Trim(Str(pResultats(i).Anyo)) & ". Cens: " & Format(pResultats(i).Cens, "#,#00.") & ". Votants: " & Format(pResultats(i).Votans, "#,#00.")
                Next i
            Case 4
                ReDim vLblG(4)
                j = 0
                For i = 0 To 3
                    j = j + 20
                    vLblG(i).vX = pOrigen.X + (60000 * (j / 100))
                    vLblG(i).vStr = Trim(Str(pResultats(i).Anyo))
                    vLblG(i).vStrGran = "Any: " & Trim(Str(pResultats(i).Anyo)) & ". Cens: " & Format(pResultats(i).Cens, "#,#00.") & ". Votants: " & Format(pResultats(i).Votans, "#,#00.")
                Next i
            Case Else
                ' With a single element the loop below runs from 0 to -1, so no year labels are
                ' written.
                ReDim vLblG(0)
        End Select

        For i = 0 To UBound(vLblG) - 1
            With mTextObject
                .Origin.X = vLblG(i).vX
                ' All year labels share one baseline, 41800 above the origin.
                .Origin.Y = pOrigen.Y - 3200 + 45000
                .Origin.Z = 0
                .Normal.I = 0
                .Normal.J = 0
                .Normal.K = 1
                .Alignment = 8
                .Rotation = 0
                .text = vLblG(i).vStr
            End With

            oGeometryStorageService.GeometryToStorage(mTextObject, vGeometry)

            With vPipe3
                .Table = "RetolsLinies"
                .GeometryFieldName = "Geometry"
                ' ETI holds the year text, so rerunning for the same county and years updates the
                ' same rows.
                .Filter = "COMARCA='" & Replace(pComarca, "'", "''") & "' AND ETI='" & vLblG(i).vStr & "'"
            End With
            vDestRS = vPipe3.OutputRecordset

            If Not vDestRS.BOF And Not vDestRS.EOF Then
                With vDestRS
                    vDestRS.MoveLast()
                    vDestRS.MoveFirst()
                    .Edit()
                    .GFields.Item("Geometry").Value = vGeometry
                    .Update()
                End With
            Else
                With vDestRS
                    .AddNew()
                    .GFields.Item("COMARCA").Value = pComarca
                    .GFields.Item("ETI").Value = vLblG(i).vStr
                    ' The long description is stored only when the row is first inserted.
                    .GFields.Item("DATOS").Value = vLblG(i).vStrGran
                    .GFields.Item("Geometry").Value = vGeometry
                    .Update()
                End With
            End If

        Next i
    End If

    'POSAR LEGEND ACTIU:
    Dim NewLegendProp As Pelrenor.GeoMedia.PClient.GMProperty
    NewLegendProp = New Pelrenor.GeoMedia.PClient.GMProperty

    Dim lgMap As GMMapView
    lgMap = gobjGeoApp.ActiveWindow.Mapview

    Dim Legend As PView.LegendEntry
    Dim EntityStyle As PView.StyleDefinition
    Dim ObjStyleService As PView.StyleService
    Dim FondStyle As PView.StyleDefinition
    Dim LineRaoStyle As PView.StyleDefinition
    Dim ColorLetra As PView.StyleDefinition

    ObjStyleService = gobjGeoApp.CreateService("GeoMedia.StyleService")
    ' The nested definitions of the fetched area style are changed in place. That object is then
    ' attached below as the frame style of the text style.
    ObjStyleService.GetStyle("Area Style", EntityStyle)

    LineRaoStyle = EntityStyle.StyleDefinitions.Item(0).StyleDefinitions.Item(0)
    With LineRaoStyle.StyleProperties
        With .Item("Width")
            .Value = 35
        End With
        With .Item("Color")
            .Value = RGB(0, 0, 182)
        End With
    End With

    FondStyle = EntityStyle.StyleDefinitions.Item(1).StyleDefinitions.Item(0)
    With FondStyle.StyleProperties
        With .Item("Color")
            .Value = RGB(180, 180, 255)
        End With
        With .Item("Translucency")
            .Value = 35
        End With
    End With

    ' The text style gets a bold blue Arial font of size 400 and a frame of type 1 that uses the
    ' modified area style.
    ObjStyleService.GetStyle("Text Style", ColorLetra)
    With ColorLetra.StyleProperties
        With .Item("FontName")
            .Value = "Arial"
        End With
        With .Item("Color")
            .Value = RGB(0, 0, 182)
        End With
        With .Item("FontBold")
            .Value = True
        End With
        With .Item("FontSize")
            .Value = 400
        End With
        With .Item("FrameType")
            .Value = CType(1, PView.StyleFrameTypeConstants)
        End With
        ' FrameStyle is added to the properties instead of looked up with Item.
        With .Add("FrameStyle")
            .Value = EntityStyle
        End With
    End With

    Legend = CreateObject("Geomedia.LegendEntry")

    With NewLegendProp
        .Name = "Title"
        .Value = "Rètols Linies"
    End With

    ' Filtering on the county alone makes the legend entry show every label row of that county,
    ' including rows written by earlier calls.
    vPipe3.Filter = "COMARCA='" & Replace(pComarca, "'", "''") & "'"

    With Legend
        .Name = "Rètols Linies"
        .GeometryFieldName = "Geometry"
        .InputRecordset = vPipe3.OutputRecordset
        .Style = ColorLetra
        .PropertySet.Append(NewLegendProp)
    End With

    ' The entry is appended at position 1 after its recordset and style are set, and only then
    ' loaded.
    lgMap.Legend.LegendEntries.Append(Legend, 1)
    Legend.LoadData()

    ' Fitting the map and legend after loading brings the new labels into view.
    lgMap.Fit()
    lgMap.Legend.Fit()

' This block runs on both success and error, because the handler resumes here; obool decides the
' return value.
CleanUp:


    vOrigenX = 0
    vOrigenY = 0
    vOrigenZ = 0

    i = 0
    j = 0
    vLabel = Nothing
    vDatos = Nothing
    vLblG = Nothing


    vGeometry = Nothing
    mTextObject = Nothing
    vComarca = Nothing
    objGenericFunctions = Nothing
    LineRaoStyle = Nothing
    FondStyle = Nothing
    ColorLetra = Nothing
    EntityStyle = Nothing
    NewLegendProp = Nothing
    ObjStyleService = Nothing
    Legend = Nothing
    lgMap = Nothing

    oGeometryStorageService = Nothing
    vPipe3 = Nothing
    vDestRS = Nothing
    mConnection = Nothing

    Build_TextsOfGrafics = obool
    Exit Function

ErrorManager:
    ' After the message, obool is set to False, and Resume CleanUp clears the error and continues
    ' with the release steps.
    MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Build Text of Graphic Lines", MsgBoxStyle.Information)
    obool = False
    Resume CleanUp

End Function
End Class
