Public Class ExportTests

    ''' <summary>
    ''' Exports the demo analysis, given a conclusion, with toolbarUp 5 in the mode the menu set; the
    ''' document holds its cover, situations with their pictures, answers and conclusion.
    ''' </summary>
    Private Shared Sub exportAndCheckWord(ByVal form As GartedorForm)
        SituationsAndInfoManager.getInstance.getInfo.setConclusion(New String() {"Slutsats A"})
        Ui.click(form.toolbarUp, 5)
        form.Close()
        Dim rtf As String = File.ReadAllText(OcxStandIns.WordOcx.File)
        Dim plain As String = Text.RegularExpressions.Regex.Replace(rtf, "\\u(\d+)\?", Function(m) ChrW(m.Groups(1).Value))
        For Each s As String In New String() {"Anna Andersson", "Lyfta låda", "nacke", "Montering", "För hög", "Slutsats A"}
            Assert.Contains(s, plain)
        Next
        Assert.Equal(3, Text.RegularExpressions.Regex.Matches(rtf, "\\pict\\").Count)
    End Sub

    <Fact>
    Public Sub ExportToWord()
        exportAndCheckWord(Ui.start())
    End Sub

    <Fact>
    Public Sub ExportToWordQEC()
        Dim form = Ui.start()
        form.menuQEC.PerformClick()
        exportAndCheckWord(form)
    End Sub

    ''' <summary>In English the QEC report states the shoulder answers given: hand height, then how frequent.</summary>
    <Fact>
    Public Sub ExportToWordQECInEnglish()
        Dim form = Ui.start()
        form.menuQEC.PerformClick()
        form.menuEnglish.PerformClick()
        Dim expertData = CType(SituationManager.getInstance.getSituation, PhysicalSituation).getExpertData
        expertData.setQecAnswer(3, 1)
        expertData.setQecAnswer(4, 2)
        Ui.click(form.toolbarUp, 5)
        form.Close()
        Text_.swedish()
        Dim rtf As String = File.ReadAllText(OcxStandIns.WordOcx.File)
        Assert.Contains("the hands are at about chest height.", rtf)
        Assert.Contains("The shoulder/arm-movements are very frequent.", rtf)
    End Sub

    <Fact>
    Public Sub ExportToWordAFS()
        Dim form = Ui.start()
        form.menuAFS.PerformClick()
        exportAndCheckWord(form)
    End Sub

    ''' <summary>
    ''' Ratings that stand alone reach the AFS report: the shift's control over the work with no
    ''' body region rated, and a one-hand pushing force with no two-hand force.
    ''' </summary>
    <Fact>
    Public Sub ExportToWordAFSHasRatingsThatStandAlone()
        Dim form = Ui.start()
        form.menuAFS.PerformClick()
        Dim info As SituationAndFilmInfo = SituationsAndInfoManager.getInstance.getInfo
        For i As Integer = 0 To 7
            info.setAfsAnswer(i, 0)
        Next
        info.setAfsAnswer(8, 2)
        Dim expertData = CType(SituationManager.getInstance.getSituation, PhysicalSituation).getExpertData
        expertData.setAfsAnswer(4, 0)
        expertData.setAfsAnswer(5, 0)
        expertData.setAfsAnswer(28, 2)
        Ui.click(form.toolbarUp, 5)
        form.Close()
        Dim plain As String = Text.RegularExpressions.Regex.Replace(File.ReadAllText(OcxStandIns.WordOcx.File), "\\u(\d+)\?", Function(m) ChrW(m.Groups(1).Value))
        Assert.Contains("Rött: Arbetet är helt styrt av annat eller andra.", plain)
        Assert.Contains("Rött: Kraften vid igångsättandet är >200 N vid enhandshantering.", plain)
    End Sub

    ''' <summary>The .vid files chosen together give one row per situation under the header row.</summary>
    <Fact>
    Public Sub ExportToExcel()
        Ui.start().Close()
        File.Copy(GlobalData.demovidarfile, "demo2.vid", True)
        PrintManager.getInstance.getExcelController.print(New String() {GlobalData.demovidarfile, "demo2.vid"})
        Dim rows As String() = File.ReadAllLines(OcxStandIns.ExcelOcx.File)
        Assert.Equal(5, rows.Length)
        Assert.StartsWith(Text_.type & "," & Text_.subject, rows(0))
        Assert.StartsWith("1,Anna Andersson,Lyfta låda,", rows(1))
        Assert.Contains(",nacke,", rows(1))
        Assert.StartsWith("2,Anna Andersson,Montering,", rows(2))
        Assert.Contains(", För hög, Nej", rows(2))
        Assert.Equal(rows(1), rows(3))
        Assert.Equal(GlobalData.demovidarfile, SituationsAndInfoManager.getInstance.getInfo.getFileName)
    End Sub

End Class
