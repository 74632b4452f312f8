' Builds a line-chart frame for one comarca as map geometry, stores it and shows it on the active
' map. Build_LineChart places shapes relative to pOrigen and gathers them in one
' GeometryCollection: a 60000 by 45000 rectangle, five horizontal grid lines, and two to four
' vertical dividers chosen by pConvocatories. It converts the collection to storage format and
' writes it into the GraficLinies row for that comarca, updating the row if one exists and
' inserting one if not. It then adjusts a compound style and adds a legend entry, titled with the
' comarca name looked up through GeneralFuncions, to the active map view's legend. Errors go to a
' handler that shows a message, and both paths release references and return True or False.
Imports Pelrenor
Imports PBasic

Partial Public NotInheritable Class GraphicFunctions


    ''' <summary>
    ''' The return type is not declared, so the function returns an Object holding the Boolean bAns.
    ''' pConvocatories only picks the vertical dividers: 2, 3 or 4 give that many plus one columns,
    ''' and any other value gives no dividers.
    ''' </summary>
    Public Function Build_LineChart(ByVal pComarca As String, ByVal pOrigen As PBasic.point, ByVal pConvocatories As Integer)

        'Declaracion de objetos
        Dim gAppService As GeoMedia.PClient.GeometryStorageService 'serivicio de almacenamiento geometrico 
        Dim iFeature As Integer
        Dim dMapView As GeoMedia.MapviewLib.GMMapView
        Dim iProp As GeoMedia.PClient.GMProperty
        Dim legEntry As PView.LegendEntry
        Dim style As PView.StyleDefinition
        Dim styleArea As PView.StyleDefinition

        Dim styleSimboleBackground As PView.StyleDefinition

        Dim style1 As PView.StyleDefinition
        Dim style2 As PView.StyleDefinition
        Dim gStyleSvc As PView.StyleService

        Dim gConex As GeoMedia.PClient.Connection
        Dim iSourcePipe As GeoMedia.PClient.OriginatingPipe
        Dim iLiniesRS As GDO.GRecordset
        Dim vComarca As String
        ' Receives the storage-format value of the whole chart from GeometryToStorage and is
        ' written into the Geometry field of the record.
        Dim vGeom As Object

        'serivicios de la geometria
        Dim gLines As New Points
        Dim gOrigenG As New point
        Dim gOrigen As New point
        Dim gPoint As point
        Dim c1 As point
        Dim c2 As point
        Dim c3 As point
        Dim c4 As point
        Dim c5 As point
        Dim c6 As point

        Dim gLine As New LineGeometry
        Dim gLine1 As New LineGeometry
        Dim gLine2 As New LineGeometry
        Dim gLine3 As New LineGeometry
        Dim gLine4 As New LineGeometry

        Dim gLines_Tmp As New LineGeometry
        Dim gLines_Tmp1 As New LineGeometry
        Dim gLines_Tmp2 As New LineGeometry
        Dim gLines_Tmp3 As New LineGeometry

        Dim gPoly As New PolygonGeometry
        ' Every shape of the chart is added here, so the stored record carries the frame, the grid
        ' and the dividers as one geometry.
        Dim gColl As New GeometryCollection

        ' Starts True and becomes False only in the error handler.
        Dim bAns As Boolean = True 'inicializacion del resultado de la ejecución
        ' Declared as Object, so the later DLookup call is late-bound and is resolved only at run
        ' time.
        Dim clsGeneral As Object = New GeneralFuncions

        ' From here on any run-time error jumps to L1, which reports it and then still runs the
        ' cleanup at L0.
        On Error GoTo L1

        'Extraemos las Coordenadas pasadas por pametro
        Dim dX As Double = pOrigen.X
        Dim dY As Double = pOrigen.Y
        Dim dZ As Double = pOrigen.Z

        'Creamos varios objetos la AppService con el metodo CreateService , un obejto de la Application
        gConex = gobjGeoApp.Document.Connections(1)


        'serivicio de almacenamiento geometrico 
        gAppService = gobjGeoApp.CreateService("GeoMedia.GeometryStorageService")


        'servicios de la geometria

        gOrigenG = gobjGeoApp.CreateService("GeoMedia.Point")
        ' Each geometry object is created again through the application's CreateService, replacing
        ' the instance made by New in its declaration.
        gPoint = gobjGeoApp.CreateService("GeoMedia.Point")
        c1 = gobjGeoApp.CreateService("GeoMedia.Point")
        c2 = gobjGeoApp.CreateService("GeoMedia.Point")
        c3 = gobjGeoApp.CreateService("GeoMedia.Point")
        c4 = gobjGeoApp.CreateService("GeoMedia.Point")
        c5 = gobjGeoApp.CreateService("GeoMedia.Point")

        gOrigen = gobjGeoApp.CreateService("GeoMedia.Point")
        c6 = gobjGeoApp.CreateService("GeoMedia.Point")

        gLines = gobjGeoApp.CreateService("GeoMedia.Points")

        gLine = gobjGeoApp.CreateService("GeoMedia.LineGeometry")

        gLine1 = gobjGeoApp.CreateService("GeoMedia.LineGeometry")
        gLine2 = gobjGeoApp.CreateService("GeoMedia.LineGeometry")
        gLine3 = gobjGeoApp.CreateService("GeoMedia.LineGeometry")
        gLine4 = gobjGeoApp.CreateService("GeoMedia.LineGeometry")


        gLines_Tmp = gobjGeoApp.CreateService("GeoMedia.LineGeometry")
        gLines_Tmp1 = gobjGeoApp.CreateService("GeoMedia.LineGeometry")
        gLines_Tmp2 = gobjGeoApp.CreateService("GeoMedia.LineGeometry")
        gLines_Tmp3 = gobjGeoApp.CreateService("GeoMedia.LineGeometry")

        gPoly = gobjGeoApp.CreateService("GeoMedia.PolygonGeometry")


        gColl = gobjGeoApp.CreateService("GeoMedia.GeometryCollection")


        'DEFINICION DEL POLIGONO EXTERIOR QUE MARCATRA EL MARGEN DEL GRAFIC
        For iFeature = 1 To 5
            ' Each pass resets the point to the origin before offsetting it. Passes 1 and 5 leave
            ' it there, so the ring is (X,Y), (X,Y+45000), (X+60000,Y+45000), (X+60000,Y), (X,Y),
            ' which closes back on the start.
            gOrigenG.X = pOrigen.X
            gOrigenG.Y = pOrigen.Y
            gOrigenG.Z = pOrigen.Z
            Select Case iFeature

                Case 2
                    gOrigenG.Y = pOrigen.Y + 45000
                Case 3
                    gOrigenG.X = gOrigenG.X + 60000
                    gOrigenG.Y = gOrigenG.Y + 45000
                Case 4
                    gOrigenG.X = pOrigen.X + 60000
            End Select
            gPoly.Points.Add(gOrigenG)
        Next
        ' The frame polygon is the first member of the collection.
        gColl.Add(gPoly)


        'DEFINICION DEL GRID DE LINAES HORIZANTALES

        gOrigenG = pOrigen


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''''''' CLICLO PARA DEFINIR GRID '''''''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        For iFeature = 0 To 80 Step 20

            ' The five steps give Y offsets of 40000*i/100+5000, that is 5000, 13000, 21000, 29000
            ' and 37000 above the origin. Each line spans the full 60000 width, and each step
            ' fills its own LineGeometry.
            Select Case iFeature

                Case 0
                    gLine.Start.X = gOrigenG.X
                    ' Example for step 20: 40000*20/100+5000 = 13000, so this line lies 13000
                    ' above pOrigen.Y. Start and end share the same Y, so the line is horizontal.
                    gLine.Start.Y = gOrigenG.Y + (40000 * iFeature / 100) + 5000
                    gLine.Start.Z = gOrigenG.Z


                    gLine.End.X = gOrigenG.X + 60000
                    gLine.End.Y = gOrigenG.Y + (40000 * iFeature / 100) + 5000
                    gLine.End.Z = gOrigenG.Z

                    gColl.Add(gLine)


                Case 20
                    gLine1.Start.X = gOrigenG.X
                    gLine1.Start.Y = gOrigenG.Y + (40000 * iFeature / 100) + 5000
                    gLine1.Start.Z = gOrigenG.Z


                    gLine1.End.X = gOrigenG.X + 60000
                    gLine1.End.Y = gOrigenG.Y + (40000 * iFeature / 100) + 5000
                    gLine1.End.Z = gOrigenG.Z

                    gColl.Add(gLine1)


                Case 40
                    gLine2.Start.X = gOrigenG.X
                    gLine2.Start.Y = gOrigenG.Y + (40000 * iFeature / 100) + 5000
                    gLine2.Start.Z = gOrigenG.Z


                    gLine2.End.X = gOrigenG.X + 60000
                    gLine2.End.Y = gOrigenG.Y + (40000 * iFeature / 100) + 5000
                    gLine2.End.Z = gOrigenG.Z

                    gColl.Add(gLine2)


                Case 60
                    gLine3.Start.X = gOrigenG.X
                    gLine3.Start.Y = gOrigenG.Y + (40000 * iFeature / 100) + 5000
                    gLine3.Start.Z = gOrigenG.Z


                    gLine3.End.X = gOrigenG.X + 60000
                    gLine3.End.Y = gOrigenG.Y + (40000 * iFeature / 100) + 5000
                    gLine3.End.Z = gOrigenG.Z

                    gColl.Add(gLine3)

                Case 80
                    gLine4.Start.X = gOrigenG.X
                    gLine4.Start.Y = gOrigenG.Y + (40000 * iFeature / 100) + 5000
                    gLine4.Start.Z = gOrigenG.Z

                    gLine4.End.X = gOrigenG.X + 60000
                    gLine4.End.Y = gOrigenG.Y + (40000 * iFeature / 100) + 5000
                    gLine4.End.Z = gOrigenG.Z

                    gColl.Add(gLine4)

            End Select

        Next


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''''''''''''' CICLO PARA DEFINIR GRID  EN FUNCION DEL NUMERO DE CONVOCATORIES' PER MES  ''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''



        'definicion de las lineas verticales que intervendran para definir si hay 2 , 3 o 4 convocatories per mes

        'pose el punto de partida de las lienas verticales

        gOrigenG = pOrigen


        'PASO1 : Si hay 2 convornatoires per mes :

        Select Case pConvocatories

            ' With two per month the X offsets are 60000*2/6 = 20000 and 60000*4/6 = 40000, which
            ' splits the width into thirds.
            Case 2

                For iFeature = 2 To 4 Step 2

                    Select Case iFeature

                        Case 2

                            gLines_Tmp.Start.X = gOrigenG.X + 60000 * iFeature / 6
                            ' Every divider runs from 5000 to 45000 above the origin, the same
                            ' vertical span in all three cases.
                            gLines_Tmp.Start.Y = gOrigenG.Y + 5000
                            gLines_Tmp.Start.Z = gOrigenG.Z

                            gLines_Tmp.End.X = gOrigenG.X + 60000 * iFeature / 6
                            gLines_Tmp.End.Y = gOrigenG.Y + 5000 + 40000
                            gLines_Tmp.End.Z = gOrigenG.Z

                            gColl.Add(gLines_Tmp)


                        Case 4
                            gLines_Tmp1.Start.X = gOrigenG.X + 60000 * iFeature / 6
                            gLines_Tmp1.Start.Y = gOrigenG.Y + 5000
                            gLines_Tmp1.Start.Z = gOrigenG.Z

                            gLines_Tmp1.End.X = gOrigenG.X + 60000 * iFeature / 6
                            gLines_Tmp1.End.Y = gOrigenG.Y + 5000 + 40000
                            gLines_Tmp1.End.Z = gOrigenG.Z

                            gColl.Add(gLines_Tmp1)

                    End Select

                Next

            ' With three the X offsets are 60000*i/100 for 25, 50 and 75: 15000, 30000 and 45000,
            ' which splits the width into quarters.
            Case 3


                For iFeature = 25 To 75 Step 25

                    Select Case iFeature

                        Case 25

                            gLines_Tmp.Start.X = gOrigenG.X + 60000 * iFeature / 100
                            gLines_Tmp.Start.Y = gOrigenG.Y + 5000
                            gLines_Tmp.Start.Z = gOrigenG.Z

                            gLines_Tmp.End.X = gOrigenG.X + 60000 * iFeature / 100
                            gLines_Tmp.End.Y = gOrigenG.Y + 5000 + 40000
                            gLines_Tmp.End.Z = gOrigenG.Z

                            gColl.Add(gLines_Tmp)


                        Case 50
                            gLines_Tmp1.Start.X = gOrigenG.X + 60000 * iFeature / 100
                            gLines_Tmp1.Start.Y = gOrigenG.Y + 5000
                            gLines_Tmp1.Start.Z = gOrigenG.Z

                            gLines_Tmp1.End.X = gOrigenG.X + 60000 * iFeature / 100
                            gLines_Tmp1.End.Y = gOrigenG.Y + 5000 + 40000
                            gLines_Tmp1.End.Z = gOrigenG.Z
                            gColl.Add(gLines_Tmp1)


                        Case 75

                            gLines_Tmp2.Start.X = gOrigenG.X + 60000 * iFeature / 100
                            gLines_Tmp2.Start.Y = gOrigenG.Y + 5000
                            gLines_Tmp2.Start.Z = gOrigenG.Z

                            gLines_Tmp2.End.X = gOrigenG.X + 60000 * iFeature / 100
                            gLines_Tmp2.End.Y = gOrigenG.Y + 5000 + 40000
                            gLines_Tmp2.End.Z = gOrigenG.Z
                            gColl.Add(gLines_Tmp2)

                    End Select

                Next


            ' With four the offsets are 12000, 24000, 36000 and 48000, which splits the width into
            ' fifths; each divider uses its own LineGeometry.
            Case 4

                For iFeature = 20 To 80 Step 20

                    Select Case iFeature

                        Case 20

                            gLines_Tmp.Start.X = gOrigenG.X + 60000 * iFeature / 100
                            gLines_Tmp.Start.Y = gOrigenG.Y + 5000
                            gLines_Tmp.Start.Z = gOrigenG.Z

                            gLines_Tmp.End.X = gOrigenG.X + 60000 * iFeature / 100
                            gLines_Tmp.End.Y = gOrigenG.Y + 5000 + 40000
                            gLines_Tmp.End.Z = gOrigenG.Z
                            gColl.Add(gLines_Tmp)


                        Case 40
                            gLines_Tmp1.Start.X = gOrigenG.X + 60000 * iFeature / 100
                            gLines_Tmp1.Start.Y = gOrigenG.Y + 5000
                            gLines_Tmp1.Start.Z = gOrigenG.Z


                            gLines_Tmp1.End.X = gOrigenG.X + 60000 * iFeature / 100
                            gLines_Tmp1.End.Y = gOrigenG.Y + 5000 + 40000
                            gLines_Tmp1.End.Z = gOrigenG.Z
                            gColl.Add(gLines_Tmp1)


                        Case 60


                            gLines_Tmp2.Start.X = gOrigenG.X + 60000 * iFeature / 100
                            gLines_Tmp2.Start.Y = gOrigenG.Y + 5000
                            gLines_Tmp2.Start.Z = gOrigenG.Z

                            gLines_Tmp2.End.X = gOrigenG.X + 60000 * iFeature / 100
                            gLines_Tmp2.End.Y = gOrigenG.Y + 5000 + 40000
                            gLines_Tmp2.End.Z = gOrigenG.Z
                            gColl.Add(gLines_Tmp2)


                        Case 80

                            gLines_Tmp3.Start.X = gOrigenG.X + 60000 * iFeature / 100
                            gLines_Tmp3.Start.Y = gOrigenG.Y + 5000
                            gLines_Tmp3.Start.Z = gOrigenG.Z

                            gLines_Tmp3.End.X = gOrigenG.X + 60000 * iFeature / 100
                            gLines_Tmp3.End.Y = gOrigenG.Y + 5000 + 40000
                            gLines_Tmp3.End.Z = gOrigenG.Z
                            gColl.Add(gLines_Tmp3)

                    End Select
                Next

        End Select


        ' The whole collection becomes one storage value in vGeom, so the chart is kept as a
        ' single Geometry field value.
        gAppService.GeometryToStorage(gColl, vGeom)


        ' CreateOriginatingPipe returns the new pipe through its argument.
        gConex.CreateOriginatingPipe(iSourcePipe)

        With iSourcePipe
            .Table = "GraficLinies"
            .GeometryFieldName = "Geometry"
            'incorporamos el filtr
            .Filter = "COMARCA='" & Replace(pComarca, "'", "''") & "'"
        End With
        ' Only GraficLinies rows whose COMARCA equals pComarca are read. Single quotes in the code
        ' are doubled in the filter, so a value like an apostrophe stays inside the string
        ' literal.
        iLiniesRS = iSourcePipe.OutputRecordset

        ' A row that is neither BOF nor EOF means at least one match. In that case only the
        ' geometry of the first row is replaced; otherwise a new row is created. Repeated calls
        ' for one comarca therefore rewrite the same row.
        If (Not iLiniesRS.BOF And Not iLiniesRS.EOF) Then
            ' MoveLast followed by MoveFirst leaves the cursor on the first matching row, which is
            ' the one edited below.
            iLiniesRS.MoveLast()
            iLiniesRS.MoveFirst()
            With iLiniesRS
                .Edit()
                .GFields.Item("Geometry").Value = vGeom
                .Update()
            End With
        Else
            ' A new row needs the COMARCA value as well as the geometry, so that the filter above
            ' finds it on the next call.
            With iLiniesRS
                .AddNew()
                .GFields.Item("COMARCA").Value = pComarca
                .GFields.Item("Geometry").Value = vGeom
                .Update()

            End With
        End If



        'AÑADIMOS UN TITULO A LA GRAFICA


        'Definimos 2 objetos un legEntry de la leyenda y IProp Properity de la geometria

        iProp = New GeoMedia.PClient.GMProperty
        gStyleSvc = New PView.StyleServiceClass
        ' The style variables are cleared before GetStyle fills them through its second argument.
        style = Nothing
        styleArea = Nothing
        styleSimboleBackground = Nothing
        'Asignamos la ventana activa del objeto de la gObjGeoAP 
        dMapView = gobjGeoApp.ActiveWindow.Mapview

        ' The compound style fetched here is the object finally assigned to the legend entry. The
        ' sub-styles edited below are all reached through its StyleDefinitions.
        gStyleSvc.GetStyle("Compound Style", style)
        gStyleSvc.GetStyle("Area Style", styleArea)

        ' styleArea becomes the first child of the compound style's first child.
        styleArea = style.StyleDefinitions(0).StyleDefinitions(0)

        ' style1 is taken from styleArea's first definition and gets width 35 and a blue colour.
        style1 = styleArea.StyleDefinitions(0).StyleDefinitions(0)


        style1.StyleProperties("Width").Value = 35
        style1.StyleProperties("Color").Value = RGB(0, 0, 182)


        ' style2 comes from styleArea's second definition and gets a light green colour with
        ' translucency 35.
        style2 = styleArea.StyleDefinitions(1).StyleDefinitions(0)

        style2.StyleProperties("Color").Value = RGB(185, 231, 198)
        style2.StyleProperties("Translucency").Value = 35


        gStyleSvc.GetStyle("Linear Style", styleSimboleBackground)

        ' This sub-style comes from the compound style's second definition and gets width 45, a
        ' dark blue colour and SequenceType 5.
        styleSimboleBackground = style.StyleDefinitions(1).StyleDefinitions(0)
        styleSimboleBackground.StyleProperties("Width").Value = 45
        styleSimboleBackground.StyleProperties("Color").Value = RGB(0, 0, 109)
        styleSimboleBackground.StyleProperties("SequenceType").Value = 5


        ' Reads NOM_COMAR from COMARQUES for the given code, with quotes doubled as in the pipe
        ' filter. The result, trimmed, names and titles the legend entry.
        vComarca = clsGeneral.DLookup("[NOM_COMAR]", "COMARQUES", "D.[COMARCA]='" & Replace(pComarca, "'", "''") & "'")

        'Creamos objeto del tipo LegendEntry para la leyenda del grafic
        legEntry = CreateObject("Geomedia.LegendEntry", "")


        iProp.Name = "Title"
        ' For a comarca name read as "X ", the title becomes "Gràfic X".
        iProp.Value = "Gràfic " & Trim(vComarca)

        'Le damos a esta leyenda un nombre, el InputRecordSet y el Style
        'iProp lo anadimos a legEntry de su propertySet

        With legEntry
            .Name = Trim(vComarca)
            .GeometryFieldName = "Geometry"
            ' The entry reads from the pipe's filtered output, so it displays only this comarca's
            ' chart row.
            .InputRecordset = iSourcePipe.OutputRecordset
            .Style = style
            .PropertySet.Append(iProp)


        End With

        'Le añadimos la leyenda a la ventana activa de nuestra Applicación
        dMapView.Legend.LegendEntries.Append(legEntry)

        'cargamos los datos y Ajsutamos a la ventana activa , legend fit  
        legEntry.LoadData()
        ' LoadData runs before the two Fit calls, so the view and the legend are fitted with the
        ' new entry already loaded.
        dMapView.Fit()
        dMapView.Legend.Fit()


' Reached both when the code falls through on success and through Resume from the handler. Every
' reference is dropped here before the result is returned.
L0:

        'libera memoria
        dX = Nothing
        dY = Nothing
        dZ = Nothing
        vComarca = Nothing
        vGeom = Nothing
        gLines = Nothing
        clsGeneral = Nothing
        gPoint = Nothing
        gOrigen = Nothing
        gOrigenG = Nothing
        c1 = Nothing
        c2 = Nothing
        c3 = Nothing
        c4 = Nothing
        c5 = Nothing
        c6 = Nothing
        gLine = Nothing
        gLine1 = Nothing
        gLine2 = Nothing
        gLine3 = Nothing
        gLine4 = Nothing
        gLines_Tmp = Nothing
        gLines_Tmp1 = Nothing
        gLines_Tmp2 = Nothing
        gLines_Tmp3 = Nothing
        gPoly = Nothing
        gColl = Nothing
        styleArea = Nothing
        style1 = Nothing
        style2 = Nothing
        styleSimboleBackground = Nothing
        iProp = Nothing
        gStyleSvc = Nothing
        style = Nothing
        legEntry = Nothing
        dMapView = Nothing
        gAppService = Nothing
        iSourcePipe = Nothing
        iLiniesRS = Nothing
        gConex = Nothing

        ' True when everything ran; False when the handler ran.
        Build_LineChart = bAns
        Exit Function

' Shows the error number and description in an information box.
L1:
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Build LineChart", MsgBoxStyle.Information)

        bAns = False
        ' Resume L0 clears the error and continues into the cleanup, so a failure reaches the
        ' caller as a False result and not as a raised error.
        Resume L0

    End Function


End Class
