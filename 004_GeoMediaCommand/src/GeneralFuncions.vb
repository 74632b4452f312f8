' Helper functions for a GeoMedia command: an Access-style single-value lookup and row count,
' polar offsets that place points on arcs around an origin, and table and legend maintenance for a
' macro. Every database routine goes through the first connection of the document held by
' gobjGeoApp. Each one builds its SQL by joining the caller's table, field and criteria text into
' the statement. Each function traps errors with On Error GoTo, shows a message box, and leaves
' through a shared exit label that releases its objects. The Boolean routines return False when an
' error was trapped.
#Region " Imports "

Imports VB = Microsoft.VisualBasic
Imports GeoMedia = Pelrenor.GeoMedia

#End Region

''' <summary>
''' The members are instance functions, not Shared, so callers need an instance of this class to use
''' them.
''' </summary>
Public NotInheritable Class GeneralFuncions

#Region " Dlookup & Dcount "

    'Similar en comportament a la Dlookup de MS Access
    Function DLookup(ByVal pFieldName As String, ByVal pRecSource As String, ByVal pCriteria As String) As Object
        On Error GoTo ErrorHandler

        Dim lobjConn As GeoMedia.PClient.Connection
        Dim lobjDBase As GDO.GDatabase
        Dim lobjRs As GDO.GRecordset
        Dim lstrSQL As String

        ' pRecSource is aliased as D, so pFieldName is read as D.field. pCriteria is inserted
        ' verbatim after WHERE, so it must be a valid, non-empty condition.
        lobjConn = gobjGeoApp.Document.Connections(1)
        lobjDBase = lobjConn.Database

        lstrSQL = "SELECT D." & pFieldName & " FROM " & pRecSource & " AS D WHERE " & pCriteria & ";"

        lobjRs = lobjDBase.OpenRecordset(lstrSQL)

        ' Only the first column of the first row is returned. When no row matches, the result is
        ' the number 0, so a missing row looks the same as a stored 0. If an error is trapped
        ' before either assignment, the result stays Nothing.
        If lobjRs.EOF = False And lobjRs.BOF = False Then
            lobjRs.MoveFirst()
            DLookup = lobjRs.GFields(0).Value

        Else
            DLookup = 0
        End If

ExitHere:
        lobjConn = Nothing
        lobjDBase = Nothing
        lobjRs = Nothing
        lstrSQL = Nothing

        Exit Function
ErrorHandler:
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en DLookup", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Resume ExitHere

    End Function

    ''' <summary>
    ''' Unlike DLookup, an empty pCriteria is accepted here, and the query then selects every row of
    ''' pRecSource.
    ''' </summary>
    Function DCount(ByVal pFieldName As String, ByVal pRecSource As String, ByVal pCriteria As String) As Object
        On Error GoTo ErrorHandler

        Dim lobjConn As GeoMedia.PClient.Connection
        Dim lobjDBase As GDO.GDatabase
        Dim lobjRs As GDO.GRecordset
        Dim lstrSQL As String

        lobjConn = gobjGeoApp.Document.Connections(1)
        lobjDBase = lobjConn.Database

        If pCriteria = "" Then
            lstrSQL = "SELECT D." & pFieldName & " FROM " & pRecSource & " AS D;"
        Else
            lstrSQL = "SELECT D." & pFieldName & " FROM " & pRecSource & " AS D WHERE " & pCriteria & ";"
        End If

        lobjRs = lobjDBase.OpenRecordset(lstrSQL)

        If Not lobjRs.EOF And Not lobjRs.BOF Then
            ' The cursor moves to the last row before RecordCount is read, so the count covers the
            ' whole result. With no rows the function returns 0.
            lobjRs.MoveLast()
            DCount = lobjRs.RecordCount

        Else
            DCount = 0
        End If
ExitHere:
        lobjConn = Nothing
        lobjDBase = Nothing
        lobjRs = Nothing
        lstrSQL = Nothing

        Exit Function
ErrorHandler:
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en DLookup", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Resume ExitHere
    End Function
#End Region

#Region " FuncioGraficadorCart "

    ''' <summary>
    ''' pAngle is a fraction of pi, so 0.5 is a right angle. pTipus chooses the radius: 1 is 28000,
    ''' 2 is 7000 and 3 is 21000. Any other value leaves the offset at 0, so pOrigin.x is returned
    ''' unchanged.
    ''' </summary>
    Function getCoordenadaX(ByVal pOrigin As PBasic.point, ByVal pAngle As Double, ByVal pTipus As Byte) As Double
        Dim lDistancia As Double
        Dim lresultat As Double

        On Error GoTo ErrorHandler


        Select Case pTipus
            Case 1
                lDistancia = Math.Cos(Math.PI * pAngle) * 28000
            Case 2
                lDistancia = Math.Cos(Math.PI * pAngle) * 7000
            Case 3
                lDistancia = Math.Cos(Math.PI * pAngle) * 21000
        End Select

        ' An angle of exactly 0.5 returns pOrigin.x directly, which avoids the tiny nonzero cosine
        ' of pi/2. On both other sides the offset is subtracted, so angle 0 lands at x minus the
        ' radius and angle 1 at x plus the radius. Example: pAngle 0.25 with pTipus 2 gives
        ' pOrigin.x minus 7000·cos(pi/4), about pOrigin.x − 4949.7.
        Select Case pAngle
            Case 0.5
                lresultat = pOrigin.x
            Case Is < 0.5
                lresultat = pOrigin.x - lDistancia
            Case Is > 0.5
                lresultat = pOrigin.x - lDistancia
        End Select
ExitHere:
        getCoordenadaX = lresultat
        lresultat = 0
        Exit Function

ErrorHandler:
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en DLookup", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Resume ExitHere
    End Function

    ''' <summary>
    ''' Used with getCoordenadaX and the same pAngle and pTipus, this gives a point on an arc above
    ''' pOrigin for angles between 0 and 1. For example, pAngle 0.5 with pTipus 1 gives pOrigin.y +
    ''' 28000. An unknown pTipus returns pOrigin.y.
    ''' </summary>
    Function getCoordenadaY(ByVal pOrigin As PBasic.point, ByVal pAngle As Double, ByVal pTipus As Byte) As Double
        Dim lresultat As Double
        Dim lAltura As Double

        On Error GoTo ErrorHandler

        Select Case pTipus
            Case 1
                lAltura = Math.Sin(Math.PI * pAngle) * 28000
            Case 2
                lAltura = Math.Sin(Math.PI * pAngle) * 7000
            Case 3
                lAltura = Math.Sin(Math.PI * pAngle) * 21000
        End Select

        lresultat = lAltura + pOrigin.y

ExitHere:
        getCoordenadaY = lresultat
        lAltura = 0
        lresultat = 0
        Exit Function

ErrorHandler:
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en DLookup", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Resume ExitHere

    End Function
#End Region

#Region " Per a la Taula del Macro "
    ''' <summary>
    ''' Removes every legend entry of the active map view except those named NomComarques and
    ''' Comarques, then fits both the view and the legend.
    ''' </summary>
    Function Clean_Legend_Entries() As Boolean
        Dim i As Integer
        Dim lReturn As Boolean = True
        Dim lWindow As GeoMedia.MapviewLib.GMMapView
        Dim lEntry As PView.LegendEntry

        On Error GoTo ErrorHandler

        lWindow = gobjGeoApp.ActiveWindow.Mapview
        lEntry = VB.CreateObject("Geomedia.LegendEntry")


        ' The loop runs from the last index down to 1, so removing an entry does not shift the
        ' positions of entries still to be visited.
        For i = lWindow.Legend.LegendEntries.Count To 1 Step -1
            lEntry = lWindow.Legend.LegendEntries.Item(i)

            Select Case lEntry.Name
                Case "NomComarques"
                    Continue For
                Case "Comarques"
                    Continue For
                Case Else
                    lWindow.Legend.LegendEntries.Remove(i)
            End Select
        Next

        lWindow.Fit()
        lWindow.Legend.Fit()
ExitHere:
        lEntry = Nothing
        lWindow = Nothing
        Clean_Legend_Entries = lReturn
        Exit Function

ErrorHandler:
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Clean Legend", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        lReturn = False
        Resume ExitHere

    End Function

    ''' <summary>
    ''' Deletes every row of pTaula when pAnyo is zero or negative. When pAnyo is positive, it
    ''' deletes only the rows whose ANYO column equals pAnyo.
    ''' </summary>
    Function Clean_Data_Table(ByVal pTaula As String, Optional ByVal pAnyo As Integer = 0) As Boolean
        Dim i As Integer
        Dim lConn As GeoMedia.PClient.Connection
        Dim lDBase As GDO.GDatabase
        Dim lRs As GDO.GRecordset
        Dim lSQL As String
        Dim lReturn As Boolean = True

        On Error GoTo ErrorHandler

        lConn = gobjGeoApp.Document.Connections(1)
        lDBase = lConn.Database


        If pAnyo > 0 Then
            lSQL = "SELECT * FROM " & pTaula & " P WHERE P.ANYO=" & pAnyo & ";"
        Else
            lSQL = "SELECT * FROM " & pTaula & ";"
        End If

        lRs = lDBase.OpenRecordset(lSQL)

        If Not lRs.BOF And Not lRs.EOF Then
            ' The cursor starts on the last row, so after each Delete, MovePrevious steps back to
            ' the next row still to remove. The loop bound is evaluated once, so the loop runs
            ' exactly RecordCount times.
            lRs.MoveLast()

            For i = lRs.RecordCount To 1 Step -1
                lRs.Delete()
                lRs.MovePrevious()
            Next
        Else
            'Si BOF i EOF es que no hi ha dades i no cal res més
        End If

ExitHere:
        lRs = Nothing
        lDBase = Nothing
        lConn = Nothing

        Clean_Data_Table = lReturn
        Exit Function

ErrorHandler:
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " en Clean Tables", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        lReturn = False

        Resume ExitHere
    End Function

    ''' <summary>
    ''' Adds one row to pNameTable for each line of the semicolon-separated file pNameFile. The nth
    ''' value on a line goes into the nth field of the table, so the file's columns must follow the
    ''' table's field order.
    ''' </summary>
    Function Read_Data_File(ByVal pNameFile As String, ByVal pNameTable As String) As Boolean
        Dim lLineFields() As String
        Dim lIndicatorField As Integer
        Dim lIndicatorFieldValue As String
        Dim lSQL As String
        Dim lConn As GeoMedia.PClient.Connection
        Dim lDBase As GDO.GDatabase
        Dim lRs As GDO.GRecordset
        Dim lReturn As Boolean = True


        On Error GoTo ErrorHandler

        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(pNameFile)
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.SetDelimiters(";")
            lConn = gobjGeoApp.Document.Connections(1)
            lDBase = lConn.Database
            lSQL = "SELECT * FROM " & pNameTable & ";"
            lRs = lDBase.OpenRecordset(lSQL)

            With lRs
                While Not MyReader.EndOfData
                    lLineFields = MyReader.ReadFields()
                    lIndicatorField = 0

                    .AddNew()
                    For Each lIndicatorFieldValue In lLineFields
                        ' Each value is assigned as the string read from the file. A line with
                        ' more values than the table has fields fails at this assignment.
                        .GFields(lIndicatorField).Value = lIndicatorFieldValue
                        lIndicatorField += 1
                    Next
                    .Update()
                End While
            End With
        End Using
ExitHere:
        lLineFields = Nothing
        lRs = Nothing
        lDBase = Nothing
        lConn = Nothing

        Read_Data_File = lReturn
        Exit Function

ErrorHandler:
        lReturn = False
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " Llegint arxiu de dades", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Resume ExitHere

    End Function

    ''' <summary>
    ''' Copies every row of pTaulaFrom into pTaulaTo, matching fields by position. pTaulaTo is
    ''' opened by name rather than through a SELECT, and it needs at least as many fields as
    ''' pTaulaFrom, in the same order.
    ''' </summary>
    Function Load_Data_Tmp(ByVal pTaulaFrom As String, ByVal pTaulaTo As String) As Boolean
        Dim i, j As Integer
        Dim lLineFields() As String
        Dim lSQL As String
        Dim lConn As GeoMedia.PClient.Connection
        Dim lDBase As GDO.GDatabase
        Dim lRsFrom, lRsTo As GDO.GRecordset
        Dim lReturn As Boolean = True

        On Error GoTo ErrorHandler

        lConn = gobjGeoApp.Document.Connections(1)
        lDBase = lConn.Database

        lSQL = "SELECT * FROM " & pTaulaFrom & ";"

        lRsFrom = lDBase.OpenRecordset(lSQL)
        lRsTo = lDBase.OpenRecordset(pTaulaTo)

        If Not lRsFrom.EOF And Not lRsFrom.BOF Then
            ' MoveLast and then MoveFirst make RecordCount cover all source rows before the loop
            ' uses it as its bound, and leave the cursor back on the first row for copying.
            lRsFrom.MoveLast()
            lRsFrom.MoveFirst()
            For i = 1 To lRsFrom.RecordCount
                lRsTo.AddNew()

                For j = 0 To lRsFrom.GFields.Count - 1
                    lRsTo.GFields(j).Value = lRsFrom.GFields(j).Value
                Next
                lRsTo.Update()

                lRsFrom.MoveNext()
            Next

        End If

ExitHere:
        lLineFields = Nothing
        lRsFrom = Nothing
        lRsTo = Nothing
        lDBase = Nothing
        lConn = Nothing

        Load_Data_Tmp = lReturn
        Exit Function
ErrorHandler:
        lReturn = False
        MsgBox("Error (" & Err.Number & "): " & Err.Description & " Llegint arxiu de dades", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Resume ExitHere
    End Function
#End Region
End Class
