' Finds the centre and the bounding box of a region's stored geometry and returns them through
' ByRef arguments. calculaPuntoOrigen looks up the region's geometry type and reduces the stored
' geometry to one polygon. For a collection it picks a boundary's exterior ring or the polygon
' with the most points, and for a boundary it picks the exterior ring. It then passes that polygon
' to ExtraeCentroPoligon, which computes the minimum and maximum coordinates and their midpoint.
' Errors from ExtraeCentroPoligon are re-raised and end in calculaPuntoOrigen's message box, which
' leaves the caller's outputs unchanged.
Partial Public NotInheritable Class GraphicFunctions
    Public Sub calculaPuntoOrigen(ByVal pObjecte As Object, ByVal pkeyComarca As String, ByRef pX As Double, ByRef pY As Double, ByRef pXOrigen As Double, ByRef pYOrigen As Double, ByRef pMaxX As Double, ByRef pMaxY As Double)

        Dim objStrgSrvc As Pelrenor.GeoMedia.PClient.GeometryStorageService
        Dim PBasicBoundary As PBasic.BoundaryGeometry
        Dim PBasicGeometria As PBasic.GeometryCollection
        Dim PBasicPoligons As PBasic.PolygonGeometry
        Dim I As Long
        Dim intPosicioBoundary As Long
        Dim intAreaMax As Long
        Dim bolHiHaBoundary As Boolean
        Dim intPosicioPoligon As Long

        Dim dblX As Double, dblY As Double, dblXorigen As Double, dblYorigen As Double, dblMaxX As Double, dblMaxY As Double

        Dim objecte As Object
        Dim objGF As Object = New GeneralFuncions

        On Error GoTo Error_Handler

        objStrgSrvc = gobjGeoApp.CreateService("GeoMedia.GeometryStorageService")

        ' The stored type name decides how pObjecte is reduced. For any value other than the three
        ' handled, objecte is never assigned before ExtraeCentroPoligon is called.
        Select Case objGF.DLookup("[TIPUS_GEOMETRIA]", "COMARQUES", "D.[COMARCA]=""" & pkeyComarca & """")
            Case "GeometryCollection"
                objecte = pObjecte
                objStrgSrvc.StorageToGeometry(objecte, PBasicGeometria)

                intAreaMax = 0
                intPosicioPoligon = 1
                bolHiHaBoundary = False

                For I = 1 To PBasicGeometria.Count
                    Select Case PBasicGeometria.Item(I).type
                        Case "PolygonGeometry"

                            PBasicPoligons = PBasicGeometria.Item(I)
                            ' The point count stands in for size here. The strict comparison keeps
                            ' the first polygon when two have the same count.
                            If PBasicPoligons.Points.Count > intAreaMax Then
                                intAreaMax = PBasicPoligons.Points.Count
                                intPosicioPoligon = I
                            End If

                        Case "BoundaryGeometry"
                            ' A boundary wins over every polygon in the collection. If there are
                            ' several boundaries, the last one found is used.
                            bolHiHaBoundary = True
                            intPosicioBoundary = I

                    End Select
                Next

                ' When the collection holds neither a polygon nor a boundary, intPosicioPoligon
                ' keeps its starting value of 1, so item 1 is converted.
                If Not bolHiHaBoundary Then
                    PBasicPoligons = PBasicGeometria.Item(intPosicioPoligon)
                    ' objecte is overwritten with the chosen polygon alone, so ExtraeCentroPoligon
                    ' measures only that shape.
                    objStrgSrvc.GeometryToStorage(PBasicPoligons, objecte)
                Else
                    PBasicBoundary = PBasicGeometria.Item(intPosicioBoundary)
                    ' Only the outer ring is kept, so holes do not affect the extents.
                    PBasicPoligons = PBasicBoundary.Exterior
                    objStrgSrvc.GeometryToStorage(PBasicPoligons, objecte)
                End If

            Case "BoundaryGeometry"
                objecte = pObjecte
                objStrgSrvc.StorageToGeometry(objecte, PBasicBoundary)
                PBasicPoligons = PBasicBoundary.Exterior
                objStrgSrvc.GeometryToStorage(PBasicPoligons, objecte)

            Case "PolygonGeometry"
                ' A plain polygon needs no reduction and is passed on as stored.
                objecte = pObjecte

        End Select

        ' An error raised inside this call jumps to Error_Handler below, skipping the assignments
        ' to the ByRef outputs.
        ExtraeCentroPoligon(objecte, dblX, dblY, dblXorigen, dblYorigen, dblMaxX, dblMaxY)

        pX = dblX
        pY = dblY
        pXOrigen = dblXorigen
        pYOrigen = dblYorigen
        pMaxX = dblMaxX
        pMaxY = dblMaxY

Exit_Sub:
        objStrgSrvc = Nothing
        PBasicBoundary = Nothing
        PBasicPoligons = Nothing
        PBasicGeometria = Nothing
        objecte = Nothing
        bolHiHaBoundary = Nothing
        dblX = Nothing
        dblY = Nothing
        intPosicioBoundary = Nothing
        dblXorigen = Nothing
        dblYorigen = Nothing
        dblMaxX = Nothing
        dblMaxY = Nothing
        Exit Sub

Error_Handler:
        ' After the message, execution resumes at Exit_Sub, so the caller receives no error.
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en calculaPuntoOrigen", MsgBoxStyle.Information)

        Resume Exit_Sub
    End Sub
    Public Sub ExtraeCentroPoligon(ByVal pObjecte As Object, ByRef pX As Double, ByRef pY As Double, ByRef pXOrigen As Double, ByRef pYOrigen As Double, ByRef pMaxX As Double, ByRef pMaxY As Double)

        Dim objStrgSrvc As Pelrenor.GeoMedia.PClient.GeometryStorageService
        Dim PBasicPoligons As PBasic.PolygonGeometry

        Dim I As Long
        Dim dblX As Double, dblY As Double, dblXL As Double, dblYL As Double

        On Error GoTo Error_Handler

        objStrgSrvc = gobjGeoApp.CreateService("GeoMedia.GeometryStorageService")

        objStrgSrvc.StorageToGeometry(pObjecte, PBasicPoligons)

        ' Both the maximum and the minimum start from the first point. A polygon with no points
        ' fails here, and the error is re-raised to the caller.
        dblX = PBasicPoligons.Points.Item(1).X
        dblY = PBasicPoligons.Points.Item(1).Y

        dblXL = PBasicPoligons.Points.Item(1).X
        dblYL = PBasicPoligons.Points.Item(1).Y

        'Encontramos el X e Y maximo y minimo de la geometria del poligono
        For I = 2 To PBasicPoligons.Points.Count
            If PBasicPoligons.Points.Item(I).X > dblX Then
                dblX = PBasicPoligons.Points.Item(I).X
            End If
            If PBasicPoligons.Points.Item(I).Y > dblY Then
                dblY = PBasicPoligons.Points.Item(I).Y
            End If
            If PBasicPoligons.Points.Item(I).X < dblXL Then
                dblXL = PBasicPoligons.Points.Item(I).X
            End If
            If PBasicPoligons.Points.Item(I).Y < dblYL Then
                dblYL = PBasicPoligons.Points.Item(I).Y
            End If
        Next

        pXOrigen = dblXL
        pYOrigen = dblYL
        pMaxX = dblX
        pMaxY = dblY

        'Midiendo la distancia desde el centro a los X e Y maximos y minimos logramos obtener el centro de la geometria del poligon 
        pX = dblXL + ((dblX - dblXL) / 2)
        pY = dblYL + ((dblY - dblYL) / 2)

Exit_Sub:
        objStrgSrvc = Nothing
        PBasicPoligons = Nothing
        dblX = Nothing
        dblY = Nothing
        dblXL = Nothing
        dblYL = Nothing
        I = Nothing
        Exit Sub

Error_Handler:
        ' The error is re-raised with the method name added to its description, so the caller's
        ' message names both methods.
        Err.Raise(Err.Number, "ExtraeCentroPoligon", Err.Description & " en ExtraeCentroPoligon")

        Resume Exit_Sub
    End Sub
End Class
