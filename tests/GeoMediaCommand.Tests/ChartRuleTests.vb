Imports System.Windows.Forms
Imports GeoMediaCommand

' The form's checks and the error paths that the jobs rest on.
Public Class ChartRuleTests
    ''' <summary>
    ''' With a year but no comarca, the draw is refused with that exact message and nothing is
    ''' written to GRAFICLINIES.
    ''' </summary>
    <Fact>
    Public Sub NoComarcaChosenIsRefused()
        Using run As New ChartRun()
            run.SeedYear(2010)
            run.Run(Sub(f)
                        f.cmbConvocatoria1.Text = "2010"
                        f.btnDibuixarGrafic.PerformClick()
                    End Sub)
            Assert.Contains(run.Messages, Function(m) m = "S'ha de seleccionar una comarca")
            Assert.Equal(0, run.Count("SELECT COUNT(*) FROM GRAFICLINIES"))
        End Using
    End Sub

    <Fact>
    Public Sub SecondYearNotAfterTheFirstIsRefused()
        Using run As New ChartRun()
            run.SeedYear(2010)
            run.SeedYear(2012)
            run.Run(Sub(f)
                        f.cmbComarca.Text = "Bages"
                        ' Here the second year comes before the first, which must stop the draw
                        ' before any chart row is written.
                        f.cmbConvocatoria1.Text = "2012"
                        f.cmbConvocatoria2.Text = "2010"
                        f.btnDibuixarGrafic.PerformClick()
                    End Sub)
            Assert.Contains(run.Messages, Function(m) m.StartsWith("La segona convocatòria ha de ser posterior"))
            Assert.Equal(0, run.Count("SELECT COUNT(*) FROM GRAFICLINIES"))
        End Using
    End Sub

    <Fact>
    Public Sub WrongRowCountIsNotLoaded()
        Using run As New ChartRun()
            ' COMARCA <> '41' stages 40 comarques instead of 41, while the votes still get all 246
            ' rows.
            run.Execute("INSERT INTO PARTICIPACIOTMP SELECT 2010, COMARCA, 1000, 600 FROM COMARQUES WHERE COMARCA <> '41'")
            run.Execute("INSERT INTO VOTSTMP SELECT 2010, C.COMARCA, P.ID, 100 FROM COMARQUES C, PARTITS P")
            run.Run(Sub(f) f.BtnIncorporaDades.PerformClick())
            ' The refusal names the expected 41. PARTICIPACIO stays empty and the 40 staged rows
            ' are left in place.
            Assert.Contains(run.Messages, Function(m) m.Contains("Debe ser 41"))
            Assert.Equal(0, run.Count("SELECT COUNT(*) FROM PARTICIPACIO"))
            Assert.Equal(40, run.Count("SELECT COUNT(*) FROM PARTICIPACIOTMP"))
        End Using
    End Sub

    <Fact>
    Public Sub YearAlreadyThereIsReplacedOnYes()
        Using run As New ChartRun()
            ' Seeding 2010 first puts that year in both tables, so the load must ask before
            ' replacing it.
            run.SeedYear(2010)
            run.Execute("INSERT INTO PARTICIPACIOTMP SELECT 2010, COMARCA, 1000, 600 FROM COMARQUES")
            run.Execute("INSERT INTO VOTSTMP SELECT 2010, C.COMARCA, P.ID, 100 FROM COMARQUES C, PARTITS P")
            ' Yes goes only to the question about the year already present, and any other dialog
            ' gets No.
            run.Answer = Function(m) If(m.StartsWith("De l'exercidi 2010"), DialogResult.Yes, DialogResult.No)
            run.Run(Sub(f) f.BtnIncorporaDades.PerformClick())
            Assert.Contains(run.Messages, Function(m) m.StartsWith("De l'exercidi 2010 ja existeixen dades a ambdues taules"))
            ' 600 voters in every one of the 41 rows shows that the staged values replaced the
            ' seeded ones, and the total of 41 below shows that no row was kept twice.
            Assert.Equal(41, run.Count("SELECT COUNT(*) FROM PARTICIPACIO WHERE ANYO=2010 AND VOTANTS=600"))
            Assert.Equal(246, run.Count("SELECT COUNT(*) FROM VOTS WHERE ANYO=2010 AND VOTS=100"))
            Assert.Equal(41, run.Count("SELECT COUNT(*) FROM PARTICIPACIO"))
        End Using
    End Sub

    ' A failed sector step reports its message once (it used to reach the handler by GoTo and
    ' raise "Resume without error", so the message came twice).
    <Fact>
    Public Sub FailedSectorStepShowsItsMessageOnce()
        Using run As New ChartRun()
            run.SeedYear(2012)
            run.Run(Sub(f)
                        ' The table is renamed inside the callback, after the form is handed over,
                        ' so only the drawing step finds GRAFICSECTORS missing.
                        run.Execute("ALTER TABLE GRAFICSECTORS RENAME TO GRAFICSECTORS_OLD")
                        f.RadioButSectors.Checked = True
                        f.cmbComarca.Text = "Osona"
                        f.cmbConvocatoria1.Text = "2012"
                        f.btnDibuixarGrafic.PerformClick()
                    End Sub)
            ' Assert.Single fails when the message is missing and also when it appears a second
            ' time.
            Assert.Single(run.Messages, Function(m) m = "Error Procedent de Procediment de construcció Quadre de gràfic de Sectors")
        End Using
    End Sub

    ' An error in a single-party line chart shows the error's text, not an empty message.
    <Fact>
    Public Sub LineChartErrorShowsTheErrorText()
        Using run As New ChartRun()
            run.SeedYear(2010)
            run.SeedYear(2012)
            run.Run(Sub(f)
                        ' Without PARTICIPACIO, the single-party line chart for PSC fails partway
                        ' through.
                        run.Execute("ALTER TABLE PARTICIPACIO RENAME TO PARTICIPACIO_OLD")
                        f.cmbComarca.Text = "Bages"
                        f.cmbPartit.Text = "PSC"
                        f.cmbConvocatoria1.Text = "2010"
                        f.cmbConvocatoria2.Text = "2012"
                        f.btnDibuixarGrafic.PerformClick()
                    End Sub)
            ' No message may be Nothing or empty, and the error must reach the user as text shaped
            ' "Error (...) en Dibuixar gràfic".
            Assert.DoesNotContain(run.Messages, Function(m) String.IsNullOrEmpty(m))
            Assert.Contains(run.Messages, Function(m) m.StartsWith("Error (") AndAlso m.EndsWith(" en Dibuixar gràfic"))
        End Using
    End Sub

    ' A line chart over five years, a count that has no year captions, is drawn without an error.
    <Fact>
    Public Sub LineChartOverFiveYearsIsDrawnWithoutAnError()
        Using run As New ChartRun()
            ' Step 2 from 2004 to 2012 seeds five years: 2004, 2006, 2008, 2010 and 2012.
            For year As Integer = 2004 To 2012 Step 2
                run.SeedYear(year)
            Next
            run.Run(Sub(f)
                        f.cmbComarca.Text = "Bages"
                        f.cmbConvocatoria1.Text = "2004"
                        f.cmbConvocatoria2.Text = "2012"
                        f.btnDibuixarGrafic.PerformClick()
                    End Sub)
            Assert.Empty(run.Messages.Where(Function(m) m.StartsWith("Error")))
            ' The line captions entry must still appear over five years.
            Assert.Contains("Rètols Linies", run.App.MapView.Entries.Select(Function(e) e.Name))
        End Using
    End Sub
End Class
