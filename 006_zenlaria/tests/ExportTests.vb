Public Class ExportTests

    ''' <summary>
    ''' Saves an analysis (a physical and a psychological situation) to file and opens it again,
    ''' as the program's save and open do.
    ''' </summary>
    Private Shared Sub openAnalysis(ByVal file As String)
        GlobalData.textFile = GlobalData.swedishFile
        Text_.swedish()
        Dim info As New SituationAndFilmInfo()
        info.setMovieinfo("Anna", "Lagret", New Date(2024, 5, 2), "41", "Plock", "Bakgrund")
        info.setConclusion(New String() {"Slutsats A"})
        Dim ps As New PhysicalSituation()
        ps.setName("Packning")
        ps.setPosition("00:01:02")
        ps.addBodypart(New Bodypart(Bodypart.NECK, 3))
        ps.setComment(New String() {"Tunga lyft"})
        ps.setFrequency(New Frequency("5", Text_.week))
        ps.setImage(New Bitmap(32, 24))
        info.addSit(ps)
        Dim qs As New PsychologicalSituation()
        qs.setName("Stress")
        qs.setPosition("00:02:03")
        qs.setAnswer(1)
        qs.setImage(New Bitmap(32, 24))
        info.addSit(qs)
        info.setFileName(Path.GetFullPath(file))
        SituationsAndInfoManager.getInstance.setInfo(info)
        DiscManager.getInstance.getDiscController.saveInfo()
        DiscManager.getInstance.getDiscController.openInfo(Path.GetFullPath(file))
        SituationsAndInfoManager.getInstance.getInfo.setFileName(Path.GetFullPath(file))
    End Sub

    ''' <summary>Exports the opened analysis to Word in the given mode; the document holds all of it.</summary>
    Private Shared Sub exportToWord(ByVal qec As Boolean, ByVal afs As Boolean)
        openAnalysis("word.vid")
        GlobalData.qec = qec
        GlobalData.afs = afs
        PrintManager.getInstance.getWordController.print()
        GlobalData.qec = False
        GlobalData.afs = False
        Dim rtf As String = File.ReadAllText(OcxStandIns.WordOcx.File)
        For Each s As String In New String() {"Anna", "Slutsats A", "Packning", "nacke (3)", "Tunga lyft", "Stress", "Lagom"}
            Assert.Contains(s, rtf)
        Next
        Assert.Equal(3, Text.RegularExpressions.Regex.Matches(rtf, "\\pict\\").Count)
    End Sub

    <Fact>
    Public Sub ExportToWord()
        exportToWord(False, False)
    End Sub

    <Fact>
    Public Sub ExportToWordQEC()
        exportToWord(True, False)
    End Sub

    <Fact>
    Public Sub ExportToWordAFS()
        exportToWord(False, True)
    End Sub

    <Fact>
    Public Sub ExportToExcel()
        openAnalysis("a.vid")
        openAnalysis("b.vid")
        PrintManager.getInstance.getExcelController.print(New String() {Path.GetFullPath("a.vid"), Path.GetFullPath("b.vid")})
        Dim rows As String() = File.ReadAllLines(OcxStandIns.ExcelOcx.File)
        Assert.Equal(5, rows.Length)
        Assert.StartsWith(Text_.type & "," & Text_.subject, rows(0))
        Assert.StartsWith("1,Anna,Packning,00:01:02,Tunga lyft ", rows(1))
        Assert.EndsWith(",5/" & Text_.week & ",nacke,3", rows(1))
        Assert.StartsWith("2,Anna,Stress,00:02:03,", rows(2))
        Assert.EndsWith(", Lagom", rows(2))
        Assert.Equal(rows(1), rows(3))
    End Sub

End Class
