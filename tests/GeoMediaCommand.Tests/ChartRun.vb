Imports System.Reflection
Imports System.Windows.Forms
Imports GeoMediaCommand
Imports GeoMediaStandIn

' The chart form's windows run on one thread at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs the chart command as the GeoMedia stand-in does (Initialize, CanEnable, Activate) on a fresh
' copy of the workspace and its warehouse, and drives the modal form from window timers: a script
' runs on the open form; every message box that appears meanwhile is recorded and answered by
' Answer, and a file dialog is given FileToOpen.
Friend Class ChartRun
    Implements IDisposable
    ''' <summary>
    ''' Temporary folder that holds this run's copies of the workspace and its .sql file; Dispose
    ''' deletes it with everything in it.
    ''' </summary>
    Public ReadOnly Folder As String
    Public ReadOnly App As GeoMediaApplication
    Public ReadOnly Command As CHARTSDATA
    ''' <summary>
    ''' Texts of the message boxes seen while Run was active, in the order the answer timer found
    ''' them.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' Chooses each message box's result from its text; unless a test replaces it, every box is
    ''' answered No.
    ''' </summary>
    Public Answer As Func(Of String, DialogResult) = Function(m) DialogResult.No
    ''' <summary>
    ''' Left as Nothing, file dialogs are not touched; otherwise this name is typed into any visible
    ''' file dialog and Open is pressed.
    ''' </summary>
    Public FileToOpen As String
    ''' <summary>
    ''' Set by Run's starter timer: True only when a visible frmCHARTSDATA existed on its single
    ''' tick.
    ''' </summary>
    Public FormWasOpen As Boolean
    ''' <summary>
    ''' The result of Command.CanEnable in the last Run, taken just before Activate.
    ''' </summary>
    Public CanEnable As Boolean

    Public Sub New(Optional ByVal workspaceName As String = "ComarquesCat.gws")
        ' A new GUID for each instance gives every run its own folder, so runs never share
        ' workspace files; format "N" gives 32 hex digits with no dashes.
        Folder = IO.Path.Combine(IO.Path.GetTempPath(), "gm-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Dim shipped As String = IO.Path.GetDirectoryName(GetType(ChartRun).Assembly.Location)
        ' The workspace is always copied from the shipped ComarquesCat.gws but saved under
        ' workspaceName, which is the name the application then opens; the .sql file keeps its own
        ' name.
        IO.File.Copy(IO.Path.Combine(shipped, "ComarquesCat.gws"), IO.Path.Combine(Folder, workspaceName))
        IO.File.Copy(IO.Path.Combine(shipped, "ComarquesCat.sql"), IO.Path.Combine(Folder, "ComarquesCat.sql"))
        App = GeoMediaApplication.Open(IO.Path.Combine(Folder, workspaceName))
        Command = New CHARTSDATA()
        ' Initialize runs once, here; Run supplies the remaining CanEnable and Activate steps.
        Command.Initialize(App, Nothing)
    End Sub

    Public Sub Run(ByVal script As Action(Of frmCHARTSDATA))
        Dim failure As Exception = Nothing
        ' Polls every 50 ms; Windows Forms timers tick on the UI thread, so they keep firing
        ' inside the message loop of the modal form and of any message box it opens.
        Dim answerer As New Timer With {.Interval = 50}
        AddHandler answerer.Tick, Sub()
                                      ' OpenForms is copied first because answering a box closes
                                      ' it, which would change the collection while it is being
                                      ' enumerated.
                                      For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                                          If Not f.Visible Then Continue For
                                          If f.GetType().Name = "MessageBoxForm" Then
                                              ' The box's text is read from its non-public
                                              ' msgbox_text field by reflection, so that Answer
                                              ' can decide from it.
                                              Dim text As String = CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                              Messages.Add(text)
                                              ' Setting DialogResult on a modal form closes it and
                                              ' hands that result back to the code that showed the
                                              ' box.
                                              f.DialogResult = Answer(text)
                                          ElseIf f.GetType().Name = "DialogForm" AndAlso FileToOpen IsNot Nothing Then
                                              AnswerFileDialog(f)
                                          End If
                                      Next
                                  End Sub
        ' Fires 100 ms after start, once Activate is expected to have shown the form, and stops
        ' itself on its first tick so the script runs only once.
        Dim starter As New Timer With {.Interval = 100}
        AddHandler starter.Tick, Sub()
                                     starter.Stop()
                                     Dim form As frmCHARTSDATA = Application.OpenForms.OfType(Of frmCHARTSDATA)().FirstOrDefault()
                                     ' With no form open the script is skipped and FormWasOpen
                                     ' stays False, which a test can assert.
                                     FormWasOpen = form IsNot Nothing AndAlso form.Visible
                                     Try
                                         If form IsNot Nothing Then script(form)
                                     Catch ex As Exception
                                         ' The exception is kept rather than thrown, because
                                         ' throwing inside a timer tick would escape through the
                                         ' form's message loop instead of reaching the test.
                                         failure = ex
                                     End Try
                                     ' Closing the form ends Activate's modal loop when the script
                                     ' left it open; without this, Activate would not return.
                                     If form IsNot Nothing AndAlso form.Visible Then form.Close()
                                 End Sub
        answerer.Start()
        ' Both timers start before Activate because Activate blocks for as long as the modal form
        ' is open.
        starter.Start()
        ' CanEnable's result is only recorded; Activate runs whatever it returns.
        CanEnable = Command.CanEnable()
        Command.Activate()
        ' Stopping the timers keeps them from answering boxes that appear after this run.
        answerer.Stop()
        starter.Stop()
        ' The script's exception becomes the inner exception, so the test failure still shows the
        ' original error and its stack.
        If failure IsNot Nothing Then Throw New Exception("Form script failed", failure)
    End Sub

    ' Mono's open-file dialog: the name goes in its file name box, then its Open button.
    Private Sub AnswerFileDialog(ByVal f As Form)
        Dim all As New List(Of Control)
        ' The lambda must be declared before it is assigned so that it can call itself; it gathers
        ' every control depth-first, since the name box and the Open button sit inside nested
        ' containers.
        Dim walk As Action(Of Control) = Nothing
        walk = Sub(c)
                   all.Add(c)
                   For Each child As Control In c.Controls
                       walk(child)
                   Next
               End Sub
        walk(f)
        ' The exact type name ComboBox rules out derived combo boxes, and DropDown style rules out
        ' list-only ones; First throws if nothing matches.
        Dim nameBox As ComboBox = all.OfType(Of ComboBox)().First(Function(c) c.GetType().Name = "ComboBox" AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
        nameBox.Text = FileToOpen
        ' The ampersand is stripped because a mnemonic turns the text into &Open.
        all.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
    End Sub

    Public Function Count(ByVal sql As String) As Long
        ' Reads one value from the first connection; Convert.ToInt64 accepts whichever integer
        ' type the query returns.
        Return Convert.ToInt64(App.Document.ConnectionList(0).Db.Scalar(sql))
    End Function

    Public Sub Execute(ByVal sql As String, ByVal ParamArray values As Object())
        App.Document.ConnectionList(0).Db.Execute(sql, values)
    End Sub

    ' Results of one election year, straight into PARTICIPACIO and VOTS.
    Public Sub SeedYear(ByVal year As Integer)
        ' 41 codes padded to two digits (7 gives "07"), each with one PARTICIPACIO row and six
        ' VOTS rows, so one year adds 287 rows.
        For c As Integer = 1 To 41
            Dim code As String = c.ToString("00")
            ' For 2019 and code 03 this gives 103000 and 61500 + 9 × 100 = 62400, so the last
            ' digit of the year shifts the second figure.
            Execute("INSERT INTO PARTICIPACIO VALUES (?, ?, ?, ?)", year, code, 100000 + c * 1000, 60000 + c * 500 + (year Mod 10) * 100)
            For p As Integer = 1 To 6
                ' For 2019, code 03 and party 2: 8000 + 2000 + 30 + 450 = 10480.
                Execute("INSERT INTO VOTS VALUES (?, ?, ?, ?)", year, code, p, 8000 + p * 1000 + c * 10 + (year Mod 10) * 50)
            Next
        Next
    End Sub

    ' A yearly file as the import reads it: ';'-separated, in the staging table's column order.
    Public Function WriteYearFile(ByVal name As String, ByVal year As Integer, ByVal rows As Integer) As String
        Dim lines As New List(Of String)
        ' The kind of file is chosen by name prefix: a name starting with Participacio gets one
        ' line per code, and any other name becomes a votes file.
        If name.StartsWith("Participacio") Then
            For c As Integer = 1 To rows
                lines.Add(String.Format("{0};{1:00};{2};{3}", year, c, 100000 + c * 1000, 60000 + c * 500))
            Next
        Else
            For i As Integer = 0 To rows - 1
                ' Six lines in a row share a code while the party runs 1 to 6: i = 7 gives
                ' 2019;02;2;9007.
                lines.Add(String.Format("{0};{1:00};{2};{3}", year, i \ 6 + 1, i Mod 6 + 1, 9000 + i))
            Next
        End If
        Dim path As String = IO.Path.Combine(Folder, name)
        IO.File.WriteAllLines(path, lines)
        Return path
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Close()
        Try
            ' An IOException is swallowed, so a file that is still held open leaves the folder
            ' behind instead of failing the test's cleanup.
            IO.Directory.Delete(Folder, True)
        Catch ex As IO.IOException
        End Try
    End Sub
End Class
