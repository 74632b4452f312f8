' Builds one ring-sector polygon for a party's vote share in a comarca, saves it into that party's
' sector table, and shows it in the active map view with a styled legend entry. The caller
' supplies the centre and the four corner points where the sector's radial edges meet its outer
' and inner circles. Two lines and two arcs are chained into a closed composite polygon, converted
' to storage form, and then inserted or updated in the row selected by comarca. Any run-time error
' jumps to a message box, sets the result to False and still runs the shared cleanup.
Option Strict Off
Option Explicit On

Imports Pelrenor.GeoMedia

Partial Public NotInheritable Class GraphicFunctions
    ''' <summary>
    ''' Returns a Boolean boxed as Object: True when every step completed, False after an error was
    ''' reported.
    ''' </summary>
    Public Function Build_ArcOfParties(ByVal pComarca As String, ByVal pResultats As frmCHARTSDATA.ResultatsPartits, ByVal pOrigen As PBasic.point, ByVal pXPreGran As Double, ByVal pYPreGran As Double, ByVal pXPostGran As Double, ByVal pYPostGran As Double, ByVal pXPrePetit As Double, ByVal pYPrePetit As Double, ByVal pXPostPetit As Double, ByVal pYPostPetit As Double) As Object
        Dim objGenericFunctions As New GeneralFuncions
        Dim Resultat As Boolean = True
        Dim objGeometriaStorage As PClient.GeometryStorageService
        Dim pWin As Pelrenor.GeoMedia.MapviewLib.GMMapView
        Dim objArcGeometryGran, objArcGeometryPetit As New PBasic.ArcGeometry
        Dim objProperty As PClient.GMProperty
        Dim objLE As PView.LegendEntry
        Dim objStyleRaiz, objStyleGran, objStylePetit As PView.StyleDefinition
        Dim objStyleFile As PView.StyleService
        Dim objConnexio As Pelrenor.GeoMedia.PClient.Connection
        Dim objConnexioEIG As GDO.GDatabase

        Dim objInputPipe As PClient.OriginatingPipe
        Dim objLineGeometryGran, objLineGeometryPetit As New PBasic.LineGeometry
        Dim objCompositePolygonGeometry As New PBasic.CompositePolygonGeometry

        Dim Taula As String
        Dim objQuery As Object
        Dim objRecord As GDO.GRecordset
        Dim objOrigen As New PBasic.point

        On Error GoTo Error_Handler
        ' All reads and writes go through the document's first connection, so the sector tables
        ' must be in that warehouse.
        objConnexio = gobjGeoApp.Document.Connections(1)

        'Creem les geometrique
        objGeometriaStorage = gobjGeoApp.CreateService("GeoMedia.GeometryStorageService")
        objOrigen = gobjGeoApp.CreateService("GeoMedia.Point")

        objLineGeometryGran = gobjGeoApp.CreateService("GeoMedia.LineGeometry")
        objLineGeometryPetit = gobjGeoApp.CreateService("GeoMedia.LineGeometry")
        objArcGeometryGran = gobjGeoApp.CreateService("GeoMedia.ArcGeometry")
        objArcGeometryPetit = gobjGeoApp.CreateService("GeoMedia.ArcGeometry")
        objCompositePolygonGeometry = gobjGeoApp.CreateService("GeoMedia.CompositePolygonGeometry")

        ' The "Gran" line joins the outer Pre point to the inner Pre point; the "Petit" line joins
        ' the inner Post point to the outer Post point.
        objLineGeometryGran.Start.X = pXPreGran
        objLineGeometryGran.Start.Y = pYPreGran
        objLineGeometryGran.Start.Z = 0

        objLineGeometryGran.End.X = pXPrePetit
        objLineGeometryGran.End.Y = pYPrePetit
        objLineGeometryGran.End.Z = 0


        objLineGeometryPetit.Start.X = pXPostPetit
        objLineGeometryPetit.Start.Y = pYPostPetit
        objLineGeometryPetit.Start.Z = 0

        objLineGeometryPetit.End.X = pXPostGran
        objLineGeometryPetit.End.Y = pYPostGran
        objLineGeometryPetit.End.Z = 0

        ' Parts are added in ring order so each one starts where the previous one ends: PostPetit
        ' to PostGran, outer arc to PreGran, line to PrePetit, then inner arc back to PostPetit,
        ' which closes the polygon.
        objCompositePolygonGeometry.add(objLineGeometryPetit)
        With objArcGeometryGran
            .Origin.X = pOrigen.X
            .Origin.Y = pOrigen.Y
            .Origin.Z = 0
            .Start.X = pXPostGran
            .Start.Y = pYPostGran
            .Start.Z = 0

            .End.X = pXPreGran
            .End.Y = pYPreGran
            .End.Z = 0

            ' The radius is fixed rather than derived from the points, so the corner points must
            ' lie at this distance from pOrigen for the arc to meet the lines.
            .Radius = 28000
            .Normal.I = 0
            .Normal.J = 0
            .Normal.K = 1
            ' GreaterThanPi False keeps each arc on the shorter way round, so a sector must span
            ' less than half a circle.
            .GreaterThanPi = False

        End With
        objCompositePolygonGeometry.add(objArcGeometryGran)

        objCompositePolygonGeometry.add(objLineGeometryGran)

        With objArcGeometryPetit
            .Origin.X = pOrigen.X
            .Origin.Y = pOrigen.Y
            .Origin.Z = 0
            .Start.X = pXPrePetit
            .Start.Y = pYPrePetit
            .Start.Z = 0

            .End.X = pXPostPetit
            .End.Y = pYPostPetit
            .End.Z = 0

            .Radius = 7000
            .Normal.I = 0
            .Normal.J = 0
            ' The inner arc's normal points down, which reverses its turning direction, because
            ' the ring runs back along the inner circle.
            .Normal.K = -1
            .GreaterThanPi = False

        End With
        objCompositePolygonGeometry.add(objArcGeometryPetit)

        'guardem la geometria en el format de GeoMedia
        Dim objForm As Object


        ' objForm receives the polygon in the storage form that the Geometry field takes; it is
        ' written to the record below.
        objGeometriaStorage.GeometryToStorage(objCompositePolygonGeometry, objForm)


        ' Creem el objecte generic i pasem la geometria al mateix
        objConnexio.CreateOriginatingPipe(objInputPipe)

        With objInputPipe
            ' Party codes are matched after trimming and upper-casing, so " ciu " selects
            ' SectorCiu.
            Select Case UCase(Trim(pResultats.Partit))
                Case "PP"
                    .Table = "SectorPp"        'Entidad inicial
                Case "CIU"
                    .Table = "SectorCiu"        'Entidad inicial
                Case "ALTRES"
                    .Table = "SectorAltres"        'Entidad inicial
                Case "PSC"
                    .Table = "SectorPsc"        'Entidad inicial
                Case "ERC"
                    .Table = "SectorErc"        'Entidad inicial
                Case "IC_V"
                    .Table = "SectorIc_v"        'Entidad inicial
            End Select
            .GeometryFieldName = "Geometry"                 ' Campo geométrico
            ' Single quotes are doubled so the name stays inside the quoted literal; for example,
            ' Pla d'Urgell becomes Pla d''Urgell.
            .Filter = "COMARCA='" & Replace(pComarca, "'", "''") & "'"
        End With
        objRecord = objInputPipe.OutputRecordset
        'comprvacio el recordset
        If objRecord.EOF And objRecord.BOF Then
            objRecord.AddNew()
            objRecord.GFields("COMARCA").Value = pComarca
            ' Votes are stored as text formatted with the "#,##0." pattern, not as a raw number.
            objRecord.GFields("NOMBRE_VOTS").Value = Format(pResultats.Vots, "#,##0.")
            ' The share is stored as a fraction: 1500 votes out of 6000 voters gives 0.25.
            objRecord.GFields("PERCENTATGE").Value = pResultats.Vots / pResultats.Votans
            objRecord.GFields("Geometry").Value = objForm
            objRecord.Update()
        Else
            ' Going to the last row and back leaves the cursor on the first matching record, which
            ' is the only one edited.
            objRecord.MoveLast()
            objRecord.MoveFirst()
            With objRecord
                .Edit()
                .GFields("NOMBRE_VOTS").Value = Format(pResultats.Vots, "#,##0.")
                .GFields("PERCENTATGE").Value = pResultats.Vots / pResultats.Votans
                .GFields("Geometry").Value = objForm
                .Update()
            End With
        End If

        ' 'Creem la taula virutal i assignem el Colourean 

        objProperty = New PClient.GMProperty

        objStyleFile = New PView.StyleService
        objStyleRaiz = Nothing
        pWin = gobjGeoApp.ActiveWindow.Mapview
        ' The named area style is used as the root. The first child of its first definition is
        ' given a fixed width and pale green, and the first child of its second definition is
        ' given translucency and the party colour.
        objStyleFile.GetStyle("Area Style", objStyleRaiz)

        objStyleGran = objStyleRaiz.StyleDefinitions(0).StyleDefinitions(0)
        objStyleGran.StyleProperties("Width").Value = 35
        objStyleGran.StyleProperties("Color").Value = RGB(185, 231, 198)

        objStylePetit = objStyleRaiz.StyleDefinitions(1).StyleDefinitions(0)

        objStylePetit.StyleProperties("Translucency").Value = 35
        ' Uses the same party codes as the table choice, and each code maps to one fixed fill
        ' colour.
        Select Case UCase(Trim(pResultats.Partit))
            Case "PP"
                objStylePetit.StyleProperties("Color").Value = RGB(0, 220, 220)
            Case "CIU"
                objStylePetit.StyleProperties("Color").Value = RGB(70, 70, 255)
            Case "ALTRES"
                objStylePetit.StyleProperties("Color").Value = RGB(173, 123, 16)
            Case "PSC"
                objStylePetit.StyleProperties("Color").Value = RGB(255, 0, 0)
            Case "ERC"
                objStylePetit.StyleProperties("Color").Value = RGB(249, 244, 0)
            Case "IC_V"
                objStylePetit.StyleProperties("Color").Value = RGB(0, 182, 0)
        End Select

        ' The entry reads the pipe's output recordset, so it draws every row that the comarca
        ' filter selects, using the modified root style.
        objLE = CreateObject("Geomedia.LegendEntry")

        objProperty.Name = "Title"
        objProperty.Value = "Partit: " & UCase(Trim(pResultats.Partit))
        With objLE
            .Name = UCase(Trim(pResultats.Partit))
            .GeometryFieldName = "Geometry"
            .InputRecordset = objInputPipe.OutputRecordset
            .Style = objStyleRaiz
            .PropertySet.Append(objProperty)

        End With
        ' The entry is appended to the legend before LoadData. The two Fit calls then zoom the
        ' view and the legend to include the new sector.
        pWin.Legend.LegendEntries.Append(objLE)
        objLE.LoadData()

        pWin.Fit()
        pWin.Legend.Fit()


' Cleanup shared by the success and error paths. It only drops references; it does not close the
' recordset or the connection.
Out_function:

        Taula = Nothing
        objQuery = Nothing
        objGenericFunctions = Nothing
        objOrigen = Nothing
        objLineGeometryGran = Nothing
        objLineGeometryPetit = Nothing
        objArcGeometryGran = Nothing
        objCompositePolygonGeometry = Nothing
        objStyleGran = Nothing
        objStylePetit = Nothing
        objStyleRaiz = Nothing
        objProperty = Nothing
        objStyleFile = Nothing
        objLE = Nothing
        pWin = Nothing
        objGeometriaStorage = Nothing
        objRecord = Nothing
        objConnexioEIG = Nothing
        objConnexio = Nothing


        Build_ArcOfParties = Resultat
        Exit Function
' Errors are shown, not rethrown. Resume jumps to the cleanup, so the method still returns, with
' False.
Error_Handler:
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Build ArcOfParties", MsgBoxStyle.Information)

        Resultat = False
        Resume Out_function

    End Function

End Class
