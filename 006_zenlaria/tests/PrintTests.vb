''' <summary>
''' Print and preview as the user starts them. Printing goes to the default printer, the cups-pdf
''' printer of .ci/printer, which writes a PDF into ~/PDF; pdftotext reads back what was drawn.
''' </summary>
Public Class PrintTests

    ''' <summary>
    ''' Does what the user does while the printer dialog or the preview is up: OK in the printer
    ''' dialog; the preview is closed once it has drawn its pages, whose number this returns, after
    ''' its document is printed where fromThePreview is set, as the preview's print button does
    ''' once the preview has put the printer's controller back (Mono's button prints nothing, and
    ''' its preview keeps its own controller).
    ''' </summary>
    Private Shared Function answer(ByVal act As Action, Optional ByVal fromThePreview As Boolean = False) As Integer
        Dim pages As Integer = -1
        Dim timer As New Timer()
        timer.Interval = 300
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If TypeOf f Is PrintPreviewDialog Then
                                           Dim infos = GetType(PrintPreviewControl).GetField("page_infos", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(CType(f, PrintPreviewDialog).PrintPreviewControl)
                                           If infos IsNot Nothing Then
                                               pages = infos.Length
                                               If fromThePreview Then
                                                   Dim document = CType(f, PrintPreviewDialog).Document
                                                   document.PrintController = New Drawing.Printing.StandardPrintController()
                                                   document.Print()
                                               End If
                                               f.Close()
                                           End If
                                           Exit For
                                       ElseIf f.Visible AndAlso f.AcceptButton IsNot Nothing Then
                                           f.AcceptButton.PerformClick()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        act()
        timer.Stop()
        Return pages
    End Function

    ''' <summary>Prints through the printer dialog and returns the text of the new PDF, pages parted by form feeds.</summary>
    Private Shared Function printed(ByVal act As Action, Optional ByVal fromThePreview As Boolean = False) As String
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Directory.CreateDirectory(folder)
        Dim before As New ArrayList(Directory.GetFiles(folder))
        answer(act, fromThePreview)
        For i As Integer = 1 To 100
            Ui.wait(200)
            For Each pdf As String In Directory.GetFiles(folder)
                If Not before.Contains(pdf) Then
                    Dim p = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Dim text As String = p.StandardOutput.ReadToEnd()
                    p.WaitForExit()
                    If p.ExitCode = 0 Then Return text
                End If
            Next
        Next
        Return ""
    End Function

    Private Shared Function start(ByVal mode As Integer) As GartedorForm
        Dim form = Ui.start()
        If mode = 1 Then form.menuQEC.PerformClick()
        If mode = 2 Then form.menuAFS.PerformClick()
        Return form
    End Function

    <Theory>
    <InlineData(0, 3)>
    <InlineData(1, 4)>
    <InlineData(2, 5)>
    Public Sub theAnalysisIsPreviewedAndPrintedInEachMode(ByVal mode As Integer, ByVal pages As Integer)
        Dim form = start(mode)
        Assert.Equal(pages, answer(Sub() Ui.click(form.toolbarUp, 4)))
        Dim text As String = printed(Sub() Ui.click(form.toolbarUp, 3))
        form.Close()
        Assert.Equal(pages, text.Split(ControlChars.FormFeed).Length - 1)
        For Each s As String In New String() {"Anna Andersson", "Lyfta låda", "nacke (3)", "Montering", "För hög"}
            Assert.Contains(s, text)
        Next
    End Sub

    <Theory>
    <InlineData(0, True)>
    <InlineData(1, True)>
    <InlineData(2, True)>
    <InlineData(1, False)>
    Public Sub oneSituationIsPreviewedAndPrinted(ByVal mode As Integer, ByVal physical As Boolean)
        Dim form = start(mode)
        If Not physical Then CType(form.Panel1.Controls(0), OpenPanel).nextSitButton.PerformClick()
        Assert.Equal(1, answer(Sub() form.menuPreviewSituation.PerformClick()))
        Dim text As String = printed(Sub() form.menuPrintSituation.PerformClick())
        form.Close()
        Assert.Contains(If(physical, "nacke (3)", "För hög"), text)
        Assert.Equal(mode > 0 And physical, text.Contains(Text_.expertHead1))
    End Sub

    <Fact>
    Public Sub printingFromThePreviewGivesTheWholeAnalysis()
        Dim form = start(0)
        Dim text As String = printed(Sub() Ui.click(form.toolbarUp, 4), True)
        form.Close()
        Assert.Equal(3, text.Split(ControlChars.FormFeed).Length - 1)
        Assert.Contains("Anna Andersson", text)
    End Sub

    <Fact>
    Public Sub anExpertReportOfPsychosocialSituationsOnlyPrintsThem()
        Dim form = start(1)
        SituationsAndInfoManager.getInstance.getInfo.getSits.RemoveAt(0)
        Dim text As String = printed(Sub() Ui.click(form.toolbarUp, 3))
        form.Close()
        Assert.Contains("För hög", text)
    End Sub

    <Fact>
    Public Sub aOneHandForceAloneIsPrinted()
        Dim form = start(2)
        Dim expertData = CType(SituationManager.getInstance.getSituation, PhysicalSituation).getExpertData
        expertData.setAfsAnswer(4, 0)
        expertData.setAfsAnswer(5, 0)
        expertData.setAfsAnswer(28, 2)
        Dim text As String = printed(Sub() form.menuPrintSituation.PerformClick())
        form.Close()
        Assert.Contains("Kraften vid igångsättandet är >200 N vid enhandshantering.", text)
    End Sub

    ''' <summary>A comment and a background each with a run of characters longer than a printed row.</summary>
    <Fact>
    Public Sub longUnbrokenTextIsPrintedInRows()
        Dim form = start(0)
        Dim run As New String("x"c, 150)
        SituationManager.getInstance.getSituation.setComment(New String() {run})
        SituationsAndInfoManager.getInstance.getInfo.getMovieInfo.setComment(run)
        Dim situation As String = printed(Sub() form.menuPrintSituation.PerformClick())
        Dim analysis As String = printed(Sub() Ui.click(form.toolbarUp, 3))
        form.Close()
        Assert.Equal(1, situation.Split(ControlChars.FormFeed).Length - 1)
        Assert.Equal(3, analysis.Split(ControlChars.FormFeed).Length - 1)
    End Sub

    ''' <summary>
    ''' The manual and the links are handed to the desktop's opener, xdg-open; here one found first
    ''' on the PATH that notes what it is handed.
    ''' </summary>
    <Fact>
    Public Sub theManualAndTheLinksGoToTheOpener()
        Directory.CreateDirectory("opener")
        File.WriteAllText("opener/xdg-open", "#!/bin/sh" & vbLf & "echo ""$1"" >> opened.txt" & vbLf)
        Diagnostics.Process.Start("chmod", "+x opener/xdg-open").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath("opener") & ":" & Environment.GetEnvironmentVariable("PATH"))
        File.Delete("opened.txt")
        Dim form = start(2)
        Ui.click(form.toolbarUp, 11)
        form.menuObroliaWeb.PerformClick()
        form.setAfsMode(False, True)
        Dim link As LinkLabel = linkIn(form.Panel1)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        Ui.wait(1000)
        form.Close()
        Dim handed As String() = File.ReadAllLines("opened.txt")
        Array.Sort(handed)
        Assert.Equal(New String() {"http://www.av.se/lagochratt/afs/afs1998_01.aspx", "http://www.vendor.example", GlobalData.manual}, handed)
    End Sub

    Private Shared Function linkIn(ByVal c As Control) As LinkLabel
        If TypeOf c Is LinkLabel Then Return c
        For Each child As Control In c.Controls
            If linkIn(child) IsNot Nothing Then Return linkIn(child)
        Next
        Return Nothing
    End Function

End Class
