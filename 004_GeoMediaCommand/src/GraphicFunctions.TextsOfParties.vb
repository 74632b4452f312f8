' Places one party's label on a map. A party number from 1 to 6 selects a colour scheme, a label
' text and an X offset. A centred text point is built below the given origin, and its geometry is
' stored in that party's label table. The row is looked up by COMARCA, GRAFIC and TIPUS=1: an
' existing row has its geometry replaced, otherwise a new row is added. The same recordset is then
' added to the active map view's legend with the framed text style, and the view and legend are
' refit; any error shows a message and yields False.
Imports System.Math
Imports System.String
Imports System.Convert
Imports Pelrenor.GeoMedia.PClient
Imports Pelrenor.GeoMedia.GeoMedia
Imports System.Type
Imports System.Array
Imports System.Reflection.Missing
Imports PBasic
Imports PView
Imports PDBPipe
Imports GeoMedia
Imports VB = Microsoft.VisualBasic
Imports GDO

Partial Public NotInheritable Class GraphicFunctions

#Region "XUPVIA"
    ''' <summary>
    ''' Returns True when the label was stored and added to the legend; pOrigen is the point the
    ''' labels are laid out from, and pComarca and pGrafic key the stored row.
    ''' </summary>
    Public Function Build_TextsOfParties(ByVal pPartit As Long, _
                                         ByVal pOrigen As PBasic.point, _
                                         ByVal pComarca As String, _
                                         ByVal pGrafic As String) As Boolean

        Dim sPartidor As String
        Dim dCoordX As Double
        Dim dCoordY As Double
        Dim dCoordZ As Double
        Dim iIndex As Int32
        Dim iPos As Int32
        Dim srvcGeom As Pelrenor.GeoMedia.PClient.GeometryStorageService
        Dim prop As Pelrenor.GeoMedia.PClient.GMProperty
        Dim leyenda As PView.LegendEntry
        Dim TextAuxStyle As PView.StyleDefinition
        Dim LineStyle As PView.StyleDefinition
        Dim mvwMapview As Pelrenor.GeoMedia.MapviewLib.GMMapView
        Dim smgr As PView.StyleService
        Dim bRet As Boolean = True
        Dim pConn As Pelrenor.GeoMedia.PClient.Connection
        Dim oapipe As Pelrenor.GeoMedia.PClient.OriginatingPipe
        Dim outgeom As Object
        Dim tpgRs As GRecordset
        Dim defaultTextPtGeom As New PBasic.TextPointGeometry

        prop = New GMPropertyClass
        ' The handler takes effect only from here, so a failure in any later call jumps to
        ' ControlError, which reports it and returns False through ExitLabel.
        On Error GoTo ControlError
        ' Uses the document's first connection; the pipe created from it reads and writes the
        ' label tables.
        pConn = gobjGeoApp.Document.Connections(1)

        srvcGeom = gobjGeoApp.CreateService("GeoMedia.GeometryStorageService")
        defaultTextPtGeom = gobjGeoApp.CreateService("Geomedia.TextPointGeometry")
        pConn.CreateOriginatingPipe(oapipe)
        mvwMapview = gobjGeoApp.ActiveWindow.Mapview
        smgr = gobjGeoApp.CreateService("GeoMedia.StyleService")
        Dim FillStyle As PView.StyleDefinition
        Dim TranspStyle As PView.StyleDefinition
        ' The area style becomes the label's frame: its first child's first child is edited as the
        ' outline (width 35) and its second child's first child as the fill (translucency 35), and
        ' both are recoloured in each party branch below.
        smgr.GetStyle("Area Style", FillStyle)
        LineStyle = FillStyle.StyleDefinitions(0).StyleDefinitions(0)
        LineStyle.StyleProperties("Width").Value = 35
        TranspStyle = FillStyle.StyleDefinitions(1).StyleDefinitions(0)
        TranspStyle.StyleProperties("Translucency").Value = 35
        smgr.GetStyle("Text Style", TextAuxStyle)
        'definiendo el estilo del texto
        TextAuxStyle.StyleProperties("FontName").Value = "Arial"
        TextAuxStyle.StyleProperties("FontBold").Value = True
        TextAuxStyle.StyleProperties("FontSize").Value = 400
        TextAuxStyle.StyleProperties("FrameType").Value = StyleFrameTypeConstants.gmFrameTypeAutoX
        TextAuxStyle.StyleProperties.Add("FrameStyle").Value = FillStyle

        ' Each case moves the label n times 60000/7 along X from the origin, so the six labels sit
        ' at even steps; for example party 3 goes to X + 25714.29. A value outside 1 to 6 matches
        ' no case, leaving X at 0 and the text unset.
        Select Case UCase(CStr(pPartit))

            Case CStr(1)
                dCoordX = pOrigen.X + 8571.42857142857
                sPartidor = "PP"
                LineStyle.StyleProperties("Color").Value = RGB(0, 220, 220)
                TranspStyle.StyleProperties("Color").Value = RGB(0, 220, 220)
                TextAuxStyle.StyleProperties("Color").Value = RGB(255, 255, 255)

            Case CStr(2)
                dCoordX = pOrigen.X + 17142.85714285714
                sPartidor = "CIU"

                LineStyle.StyleProperties("Color").Value = RGB(70, 70, 255)
                TranspStyle.StyleProperties("Color").Value = RGB(70, 70, 255)
                TextAuxStyle.StyleProperties("Color").Value = RGB(255, 255, 255)

            Case CStr(3)
                dCoordX = pOrigen.X + 25714.285714285714
                sPartidor = "ALTRES"

                LineStyle.StyleProperties("Color").Value = RGB(173, 123, 16)
                TranspStyle.StyleProperties("Color").Value = RGB(173, 123, 16)
                TextAuxStyle.StyleProperties("Color").Value = RGB(255, 255, 255)

            Case CStr(4)
                dCoordX = pOrigen.X + 34285.71428571428
                sPartidor = "PSC"
                LineStyle.StyleProperties("Color").Value = RGB(255, 0, 0)
                TranspStyle.StyleProperties("Color").Value = RGB(255, 0, 0)
                TextAuxStyle.StyleProperties("Color").Value = RGB(255, 255, 255)

            ' Party 5 is the only case with red text instead of white, drawn over a yellow frame.
            Case CStr(5)
                dCoordX = pOrigen.X + 42857.142857142855
                sPartidor = "ERC"
                LineStyle.StyleProperties("Color").Value = RGB(249, 244, 0)
                TranspStyle.StyleProperties("Color").Value = RGB(249, 244, 0)
                TextAuxStyle.StyleProperties("Color").Value = RGB(255, 0, 0)

            Case CStr(6)
                dCoordX = pOrigen.X + 51428.57142857143
                sPartidor = "IC_V"
                LineStyle.StyleProperties("Color").Value = RGB(0, 182, 0)
                TranspStyle.StyleProperties("Color").Value = RGB(0, 182, 0)
                TextAuxStyle.StyleProperties("Color").Value = RGB(255, 255, 255)
        End Select
        ' All labels share one row, 3000 units below the origin.
        dCoordY = pOrigen.Y - 3000
        ' generar el texto 
        'Determinar los extensiones de la caja de texto
        With defaultTextPtGeom
            .Origin.X = dCoordX
            .Origin.Y = dCoordY
            .Origin.Z = 0
            .Normal.I = 0
            .Normal.J = 0
            .Normal.K = 1
            .Alignment = JustificationConstants.gm3mCenterCenter
            .Rotation = 0
            .text = sPartidor
        End With
        ' Converts the text geometry into the storage form held by the Geometry field; outgeom is
        ' written in both branches below.
        srvcGeom.GeometryToStorage(defaultTextPtGeom, outgeom)

        With oapipe

            ' The table choice follows the same numbering as the first Select, but pPartit is
            ' compared as a number here and as a string above.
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
            ' Single quotes are doubled so each value stays inside its SQL literal; for example
            ' a'b becomes 'a''b'. TIPUS is always 1.
            .Filter = "COMARCA='" & VB.Replace(pComarca, "'", "''") & "' AND GRAFIC='" & VB.Replace(pGrafic, "'", "''") & "' AND TIPUS=" & "1"

        End With

        tpgRs = oapipe.OutputRecordset

        ' A non-empty recordset means a matching row exists, and only its first record is updated.
        If Not tpgRs.BOF And Not tpgRs.EOF Then

            ' Moving to the last record and back walks the whole set before the first record is
            ' edited.
            tpgRs.MoveLast()
            tpgRs.MoveFirst()

            With tpgRs
                .Edit()                 'Edit the found record
                .GFields("Geometry").Value = outgeom
                .Update()               'Commit changes
            End With

        Else
            ' se inserta el registro con los datos correspodientees
            With tpgRs
                ' New rows get only COMARCA, GRAFIC and the geometry; TIPUS is left to the table.
                .AddNew()
                .GFields("COMARCA").Value = pComarca
                .GFields("GRAFIC").Value = pGrafic
                .GFields("Geometry").Value = outgeom        'Set point
                .Update()                       'Commit changes
            End With
        End If


        ' The legend entry reads the same filtered recordset, is titled with the party text, and
        ' draws with the framed text style.
        leyenda = CreateObject("Geomedia.LegendEntry")
        prop.Name = "Title"
        prop.Value = "PARTIT: " & sPartidor

        With leyenda
            .Name = "PARTIT: " & sPartidor
            .GeometryFieldName = "Geometry"
            .InputRecordset = oapipe.OutputRecordset
            .Style = TextAuxStyle
            .propertyset.Append(prop)
        End With

        mvwMapview.Legend.LegendEntries.Append(leyenda, 1)


        ' The entry's rows are loaded only after it is in the legend; the view and legend are then
        ' fitted to show it.
        leyenda.LoadData(Missing.Value)
        mvwMapview.Fit()
        mvwMapview.Legend.Fit()

ExitLabel:
        ' Reached on success and, through Resume, after an error; locals are cleared before bRet
        ' is returned.
        dCoordX = Nothing
        dCoordY = Nothing
        dCoordZ = Nothing
        iIndex = Nothing
        iPos = Nothing
        sPartidor = Nothing
        outgeom = Nothing
        defaultTextPtGeom = Nothing
        srvcGeom = Nothing
        oapipe = Nothing
        tpgRs = Nothing
        pConn = Nothing
        Return bRet

ControlError:
        ' Reports the error number and text, marks failure, and resumes at ExitLabel so the
        ' cleanup still runs.
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Build TextOfparties", MsgBoxStyle.Information)
        bRet = False
        Resume ExitLabel
    End Function
#End Region

End Class
