' Builds line, sector or bar charts of turnout and party votes for one selected comarca on the
' GeoMedia map, and loads each new year of turnout and vote data from text files into the
' database. Load fills the comarca, party and year pickers from the first connection of the active
' document. The draw button checks the choices, clears legend entries and thirty chart tables,
' runs one of three chart builders and then zooms to the comarca. Each builder reads PARTICIPACIO
' and VOTS rows into ResultatsPartits values, finds the comarca's extent from its geometry, and
' passes points and values to GraphicFunctions, while GeneralFuncions supplies lookups and table
' clearing. Importing fills ParticipacioTmp or VotsTmp, and the incorporate button checks those
' temporary tables before copying them into Participacio and Vots.
Imports Pelrenor.GeoMedia
Imports Pelrenor.GeoMedia.PClient
Imports Pelrenor.GeoMedia.PView
Imports GDO
Imports PBasic

Public Class frmCHARTSDATA

#Region "Declaraciones de Variables Globales y constantes"
    ''' <summary>
    ''' Tags passed to the GraphicFunctions text and label builders so they know which chart the
    ''' texts belong to: the line chart passes GRAFIC_LINIES, the sector chart GRAFIC_SECTORS and
    ''' the bar chart GRAFIC_BARRES.
    ''' </summary>
    Public Const GRAFIC_BARRES = "Barres"
    Public Const GRAFIC_SECTORS = "Sectors"
    Public Const GRAFIC_LINIES = "Linies"
    ''' <summary>
    ''' One row of chart input. For one year (Anyo) it holds the comarca's census and voter count
    ''' from PARTICIPACIO and, for the party named in Partit, that party's vote count from VOTS. The
    ''' line and bar builders keep an array with one element per year, while the sector builder
    ''' reuses a single value for all six parties of one year.
    ''' </summary>
    Public Structure ResultatsPartits
        Dim Partit As String
        Dim Anyo As Integer
        Dim Cens As Long
        Dim Votans As Long
        Dim Vots As Long
    End Structure

    ''' <summary>
    ''' Folder of the last imported file. While it is empty the open dialog starts at the root of
    ''' drive C; after an import it holds that file's directory and becomes the dialog's starting
    ''' folder.
    ''' </summary>
    Private vStrPathFile As String
    Private GeomDig As GeometryDigitizeService
    Private objstyleService As New StyleService
    Private objGeomEdit As New GeometryEditService
    Private objStyle As StyleDefinition
    Private objStyle1 As StyleDefinition
    Private objGeomOut As Object
    Private IsDig As Boolean
    Private isLine As Boolean
#End Region

#Region "Inicialitzacio del Formulari"
    ''' <summary>
    ''' Each picker is filled only while it is still empty, so raising Load again does not add
    ''' duplicate entries. On an error the message is shown and cleanup runs, so the form still
    ''' opens with whatever lists were filled before the failure.
    ''' </summary>
    Private Sub frmCHARTSDATA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error GoTo L1
        Dim objdoc As Object
        ' Only the first connection of the active GeoMedia document is read. Every query and pipe
        ' in this form uses that same connection.
        objdoc = gobjGeoApp.Document
        Dim CnBase As Connection = objdoc.Connections(1)
        Dim DbBase As GDatabase = CnBase.Database
        Dim RsBase, RsBase2 As GRecordset
        Dim StrSql As String
        Dim i As Integer
        If cmbComarca.Items.Count = 0 Then
            ' Comarca names are ordered by their code, not alphabetically. The draw methods later
            ' turn the chosen name back into its code through DLookup on NOM_COMAR.
            StrSql = "SELECT C.NOM_COMAR FROM COMARQUES AS C ORDER BY C.COMARCA;"
            ' The second argument CShort(2) is the same recordset type this form passes to every
            ' OpenRecordset call.
            RsBase = DbBase.OpenRecordset(StrSql, CShort(2))
            If Not RsBase.EOF And Not RsBase.BOF Then
                ' The loop bound is RecordCount, read after moving to the last row and back to the
                ' first. The EOF/BOF check before it skips an empty result, which leaves the list
                ' empty.
                RsBase.MoveLast()
                RsBase.MoveFirst()
                For i = 0 To RsBase.RecordCount - 1
                    cmbComarca.Items.Add(RsBase.GFields(0).Value)
                    RsBase.MoveNext()
                Next
            End If
        End If

        If cmbPartit.Items.Count = 0 Then
            ' DISTINCT keeps each party name once. The text TOTS, which the draw code reads as all
            ' six parties, is set separately further down and does not come from this query.
            StrSql = "SELECT DISTINCT P.NOM FROM partits AS P ORDER BY P.NOM;"
            RsBase = DbBase.OpenRecordset(StrSql, CShort(2))
            If Not RsBase.EOF And Not RsBase.BOF Then
                RsBase.MoveLast()
                RsBase.MoveFirst()
                For i = 0 To RsBase.RecordCount - 1
                    cmbPartit.Items.Add(RsBase.GFields(0).Value)
                    RsBase.MoveNext()
                Next
            End If
        End If

        If cmbConvocatoria1.Items.Count = 0 Then
            ' The same distinct years go into both convocatòria lists, so the line chart can pick
            ' a first year and a later second year from identical choices.
            StrSql = "SELECT DISTINCT P.ANYO FROM PARTICIPACIO AS P ORDER BY P.ANYO;"
            RsBase = DbBase.OpenRecordset(StrSql, CShort(2))
            If Not RsBase.EOF And Not RsBase.BOF Then
                RsBase.MoveLast()
                RsBase.MoveFirst()
                For i = 0 To RsBase.RecordCount - 1
                    cmbConvocatoria1.Items.Add(RsBase.GFields("ANYO").Value)
                    cmbConvocatoria2.Items.Add(RsBase.GFields("ANYO").Value)
                    RsBase.MoveNext()
                Next
            End If
        End If

        ' Checking the line option raises RadioButLinies_CheckedChanged when its state changes,
        ' which enables the second year and the party list. The party text is then set to TOTS, so
        ' the default line chart draws all six parties.
        RadioButLinies.Checked = True
        cmbPartit.Text = "TOTS"
        If RadioButLinies.Checked = True Then
            cmbConvocatoria2.Enabled = True
        Else
            cmbConvocatoria2.Enabled = False
        End If
' Reached after success and, through Resume, after an error. Resume also clears the pending error
' before the references are released.
L0:
        i = Nothing
        RsBase = Nothing
        DbBase = Nothing
        StrSql = Nothing
        CnBase = Nothing
        Exit Sub
L1:
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Carregar el formulari", MsgBoxStyle.Information, Nothing)
        Resume L0
    End Sub

#End Region

#Region "Dibuixar grafic"

    ' Funcio per a controlar la generacio dels diferents tipus de grafics
    Private Sub btnDibuixarGrafic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDibuixarGrafic.Click
        ' Checks run in a fixed order: comarca, first year, then party. The first empty picker
        ' gets the focus and the click ends there. The chart type comes from the radio buttons: 1
        ' for lines, 2 for sectors, 3 for bars.
        Dim tipusGrafic As Byte
        Dim inici As String
        Dim v As New ResultatsPartits
        On Error GoTo L1

        'Comprobaciones de controles generales comunes a todos los gráficos:
        If cmbComarca.Text = "" Then
            MsgBox("S'ha de seleccionar una comarca", MsgBoxStyle.Information, "Informació al usuari")
            cmbComarca.Focus()
            Exit Sub
        ElseIf cmbConvocatoria1.Text = "" Then
            MsgBox("S'ha de seleccionar la 1a" & vbCrLf & "convocatòria per a fer el gràfic", MsgBoxStyle.Information, "Informació al usuari")
            cmbConvocatoria1.Focus()
            Exit Sub
        ElseIf cmbPartit.Text = "" Then
            MsgBox("S'ha de seleccionar un partit" & vbCrLf & "per a fer el gràfic", MsgBoxStyle.Information, "Informació al usuari")
            cmbPartit.Focus()
            Exit Sub
        Else
            'Comprobacion de tipo de grafico y particularidades:
            If RadioButLinies.Checked Then
                ' If no option is checked, tipusGrafic stays 0 and no builder runs. Legends and
                ' chart tables are still cleared, and the map still zooms to the comarca.
                tipusGrafic = 1
            ElseIf RadioButSectors.Checked Then
                tipusGrafic = 2
            ElseIf RadioButBarres.Checked Then
                tipusGrafic = 3
            End If

            If tipusGrafic = 1 Then
                If cmbConvocatoria2.Text = "" Then
                    MsgBox("S'ha de seleccionar també la 2a" & vbCrLf & "convocatòria per a fer el gràfic.", MsgBoxStyle.Information, "Informació al usuari")
                    cmbConvocatoria2.Focus()
                    Exit Sub
                ElseIf Val(Trim(cmbConvocatoria2.Text)) <= Val(Trim(cmbConvocatoria1.Text)) Then
                    MsgBox("La segona convocatòria ha de ser posterior" & vbCrLf & "a la primera convocatòria.", MsgBoxStyle.Information, "Informació al usuari")
                    cmbConvocatoria1.Focus()
                    Exit Sub
                End If
            End If

            Dim objClass As New GeneralFuncions
            ' Legend entries are cleared first. If Clean_Legend_Entries returns False the click
            ' stops before any chart table is emptied, so the previous chart stays as it was.
            If Not objClass.Clean_Legend_Entries() Then Exit Sub
            ' All chart tables are emptied before building, so features from an earlier comarca or
            ' chart type do not remain on the map next to the new chart.
            Call removeTableData()

            Select Case tipusGrafic
                Case 1
                    dibuixarGraficLinies()
                Case 2
                    dibuixarGraficSectors()
                Case 3
                    dibuixarGraficBarres()
            End Select
            ' The zoom runs after the builder returns, even when the builder has shown its own
            ' error message. Each builder catches its errors itself and does not pass them back
            ' here.
            Call showComarcaAndGraphic(cmbComarca.Text)
        End If
L0:
        Exit Sub
L1:
        ' Only errors raised in this handler, outside the builders' own handlers, come here. They
        ' end the click with a message and no further drawing.
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Dibuixar gràfic", MsgBoxStyle.Information, Nothing)
        Resume L0
    End Sub

#Region "Dibuixar Grafic Linies"
    ' Funcio per a generar els grafics de linies
    Private Sub dibuixarGraficLinies()
        ' Draws a line chart of every year between the two chosen years. For one party there is
        ' one line. For TOTS the six parties are drawn one after another, each refilling the same
        ' result array. Errors are caught locally at L2, shown, and then cleanup runs at L1.
        On Error GoTo L2
        ' Declarem variables necesaries
        Dim objClass, objDibuix As Object
        Dim objMapView As MapviewLib.GMMapView
        Dim inc, periode As Integer
        Dim GeomSvc As GeometryStorageService
        Dim PuntoOrigen As Object
        Dim StrCondi, StrSql, StrComarca As String
        Dim dblMinX, dblMinY, dblCentreX, dblCentreY, dblMaxX, dblMaxY As Double
        Dim RsVots, RsComarques As GRecordset
        Dim objConnexion As Connection
        Dim varGeomOut As Object
        Dim objPipe As OriginatingPipe
        Dim CnBase As Connection
        Dim DbBase As GDatabase
        Dim objCmbComarca1 As Double
        Dim tableOfResults() As ResultatsPartits
        Dim correcte As Boolean
        Dim message As String
        Dim codi_partit As Long
        Dim scale As Double
        Dim origen As New point

        objClass = New GeneralFuncions
        objDibuix = New GraphicFunctions
        objMapView = gobjGeoApp.ActiveWindow.Mapview
        scale = objMapView.DisplayScale
        ' Informaci param. territori
        CnBase = gobjGeoApp.Document.Connections(1)
        DbBase = CnBase.Database

        'generar la query
        StrComarca = objClass.DLookup("[COMARCA]", "COMARQUES", "D.[NOM_COMAR]=""" & cmbComarca.Text.Replace("""", """""") & """")
        ' Reads this comarca's PARTICIPACIO rows with ANYO between the two chosen years, both
        ' included, ordered by year. Each row gives one point along the chart.
        StrSql = "SELECT DISTINCT P.ANYO, P.CENS_ELECTORAL, P.VOTANTS"
        StrSql = StrSql & " FROM PARTICIPACIO AS P WHERE P.CODI_COMARCA = '" & StrComarca & "' AND P.ANYO>="
        StrSql = StrSql & Val(cmbConvocatoria1.Text) & " AND P.ANYO <=" & Val(cmbConvocatoria2.Text) & " ORDER BY P.ANYO;"
        RsVots = DbBase.OpenRecordset(StrSql, CShort(2))
        If Not RsVots.BOF And Not RsVots.EOF Then
            Call RsVots.MoveLast()
            Call RsVots.MoveFirst()
            ' ReDim with RecordCount makes RecordCount + 1 elements, indexes 0 to RecordCount.
            ' With three years the array has four elements and UBound is 3. The loop fills only
            ' the first three.
            ReDim tableOfResults(RsVots.RecordCount)
            For inc = 0 To RsVots.RecordCount - 1
                tableOfResults(inc).Anyo = CInt(RsVots.GFields("ANYO").Value)
                tableOfResults(inc).Cens = RsVots.GFields("CENS_ELECTORAL").Value
                tableOfResults(inc).Votans = RsVots.GFields("VOTANTS").Value
                ' The stored party name is the picker text, even when it is TOTS. For TOTS the
                ' votes stay 0 here, and the six-party loop further down refills every element.
                tableOfResults(inc).Partit = cmbPartit.Text
                'buscar el codigo que se le asigna al partido que tengamos seleccionado
                If cmbPartit.Text <> "TOTS" Then
                    ' The party ID is looked up by name on each pass. The value from the last pass
                    ' stays in codi_partit, and the single-party branch passes it to
                    ' Build_TextsOfParties.
                    codi_partit = objClass.dlookup("[ID]", "PARTITS", "D.[NOM]='" & cmbPartit.Text.Replace("'", "''") & "'")
                    ' The vote lookup is keyed by comarca code, party ID and the year of the
                    ' current row, so each element gets that party's votes for that year.
                    tableOfResults(inc).Vots = objClass.dlookup("[VOTS]", "VOTS", "D.[CODI_COMARCA]='" & StrComarca & "' AND [CODI_PARTIT]=" & codi_partit & " AND [ANYO]=" & RsVots.GFields("ANYO").Value)
                Else
                    codi_partit = 0
                    tableOfResults(inc).Vots = 0
                End If
                Call RsVots.MoveNext()
            Next

        Else
            MsgBox("No existeixen dades per la sol·licitut")
            ' When the range has no turnout rows, nothing is drawn. The jump goes straight to the
            ' cleanup at L1 and bypasses the error handler.
            GoTo L1
        End If

        ' A pipe on Comarques filtered by the comarca code supplies the comarca's geometry. Only
        ' the first row is read, so one matching feature is expected.
        Call CnBase.CreateOriginatingPipe(objPipe)
        With objPipe
            .Table = "Comarques"
            .GeometryFieldName = "Geometry"
            .Filter = "COMARCA='" & StrComarca & "'"
        End With

        RsComarques = objPipe.OutputRecordset
        Call RsComarques.MoveLast()
        Call RsComarques.MoveFirst()
        GeomSvc = gobjGeoApp.CreateService("GeoMedia.GeometryStorageService")
        varGeomOut = RsComarques.GFields("Geometry").Value
        'punto de origen donde se empezará a situar el gráfico de comarcas
        Call objDibuix.calculaPuntoOrigen(varGeomOut, StrComarca, dblCentreX, dblCentreY, dblMinX, dblMinY, dblMaxX, dblMaxY)

        ' The chart is placed 10 units right of dblMaxX and at dblMinY, as returned by
        ' calculaPuntoOrigen for this comarca's geometry.
        origen.X = dblMaxX + 10
        origen.Y = dblMinY
        origen.Z = 0
        'Construim el quadre per als grafic
        If objDibuix.Build_LineChart(StrComarca, origen, UBound(tableOfResults)) Then
            'Construim els textos del grafic
            If objDibuix.Build_TextsOfGrafics(tableOfResults, origen, StrComarca, GRAFIC_LINIES) Then
                ' Trim accepts TOTS with surrounding spaces. Any other text is treated as a single
                ' party, whose votes are already in tableOfResults.
                If (Trim(cmbPartit.Text) = "TOTS") Then
                    'Construim els textos als que afegim els resultats
                    origen.Y = origen.Y + 5000
                    ' inc 0 to 5 maps in turn to PP, CIU, ALTRES, PSC, ERC and IC_V. Each case
                    ' looks up that party's ID by name, rewinds RsVots to the first year, and
                    ' rewrites year, census, voters, name and votes for every year. This
                    ' overwrites the previous party's values in the same array.
                    For inc = 0 To 5
                        Select Case inc
                            Case 0
                                codi_partit = objClass.dlookup("[ID]", "PARTITS", "D.[NOM]='PP'")
                                RsVots.MoveFirst()
                                For periode = 0 To RsVots.RecordCount - 1
                                    tableOfResults(periode).Anyo = CInt(RsVots.GFields("ANYO").Value)
                                    tableOfResults(periode).Cens = RsVots.GFields("CENS_ELECTORAL").Value
                                    tableOfResults(periode).Votans = RsVots.GFields("VOTANTS").Value
                                    tableOfResults(periode).Partit = "PP"
                                    tableOfResults(periode).Vots = objClass.dlookup("[VOTS]", "VOTS", "D.[CODI_COMARCA]='" & StrComarca & "' AND D.[CODI_PARTIT]=" & codi_partit & " AND [ANYO]=" & RsVots.GFields("ANYO").Value)
                                    Call RsVots.MoveNext()
                                Next
                            Case 1
                                codi_partit = objClass.dlookup("[ID]", "PARTITS", "D.[NOM]='CIU'")
                                RsVots.MoveFirst()
                                For periode = 0 To RsVots.RecordCount - 1
                                    tableOfResults(periode).Anyo = CInt(RsVots.GFields("ANYO").Value)
                                    tableOfResults(periode).Cens = RsVots.GFields("CENS_ELECTORAL").Value
                                    tableOfResults(periode).Votans = RsVots.GFields("VOTANTS").Value
                                    tableOfResults(periode).Partit = "CIU"
                                    tableOfResults(periode).Vots = objClass.dlookup("[VOTS]", "VOTS", "D.[CODI_COMARCA]='" & StrComarca & "' AND D.[CODI_PARTIT]=" & codi_partit & " AND [ANYO]=" & RsVots.GFields("ANYO").Value)
                                    Call RsVots.MoveNext()
                                Next
                            Case 2
                                codi_partit = objClass.dlookup("[ID]", "PARTITS", "D.[NOM]='ALTRES'")
                                RsVots.MoveFirst()
                                For periode = 0 To RsVots.RecordCount - 1
                                    tableOfResults(periode).Anyo = CInt(RsVots.GFields("ANYO").Value)
                                    tableOfResults(periode).Cens = RsVots.GFields("CENS_ELECTORAL").Value
                                    tableOfResults(periode).Votans = RsVots.GFields("VOTANTS").Value
                                    tableOfResults(periode).Partit = "ALTRES"
                                    tableOfResults(periode).Vots = objClass.dlookup("[VOTS]", "VOTS", "D.[CODI_COMARCA]='" & StrComarca & "' AND D.[CODI_PARTIT]=" & codi_partit & " AND [ANYO]=" & RsVots.GFields("ANYO").Value)
                                    Call RsVots.MoveNext()
                                Next
                            Case 3
                                codi_partit = objClass.dlookup("[ID]", "PARTITS", "D.[NOM]='PSC'")
                                RsVots.MoveFirst()
                                For periode = 0 To RsVots.RecordCount - 1
                                    tableOfResults(periode).Anyo = CInt(RsVots.GFields("ANYO").Value)
                                    tableOfResults(periode).Cens = RsVots.GFields("CENS_ELECTORAL").Value
                                    tableOfResults(periode).Votans = RsVots.GFields("VOTANTS").Value
                                    tableOfResults(periode).Partit = "PSC"
                                    tableOfResults(periode).Vots = objClass.dlookup("[VOTS]", "VOTS", "D.[CODI_COMARCA]='" & StrComarca & "' AND D.[CODI_PARTIT]=" & codi_partit & " AND [ANYO]=" & RsVots.GFields("ANYO").Value)
                                    Call RsVots.MoveNext()
                                Next
                            Case 4
                                codi_partit = objClass.dlookup("[ID]", "PARTITS", "D.[NOM]='ERC'")
                                RsVots.MoveFirst()
                                For periode = 0 To RsVots.RecordCount - 1
                                    tableOfResults(periode).Anyo = CInt(RsVots.GFields("ANYO").Value)
                                    tableOfResults(periode).Cens = RsVots.GFields("CENS_ELECTORAL").Value
                                    tableOfResults(periode).Votans = RsVots.GFields("VOTANTS").Value
                                    tableOfResults(periode).Partit = "ERC"
                                    tableOfResults(periode).Vots = objClass.dlookup("[VOTS]", "VOTS", "D.[CODI_COMARCA]='" & StrComarca & "' AND D.[CODI_PARTIT]=" & codi_partit & " AND [ANYO]=" & RsVots.GFields("ANYO").Value)
                                    Call RsVots.MoveNext()
                                Next
                            Case 5
                                codi_partit = objClass.dlookup("[ID]", "PARTITS", "D.[NOM]='IC_V'")
                                RsVots.MoveFirst()
                                For periode = 0 To RsVots.RecordCount - 1
                                    tableOfResults(periode).Anyo = CInt(RsVots.GFields("ANYO").Value)
                                    tableOfResults(periode).Cens = RsVots.GFields("CENS_ELECTORAL").Value
                                    tableOfResults(periode).Votans = RsVots.GFields("VOTANTS").Value
                                    tableOfResults(periode).Partit = "IC_V"
                                    tableOfResults(periode).Vots = objClass.dlookup("[VOTS]", "VOTS", "D.[CODI_COMARCA]='" & StrComarca & "' AND D.[CODI_PARTIT]=" & codi_partit & " AND [ANYO]=" & RsVots.GFields("ANYO").Value)
                                    Call RsVots.MoveNext()
                                Next
                        End Select

                        'Construimos la linea de datos:
                        correcte = objDibuix.Build_LineOfParties(tableOfResults, origen, StrComarca)
                        If correcte Then
                            'Construim els textos de cada dada
                            correcte = objDibuix.Build_TextsOfParties(codi_partit, origen, StrComarca, GRAFIC_LINIES)
                            If Not correcte Then
                                message = "Error Procedent de Procediment de construcció Etiqueta de Partits"
                            End If
                        Else
                            message = "Error Procedent de Procediment de construcció Linia de dades de Partit"
                        End If
                    Next inc
                Else
                    'Construimos la linea de datos:
                    origen.Y = origen.Y + 5000
                    ' The single-party line uses the votes filled in during the first read. Its
                    ' labels receive the party ID that was kept from that read.
                    If objDibuix.Build_LineOfParties(tableOfResults, origen, StrComarca) Then
                        'Construim els textos de cada dada
                        If Not objDibuix.Build_TextsOfParties(codi_partit, origen, StrComarca, GRAFIC_LINIES) Then
                            message = "Error Procedent de Procediment de construcció Etiqueta de Partits"
                        End If
                    Else
                        message = "Error Procedent de Procediment de construcció Linia de dades de Partit"
                    End If
                End If
            Else
                message = "Error en Procediment de construcció Etiquetes del gràfic"
            End If
        Else
            message = "Error Procedent de Procediment de construcció Quadre de gràfic de Linies"
        End If
L1:
        ' Shared cleanup for success, the no-data jump and the handler's Resume. Setting each
        ' local to Nothing drops the references to the recordsets, pipe, connection and database
        ' before the Sub ends.
        correcte = Nothing
        dblMinX = Nothing
        dblMinY = Nothing
        dblMaxX = Nothing
        dblMaxY = Nothing
        scale = Nothing
        dblCentreX = Nothing
        dblCentreY = Nothing
        objCmbComarca1 = Nothing
        StrSql = Nothing
        StrComarca = Nothing
        codi_partit = Nothing
        inc = Nothing
        periode = Nothing
        message = Nothing
        varGeomOut = Nothing
        PuntoOrigen = Nothing
        tableOfResults = Nothing
        objDibuix = Nothing
        objClass = Nothing
        origen = Nothing
        GeomSvc = Nothing
        objMapView = Nothing
        RsVots = Nothing
        RsComarques = Nothing
        objPipe = Nothing
        DbBase = Nothing
        CnBase = Nothing
        Exit Sub
L2:
        ' A failed build step has recorded its message; otherwise the runtime error text is shown.
        If message <> "" Then
            MsgBox(message, MsgBoxStyle.Information)
        Else
            MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Dibuixar gràfic", MsgBoxStyle.Information, Nothing)
        End If
        ' Resume clears the error state and continues into the same cleanup as the normal path.
        Resume L1

    End Sub
#End Region

#Region "Dibuixar Grafic Sectors"
    ' Funcio per a generar els grafics de sectors
    Private Sub dibuixarGraficSectors()
        ' Draws one year's vote split as six slices around a centre, using only the first chosen
        ' year. The radio handlers fix the party picker to TOTS for this chart. Each slice starts
        ' where the previous one ended.
        On Error GoTo L4
        ' Declarem variables necesaries
        Dim objClass, objDibuix As Object
        Dim StrCondi, StrSql, StrComarca As String
        Dim dblMinX, dblMinY, dblCentreX, dblCentreY, dblMaxX, dblMaxY As Double
        Dim objMapView As MapviewLib.GMMapView
        Dim objFS As Object
        Dim GeomSvc As Pelrenor.GeoMedia.PClient.GeometryStorageService
        Dim PuntoOrigen As Pelrenor.GeoMedia.PClient.GeometryIO
        Dim varGeomOut As Object
        Dim idBlank As Object
        Dim fecha As Object
        Dim RsComarques As GRecordset
        Dim objBuffer As Object
        Dim objGeometryStorage As GeometryStorageService
        Dim msg As String
        Dim RsVots As GRecordset
        Dim scale As Double
        Dim v 'resultados
        Dim resultat As New ResultatsPartits
        Dim iX, i As Integer
        Dim Vots, x1, x2, y1, y2 As Double
        Dim SumaPorcentajes As Double
        Dim Votos As Double
        Dim SumaVots As Long
        Dim CnBase As Connection
        Dim DbBase As GDatabase
        Dim Comarca As String
        Dim partit As String
        Dim codi_partit As Long
        Dim origen As New PBasic.point
        Dim posicio As New PBasic.point
        Dim message, notError As String
        Dim objPipe As OriginatingPipe
        Dim objConnexion As Connection
        Dim xPrePetit, xPostPetit, modul, yPrePetit, yPostPetit As Double
        Dim xEtiqueta, yEtiqueta As Double

        objClass = New GeneralFuncions
        objDibuix = New GraphicFunctions
        objMapView = gobjGeoApp.ActiveWindow.Mapview
        scale = objMapView.DisplayScale
        ' Informaci param. territori
        CnBase = gobjGeoApp.Document.Connections(1)
        DbBase = CnBase.Database
        'generar la query
        StrComarca = objClass.DLookup("[COMARCA]", "COMARQUES", "D.[NOM_COMAR]=""" & cmbComarca.Text.Replace("""", """""") & """")
        StrSql = "SELECT DISTINCT P.ANYO, P.CENS_ELECTORAL, P.VOTANTS"
        ' The query filters ANYO equal to the first chosen year. The first returned row supplies
        ' the census and voter totals used for all six slices.
        StrSql = StrSql & " FROM PARTICIPACIO AS P WHERE P.CODI_COMARCA = '" & StrComarca & "' AND P.ANYO="
        StrSql = StrSql & Val(cmbConvocatoria1.Text) & " ORDER BY P.ANYO;"
        RsVots = DbBase.OpenRecordset(StrSql, CShort(2))
        If Not RsVots.BOF And Not RsVots.EOF Then
            Call RsVots.MoveLast()
            Call RsVots.MoveFirst()
            resultat.Anyo = CInt(RsVots.GFields("ANYO").Value)
            resultat.Cens = RsVots.GFields("CENS_ELECTORAL").Value
            resultat.Votans = RsVots.GFields("VOTANTS").Value
            resultat.Partit = cmbPartit.Text
            ' The party ID and votes start at 0. Both are set for each party inside the loop
            ' below.
            codi_partit = 0
            resultat.Vots = 0
        Else
            MsgBox("No existeixen dades per la sol·licitut")
            GoTo L2
        End If

        Call CnBase.CreateOriginatingPipe(objPipe)
        With objPipe
            .Table = "Comarques"
            .GeometryFieldName = "Geometry"
            .Filter = "COMARCA='" & StrComarca & "'"
        End With

        RsComarques = objPipe.OutputRecordset
        Call RsComarques.MoveLast()
        Call RsComarques.MoveFirst()
        GeomSvc = gobjGeoApp.CreateService("GeoMedia.GeometryStorageService")
        varGeomOut = RsComarques.GFields("Geometry").Value
        Call objDibuix.calculaPuntoOrigen(varGeomOut, StrComarca, dblCentreX, dblCentreY, dblMinX, dblMinY, dblMaxX, dblMaxY)
        origen.X = dblMaxX + 10
        ' The frame and sectors are built from a point 5000 below dblMinY, while the party labels use
        ' posicio at dblMinY itself.
        origen.Y = dblMinY - 5000
        origen.Z = 0
        ' posicio is passed unchanged to the label builder for every party, while each label's own
        ' position comes from xEtiqueta and yEtiqueta.
        posicio.X = dblMaxX + 10
        posicio.Y = dblMinY
        posicio.Z = 0

        'Construim el quadre per als grafic
        If objDibuix.Build_arcChart(StrComarca, origen, resultat.Anyo) Then
            'Construim els textos del grafic
            If objDibuix.Build_TextsOfArcChart(origen, StrComarca, resultat.Anyo, resultat.Votans) Then
                ' The sector centre is moved 30000 right of and 5000 above the frame origin, and
                ' the start correcte below are offsets from this centre.
                origen.X = origen.X + 30000
                origen.Y = origen.Y + 5000

                ' The first slice starts at an outer point 28000 units left of the centre and an
                ' inner point 7000 units left of it, both at the centre's height.
                x1 = origen.X - 28000
                y1 = origen.Y

                x2 = origen.X - 28000
                y2 = origen.Y

                xPrePetit = origen.X - 7000
                yPrePetit = origen.Y

                xPostPetit = origen.X - 7000
                yPostPetit = origen.Y

                ' SumaVots accumulates the votes of the parties already drawn, so each slice
                ' begins at the running total and ends at the running total plus its own votes.
                SumaVots = 0
                For i = 1 To 6
                    ' Party codes 1 to 6 are used directly as CODI_PARTIT here. The line and bar
                    ' charts instead look the IDs up by name in PARTITS.
                    resultat.Vots = objClass.dlookup("[VOTS]", "VOTS", "D.[CODI_COMARCA]='" & StrComarca & "' AND D.[CODI_PARTIT]=" & i & " AND [ANYO]=" & Val(cmbConvocatoria1.Text))
                    ' Vots is the running total up to the middle of this party's slice. With 1000
                    ' voters, PP at 300 gives Vots 150, SumaVots 300, SumaPorcentajes 0.15 and
                    ' Votos 0.3. CIU at 200 then gives Vots 400, SumaVots 500, SumaPorcentajes 0.4
                    ' and Votos 0.5.
                    Vots = SumaVots + resultat.Vots / 2
                    SumaVots = SumaVots + resultat.Vots
                    ' Both fractions are taken of Votans, the voters, not of the sum of party
                    ' votes. The six slices close the circle only when the six vote counts add up
                    ' to the voter count.
                    SumaPorcentajes = Vots / resultat.Votans
                    Votos = SumaVots / resultat.Votans

                    'establecer punto de origen de cada Vector de partido:
                    x2 = objClass.getCoordenadaX(origen, Votos, 1)
                    y2 = objClass.getcoordenadaY(origen, Votos, 1)
                    xPostPetit = objClass.getCoordenadaX(origen, Votos, 2)
                    yPostPetit = objClass.getcoordenadaY(origen, Votos, 2)
                    xEtiqueta = objClass.getcoordenadax(origen, SumaPorcentajes, 3)
                    yEtiqueta = objClass.getcoordenadaY(origen, SumaPorcentajes, 3)

                    ' Name and code are set after the vote lookup has already used i. They are
                    ' used by the slice builder and the label builder below.
                    Select Case i
                        Case 1
                            resultat.Partit = "PP"
                            codi_partit = 1 'PP'
                        Case 2
                            resultat.Partit = "CIU"
                            codi_partit = 2 'CIU'
                        Case 3
                            resultat.Partit = "ALTRES"
                            codi_partit = 3 'ALTRES'
                        Case 4
                            resultat.Partit = "PSC"
                            codi_partit = 4
                        Case 5
                            resultat.Partit = "ERC"
                            codi_partit = 5
                        Case 6
                            resultat.Partit = "IC_V"
                            codi_partit = 6
                    End Select

                    'Construimos el arco representativo de los partidos.
                    If objDibuix.Build_ArcOfParties(StrComarca, resultat, origen, x1, y1, x2, y2, xPrePetit, yPrePetit, xPostPetit, yPostPetit) Then
                        x1 = x2
                        y1 = y2
                        xPrePetit = xPostPetit
                        yPrePetit = yPostPetit
                        'Construim els textos de cada dada
                        If Not objDibuix.Build_TextsOfParties2(codi_partit, posicio, StrComarca, GRAFIC_SECTORS, xEtiqueta, yEtiqueta, (resultat.Vots / resultat.Votans)) Then
                            message = "Error Procedent de Procediment de construcció de les Etiquetes dels Partits. Gràfic de Sectors"
                            GoTo L4
                        End If
                    Else
                        message = "Error Procedent de Procediment de construcció dels Sectors representatius dels Partits."
                        GoTo L4
                    End If
                Next i
            Else
                message = "Error Procedent de Procediment de construcció del Text del gràfic de Sectors"
                GoTo L4
            End If
        Else
            message = "Error Procedent de Procediment de construcció Quadre de gràfic de Sectors"
            GoTo L4
        End If
' Cleanup for success and for the no-data case. The L4 handler also continues here after showing
' its message.
L2:
        dblMinX = Nothing
        dblMinY = Nothing
        dblMaxX = Nothing
        dblMaxY = Nothing
        x1 = Nothing
        y1 = Nothing
        x2 = Nothing
        y2 = Nothing
        xPrePetit = Nothing
        yPrePetit = Nothing
        xPostPetit = Nothing
        yPostPetit = Nothing
        xEtiqueta = Nothing
        yEtiqueta = Nothing
        scale = Nothing
        dblCentreX = Nothing
        dblCentreY = Nothing
        modul = Nothing
        Vots = Nothing
        SumaVots = Nothing
        Votos = Nothing
        SumaPorcentajes = Nothing
        StrSql = Nothing
        StrComarca = Nothing
        codi_partit = Nothing
        i = Nothing
        iX = Nothing
        message = Nothing
        varGeomOut = Nothing
        objFS = Nothing
        resultat = Nothing
        objDibuix = Nothing
        objClass = Nothing
        origen = Nothing
        GeomSvc = Nothing
        objMapView = Nothing
        RsVots = Nothing
        RsComarques = Nothing
        objPipe = Nothing
        DbBase = Nothing
        CnBase = Nothing
        Exit Sub

L4:
        ' Shows the message recorded by a failed build step or, when none was recorded, the
        ' runtime error number and text.
        If message <> "" Then
            MsgBox(message, MsgBoxStyle.Information)
        Else
            MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Dibuixar gràfic", MsgBoxStyle.Information, Nothing)
        End If
        GoTo L2

    End Sub
#End Region

#Region "Dibuixar Grafic Barres"
    ' Funcio per a generar els grafics de barres
    Private Sub dibuixarGraficBarres()
        ' Draws bars for each of six parties. The bars cover the chosen year and, when that is not
        ' the earliest year in PARTICIPACIO, the year before it. Year labels are built once at the
        ' end from periodes.
        On Error GoTo L2
        ' Declarem variables necesaries
        Dim objClass, objDibuix As Object
        Dim objMapView As MapviewLib.GMMapView
        Dim inc, periode As Integer
        Dim GeomSvc As Pelrenor.GeoMedia.PClient.GeometryStorageService
        Dim PuntoOrigen As Object
        Dim StrCondi, StrSql, StrComarca As String
        Dim dblMinX, dblMinY, dblCentreX, dblCentreY, dblMaxX, dblMaxY As Double
        Dim RsComarques, RsVots, RsVots2 As GRecordset
        Dim FSExists As Boolean
        Dim objConnexion As Connection
        Dim varGeomOut As Object
        Dim objPipe As OriginatingPipe
        Dim CnBase As Connection
        Dim DbBase As GDatabase
        Dim objCmbComarca1 As Double
        Dim tableOfResults() As ResultatsPartits
        Dim LocalTableOfYear() As Integer
        Dim LenArray As Integer
        Dim correcte As Boolean
        Dim message As String
        Dim codi_partit As Long
        Dim origen As New point
        Dim scale As Double
        Dim periodes(1) As Integer

        objClass = New GeneralFuncions
        objDibuix = New GraphicFunctions
        objMapView = gobjGeoApp.ActiveWindow.Mapview
        scale = objMapView.DisplayScale
        ' Informaci param. territori
        CnBase = gobjGeoApp.Document.Connections(1)
        DbBase = CnBase.Database
        ' ================================== Veure el nombre d'exercicis a tractar =====================================
        StrSql = "SELECT DISTINCT P.ANYO FROM PARTICIPACIO P ORDER BY P.ANYO;"
        RsVots = DbBase.OpenRecordset(StrSql, CShort(2))
        If Not RsVots.BOF And Not RsVots.EOF Then
            Call RsVots.MoveLast()
            Call RsVots.MoveFirst()
            ' ReDim to RecordCount adds one element beyond the years read, left at 0. The search
            ' loop below stops at UBound - 1, so it reads only filled entries.
            ReDim LocalTableOfYear(RsVots.RecordCount)
            For inc = 0 To RsVots.RecordCount - 1
                LocalTableOfYear(inc) = RsVots.GFields("ANYO").Value
                RsVots.MoveNext()
            Next
        Else
            MsgBox("No se han trobat ejercicis amb dades per processar", MsgBoxStyle.Information, Nothing)
            GoTo L1
        End If
        'generar la query
        StrComarca = objClass.DLookup("[COMARCA]", "COMARQUES", "D.[NOM_COMAR]=""" & cmbComarca.Text.Replace("""", """""") & """")
        StrSql = "SELECT DISTINCT P.ANYO, P.CENS_ELECTORAL, P.VOTANTS"
        StrSql = StrSql & " FROM PARTICIPACIO AS P WHERE P.CODI_COMARCA = '" & StrComarca & "'"
        ' The earliest year is matched first. Otherwise the list is searched. If the chosen year
        ' is at index 2, the query asks for LocalTableOfYear(2) or LocalTableOfYear(1), and
        ' periodes gets those two years in ascending order.
        Select Case Val(cmbConvocatoria1.Text)
            Case LocalTableOfYear(0)
                StrSql = StrSql & " AND P.ANYO=" & LocalTableOfYear(0) & " ORDER BY P.ANYO;"
                ' For the earliest year only that year is queried, and periodes(1) keeps its
                ' default 0.
                periodes(0) = LocalTableOfYear(0)
            Case Else
                For inc = 0 To UBound(LocalTableOfYear) - 1
                    If LocalTableOfYear(inc) = Val(cmbConvocatoria1.Text) Then
                        StrSql = StrSql & " AND (P.ANYO=" & LocalTableOfYear(inc) & " OR P.ANYO=" & LocalTableOfYear(inc - 1) & ") ORDER BY P.ANYO;"
                        ' ReDim without Preserve makes three zeroed elements before the two years
                        ' are written. periodes(2) stays 0.
                        ReDim periodes(2)
                        periodes(0) = LocalTableOfYear(inc - 1)
                        periodes(1) = LocalTableOfYear(inc)
                    End If
                Next
        End Select

        ' Returns one or two rows ordered by year, so index 0 holds the older year when there are
        ' two.
        RsVots = DbBase.OpenRecordset(StrSql, CShort(2))
        If Not RsVots.BOF And Not RsVots.EOF Then
            Call RsVots.MoveLast()
            Call RsVots.MoveFirst()
            ' Sized the same way as in the line chart: RecordCount + 1 elements, of which the loop
            ' fills RecordCount.
            ReDim tableOfResults(RsVots.RecordCount)
            For inc = 0 To RsVots.RecordCount - 1
                tableOfResults(inc).Anyo = CInt(RsVots.GFields("ANYO").Value)
                tableOfResults(inc).Cens = RsVots.GFields("CENS_ELECTORAL").Value
                tableOfResults(inc).Votans = RsVots.GFields("VOTANTS").Value
                tableOfResults(inc).Partit = cmbPartit.Text
                'buscar el codigo que se le asigna al partido que tengamos seleccionado
                If cmbPartit.Text <> "TOTS" Then
                    codi_partit = objClass.dlookup("[ID]", "PARTITS", "D.[NOM]='" & cmbPartit.Text.Replace("'", "''") & "'")
                    tableOfResults(inc).Vots = objClass.dlookup("[VOTS]", "VOTS", "D.[CODI_COMARCA]='" & StrComarca & "' AND [CODI_PARTIT]=" & codi_partit & " AND [ANYO]=" & RsVots.GFields("ANYO").Value)
                Else
                    codi_partit = 0
                    tableOfResults(inc).Vots = 0
                End If
                Call RsVots.MoveNext()
            Next

        Else
            MsgBox("No existeixen dades per la sol·licitut")
            GoTo L1
        End If
        Call CnBase.CreateOriginatingPipe(objPipe)
        With objPipe
            .Table = "Comarques"
            .GeometryFieldName = "Geometry"
            .Filter = "COMARCA='" & StrComarca & "'"
        End With

        RsComarques = objPipe.OutputRecordset
        Call RsComarques.MoveLast()
        Call RsComarques.MoveFirst()
        GeomSvc = gobjGeoApp.CreateService("GeoMedia.GeometryStorageService")
        varGeomOut = RsComarques.GFields("Geometry").Value
        'punto de origen donde se empezará a situar el gráfico de comarcas
        Call objDibuix.calculaPuntoOrigen(varGeomOut, StrComarca, dblCentreX, dblCentreY, dblMinX, dblMinY, dblMaxX, dblMaxY)
        ' The frame is placed 5000 below dblMinY, and after it is built the texts start at dblMinY
        ' itself.
        origen.X = dblMaxX + 10
        origen.Y = dblMinY - 5000
        origen.Z = 0

        'Construim el quadre per als grafic
        If objDibuix.Build_BARChart(StrComarca, origen) Then
            'punto de origen donde se empezará a escribir los textos de comarcas
            origen.X = dblMaxX + 10
            origen.Y = dblMinY
            origen.Z = 0
            'Construim els textos del grafic
            If objDibuix.Build_TextsOfGrafics(tableOfResults, origen, StrComarca, GRAFIC_BARRES) Then
                ' The same six-party order as the line chart: PP, CIU, ALTRES, PSC, ERC, IC_V.
                ' Each case rewrites every year's values in tableOfResults for that party before
                ' its bars are built.
                For inc = 0 To 5
                    'Construimos el boceto de cada periodo 
                    Select Case inc
                        Case 0
                            codi_partit = objClass.dlookup("[ID]", "PARTITS", "D.[NOM]='PP'")
                            RsVots.MoveFirst()
                            For periode = 0 To RsVots.RecordCount - 1
                                tableOfResults(periode).Anyo = CInt(RsVots.GFields("ANYO").Value)
                                tableOfResults(periode).Cens = RsVots.GFields("CENS_ELECTORAL").Value
                                tableOfResults(periode).Votans = RsVots.GFields("VOTANTS").Value
                                tableOfResults(periode).Partit = "PP"
                                tableOfResults(periode).Vots = objClass.dlookup("[VOTS]", "VOTS", "D.[CODI_COMARCA]='" & StrComarca & "' AND D.[CODI_PARTIT]=" & codi_partit & " AND [ANYO]=" & RsVots.GFields("ANYO").Value)
                                Call RsVots.MoveNext()
                            Next
                        Case 1
                            codi_partit = objClass.dlookup("[ID]", "PARTITS", "D.[NOM]='CIU'")
                            RsVots.MoveFirst()
                            For periode = 0 To RsVots.RecordCount - 1
                                tableOfResults(periode).Anyo = CInt(RsVots.GFields("ANYO").Value)
                                tableOfResults(periode).Cens = RsVots.GFields("CENS_ELECTORAL").Value
                                tableOfResults(periode).Votans = RsVots.GFields("VOTANTS").Value
                                tableOfResults(periode).Partit = "CIU"
                                tableOfResults(periode).Vots = objClass.dlookup("[VOTS]", "VOTS", "D.[CODI_COMARCA]='" & StrComarca & "' AND D.[CODI_PARTIT]=" & codi_partit & " AND [ANYO]=" & RsVots.GFields("ANYO").Value)
                                Call RsVots.MoveNext()
                            Next
                        Case 2
                            codi_partit = objClass.dlookup("[ID]", "PARTITS", "D.[NOM]='ALTRES'")
                            RsVots.MoveFirst()
                            For periode = 0 To RsVots.RecordCount - 1
                                tableOfResults(periode).Anyo = CInt(RsVots.GFields("ANYO").Value)
                                tableOfResults(periode).Cens = RsVots.GFields("CENS_ELECTORAL").Value
                                tableOfResults(periode).Votans = RsVots.GFields("VOTANTS").Value
                                tableOfResults(periode).Partit = "ALTRES"
                                tableOfResults(periode).Vots = objClass.dlookup("[VOTS]", "VOTS", "D.[CODI_COMARCA]='" & StrComarca & "' AND D.[CODI_PARTIT]=" & codi_partit & " AND [ANYO]=" & RsVots.GFields("ANYO").Value)
                                Call RsVots.MoveNext()
                            Next
                        Case 3
                            codi_partit = objClass.dlookup("[ID]", "PARTITS", "D.[NOM]='PSC'")
                            RsVots.MoveFirst()
                            For periode = 0 To RsVots.RecordCount - 1
                                tableOfResults(periode).Anyo = CInt(RsVots.GFields("ANYO").Value)
                                tableOfResults(periode).Cens = RsVots.GFields("CENS_ELECTORAL").Value
                                tableOfResults(periode).Votans = RsVots.GFields("VOTANTS").Value
                                tableOfResults(periode).Partit = "PSC"
                                tableOfResults(periode).Vots = objClass.dlookup("[VOTS]", "VOTS", "D.[CODI_COMARCA]='" & StrComarca & "' AND D.[CODI_PARTIT]=" & codi_partit & " AND [ANYO]=" & RsVots.GFields("ANYO").Value)
                                Call RsVots.MoveNext()
                            Next
                        Case 4
                            codi_partit = objClass.dlookup("[ID]", "PARTITS", "D.[NOM]='ERC'")
                            RsVots.MoveFirst()
                            For periode = 0 To RsVots.RecordCount - 1
                                tableOfResults(periode).Anyo = CInt(RsVots.GFields("ANYO").Value)
                                tableOfResults(periode).Cens = RsVots.GFields("CENS_ELECTORAL").Value
                                tableOfResults(periode).Votans = RsVots.GFields("VOTANTS").Value
                                tableOfResults(periode).Partit = "ERC"
                                tableOfResults(periode).Vots = objClass.dlookup("[VOTS]", "VOTS", "D.[CODI_COMARCA]='" & StrComarca & "' AND D.[CODI_PARTIT]=" & codi_partit & " AND [ANYO]=" & RsVots.GFields("ANYO").Value)
                                Call RsVots.MoveNext()
                            Next
                        Case 5
                            codi_partit = objClass.dlookup("[ID]", "PARTITS", "D.[NOM]='IC_V'")
                            RsVots.MoveFirst()
                            For periode = 0 To RsVots.RecordCount - 1
                                tableOfResults(periode).Anyo = CInt(RsVots.GFields("ANYO").Value)
                                tableOfResults(periode).Cens = RsVots.GFields("CENS_ELECTORAL").Value
                                tableOfResults(periode).Votans = RsVots.GFields("VOTANTS").Value
                                tableOfResults(periode).Partit = "IC_V"
                                tableOfResults(periode).Vots = objClass.dlookup("[VOTS]", "VOTS", "D.[CODI_COMARCA]='" & StrComarca & "' AND D.[CODI_PARTIT]=" & codi_partit & " AND [ANYO]=" & RsVots.GFields("ANYO").Value)
                                Call RsVots.MoveNext()
                            Next
                    End Select

                    'Construimos las barras:
                    For periode = 0 To RsVots.RecordCount - 1
                        If objDibuix.Build_BarOfParties(tableOfResults(periode), origen, StrComarca, periode) Then
                            'en este punto se construyen los textos de las barras pero solo se hace para la primera barra del conjunto de barras
                            'esto se aplica tanto para el caso de mirar todos los partidos en todos los años como para el caso de que se mire
                            'algun partido y algun año.
                            If periode = 0 Then
                                If Not objDibuix.Build_TextsOfParties(codi_partit, origen, StrComarca, GRAFIC_BARRES) Then
                                    message = "Error Procedent de Procediment de construcció de Etiquetes de cada Partit"
                                    GoTo L1
                                End If
                            End If
                        Else
                            message = "Error Procedent de Procediment de construcció de Barres de cada Partit"
                            GoTo L1
                        End If
                    Next
                Next inc
                'Construim els textos de les anualitats de les barres
                If Not objDibuix.Build_TextsOfYearInBarGrafic(periodes, origen, StrComarca) Then message = "Error en Procediment de construcció Etiquetes del gràfic"
            Else
                message = "Error Procedent de Procediment de construcció Textos del Gràfic"
            End If
        Else
            ' The same frame-failure text as the line chart, reached when Build_BARChart returns
            ' False.
            message = "Error Procedent de Procediment de construcció Quadre de gràfic de Linies"
        End If
L1:
        dblMinX = Nothing
        dblMinY = Nothing
        dblMaxX = Nothing
        dblMaxY = Nothing
        scale = Nothing
        dblCentreX = Nothing
        dblCentreY = Nothing
        objCmbComarca1 = Nothing
        StrSql = Nothing
        StrComarca = Nothing
        codi_partit = Nothing
        inc = Nothing
        periode = Nothing
        message = Nothing
        varGeomOut = Nothing
        PuntoOrigen = Nothing
        tableOfResults = Nothing
        objDibuix = Nothing
        objClass = Nothing
        origen = Nothing
        GeomSvc = Nothing
        objMapView = Nothing
        RsVots = Nothing
        RsComarques = Nothing
        objPipe = Nothing
        DbBase = Nothing
        CnBase = Nothing
        Exit Sub
L2:
        If message <> "" Then
            MsgBox(message, MsgBoxStyle.Information)
        Else
            MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Dibuixar gràfic", MsgBoxStyle.Information, Nothing)
        End If
        Resume L1
    End Sub
#End Region

#End Region

#Region "Ejecutar Procesos previos de aplicación d'script"
    'Funcio per a carregar l'arxiu de dades
    Private Sub btnImportarDades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportarDades.Click
        'Declarem variables
        Dim ObjClass As New GeneralFuncions
        ' Lets the user pick a text file and imports it into a temporary table chosen from the
        ' file path. The directory is remembered for the next dialog.
        Dim ObjFiles As New OpenFileDialog
        Dim StrPathFile As String
        Dim StrNameTable As String
        Dim errorFuncions As Boolean

        'if no se ha encontrado el path del archivo, buscamos de nuevo.
        If vStrPathFile = "" Then
            ObjFiles.InitialDirectory = "c:\"
        Else
            ObjFiles.InitialDirectory = vStrPathFile
        End If
        ObjFiles.Filter = "txt files (*.txt)|*.txt"
        ObjFiles.FilterIndex = 2
        ObjFiles.RestoreDirectory = True
        If ObjFiles.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                StrPathFile = ObjFiles.FileName
                vStrPathFile = System.IO.Path.GetDirectoryName(StrPathFile)
                ' The whole path is searched, not just the file name. It is checked for
                ' Participacio first and then for Vots, so a folder name containing either word
                ' also decides the table.
                If InStr(StrPathFile, "Participacio") > 0 Then
                    StrNameTable = "ParticipacioTmp"
                ElseIf InStr(StrPathFile, "Vots") > 0 Then
                    StrNameTable = "VotsTmp"
                End If
                ' The file is read only after Clean_Data_Table returns True for the target table.
                ' When it returns False, nothing is read and no message is shown.
                If ObjClass.Clean_Data_Table(StrNameTable, 0) Then
                    If ObjClass.Read_Data_File(StrPathFile, StrNameTable) Then
                        MsgBox("Les dades de la taula " & StrNameTable & " se han importat correctament.", MsgBoxStyle.Information, "Informació al usuari")
                    Else
                        MsgBox("S'ha produït una errada en la importació de les dades de la taula " & StrNameTable & ".", MsgBoxStyle.Information, "Informació al usuari")
                    End If
                End If
            Catch Ex As Exception
                MsgBox("Cannot read file from disk. Original error: " & Ex.Message)
            End Try
        End If
    End Sub

#End Region

#Region "Seleccio dels tipus de grafics"
    'Funcio per a comprovar si el grafic es de sectors o de barres
    Private Sub RadioButSectors_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButSectors.CheckedChanged
        ' Sector and bar charts use a single year and all six parties, so the second year is
        ' blanked and disabled and the party is fixed to TOTS. This handler runs on both checking
        ' and unchecking. The bar handler has the same body, so the result depends only on the
        ' final state of both options.
        If RadioButSectors.Checked = True Or RadioButBarres.Checked = True Then
            cmbConvocatoria2.Text = ""
            cmbConvocatoria2.Enabled = False
            cmbPartit.Text = "TOTS"
            cmbPartit.Enabled = False
        Else
            cmbConvocatoria2.Enabled = True
        End If
    End Sub
    'Funcio per a comprovar si el grafic es de linies
    Private Sub RadioButLinies_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButLinies.CheckedChanged
        ' Turning lines on re-enables both pickers and resets the party to TOTS. Turning it off
        ' disables the second year, and the sector or bar handler blanks its text.
        If RadioButLinies.Checked = True Then
            cmbConvocatoria2.Enabled = True
            cmbPartit.Enabled = True
            cmbPartit.Text = "TOTS"
        Else
            cmbConvocatoria2.ValueMember = ""
            cmbConvocatoria2.Enabled = False
        End If
    End Sub
    'Funcio per a comprovar si el grafic es de barres
    Private Sub RadioButBarres_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButBarres.CheckedChanged
        If RadioButSectors.Checked = True Or RadioButBarres.Checked = True Then
            cmbConvocatoria2.Text = ""
            cmbConvocatoria2.Enabled = False
            cmbPartit.Text = "TOTS"
            cmbPartit.Enabled = False
        Else
            cmbConvocatoria2.Enabled = True
        End If
    End Sub
#End Region

#Region "Manipulacio del MapView"
    ''' <summary>
    ''' Public view helper. ctrl selects the action from 1 to 13. A colour dialog opens first for
    ''' every ctrl value, but its colour is applied only for 1 to 3. If the dialog is cancelled,
    ''' dlg.Color keeps its initial value, and that value is applied.
    ''' </summary>
    Public Sub ManipMV(ByVal ctrl As Integer, ByVal DispScale As String, ByVal ZoomFact As String, ByVal RotFact As String)
        Dim myMV As MapviewLib.GMMapView
        Dim dlg As New System.Windows.Forms.ColorDialog
        myMV = gobjGeoApp.ActiveWindow.Mapview
        dlg.AllowFullOpen = False
        dlg.ShowHelp = True
        If dlg.ShowDialog() = DialogResult.OK Then
            MsgBox(dlg.Color.ToString)
        End If
        Select Case ctrl
            Case 1
                ' RGB packs the dialog's red, green and blue components into the integer colour
                ' value these properties take.
                myMV.BackgroundColor = RGB(dlg.Color.R, dlg.Color.G, dlg.Color.B)
            Case 2
                gobjGeoApp.Document.highlightColor = RGB(dlg.Color.R, dlg.Color.G, dlg.Color.B)
            Case 3
                gobjGeoApp.Document.selectcolor = RGB(dlg.Color.R, dlg.Color.G, dlg.Color.B)
            Case 4
                ' DispScale is a string, compared to 1 through implicit conversion. Any value
                ' below 1 resets the scale to 10000000. The copy written back to DispScale is
                ' local only, since the parameter is ByVal.
                If DispScale >= 1 Then
                    myMV.DisplayScale = CDbl(DispScale)
                Else
                    MsgBox("Display Scale must be greater than 1. Resetting to 10000000:1")
                    myMV.DisplayScale = 10000000
                    DispScale = myMV.DisplayScale
                End If
            Case 5
                myMV.Fit()
            Case 6
                myMV.PreviousView()
            Case 7
                ' Cases 7 and 8 both set ZoomFactor from ZoomFact first. The two Zoom calls differ
                ' only in their first argument.
                myMV.ZoomFactor = CDbl(ZoomFact)
                myMV.Zoom(False, True, 1, 1, 1, True)
            Case 8
                myMV.ZoomFactor = CDbl(ZoomFact)
                myMV.Zoom(True, True, 1, 1, 1, True)
            Case 9
                ' Cases 9 to 12 pan 50000 units along one axis, in the positive or negative
                ' direction.
                myMV.Pan(50000, 0, 0)
            Case 10
                myMV.Pan(-50000, 0, 0)
            Case 11
                myMV.Pan(0, -50000, 0)
            Case 12
                myMV.Pan(0, 50000, 0)
            Case 13
                myMV.Rotate(CDbl(RotFact))
        End Select
        ' The view is refreshed after any case, including a ctrl value that matches none of them.
        myMV.Refresh()
    End Sub
#End Region

#Region "Borrar datos temporales"
    ''' <summary>
    ''' Empties thirty chart tables in a fixed order, one per loop step, so the loop does the same
    ''' as thirty calls in a row. The return values are ignored. An error stops the remaining
    ''' clears, because the handler resumes at L0, which exits.
    ''' </summary>
    Private Sub removeTableData()
        Dim hiHaError As Boolean = False
        Dim i As Integer = 1
        Dim objClass As New GeneralFuncions

        On Error GoTo L1

        For i = 1 To 30
            Select Case i
                Case 1
                    ' The tables hold per-party bars, lines, labels and sectors, plus the three
                    ' chart frames and their label tables. Each clear passes 0 as its second
                    ' argument, as the temporary-table clears do.
                    objClass.Clean_Data_Table("BARRESALTRES", 0)
                Case 2
                    objClass.Clean_Data_Table("BARRESCIU", 0)
                Case 3
                    objClass.Clean_Data_Table("BARRESERC", 0)
                Case 4
                    objClass.Clean_Data_Table("BARRESICV", 0)
                Case 5
                    objClass.Clean_Data_Table("BARRESPP", 0)
                Case 6
                    objClass.Clean_Data_Table("BARRESPSC", 0)
                Case 7
                    objClass.Clean_Data_Table("GRAFICBARRES", 0)
                Case 8
                    objClass.Clean_Data_Table("GRAFICLINIES", 0)
                Case 9
                    objClass.Clean_Data_Table("GRAFICSECTORS", 0)
                Case 10
                    objClass.Clean_Data_Table("LINIAALTRES", 0)
                Case 11
                    objClass.Clean_Data_Table("LINIACIU", 0)
                Case 12
                    objClass.Clean_Data_Table("LINIAERC", 0)
                Case 13
                    objClass.Clean_Data_Table("LINIAICV", 0)
                Case 14
                    objClass.Clean_Data_Table("LINIAPP", 0)
                Case 15
                    objClass.Clean_Data_Table("LINIAPSC", 0)
                Case 16
                    objClass.Clean_Data_Table("RETOLALTRES", 0)
                Case 17
                    objClass.Clean_Data_Table("RETOLCIU", 0)
                Case 18
                    objClass.Clean_Data_Table("RETOLERC", 0)
                Case 19
                    objClass.Clean_Data_Table("RETOLGRAFICSECTORS", 0)
                Case 20
                    objClass.Clean_Data_Table("RETOLICV", 0)
                Case 21
                    objClass.Clean_Data_Table("RETOLPP", 0)
                Case 22
                    objClass.Clean_Data_Table("RETOLPSC", 0)
                Case 23
                    objClass.Clean_Data_Table("RETOLSANYSBARRES", 0)
                Case 24
                    objClass.Clean_Data_Table("RETOLSLINIES", 0)
                Case 25
                    objClass.Clean_Data_Table("SECTORALTRES", 0)
                Case 26
                    objClass.Clean_Data_Table("SECTORCIU", 0)
                Case 27
                    objClass.Clean_Data_Table("SECTORERC", 0)
                Case 28
                    objClass.Clean_Data_Table("SECTORIC_V", 0)
                Case 29
                    objClass.Clean_Data_Table("SECTORPP", 0)
                Case 30
                    objClass.Clean_Data_Table("SECTORPSC", 0)
            End Select
        Next
L0:
        Exit Sub
L1:
        hiHaError = True
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Remove Tables Data", MsgBoxStyle.Information, Nothing)
        Resume L0
    End Sub
#End Region

#Region "Algunes Accions d'altres components"
    ''' <summary>
    ''' Zooms the map to the comarca named in pComarca together with the chart placed to its right.
    ''' Its geometry is fetched the same way as in the builders.
    ''' </summary>
    Private Sub showComarcaAndGraphic(ByVal pComarca As String)
        On Error GoTo L1
        Dim dblMinX, dblMinY, dblCentreX, dblCentreY, inc, dblMaxX, dblMaxY, maxim, minim, marge As Double
        Dim StrComarca As String
        Dim obtenirDades, objDibuix As Object
        Dim objPipe As OriginatingPipe
        Dim objConnexion As Connection
        Dim rsComarques As GRecordset
        Dim objMapView As MapviewLib.GMMapView
        Dim varGeomOut As Object
        Dim scale As Double
        Dim point1 As New PBasic.point
        Dim point2 As New PBasic.point
        obtenirDades = New GeneralFuncions
        objDibuix = New GraphicFunctions
        ' The comarca name gets the same double-quote escaping as in the builders before DLookup
        ' turns it into the code.
        StrComarca = obtenirDades.DLookup("[COMARCA]", "COMARQUES", "D.[NOM_COMAR]=""" & pComarca.Replace("""", """""") & """")
        objMapView = gobjGeoApp.ActiveWindow.Mapview
        scale = objMapView.DisplayScale
        objConnexion = gobjGeoApp.Document.Connections(1)
        Call objConnexion.CreateOriginatingPipe(objPipe)
        With objPipe
            .Table = "Comarques"
            .GeometryFieldName = "Geometry"
            .Filter = "COMARCA='" & StrComarca & "'"
        End With
        rsComarques = objPipe.OutputRecordset
        Call rsComarques.MoveLast()
        Call rsComarques.MoveFirst()
        varGeomOut = rsComarques.GFields("Geometry").Value
        'punto de origen donde se empezará a situar el gráfico de comarcas
        Call objDibuix.calculaPuntoOrigen(varGeomOut, StrComarca, dblCentreX, dblCentreY, dblMinX, dblMinY, dblMaxX, dblMaxY)
        point1.X = dblMinX
        point1.Y = dblMinY
        point1.Z = 0
        ' The zoom box reaches 60000 right of dblMaxX and at least 40000 above dblMinY, so the chart
        ' placed right of the comarca stays in view. With dblMinY 4,600,000 and dblMaxY 4,620,000, the
        ' top is 4,640,000.
        point2.X = dblMaxX + 60000
        If dblMaxY > dblMinY + 40000 Then
            point2.Y = dblMaxY
        Else
            point2.Y = dblMinY + 40000
        End If
        With objMapView
            .ZoomArea(point1.X, point1.Y, point1.Z, point2.X, point2.Y, point2.Z)
            ' After ZoomArea the display scale is set to 500000, so the final scale does not
            ' depend on the size of the zoom box.
            scale = 500000
            objMapView.DisplayScale = scale
        End With
L0:
        dblMinX = Nothing
        dblMinY = Nothing
        dblMaxX = Nothing
        dblMaxY = Nothing
        scale = Nothing
        dblCentreX = Nothing
        dblCentreY = Nothing
        minim = Nothing
        inc = Nothing
        maxim = Nothing
        marge = Nothing
        StrComarca = Nothing
        varGeomOut = Nothing
        objDibuix = Nothing
        obtenirDades = Nothing
        point1 = Nothing
        point2 = Nothing
        objMapView = Nothing
        rsComarques = Nothing
        objPipe = Nothing
        objConnexion = Nothing
        Exit Sub
L1:
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Dibuixar gràfic", MsgBoxStyle.Information, Nothing)
        Resume L0
    End Sub
#End Region

#Region "Funcions Carregar i Gravar dades generals BD"

    ''' <summary>
    ''' Copies one year of data from ParticipacioTmp and VotsTmp into Participacio and Vots. It
    ''' checks row counts and years first, asks before replacing existing data for that year, and
    ''' empties the temporary tables afterwards.
    ''' </summary>
    Private Sub BtnIncorporaDades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIncorporaDades.Click
        'Declarem variables
        Dim objClass As New GeneralFuncions
        Dim StrErr As String
        Dim anyoParticipacio, anyoVots As Integer
        Dim StrSql, StrKey As String
        Dim DbBase As GDatabase
        Dim CnBase As Connection
        Dim leer_datos As Boolean = True
        Dim RsBase As GRecordset

        On Error GoTo L3

        ' 41 rows means one per comarca, and 246 means six per comarca, which is 41 × 6. Any other
        ' count stops the process before the permanent tables are touched.
        If objClass.DCount("*", "ParticipacioTmp", "") <> 41 Then
            MsgBox("El nombre de registres de la taula [ParticipacioTmp]" & vbCrLf & "Debe ser 41: un per cada comarca. Comproveu-ho", MsgBoxStyle.Information, "Informació al usuari")
            GoTo L2
        ElseIf objClass.DCount("*", "VotsTmp", "") <> 246 Then
            MsgBox("El nombre de registres de la taula [VotsTmp]" & vbCrLf & "Debe ser 246: six per cada comarca. Comproveu-ho" & vbCrLf & "Corresponents a cadascuna de les six candidatures.", MsgBoxStyle.Information, "Informació al usuari")
            GoTo L2
        End If
        ' Informació de connexió amb la BD
        ' ************************************************
        CnBase = gobjGeoApp.Document.Connections(1)
        DbBase = CnBase.Database
        ' ========
        StrSql = "SELECT DISTINCT P.ANYO FROM PARTICIPACIOTMP P ORDER BY P.ANYO;"
        RsBase = DbBase.OpenRecordset(StrSql, CShort(2))
        If Not RsBase.EOF And Not RsBase.BOF Then
            RsBase.MoveLast()
            RsBase.MoveFirst()
            ' Each temporary table must hold exactly one year. A second year stops the process
            ' with a message. The row count check above means these recordsets are not empty.
            If RsBase.RecordCount > 1 Then
                MsgBox("A la taula ParticipacióTMP hi ha més d'un exercici" & vbCrLf & "Debe corregir-se esta anomalía", MsgBoxStyle.Information, "Informació al usuari")
                GoTo L2
            Else
                anyoParticipacio = RsBase.GFields("ANYO").Value
            End If
        End If
        ' =============================
        StrSql = "SELECT DISTINCT V.ANYO FROM VOTSTMP V ORDER BY V.ANYO;"
        RsBase = DbBase.OpenRecordset(StrSql, CShort(2))
        If Not RsBase.EOF And Not RsBase.BOF Then
            RsBase.MoveLast()
            RsBase.MoveFirst()
            If RsBase.RecordCount > 1 Then
                MsgBox("A la taula VotsTMP hi ha més d'un exercici" & vbCrLf & "Debe corregir-se esta anomalía", MsgBoxStyle.Information, "Informació al usuari")
                GoTo L2
            Else
                anyoVots = RsBase.GFields("ANYO").Value
            End If
        End If
        ' Both temporary tables must carry the same year, because the replace steps below delete
        ' that year from the permanent tables.
        If anyoParticipacio <> anyoVots Then
            MsgBox("Les convocatòries a que responen les dades de les taules ParticipacioTMP" & vbCrLf & "i VotsTMP són diferents. S'han de corregir les dades abans de incorporarles", MsgBoxStyle.Information, "Informació al usuari")
            GoTo L2
        Else
            ' Four cases follow, based on whether Participacio and Vots already hold this year. In
            ' this case both do. The prompt defaults to No, and Yes deletes the year from both
            ' tables before loading both temporary tables.
            If (objClass.DCount("*", "Participacio", "D.[ANYO]=" & anyoParticipacio) > 0) And (objClass.DCount("*", "Vots", "D.[ANYO]=" & anyoVots) > 0) Then
                If MsgBox("De l'exercidi " & CStr(anyoParticipacio) & " ja existeixen dades a ambdues taules" & vbCrLf & "Si pren [SI] s'esborrarant les dades velles i " & vbCrLf & "es substituiran per les noves", MsgBoxStyle.Information + vbYesNo + vbDefaultButton2, "Informació al usuari") = MsgBoxResult.Yes Then
                    If Not objClass.Clean_Data_Table("Participacio", anyoParticipacio) Then StrErr = "S'ha produït un error al esborrar dades da la taula Participacio"
                    If Not objClass.Clean_Data_Table("Vots", anyoVots) Then StrErr = "S'ha produït un error al esborrar dades da la taula Vots"
                    If Not objClass.Load_Data_Tmp("ParticipacioTMP", "Participacio") Then StrErr = "S'ha produït un error al guardar les dades de la taula Participacio"
                    ' Both outcomes go on to L0, so the temporary tables are emptied whether or
                    ' not the load worked. Each failed step overwrites StrErr, so only the last
                    ' failure is reported.
                    If Not objClass.Load_Data_Tmp("VotsTMP", "Vots") Then
                        StrErr = "S'ha produït un error al guardar les dades de la taula Vots"
                        GoTo L0
                    Else
                        GoTo L0
                    End If
                Else
                    ' Answering No jumps past L0, so ParticipacioTmp and VotsTmp keep their rows
                    ' and the incorporation can be run again.
                    GoTo L2
                End If
            ElseIf (objClass.DCount("*", "Participacio", "D.[ANYO]=" & anyoParticipacio) > 0) And (objClass.DCount("*", "Vots", "D.[ANYO]=" & anyoVots) = 0) Then
                If MsgBox("A la taula Participáció ja existeixen dades de " & CStr(anyoParticipacio) & vbCrLf & "Si pren [SI] s'esborraran les dades velles i " & vbCrLf & "es substituiran per les noves", MsgBoxStyle.Information + vbYesNo + vbDefaultButton2, "Informació al usuari") = MsgBoxResult.Yes Then
                    If Not objClass.Clean_Data_Table("Participacio", anyoParticipacio) Then StrErr = "S'ha produït un error al esborrar dades da la taula Participacio"
                    If Not objClass.Load_Data_Tmp("ParticipacioTMP", "Participacio") Then StrErr = "S'ha produït un error al guardar les dades de la taula Participacio"
                    If Not objClass.Load_Data_Tmp("VotsTMP", "Vots") Then
                        StrErr = "S'ha produït un error al guardar les dades de la taula Vots"
                        GoTo L0
                    Else
                        GoTo L0
                    End If
                Else
                    GoTo L2
                End If
            ElseIf (objClass.DCount("*", "Participacio", "D.[ANYO]=" & anyoParticipacio) = 0) And (objClass.DCount("*", "Vots", "D.[ANYO]=" & anyoVots) > 0) Then
                If MsgBox("A la taula Vots ja existeixen dades de l'any " & CStr(anyoVots) & vbCrLf & "Si pren [SI] s'esborraran les dades velles i " & vbCrLf & "es substituiran per les noves", MsgBoxStyle.Information + vbYesNo + vbDefaultButton2, "Informació al usuari") = MsgBoxResult.Yes Then
                    If Not objClass.Clean_Data_Table("Vots", anyoVots) Then StrErr = "S'ha produït un error al esborrar dades da la taula Vots"
                    If Not objClass.Load_Data_Tmp("ParticipacioTMP", "Participacio") Then StrErr = "S'ha produït un error al guardar les dades de la taula Participacio"
                    If Not objClass.Load_Data_Tmp("VotsTMP", "Vots") Then
                        StrErr = "S'ha produït un error al guardar les dades de la taula Vots"
                        GoTo L0
                    Else
                        GoTo L0
                    End If
                Else
                    GoTo L2
                End If
            ElseIf (objClass.DCount("*", "Participacio", "D.[ANYO]=" & anyoParticipacio) = 0) And (objClass.DCount("*", "Vots", "D.[ANYO]=" & anyoVots) = 0) Then
                Dim respostaUsuari As Integer
                If Not objClass.Load_Data_Tmp("ParticipacioTMP", "Participacio") Then StrErr = "S'ha produït un error al guardar les dades de la taula Participacio"
                If Not objClass.Load_Data_Tmp("VotsTMP", "Vots") Then StrErr = "S'ha produït un error al guardar les dades de la taula Vots"
            End If
L0:
            'Inicialitzem les dades tmp
            If Not objClass.Clean_Data_Table("ParticipacioTMP", 0) Then
                StrErr = "S'ha produït un error al esborrar dades da la taula ParticipacioTMP"
            ElseIf Not objClass.Clean_Data_Table("VotsTMP", 0) Then
                StrErr = "S'ha produït un error al esborrar dades da la taula VotsTMP"
            End If
        End If
L2:
        ' fi del proces de carrega
        If StrErr <> "" Then
            MsgBox(StrErr, MsgBoxStyle.Information, "Informació d'Errors")
            leer_datos = False
        End If
        CnBase = Nothing
        DbBase = Nothing
        RsBase = Nothing
        StrSql = Nothing
        StrErr = Nothing

        Exit Sub
L3:
        leer_datos = False
        ' A runtime error is reported and then continues at L2, where any recorded StrErr is shown
        ' and references are released.
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Dibuixar gràfic", MsgBoxStyle.Information, Nothing)
        Resume L2
    End Sub

#End Region

#Region "Treure De Pantalla Tots els gràfics"

    ''' <summary>
    ''' Removes the charts and fits the whole map in view. If legend entries cannot be cleared, the
    ''' chart tables and the view are left unchanged.
    ''' </summary>
    Private Sub showWholeMap()
        On Error GoTo L1
        Dim objClass As New GeneralFuncions
        Dim objMapView As MapviewLib.GMMapView
        objMapView = gobjGeoApp.ActiveWindow.Mapview


        If Not objClass.Clean_Legend_Entries() Then
            GoTo L0
        End If

        Call removeTableData()
        objMapView.Fit()
L0:
        objClass = Nothing
        objMapView = Nothing

        Exit Sub
L1:
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Dibuixar gràfic", MsgBoxStyle.Information, Nothing)
        Resume L0
    End Sub

#End Region

#Region "Funcions per a tancar el formulari"
    ' Mostra el missatge de tancar el formulari
    Private Sub TancarFormulari()

        ' Asks whether to clear the charts before closing. Yes removes them and fits the map. No
        ' leaves the map as it is. The form is closed in both cases.
        Dim Resposta As MsgBoxResult
        Dim Msg As String
        Dim Estil As MsgBoxStyle
        Dim Tit As String
        Dim objClass As New CHARTSDATA

        Estil = MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2
        Tit = "Tancar el formulari?"
        Msg = "Si desitja Tornar a deixar el mapa sense" & vbCrLf
        Msg = Msg & "gràfics premi [SI]." & vbCrLf
        Msg = Msg & "Si prem [NO]. Quedarà el mapa i gràfic tal" & vbCrLf
        Msg = Msg & "com està ara i només tancarà el formulari."
        Tit = "Esborrar Grafic al tancar"
        Resposta = MsgBox(Msg, Estil, Tit)

        If Resposta = MsgBoxResult.Yes Then
            Call showWholeMap()
        End If

        Me.Close()

        ' Forcing a collection and waiting for finalizers lets the wrappers released by this form
        ' be finalized at once.
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()

    End Sub
#End Region

#Region "Capturar tancament de formulari mitjançant creu"
    ''' <summary>
    ''' Closing with the window's close button leads to the same prompt as TancarFormulari.
    ''' </summary>
    Private Sub frmCHARTSDATA_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TancarFormulari()
    End Sub
#End Region

End Class
