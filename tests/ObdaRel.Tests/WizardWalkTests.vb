Imports System.IO
Imports System.Windows.Forms
Imports ObdaRel

Public Class WizardWalkTests
    Private Shared Function Page(ByVal w As frmCmdWizard) As String
        ' Searches the form's controls and their direct children, two levels only. It returns the
        ' name of the first visible control whose name starts with "fra", leaving out
        ' fraProjectType, or Nothing if none is visible.
        Return w.Controls.OfType(Of Control)().Concat(w.Controls.OfType(Of Control)().SelectMany(Function(c) c.Controls.OfType(Of Control)())).Where(Function(c) c.Name.StartsWith("fra") AndAlso c.Name <> "fraProjectType" AndAlso c.Visible).Select(Function(c) c.Name).FirstOrDefault()
    End Function

    ' Next on each page (with what the page asks for) up to the recap, then Back to the start.
    Private Shared Function Walk(ByVal w As frmCmdWizard, ByVal root As String, ByVal vb As Boolean) As List(Of String)
        ' Holds the forward pages in order, then each page that Back reaches.
        Dim pages As New List(Of String)
        ' The project type is chosen first because it decides whether the project name page is in
        ' the Back path.
        If vb Then w.optVBProject.PerformClick() Else w.optVCProject.PerformClick()
        w.optCreateProject.PerformClick()
        ' Each page is recorded before its Next is pressed, so the page where the walk stops is
        ' recorded too.
        Do
            Dim current As String = Page(w)
            pages.Add(current)
            Select Case current
                Case "fraIntro" : w.cmdIntroNext.PerformClick()
                Case "fraProjName"
                    w.dirProjLoc.Path = root
                    w.txtProjName.Text = "WalkProj"
                    w.cmdProjNext.PerformClick()
                Case "fraCmdName"
                    w.txtCmdName.Text = "WalkCmd"
                    w.txtCmdDescription.Text = "Walks"
                    w.txtCmdToolTip.Text = "Walk"
                    w.cmdCmdNameNext.PerformClick()
                Case "fraAddBMP"
                    w.optCustomBMP.PerformClick()
                    w.cmdAddBMPNext.PerformClick()
                Case "fraCustomBMP"
                    ' The paths point inside root, and unlike the slip test no Leave check is
                    ' raised before Next.
                    For Each box As TextBox In {w.txtLCCustomBMPName, w.txtLMCustomBMPName, w.txtSCCustomBMPName, w.txtSMCustomBMPName}
                        box.Text = Path.Combine(root, box.Name & ".bmp")
                        File.WriteAllBytes(box.Text, {66, 77})
                    Next
                    w.cmdCustomBMPNext.PerformClick()
                Case "fraCommandClassification"
                    w.optComClassModeless.PerformClick()
                    w.cmdComClassNext.PerformClick()
                Case "fraFormName"
                    w.txtFormName.Text = "frmWalk"
                    w.cmdFrmNameNext.PerformClick()
                Case "fraModeless" : w.cmdModelessNext.PerformClick()
                Case "fraListeners" : w.cmdListenerNext.PerformClick()
                Case "fraCommandType" : w.cmdCommandTypeNext.PerformClick()
                Case "fraEnablingConditions" : w.cmdEnablingConditionsNext.PerformClick()
                ' fraFinish lands here, as does Nothing when no page is visible, and either one
                ' ends the forward walk.
                Case Else : Exit Do
            End Select
            ' A Next that leaves the same page visible stops the walk, so a page that refuses its
            ' input cannot loop forever.
            If Page(w) = current Then Exit Do
        Loop
        ' Nothing is recorded on entry because the forward loop already recorded fraFinish, so
        ' each entry added here is the page Back led to.
        Do
            Dim current As String = Page(w)
            Select Case current
                Case "fraFinish" : w.cmdFinishBack.PerformClick()
                Case "fraEnablingConditions" : w.cmdEnablingConditionsBack.PerformClick()
                Case "fraCommandType" : w.cmdCommandTypeBack.PerformClick()
                Case "fraListeners" : w.cmdListenerBack.PerformClick()
                Case "fraModeless" : w.cmdModelessBack.PerformClick()
                Case "fraFormName" : w.cmdFrmNameBack.PerformClick()
                Case "fraCommandClassification" : w.cmdComClassBack.PerformClick()
                Case "fraCustomBMP" : w.cmdCustomBMPBack.PerformClick()
                Case "fraAddBMP" : w.cmdAddBMPBack.PerformClick()
                Case "fraCmdName" : w.cmdCmdNameBack.PerformClick()
                Case "fraProjName" : w.cmdProjBack.PerformClick()
                ' fraIntro has no Back button and ends the walk.
                Case Else : Exit Do
            End Select
            ' Stops if Back does not move, in the same way the forward loop does.
            If Page(w) = current Then Exit Do
            pages.Add(Page(w))
        Loop
        Return pages
    End Function

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub NextAndBackWalkEveryPageOfTheCreatePath(ByVal vb As Boolean)
        Dim root As String = Path.Combine(Path.GetTempPath(), "walk" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(root)
        Dim pages As List(Of String) = Nothing
        Dim run As New WizardRun()
        ' The list is filled inside the script and stays Nothing if the wizard never ran it.
        run.Run(Sub(w) pages = Walk(w, root, vb))
        Assert.Empty(run.Messages)
        Dim forward As String() = {"fraIntro", "fraProjName", "fraCmdName", "fraAddBMP", "fraCustomBMP", "fraCommandClassification", "fraFormName", "fraModeless", "fraListeners", "fraCommandType", "fraEnablingConditions", "fraFinish"}
        ' The first twelve entries must be the forward pages in order.
        Assert.Equal(forward, pages.Take(forward.Length))
        ' Back from the command name page of a C# project goes straight to the intro page.
        Assert.Equal(forward.Reverse().Where(Function(p) vb OrElse p <> "fraProjName"), pages.Skip(forward.Length - 1))
    End Sub
End Class
