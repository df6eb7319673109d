''' <summary>
''' Runs the program on a fresh copy for each case and checks which window titles it showed. A
''' missing key or a repeated PAS must raise the warning box, and PAS=H00 must open frmPccH00.
''' </summary>
Public Class LauncherTests
    Const Warning As String = "建築執照申請書表系統"

    <Theory>
    <InlineData("")>
    <InlineData("PAS=H00")>
    <InlineData("INDEX_KEY=1")>
    Public Sub MissingPasOrIndexKeyEndsInTheWarningBox(ByVal arguments As String)
        Dim run = New Renovation().Run(arguments, Warning)
        Assert.Contains(Warning, run.Windows)
    End Sub

    <Fact>
    Public Sub RepeatedKeyEndsInTheWarningBoxAndOpensNoForm()
        Dim run = New Renovation().Run("PAS=H00 PAS=H00 INDEX_KEY=1", Warning)
        Assert.Contains(Warning, run.Windows)
        Assert.DoesNotContain("frmPccH00", run.Windows)
    End Sub

    <Fact>
    Public Sub PasH00OpensItsForm()
        Dim run = New Renovation().Run("PAS=H00 INDEX_KEY=1", "frmPccH00")
        Assert.Contains("frmPccH00", run.Windows)
    End Sub

    <Fact>
    Public Sub UnmatchedPasOpensNothing()
        ' No window title is awaited here, so the run lasts until the program exits.
        Dim run = New Renovation().Run("PAS=X99 INDEX_KEY=1")
        Assert.True(run.Exited)
        Assert.DoesNotContain(Warning, run.Windows)
    End Sub
End Class
