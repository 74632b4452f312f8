Imports System.Windows.Forms
Imports GeoMediaCommand

' One test a job, each from the command's start in the GeoMedia stand-in.
Public Class ChartJobTests
    ' Another workspace gets the Catalan message and no form.
    <Fact>
    Public Sub OtherWorkspaceGetsTheMessageAndNoForm()
        ' A workspace named other than "ComarquesCat.gws" makes the command refuse, so the
        ' callback does nothing and the assertions expect no form to have opened.
        Using run As New ChartRun("Altres.gws")
            run.Run(Sub(f)
                    End Sub)
            Assert.False(run.CanEnable)
            Assert.False(run.FormWasOpen)
            ' VB doubles a quote inside a string, so the message must name the expected workspace
            ' with its quotes around it.
            Assert.Contains(run.Messages, Function(m) m.Contains("anomenat ""ComarquesCat.gws"""))
        End Using
    End Sub

    ' The form lists the comarques, the parties and the election years.
    <Fact>
    Public Sub FormLoadListsComarquesPartiesAndYears()
        Using run As New ChartRun()
            ' The year list is expected to hold exactly the seeded years, in ascending order.
            run.SeedYear(2010)
            run.SeedYear(2012)
            ' The lists are assigned inside the callback, which is handed the form, and they are
            ' checked after Run returns.
            Dim comarques, partits, anys As New List(Of String)
            run.Run(Sub(f)
                        comarques = f.cmbComarca.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToList()
                        partits = f.cmbPartit.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToList()
                        anys = f.cmbConvocatoria1.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToList()
                    End Sub)
            Assert.True(run.CanEnable)
            Assert.True(run.FormWasOpen)
            Assert.DoesNotContain("ComarquesCat.gws", run.Messages)
            Assert.Equal(41, comarques.Count)
            Assert.Equal("Alt Camp", comarques(0))
            ' The parties come in alphabetical order. The same names reappear below as suffixes of
            ' the per-party tables, where IC_V gives LINIAICV but SECTORIC_V.
            Assert.Equal({"ALTRES", "CIU", "ERC", "IC_V", "PP", "PSC"}, partits)
            Assert.Equal({"2010", "2012"}, anys)
        End Using
    End Sub

    ' A line chart of every party over two years.
    <Fact>
    Public Sub LineChartIsDrawnForAComarca()
        Using run As New ChartRun()
            run.SeedYear(2010)
            run.SeedYear(2012)
            run.Run(Sub(f)
                        ' cmbPartit is left empty, and the six LINIA tables checked below show
                        ' that every party is drawn.
                        f.cmbComarca.Text = "Bages"
                        f.cmbConvocatoria1.Text = "2010"
                        f.cmbConvocatoria2.Text = "2012"
                        f.btnDibuixarGrafic.PerformClick()
                    End Sub)
            ' Bages is expected under code '07', and its chart frame is a single COLLECTION
            ' geometry.
            Assert.Equal(1, run.Count("SELECT COUNT(*) FROM GRAFICLINIES WHERE COMARCA='07' AND Geometry LIKE 'COLLECTION(%'"))
            ' A total of 6 over the six per-party tables means one row per party for both years
            ' together, not one per year.
            Assert.Equal(6, run.Count("SELECT (SELECT COUNT(*) FROM LINIAPP) + (SELECT COUNT(*) FROM LINIACIU) + (SELECT COUNT(*) FROM LINIAALTRES) + (SELECT COUNT(*) FROM LINIAPSC) + (SELECT COUNT(*) FROM LINIAERC) + (SELECT COUNT(*) FROM LINIAICV)"))
            Assert.Equal(1, run.Count("SELECT COUNT(*) FROM LINIAPP WHERE Geometry LIKE 'POLYLINE(%'"))
            Dim names = run.App.MapView.Entries.Select(Function(e) e.Name).ToList()
            Assert.Contains("Bages", names)
            Assert.Contains("PSC", names)
            Assert.Contains("Rètols Linies", names)
            ' After drawing, the view is expected at a display scale of 500000, and the last zoom
            ' recorded is ZoomArea rather than a fit.
            Assert.Equal(500000, run.App.MapView.DisplayScale)
            Assert.StartsWith("ZoomArea", run.App.MapView.Operations.Last(Function(o) o.StartsWith("Zoom")))
            Assert.Empty(run.Messages.Where(Function(m) m.StartsWith("Error")))
        End Using
    End Sub

    ' A sector chart of one year.
    <Fact>
    Public Sub SectorChartIsDrawnForAComarca()
        Using run As New ChartRun()
            run.SeedYear(2012)
            run.Run(Sub(f)
                        ' A sector chart needs one year only, so cmbConvocatoria2 stays unset.
                        f.RadioButSectors.Checked = True
                        f.cmbComarca.Text = "Osona"
                        f.cmbConvocatoria1.Text = "2012"
                        f.btnDibuixarGrafic.PerformClick()
                    End Sub)
            ' Osona is expected under code '24', and the frame row holds the year as a number,
            ' unlike ANYO in the bar test, which is compared as text.
            Assert.Equal(1, run.Count("SELECT COUNT(*) FROM GRAFICSECTORS WHERE COMARCA='24' AND CONVOCATORIA=2012"))
            ' The party's sector is one COMPOSITEPOLYGON holding at least one ARC.
            Assert.Equal(1, run.Count("SELECT COUNT(*) FROM SECTORIC_V WHERE COMARCA='24' AND Geometry LIKE 'COMPOSITEPOLYGON(%ARC(%'"))
            Assert.Equal(1, run.Count("SELECT COUNT(*) FROM RETOLGRAFICSECTORS WHERE Geometry LIKE 'TEXTPOINT(%Osona%'"))
            Assert.Equal(2, run.Count("SELECT COUNT(*) FROM RETOLPP WHERE GRAFIC='Sectors'"))
            Dim names = run.App.MapView.Entries.Select(Function(e) e.Name).ToList()
            Assert.Contains("Osona", names)
            Assert.Contains("PARTIT: ERC", names)
            Assert.Contains("Rètol Sectors", names)
            Assert.Empty(run.Messages.Where(Function(m) m.StartsWith("Error")))
            ' Each piece of a party's sector boundary starts where the piece before it ends.
            Dim stored As String = CStr(run.App.Document.ConnectionList(0).Db.Scalar("SELECT Geometry FROM SECTORPSC WHERE COMARCA='24'"))
            ' This takes a start and an end point from each piece. For LINE(a, b) they are groups
            ' 1 and 2. For an ARC, whose first point is skipped, they are groups 3 and 4, its
            ' second and third points.
            Dim pieces = Text.RegularExpressions.Regex.Matches(stored, "LINE\(([^,]+), ([^)]+)\)|ARC\(\([^)]+\), \(([^)]+)\), \(([^)]+)\)").Cast(Of Text.RegularExpressions.Match)().Select(Function(m) If(m.Groups(1).Success, {m.Groups(1).Value, m.Groups(2).Value}, {m.Groups(3).Value, m.Groups(4).Value})).ToList()
            Assert.Equal(4, pieces.Count)
            ' (i + 1) Mod 4 wraps from the fourth piece back to the first, so the boundary must
            ' close as well as join up.
            For i As Integer = 0 To 3
                Assert.Equal(pieces(i)(1), pieces((i + 1) Mod 4)(0))
            Next
        End Using
    End Sub

    ' A bar chart of one year with the year before it.
    <Fact>
    Public Sub BarChartIsDrawnForAComarcaWithTheYearBefore()
        Using run As New ChartRun()
            run.SeedYear(2010)
            run.SeedYear(2012)
            run.Run(Sub(f)
                        ' Only cmbConvocatoria1 is set to 2012, and the checks below also expect
                        ' bars for 2010, the seeded year before it.
                        f.RadioButBarres.Checked = True
                        f.cmbComarca.Text = "Maresme"
                        f.cmbConvocatoria1.Text = "2012"
                        f.btnDibuixarGrafic.PerformClick()
                    End Sub)
            Assert.Equal(1, run.Count("SELECT COUNT(*) FROM GRAFICBARRES WHERE COMARCA='21'"))
            Assert.Equal(2, run.Count("SELECT COUNT(*) FROM BARRESPSC WHERE COMARCA='21' AND ANYO IN ('2010', '2012') AND Geometry LIKE 'POLYGON(%'"))
            ' 12 is the six parties times the two years.
            Assert.Equal(12, run.Count("SELECT COUNT(*) FROM RETOLSANYSBARRES WHERE COMARCA='21'"))
            Dim names = run.App.MapView.Entries.Select(Function(e) e.Name).ToList()
            Assert.Contains("Maresme", names)
            Assert.Contains("PSC - 2010", names)
            Assert.Contains("Retols anys", names)
            Assert.Empty(run.Messages.Where(Function(m) m.StartsWith("Error")))
        End Using
    End Sub

    ' A yearly Participacio file is imported into the staging table.
    <Fact>
    Public Sub ParticipacioFileIsImportedIntoStaging()
        Using run As New ChartRun()
            ' The import opens the path in FileToOpen. This file is written for 2010 with 41 as
            ' its last argument, matching the 41 staged rows checked below.
            run.FileToOpen = run.WriteYearFile("Participacio2010.txt", 2010, 41)
            run.Run(Sub(f) f.btnImportarDades.PerformClick())
            Assert.Equal(41, run.Count("SELECT COUNT(*) FROM PARTICIPACIOTMP WHERE ANYO=2010"))
            Assert.Contains(run.Messages, Function(m) m.Contains("ParticipacioTmp se han importat correctament"))
        End Using
    End Sub

    ' The staged year is loaded into PARTICIPACIO and VOTS, and the staging tables are emptied.
    <Fact>
    Public Sub StagedYearIsLoaded()
        Using run As New ChartRun()
            ' One staged row per comarca, 41 in all, each holding 1000 and 600 in its last two
            ' columns.
            run.Execute("INSERT INTO PARTICIPACIOTMP SELECT 2010, COMARCA, 1000, 600 FROM COMARQUES")
            ' The cross join stages 41 comarques times 6 parties, which gives the 246 VOTS rows
            ' checked below.
            run.Execute("INSERT INTO VOTSTMP SELECT 2010, C.COMARCA, P.ID, 100 FROM COMARQUES C, PARTITS P")
            run.Run(Sub(f) f.BtnIncorporaDades.PerformClick())
            Assert.Equal(41, run.Count("SELECT COUNT(*) FROM PARTICIPACIO WHERE ANYO=2010"))
            Assert.Equal(246, run.Count("SELECT COUNT(*) FROM VOTS WHERE ANYO=2010"))
            ' Both staging tables must be empty after a successful load.
            Assert.Equal(0, run.Count("SELECT (SELECT COUNT(*) FROM PARTICIPACIOTMP) + (SELECT COUNT(*) FROM VOTSTMP)"))
        End Using
    End Sub

    ' Closing with Yes removes the charts.
    <Fact>
    Public Sub CloseWithYesRemovesTheCharts()
        Using run As New ChartRun()
            run.SeedYear(2012)
            ' Only the question that starts "Si desitja" is answered Yes, and every other dialog
            ' gets No.
            run.Answer = Function(m) If(m.StartsWith("Si desitja"), DialogResult.Yes, DialogResult.No)
            run.Run(Sub(f)
                        f.RadioButSectors.Checked = True
                        f.cmbComarca.Text = "Garraf"
                        f.cmbConvocatoria1.Text = "2012"
                        f.btnDibuixarGrafic.PerformClick()
                    End Sub)
            Assert.Contains(run.Messages, Function(m) m.StartsWith("Si desitja"))
            ' Only the two base entries are left in the map view, compared sorted by name.
            Assert.Equal({"Comarques", "NomComarques"}, run.App.MapView.Entries.Select(Function(e) e.Name).OrderBy(Function(n) n))
            ' The sector frame, the PP sector and caption rows and the sector chart captions must
            ' all be emptied.
            Assert.Equal(0, run.Count("SELECT (SELECT COUNT(*) FROM GRAFICSECTORS) + (SELECT COUNT(*) FROM SECTORPP) + (SELECT COUNT(*) FROM RETOLPP) + (SELECT COUNT(*) FROM RETOLGRAFICSECTORS)"))
            ' The view ends on Fit, not on the ZoomArea that drawing leaves.
            Assert.Equal("Fit", run.App.MapView.Operations.Last())
        End Using
    End Sub
End Class
