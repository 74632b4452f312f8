Imports ObdaRel

Public Class FormMgrTests
    <Fact>
    Public Sub FormPositionTakesTheFourPositionsAndRefusesOthers()
        Dim mgr As New FormMgrClass
        For pos As Short = 0 To 3
            mgr.FormPosition = pos
            Assert.Equal(pos, mgr.FormPosition)
        Next
        ' The out-of-range 4 leaves the last valid value, 3, in place and is reported through
        ' Err.Number 22503 instead of an exception.
        mgr.FormPosition = 4
        Assert.Equal(CShort(3), mgr.FormPosition)
        Assert.Equal(22503, Err.Number)
    End Sub
End Class
