' Builds an ergonomics report in Word through the WordOCX control. The report has a cover page
' with the logo and study details, a conclusion page, an optional page of shift-wide AFS 1998:1
' yellow/red findings, one page per physical situation, and then the psychological situations two
' to a page. Every write goes to the end of the document, so the order of calls below is the order
' of the report. A layout flag taken from the Word availability string decides how each picture is
' placed. One temporary picture file is reused for every situation, and struk, en and frett track
' how full a psychological page is.
Imports System.IO
Imports Microsoft

Partial Public Class WordController
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs from top to bottom and returns nothing; if Word is not available it only shows an error
    ''' box. What the report holds depends on the singleton's info object: its movie info, its
    ''' sorted situation list, its conclusion lines and its shift-wide rating array. It also reads
    ''' each situation's own expert data or answer list. Exceptions from the OCX, from file access
    ''' or from a cast leave the method partway through the document, except inside the two
    ''' comment-collecting Try blocks.
    ''' </summary>
    Sub printAFS()
        ' Declared without a type, so fileName is an Object and the later Length and Substring
        ' calls on it are resolved at run time.
        Dim fileName
        Dim info As SituationAndFilmInfo = SituationsAndInfoManager.getInstance().getInfo()
        ' info and fileName come from separate getInfo calls; only the questionnaire lookup for
        ' psychological situations uses fileName, while everything else reads info.
        fileName = SituationsAndInfoManager.getInstance().getInfo().getFileName()
        ' The sort runs before getSits is read further down. So when getInfo hands back the same
        ' object each time, the order of situations in the report is the order this sort leaves.
        SituationsAndInfoManager.getInstance().getInfo().sort()
        ' The returned string drives two things. An empty result skips the whole report and shows
        ' the error box at the end; VB's = and <> treat Nothing the same as an empty string here.
        ' Its first character picks the picture layout below.
        Dim ms As String = WordOCX.IsWordAvailable()

        If ms <> "" Then

            Dim sys As Integer
            ' Only the first character is inspected. For example, a string starting with "1" sets
            ' sys to 2, and a string starting with any other character sets sys to 1. sys is then
            ' read at every InsertPicture call in the method.
            If ms.Substring(0, 1) = "1" Then
                sys = 2

            Else
                sys = 1
            End If
            ' The document is opened before the font, the margins and any text are set, and all
            ' following writes append to its end.
            WordOCX.OpenDocument()
            WordOCX.Font = New Font("Times New Roman", 10.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            ' Margins are set once for the whole document, pairing 20 for top and bottom with 50
            ' for left and right, in whatever unit these SetPage methods use.
            WordOCX.SetPageTopMargin(20)
            WordOCX.SetPageBottomMargin(20)
            WordOCX.SetPageLeftMargin(50)
            WordOCX.SetPageRightMargin(50)

            Dim cou As Integer
            Dim sit As Integer
            Dim aLine As Integer
            Dim im As System.Drawing.Image
            Dim movieInfo As MovieInfo
            Dim sits As ArrayList
            Dim physSits As ArrayList
            Dim img As System.Drawing.Image
            Dim expDat As ExpertData
            Dim answerList As ArrayList
            Dim boName As String
            Dim cl As Integer
            Dim commentL As Integer
            Dim in2 As Integer
            ' en is not assigned here, so as an Integer it starts at 0 on each call and only grows
            ' inside the psychological loop.
            Dim en As Integer
            Dim chEn As Integer
            ' emptyLines, struk and frett drive the padding of psychological pages near the end.
            ' frett starts True, so the first psychological situation is padded rather than
            ' followed by a page break.
            Dim emptyLines As Integer
            Dim sr As System.IO.StreamReader
            Dim path As String
            Dim line As String
            Dim struk As Integer
            Dim frett As Boolean = True



            ' movieInfo supplies the cover-page values and sits the full situation list; both are
            ' read once here and used for the rest of the report.
            movieInfo = info.getMovieInfo()
            sits = info.getSits()
            ' The cover page starts with three empty lines, the savedSituations title at size 24,
            ' and two more empty lines before the logo. The second argument to insertEmptyLines
            ' follows the size of the surrounding text: 12 here, 10 near the 10-point body text,
            ' and 14 after the 14-point AFS heading.
            insertEmptyLines(3, 12)
            WordOCX.TextToWord(Text_.savedSituations, True, "Times New Roman", 24, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
            insertEmptyLines(2, 12)


            ' The logo is rewritten to logoFile because InsertPicture takes a file path. The file
            ' is left in place afterward.
            Dim logo As Image = Image.FromFile(GlobalData.vidarlogo2)
            ' Copying into a new Bitmap lets logo be disposed straight away. An Image created by
            ' FromFile keeps its source file open until it is disposed, so the copy is what gets
            ' written to logoFile, and the file at GlobalData.vidarlogo2 is released first.
            im = New Bitmap(logo)
            logo.Dispose()
            im.Save(logoFile)
            im.Dispose()
            ' The same two placements are used for every situation picture. With sys 1 the 240 by
            ' 180 picture goes at 50,60 and nothing is added. With sys 2 it goes at 0,0 and
            ' fifteen empty 10-point lines follow before the text resumes. A change here should be
            ' mirrored in both situation loops.
            If sys = 1 Then
                WordOCX.InsertPicture(logoFile, 50, 60, 240, 180)
            Else
                WordOCX.InsertPicture(logoFile, 0, 0, 240, 180)
                insertEmptyLines(15, 10)

            End If

            insertEmptyLines(2, 10)


            ' Study details come in label/value pairs. Each label passes True as the second
            ' TextToWord argument and its value passes False, with one empty 12-point line between
            ' pairs. The values come from the movieInfo fetched above.
            WordOCX.TextToWord(Text_.subject, True, "Times New Roman", 12, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
            WordOCX.TextToWord(movieInfo.getPerson, False, "Times New Roman", 12, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
            insertEmptyLines(1, 12)
            WordOCX.TextToWord(Text_.age, True, "Times New Roman", 12, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
            WordOCX.TextToWord(movieInfo.getAge, False, "Times New Roman", 12, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
            insertEmptyLines(1, 12)
            WordOCX.TextToWord(Text_.placeOfWork, True, "Times New Roman", 12, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
            WordOCX.TextToWord(movieInfo.getPlace, False, "Times New Roman", 12, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
            insertEmptyLines(1, 12)
            WordOCX.TextToWord(Text_.typeOfWork, True, "Times New Roman", 12, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
            WordOCX.TextToWord(movieInfo.getWork, False, "Times New Roman", 12, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
            insertEmptyLines(1, 12)
            WordOCX.TextToWord(Text_.date_, True, "Times New Roman", 12, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
            ' ToShortDateString formats with the current thread culture, so the same date prints
            ' differently on machines with other regional settings.
            WordOCX.TextToWord(movieInfo.getDate.ToShortDateString, False, "Times New Roman", 12, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
            insertEmptyLines(1, 12)
            WordOCX.TextToWord(Text_.background, True, "Times New Roman", 12, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
            WordOCX.TextToWord(movieInfo.getComment, False, "Times New Roman", 12, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
            insertEmptyLines(1, 12)
            WordOCX.TextToWord(Text_.numberOfSituations, True, "Times New Roman", 12, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
            ' Builds the count line from three separate getters. For example, 5, 3 and 2 give "5
            ' (3 fysiska + 2 psykiska)". The total shown is whatever getNumberOfSits returns; it
            ' is not computed from the other two.
            WordOCX.TextToWord(info.getNumberOfSits.ToString + " (" + info.getNumberOfPhysSits.ToString + " fysiska + " + info.getNumberOfPsySits.ToString + " psykiska)", False, "Times New Roman", 12, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

            insertEmptyLines(2, 12)
            ' aboutMethod is printed as one unlabeled 10-point paragraph, and the page break after
            ' it ends the cover page.
            WordOCX.TextToWord(Text_.aboutMethod, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
            WordOCX.InsertPageBreak()
            ' ---------- conclusion
            WordOCX.TextToWord(Text_.conclusion, True, "Times New Roman", 12, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

            ' Each element of the conclusion array becomes its own paragraph under the heading, in
            ' array order. An empty array leaves only the heading before the page break.
            Dim conclusionLines() As String = info.getConclusion
            For aLine = 0 To conclusionLines.Length - 1
                WordOCX.TextToWord(conclusionLines(aLine), False, "Times New Roman", 12, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

            Next
            WordOCX.InsertPageBreak()
            ' The whole shift-wide AFS page, including the repetitive-work and control sections
            ' below, is written when any of the body-region ratings in indices 0 to 3 or the
            ' ratings in indices 5 to 8 is nonzero.
            If info.getAfsAnswer(0) = 0 And _
            info.getAfsAnswer(1) = 0 And _
            info.getAfsAnswer(2) = 0 And _
            info.getAfsAnswer(3) = 0 And _
            info.getAfsAnswer(5) = 0 And _
            info.getAfsAnswer(6) = 0 And _
            info.getAfsAnswer(7) = 0 And _
            info.getAfsAnswer(8) = 0 Then

            Else
                ' The 14-point heading is followed by one empty line. Sections are written in the
                ' order neck (0), back (1), shoulder/arm (3), legs (2), then repetitive work (5 to
                ' 7) and control over the work (8). The print order is therefore not the index
                ' order.
                WordOCX.TextToWord("Gult och rött enligt AFS 1998:1 som gäller hela arbetsskiftet", True, "Times New Roman", 14, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                insertEmptyLines(1, 14)
                ' Each body-region block follows one pattern. A nonzero rating prints the region
                ' name; a rating of 1 adds the yellow lead line and the yellow sub-items, and 2
                ' adds the red lead line and the red sub-items. Any other nonzero value leaves
                ' just the region name. A sub-item prints only when its own flag is exactly 1.
                If info.getAfsAnswer(0) <> 0 Then
                    WordOCX.TextToWord("Nacke", True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    If info.getAfsAnswer(0) = 1 Then
                        ' Index 4 chooses between two sets of criterion texts for every region.
                        ' For the neck both branches print the same lines from the same indices,
                        ' so index 4 makes no visible difference here. It does change the output
                        ' for back red, shoulder/arm and legs.
                        If info.getAfsAnswer(4) = 0 Then

                            line = "Gult: Något av nedanstående förekommer periodvis under arbetsskiftet:"
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                            ' Neck yellow sub-items read indices 24 to 27. The red branch reads 20
                            ' to 23, with the four items in the same order in both.
                            If info.getAfsAnswer(24) = 1 Then
                                WordOCX.TextToWord("-Framåt/bakåtböjd utan rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(25) = 1 Then
                                WordOCX.TextToWord("-Vriden utan rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(26) = 1 Then
                                WordOCX.TextToWord("-Samtidigt framåt/bakåtböjd och vriden.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(27) = 1 Then
                                WordOCX.TextToWord("-Kraftigt inskränkt rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                        Else
                            line = "Gult: Något av nedanstående förekommer periodvis under arbetsskiftet:"
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                            If info.getAfsAnswer(24) = 1 Then
                                WordOCX.TextToWord("-Framåt/bakåtböjd utan rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(25) = 1 Then
                                WordOCX.TextToWord("-Vriden utan rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(26) = 1 Then
                                WordOCX.TextToWord("-Samtidigt framåt/bakåtböjd och vriden.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If

                            If info.getAfsAnswer(27) = 1 Then
                                WordOCX.TextToWord("-Kraftigt inskränkt rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                        End If

                    ElseIf info.getAfsAnswer(0) = 2 Then

                        ' Yellow and red sub-items are stored under separate indices, so a region
                        ' can hold both sets of flags. Only the set that matches the region's
                        ' rating is printed.
                        If info.getAfsAnswer(4) = 0 Then
                            line = "Rött: Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:"
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                            If info.getAfsAnswer(20) = 1 Then
                                WordOCX.TextToWord("-Framåt/bakåtböjd utan rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(21) = 1 Then
                                WordOCX.TextToWord("-Vriden utan rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(22) = 1 Then
                                WordOCX.TextToWord("-Samtidigt framåt/bakåtböjd och vriden.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(23) = 1 Then
                                WordOCX.TextToWord("-Kraftigt inskränkt rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                        Else
                            line = "Rött: Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:"
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                            If info.getAfsAnswer(20) = 1 Then
                                WordOCX.TextToWord("-Framåt/bakåtböjd utan rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(21) = 1 Then
                                WordOCX.TextToWord("-Vriden utan rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(22) = 1 Then
                                WordOCX.TextToWord("-Samtidigt framåt/bakåtböjd och vriden.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If

                            If info.getAfsAnswer(23) = 1 Then
                                WordOCX.TextToWord("-Kraftigt inskränkt rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                        End If


                    End If
                End If
                ' Back yellow reads indices 33 to 36 and back red reads 28 to 31, in the same
                ' four-item order as the neck.
                If info.getAfsAnswer(1) <> 0 Then
                    WordOCX.TextToWord("Rygg", True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    If info.getAfsAnswer(1) = 1 Then

                        If info.getAfsAnswer(4) = 0 Then
                            line = "Gult: Något av nedanstående förekommer periodvis under arbetsskiftet:"
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                            If info.getAfsAnswer(33) = 1 Then
                                WordOCX.TextToWord("-Framåt/bakåtböjd utan rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(34) = 1 Then
                                WordOCX.TextToWord("-Vriden utan rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(35) = 1 Then
                                WordOCX.TextToWord("-Samtidigt framåt/bakåtböjd och vriden.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(36) = 1 Then
                                WordOCX.TextToWord("-Kraftigt inskränkt rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                        Else
                            line = "Gult: Något av nedanstående förekommer periodvis under arbetsskiftet:"
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                            If info.getAfsAnswer(33) = 1 Then
                                WordOCX.TextToWord("-Framåt/bakåtböjd utan rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(34) = 1 Then
                                WordOCX.TextToWord("-Vriden utan rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(35) = 1 Then
                                WordOCX.TextToWord("-Samtidigt framåt/bakåtböjd och vriden.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If

                            If info.getAfsAnswer(36) = 1 Then
                                WordOCX.TextToWord("-Kraftigt inskränkt rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                        End If

                    ElseIf info.getAfsAnswer(1) = 2 Then
                        If info.getAfsAnswer(4) = 0 Then

                            line = "Rött: Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:"
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                            If info.getAfsAnswer(28) = 1 Then
                                WordOCX.TextToWord("-Framåt/bakåtböjd utan rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(29) = 1 Then
                                WordOCX.TextToWord("-Vriden utan rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(30) = 1 Then
                                WordOCX.TextToWord("-Samtidigt framåt/bakåtböjd och vriden.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(31) = 1 Then
                                WordOCX.TextToWord("-Kraftigt inskränkt rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                        Else
                            line = "Rött: Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:"
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                            If info.getAfsAnswer(28) = 1 Then
                                WordOCX.TextToWord("-Framåt/bakåtböjd utan rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(29) = 1 Then
                                WordOCX.TextToWord("-Vriden utan rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(30) = 1 Then
                                WordOCX.TextToWord("-Samtidigt framåt/bakåtböjd och vriden.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(31) = 1 Then
                                WordOCX.TextToWord("-Kraftigt inskränkt rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            ' Index 32 is read only when the back is rated red and index 4 is
                            ' nonzero. With index 4 at 0, the same flag prints nothing.
                            If info.getAfsAnswer(32) = 1 Then
                                WordOCX.TextToWord("-Stöd för ryggen saknas.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                        End If

                    End If
                End If
                ' Shoulder/arm is printed before legs even though its rating sits at index 3 and
                ' the legs rating at index 2.
                If info.getAfsAnswer(3) <> 0 Then
                    WordOCX.TextToWord("Axel/arm", True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    If info.getAfsAnswer(3) = 1 Then

                        If info.getAfsAnswer(4) = 0 Then
                            line = "Gult: Något av nedanstående förekommer periodvis under arbetsskiftet:"
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                            ' With index 4 at 0, the yellow shoulder list reads 48, 49 and 50.
                            ' With index 4 nonzero it reads only 48 and 49, gives 49 a different
                            ' text, and ignores index 50. Example: yellow shoulder with 49 and 50
                            ' set prints the knee-height and three-quarter-arm lines when index 4
                            ' is 0, but only the forearm-distance line otherwise.
                            If info.getAfsAnswer(48) = 1 Then
                                WordOCX.TextToWord("-Handen i eller över axelhöjd.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(49) = 1 Then
                                WordOCX.TextToWord("-Handen i eller under knähöjd.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(50) = 1 Then
                                WordOCX.TextToWord("-Handen utanför 3/4 armavstånd från kroppen.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                        Else
                            line = "Gult: Något av nedanstående förekommer periodvis under arbetsskiftet:"
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                            If info.getAfsAnswer(48) = 1 Then
                                WordOCX.TextToWord("-Handen i eller över axelhöjd.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(49) = 1 Then
                                WordOCX.TextToWord("-Handen utanför underarmsavstånd utan avlastning.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If

                        End If

                    ElseIf info.getAfsAnswer(3) = 2 Then
                        If info.getAfsAnswer(4) = 0 Then

                            line = "Rött: Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:"
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                            ' The red shoulder list mirrors the yellow one at indices 45 to 47,
                            ' with the same index 4 switch: index 47 is read only when index 4 is
                            ' 0, and index 46 changes wording.
                            If info.getAfsAnswer(45) = 1 Then
                                WordOCX.TextToWord("-Handen i eller över axelhöjd.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(46) = 1 Then
                                WordOCX.TextToWord("-Handen i eller under knähöjd.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(47) = 1 Then
                                WordOCX.TextToWord("-Handen utanför 3/4 armavstånd från kroppen.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                        Else
                            line = "Rött: Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:"
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                            If info.getAfsAnswer(45) = 1 Then
                                WordOCX.TextToWord("-Handen i eller över axelhöjd.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(46) = 1 Then
                                WordOCX.TextToWord("-Handen utanför underarmsavstånd utan avlastning.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If

                        End If

                    End If
                End If
                If info.getAfsAnswer(2) <> 0 Then
                    WordOCX.TextToWord("Ben", True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    If info.getAfsAnswer(2) = 1 Then

                        ' Legs differ most between the two text sets. With index 4 at 0, only two
                        ' items are read (41 and 42 for yellow, 37 and 38 for red). A nonzero
                        ' index 4 reads four (41 to 44 for yellow, 37 to 40 for red) and gives the
                        ' first two different wording.
                        If info.getAfsAnswer(4) = 0 Then
                            line = "Gult: Något av nedanstående förekommer periodvis under arbetsskiftet:"
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                            If info.getAfsAnswer(41) = 1 Then
                                WordOCX.TextToWord("-Otillräcklig plats för ben och fötter.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(42) = 1 Then
                                WordOCX.TextToWord("-Ben- eller fotmanövrerat pedalarbete.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                        Else
                            line = "Gult: Något av nedanstående förekommer periodvis under arbetsskiftet:"
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                            If info.getAfsAnswer(41) = 1 Then
                                WordOCX.TextToWord("-Otillräcklig plats för benen.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(42) = 1 Then
                                WordOCX.TextToWord("-Inget stöd för fötterna.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(43) = 1 Then
                                WordOCX.TextToWord("-Kraftigt inskränkt rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(44) = 1 Then
                                WordOCX.TextToWord("-Benmanövrerat pedalarbete.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                        End If

                    ElseIf info.getAfsAnswer(2) = 2 Then
                        If info.getAfsAnswer(4) = 0 Then

                            line = "Rött: Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:"
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                            If info.getAfsAnswer(37) = 1 Then
                                WordOCX.TextToWord("-Otillräcklig plats för ben och fötter.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(38) = 1 Then
                                WordOCX.TextToWord("-Ben- eller fotmanövrerat pedalarbete.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                        Else
                            line = "Rött: Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:"
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                            If info.getAfsAnswer(37) = 1 Then
                                WordOCX.TextToWord("-Otillräcklig plats för benen.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(38) = 1 Then
                                WordOCX.TextToWord("-Inget stöd för fötterna.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(39) = 1 Then
                                WordOCX.TextToWord("-Kraftigt inskränkt rörelsefrihet.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                            If info.getAfsAnswer(40) = 1 Then
                                WordOCX.TextToWord("-Benmanövrerat pedalarbete.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                            End If
                        End If
                    End If
                End If
                ' Repetitive work opens on any nonzero value among 5, 6 and 7. Each of the three
                ' then prints its own yellow (1) or red (2) sentence independently, so one section
                ' can mix yellow and red lines. The per-situation pages print the same sentences
                ' from indices 7, 8 and 9.
                If info.getAfsAnswer(5) <> 0 Or _
                info.getAfsAnswer(6) <> 0 Or _
                info.getAfsAnswer(7) <> 0 Then

                    WordOCX.TextToWord("Ensidigt arbete", True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)


                    ' A value other than 1 or 2 at index 5 prints no sentence, even though it can
                    ' open the section together with 6 or 7.
                    If info.getAfsAnswer(5) = 1 Then
                        line = "Gult: Arbetscykeln upprepas flera gånger i minuten under minst en timme av arbetsskiftet eller många gånger i timmen under minst halva arbetsskiftet."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    ElseIf info.getAfsAnswer(5) = 2 Then
                        line = "Rött: Arbetscykeln upprepas flera gånger i minuten under minst halva arbetsskiftet."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If
                    If info.getAfsAnswer(6) = 1 Then
                        line = "Gult: Begränsade möjligheter att ändra arbetsställningar och -rörelser."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    ElseIf info.getAfsAnswer(6) = 2 Then
                        line = "Rött: Låsta eller obekväma arbetsställningar och -rörelser."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If
                    If info.getAfsAnswer(7) = 1 Then
                        line = "Gult: Arbetstagaren utför flera uppgifter i en produktionsprocess. Arbetsväxling kan förekomma. Upplärning för flera områden."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    ElseIf info.getAfsAnswer(7) = 2 Then
                        line = "Rött: Arbetstagaren utför en isolerad arbetsuppgift i en produktionsprocess. Kort upplärning."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If
                End If

                ' Control over the work uses index 8 on this page. The per-situation section
                ' prints the same two sentences from index 6 of the expert data.
                If info.getAfsAnswer(8) <> 0 Then
                    WordOCX.TextToWord("Handlingsutrymme", True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    If info.getAfsAnswer(8) = 1 Then
                        line = "Gult: Arbetet är delvis styrt av annat eller andra. Begränsade möjligheter att påverka hur arbetsuppgiften utförs."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    ElseIf info.getAfsAnswer(8) = 2 Then
                        line = "Rött: Arbetet är helt styrt av annat eller andra."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If
                End If
                ' The page break sits inside the Else, so when nothing on it is rated, the situations
                ' follow the conclusion page with no empty AFS page in between.
                WordOCX.InsertPageBreak()
            End If
            ' Splits the situation list into physical and psychological situations and keeps their
            ' relative order. Calls such as isPhysical and the later getters are late-bound
            ' because ArrayList elements are Object. All physical situations are printed first,
            ' then all psychological ones.
            physSits = New ArrayList()
            For situationRunner = 0 To sits.Count - 1
                If sits(situationRunner).isPhysical Then
                    physSits.Add(sits(situationRunner))
                End If
            Next

            Dim psySits As New ArrayList()
            For psyS = 0 To sits.Count - 1
                If Not sits(psyS).isPhysical Then
                    psySits.Add(sits(psyS))
                End If
            Next

            ' Each physical situation gets one page: picture, name, frequency, body regions with
            ' pain values, comments, and then the per-situation AFS ratings, closed by the page
            ' break at the end of the loop body.
            For sit = 0 To physSits.Count - 1

                ' getImage has to return an Image. Saving it to pictureFile gives InsertPicture,
                ' which takes a path, something to read.
                img = physSits(sit).getImage()
                ' Every situation picture goes through the same pictureFile path, so each Save
                ' overwrites the previous one.
                img.Save(pictureFile)
                If sys = 1 Then
                    WordOCX.InsertPicture(pictureFile, 50, 60, 240, 180)
                Else
                    WordOCX.InsertPicture(pictureFile, 0, 0, 240, 180)
                    insertEmptyLines(15, 10)

                End If
                ' The file is removed after each insertion, so pictureFile exists only between
                ' Save and InsertPicture and no picture file is left after the loop.
                If System.IO.File.Exists(pictureFile) Then
                    System.IO.File.Delete(pictureFile)
                End If
                WordOCX.TextToWord(Text_.workMoment, True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                WordOCX.TextToWord(physSits(sit).getname, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                WordOCX.TextToWord(Text_.frequency, True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                ' The frequency shows the stored count and the time unit joined by a slash.
                WordOCX.TextToWord(physSits(sit).getNumberOfTimes() + "/" + physSits(sit).gettimeunit(), False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)


                WordOCX.TextToWord(Text_.bodyRegions, True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                ' Body parts are read by index up to getNumberOfbodyparts; a count of 0 leaves the
                ' heading with no entries under it.
                Dim bodyParts As Integer = physSits(sit).getNumberOfbodyparts()
                For cou = 0 To bodyParts - 1
                    boName = physSits(sit).getBodypartAt(cou)
                    ' Stored names are Swedish lowercase keys compared with =, so under the
                    ' default binary comparison a name that differs only in case does not match. A
                    ' matched key is replaced by the Text_ wording, and sided parts join
                    ' Text_.left or Text_.right directly to the part with no separator added here.
                    ' An unmatched name is printed as stored.
                    If boName = "nacke" Then
                        boName = Text_.neck
                    ElseIf boName = "rygg" Then
                        boName = Text_.back
                    ElseIf boName = "vänster axel" Then
                        boName = Text_.left + Text_.shoulder
                    ElseIf boName = "höger axel" Then
                        boName = Text_.right + Text_.shoulder

                    ElseIf boName = "vänster armbåge" Then
                        boName = Text_.left + Text_.elbow
                    ElseIf boName = "höger armbåge" Then
                        boName = Text_.right + Text_.elbow

                    ElseIf boName = "vänster hand" Then
                        boName = Text_.left + Text_.hand
                    ElseIf boName = "höger hand" Then
                        boName = Text_.right + Text_.hand
                    ElseIf boName = "nedre rygg" Then
                        boName = Text_.lowerBack
                    ElseIf boName = "vänster höft" Then
                        boName = Text_.left + Text_.hib
                    ElseIf boName = "höger höft" Then
                        boName = Text_.right + Text_.hib
                    ElseIf boName = "vänster knä" Then
                        boName = Text_.left + Text_.knee
                    ElseIf boName = "höger knä" Then
                        boName = Text_.right + Text_.knee
                    ElseIf boName = "vänster fot" Then
                        boName = Text_.left + Text_.foot
                    ElseIf boName = "höger fot" Then
                        boName = Text_.right + Text_.foot
                    End If
                    ' Each region line ends with the pain value in parentheses. For example,
                    ' "vänster knä" with pain 3 becomes Text_.left + Text_.knee followed by "
                    ' (3)".
                    WordOCX.TextToWord(boName & " (" & physSits(sit).getBodypartPainAt(cou) & ")", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                Next
                WordOCX.TextToWord(Text_.comment, True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                ' Comments are first copied into a local list and printed afterwards. Any
                ' exception while reading them ends the copying early; lines already copied are
                ' still printed and the report carries on.
                Dim coment As New ArrayList()
                Try
                    Dim val3 As Integer = physSits(sit).getComment().Length
                    For cl = 0 To val3 - 1

                        coment.Add(physSits(sit).getComment(cl))
                        commentL = physSits(sit).getComment(cl).length

                        Do While (commentL > 120)
                            commentL = commentL - 120


                        Loop

                    Next cl
                Catch ex As Exception
                End Try

                For in2 = 0 To coment.Count - 1
                    ' Empty comment lines are not written, so a comment list of only empty strings
                    ' leaves the heading alone.
                    If coment(in2) <> "" Then
                        WordOCX.TextToWord(coment(in2), False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If
                Next in2

                ' This heading is written for every physical situation, even when none of the
                ' rating blocks below has anything to print.
                WordOCX.TextToWord("Bedömningar enligt AFS 1998:1 (gult och rött)", True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)


                ' The cast requires every situation whose isPhysical is true to be a
                ' PhysicalSituation. Anything else throws InvalidCastException here and stops the
                ' report partway through the document.
                expDat = CType(physSits(sit), PhysicalSituation).getExpertData()
                ' The Lift block opens when the one-hand rating at index 3 is set, or when the
                ' weight class at index 2 reaches a printable level for the distance chosen by
                ' index 1. That level is above 1 when index 1 is 0, and above 0 when index 1 is 1.
                ' Example: index 1 = 0 with index 2 = 1 prints nothing, while index 1 = 1 with
                ' index 2 = 1 prints the yellow 3-7 kg line.
                If expDat.getAfsAnswer(3) <> 0 Or _
                   (expDat.getAfsAnswer(1) = 0 And expDat.getAfsAnswer(2) > 1) Or _
                   (expDat.getAfsAnswer(1) = 1 And expDat.getAfsAnswer(2) > 0) Then

                    WordOCX.TextToWord("Lyft", True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                    ' Index 1 at 0 selects the forearm-distance texts, where classes 2 and 3 are
                    ' yellow and 4 is red. Any other value selects the three-quarter-arm texts,
                    ' where 1 and 2 are yellow and 3 and 4 are red, so class 3 is yellow in the
                    ' first case and red in the second. When index 1 is neither 0 nor 1, the block
                    ' opens only through index 3, and these three-quarter-arm lines can still
                    ' print.
                    If expDat.getAfsAnswer(1) = 0 Then
                        If expDat.getAfsAnswer(2) = 2 Then
                            line = "Gult: Inom underarmsavstånd och bördans vikt på 7-15 kg."
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                        ElseIf expDat.getAfsAnswer(2) = 3 Then
                            line = "Gult: Inom underarmsavstånd och bördans vikt på 15-25 kg."
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                        ElseIf expDat.getAfsAnswer(2) = 4 Then
                            line = "Rött: Inom underarmsavstånd och bördans vikt på >25 kg."
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                        End If
                    Else
                        If expDat.getAfsAnswer(2) = 1 Then
                            line = "Gult: Inom trekvarts armavstånd och bördans vikt på 3-7 kg."
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                        ElseIf expDat.getAfsAnswer(2) = 2 Then
                            line = "Gult: Inom trekvarts armavstånd och bördans vikt på 7-15 kg."
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                        ElseIf expDat.getAfsAnswer(2) = 3 Then
                            line = "Rött: Inom trekvarts armavstånd och bördans vikt på 15-25 kg."
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                        ElseIf expDat.getAfsAnswer(2) = 4 Then
                            line = "Rött: Inom trekvarts armavstånd och bördans vikt på >25 kg."
                            WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                        End If
                    End If
                    ' The one-hand lift line is independent of the two-handed weight line above,
                    ' so both can appear under one Lift heading.
                    If expDat.getAfsAnswer(3) = 1 Then
                        line = "Gult: Enhandslyft på 2-5 kg."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    ElseIf expDat.getAfsAnswer(3) = 2 Then
                        line = "Rött: Enhandslyft på >5 kg eller >0,5 kg överhandsgrepp."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If
                End If
                ' Indices 4 and 5 carry one pair of push/pull force ratings and indices 28 and 29
                ' another pair, for one hand, with lower limits. Any of them opens the block.
                If expDat.getAfsAnswer(4) <> 0 Or expDat.getAfsAnswer(5) <> 0 Or expDat.getAfsAnswer(28) <> 0 Or expDat.getAfsAnswer(29) <> 0 Then
                    ' Each of the four force indices prints on its own, yellow on 1 and red on 2,
                    ' so two-hand and one-hand lines can appear together. Example: index 4 = 1 and
                    ' index 28 = 2 print both the 150-300 N yellow line and the >200 N one-hand
                    ' red line.
                    WordOCX.TextToWord("Skjuta/dra", True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    If expDat.getAfsAnswer(4) = 1 Then
                        line = "Gult: Kraften vid igångsättandet är 150-300 N."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    ElseIf expDat.getAfsAnswer(4) = 2 Then
                        line = "Rött: Kraften vid igångsättandet är >300 N."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If
                    If expDat.getAfsAnswer(5) = 1 Then
                        line = "Gult: Den kontinuerliga kraften är 100-200 N."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    ElseIf expDat.getAfsAnswer(5) = 2 Then
                        line = "Rött: Den kontinuerliga kraften är >200 N."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If
                    If expDat.getAfsAnswer(28) = 1 Then
                        line = "Gult: Kraften vid igångsättandet är 100-200 N vid enhandshantering."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    ElseIf expDat.getAfsAnswer(28) = 2 Then
                        line = "Rött: Kraften vid igångsättandet är >200 N vid enhandshantering."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If
                    If expDat.getAfsAnswer(29) = 1 Then
                        line = "Gult: Den kontinuerliga kraften är 75-150 N vid enhandshantering."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    ElseIf expDat.getAfsAnswer(29) = 2 Then
                        line = "Rött: Den kontinuerliga kraften är >150 N vid enhandshantering."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If
                End If
                ' Per-situation repetitive work reads indices 7, 8 and 9, while the shift-wide
                ' page read 5, 6 and 7 for the same three sentences. Index 6 here belongs to the
                ' control block below.
                If expDat.getAfsAnswer(7) <> 0 Or _
                expDat.getAfsAnswer(8) <> 0 Or _
                expDat.getAfsAnswer(9) <> 0 Then

                    WordOCX.TextToWord("Ensidigt arbete", True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)


                    If expDat.getAfsAnswer(7) = 1 Then
                        line = "Gult: Arbetscykeln upprepas flera gånger i minuten under minst en timme av arbetsskiftet eller många gånger i timmen under minst halva arbetsskiftet."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    ElseIf expDat.getAfsAnswer(7) = 2 Then
                        line = "Rött: Arbetscykeln upprepas flera gånger i minuten under minst halva arbetsskiftet."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If

                    If expDat.getAfsAnswer(8) = 1 Then
                        line = "Gult: Begränsade möjligheter att ändra arbetsställningar och -rörelser."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    ElseIf expDat.getAfsAnswer(8) = 2 Then
                        line = "Rött: Låsta eller obekväma arbetsställningar och -rörelser."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If

                    If expDat.getAfsAnswer(9) = 1 Then
                        line = "Gult: Arbetstagaren utför flera uppgifter i en produktionsprocess. Arbetsväxling kan förekomma. Upplärning för flera områden."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    ElseIf expDat.getAfsAnswer(9) = 2 Then
                        line = "Rött: Arbetstagaren utför en isolerad arbetsuppgift i en produktionsprocess. Kort upplärning."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If
                End If
                ' Control over the work follows repetitive work in the per-situation pages, the
                ' same order as on the shift-wide page, but is read from index 6.
                If expDat.getAfsAnswer(6) <> 0 Then
                    WordOCX.TextToWord("Handlingsutrymme", True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    If expDat.getAfsAnswer(6) = 1 Then
                        line = "Gult: Arbetet är delvis styrt av annat eller andra. Begränsade möjligheter att påverka hur arbetsuppgiften utförs."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    ElseIf expDat.getAfsAnswer(6) = 2 Then
                        line = "Rött: Arbetet är helt styrt av annat eller andra."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                    End If
                End If
                ' The aggravating-factors heading opens on any nonzero value from 14 to 21, but
                ' each line prints only when its flag is exactly 1, so a flag of 2 on its own
                ' yields the heading with nothing under it. Indices 14 and 17 to 21 insert text
                ' from getQuestion1Text and getQuestion4Text to getQuestion8Text between a fixed
                ' lead and a full stop; 15 and 16 use fixed sentences.
                If expDat.getAfsAnswer(14) <> 0 Or _
                expDat.getAfsAnswer(15) <> 0 Or _
                expDat.getAfsAnswer(16) <> 0 Or _
                expDat.getAfsAnswer(17) <> 0 Or _
                expDat.getAfsAnswer(18) <> 0 Or _
                expDat.getAfsAnswer(19) <> 0 Or _
                expDat.getAfsAnswer(20) <> 0 Or _
                expDat.getAfsAnswer(21) <> 0 Then

                    WordOCX.TextToWord("Förvärrande faktorer", True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    If expDat.getAfsAnswer(14) = 1 Then
                        line = "Hantering förekommer " + expDat.getQuestion1Text + "."
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If
                    If expDat.getAfsAnswer(15) = 1 Then

                        WordOCX.TextToWord("Bördan är svår att greppa.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If
                    If expDat.getAfsAnswer(16) = 1 Then

                        WordOCX.TextToWord("Lyftet kräver precision.", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If
                    If expDat.getAfsAnswer(17) = 1 Then

                        WordOCX.TextToWord("Underlaget är " + expDat.getQuestion4Text + ".", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If
                    If expDat.getAfsAnswer(18) = 1 Then
                        WordOCX.TextToWord("Det finns " + expDat.getQuestion5Text + ".", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                    End If
                    If expDat.getAfsAnswer(19) = 1 Then

                        WordOCX.TextToWord("Arbetet innebär " + expDat.getQuestion6Text + ".", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    End If
                    If expDat.getAfsAnswer(20) = 1 Then
                        WordOCX.TextToWord("Arbetet innebär " + expDat.getQuestion7Text + ".", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                    End If
                    If expDat.getAfsAnswer(21) = 1 Then
                        WordOCX.TextToWord("Situationen påverkas av " + expDat.getQuestion8Text + ".", False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                    End If

                End If
                ' Every physical situation ends with its own page break, including the last one,
                ' so the first psychological situation starts on a fresh page.
                WordOCX.InsertPageBreak()


            Next sit


            ' Psychological situations use the same picture handling as the physical loop. They
            ' list questionnaire answers instead of body regions and ratings, and they are laid
            ' out two to a page, with struk counting the lines used by the first of each pair so
            ' that page can be padded.
            For sit = 0 To psySits.Count - 1
                img = psySits(sit).getImage()
                img.Save(pictureFile)
                If sys = 1 Then
                    WordOCX.InsertPicture(pictureFile, 50, 60, 240, 180)
                Else
                    WordOCX.InsertPicture(pictureFile, 0, 0, 240, 180)
                    insertEmptyLines(15, 10)

                End If
                If System.IO.File.Exists(pictureFile) Then
                    System.IO.File.Delete(pictureFile)
                End If
                WordOCX.TextToWord(Text_.workMoment, True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                WordOCX.TextToWord(psySits(sit).getname, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                WordOCX.TextToWord(Text_.frequency, True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                WordOCX.TextToWord(psySits(sit).getNumberOfTimes() + "/" + psySits(sit).gettimeunit(), False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)


                ' Text_.answers heads the list of chosen questionnaire lines that the read loop
                ' below writes.
                WordOCX.TextToWord(Text_.answers, True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                ' struk restarts at 0 for each situation. It grows by one for each printed
                ' questionnaire line, for the free-text line, and for each extra 120-character
                ' stretch of a comment, and then takes in en.
                struk = 0
                ' answerList holds the stored codes of this situation's chosen alternatives. Every
                ' print decision in the read loop below is a Contains test against it.
                answerList = psySits(sit).getAnswers()
                ' The default questionnaire file sits next to GlobalData.textFile. The last four
                ' characters (a dot and a three-letter extension) are replaced by "Q.txt". For
                ' example, "C:\data\gartedor.txt" becomes "C:\data\gartedorQ.txt".
                path = GlobalData.textFile.Substring(0, GlobalData.textFile.Length - 4) + "Q.txt"
                ' A questionnaire next to the study file takes precedence over the default: the
                ' last three characters of fileName are replaced by "txt", and that path is used
                ' if the file exists. Example: "study.abc" becomes "study.txt". A fileName of
                ' three characters or fewer skips the check and keeps the default path.
                If fileName.Length > 3 Then
                    If File.Exists(fileName.Substring(0, fileName.Length - 3) + "txt") Then
                        path = fileName.Substring(0, fileName.Length - 3) + "txt"
                    End If
                End If


                ' The file is reopened and read from the start for every psychological situation.
                ' in2 counts the value-1 lines seen so far, and chEn counts value-4 lines since
                ' the last value-1 line; both restart at 0 here.
                sr = File.OpenText(path)
                in2 = 0
                chEn = 0
                ' Peek returns -1 at end of stream, so each line of the file is read exactly once,
                ' including a last line with no trailing newline.
                Do While sr.Peek() <> -1
                    line = sr.ReadLine()

                    ' Lines are classified by the value GlobalData.getNumberOf_ returns for them.
                    ' A line with value 0 is printed for every situation whatever its answers are,
                    ' and it counts toward struk. Lines with other values are printed only when
                    ' the answer list holds the matching code.
                    If GlobalData.getNumberOf_(line) = 0 Then
                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                        struk = struk + 1
                        Continue Do
                    Else
                        ' A value-1 line is alternative number in2. It prints when answerList
                        ' contains in2, and then in2 moves on and chEn restarts. Example: the
                        ' third value-1 line in the file has code 2, because counting starts at 0.
                        If GlobalData.getNumberOf_(line) = 1 Then
                            ' answerList is an ArrayList, so Contains compares with Object.Equals
                            ' against a boxed Integer. Stored answers must be boxed Integer
                            ' values; a Long, Short or String with the same number does not match
                            ' and the line is silently left out.
                            If (answerList.Contains(in2)) Then
                                WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                                struk = struk + 1
                            End If
                            in2 = in2 + 1
                            chEn = 0
                        Else
                            ' A value-3 line belongs to the value-1 line just before it, which is
                            ' why it tests in2 - 1: in2 has already moved past that line. It
                            ' prints whenever that alternative was chosen, whatever its own
                            ' content.
                            If GlobalData.getNumberOf_(line) = 3 Then
                                If (answerList.Contains(in2 - 1)) Then
                                    WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                                    struk = struk + 1
                                End If
                            Else
                                ' A line whose value is not 0, 1, 3 or 4 is read and dropped
                                ' without being printed.
                                If (Not GlobalData.getNumberOf_(line) = 4) Then

                                Else
                                    ' A value-4 line carries the code 100 + 10 × (index of the
                                    ' preceding value-1 line) + its position after that line.
                                    ' Example: after the third value-1 line (index 2), the second
                                    ' value-4 line has chEn 1 and code 100 + 20 + 1 = 121. Codes
                                    ' stay distinct only while at most ten value-4 lines follow
                                    ' one value-1 line. Value-4 lines before any value-1 line get
                                    ' codes from 90 upward.
                                    If (answerList.Contains(100 + ((in2 - 1) * 10) + chEn)) Then
                                        WordOCX.TextToWord(line, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                                        struk = struk + 1
                                    End If
                                    ' chEn advances on every value-4 line, printed or not, so
                                    ' positions count all of an alternative's sub-lines.
                                    chEn = chEn + 1
                                End If
                            End If
                        End If
                    End If

                Loop
                ' After the loop, in2 equals the number of value-1 lines, which is one past the
                ' last alternative's code. That extra code selects the free-text answer from
                ' getAnythingAlternative, indented by four spaces. Example: a file with six
                ' value-1 lines uses codes 0 to 5, so code 6 prints the free text.
                If answerList.Contains(in2) Then
                    Dim ans As String = psySits(sit).getAnythingAlternative()
                    WordOCX.TextToWord("    " + ans, False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                    struk = struk + 1
                End If
                sr.Close()



                WordOCX.TextToWord(Text_.comment, True, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)

                ' Comments are collected the same way as in the physical branch, except that each
                ' comment adds one to struk for every full 120 characters beyond the first 120, as
                ' a count of wrapped lines. Example: a 250-character comment goes 250, 130, 10 and
                ' adds 2.
                Dim coment As New ArrayList()
                Try
                    Dim val3 As Integer = psySits(sit).getComment().Length
                    For cl = 0 To val3 - 1

                        coment.Add(psySits(sit).getComment(cl))
                        commentL = psySits(sit).getComment(cl).length

                        Do While commentL > 120
                            commentL = commentL - 120
                            struk = struk + 1

                        Loop
                    Next cl
                Catch ex As Exception
                End Try

                ' in2 is reused as the print index here, since its questionnaire count is no
                ' longer needed once the free-text check has run.
                For in2 = 0 To coment.Count - 1
                    If coment(in2) <> "" Then
                        WordOCX.TextToWord(coment(in2), False, "Times New Roman", 10, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
                        en = en + 1
                    End If
                Next
                ' en is never reset, so it holds the non-empty comments of this and every
                ' earlier psychological situation; struk takes in that running total.
                struk = struk + en
                ' The first situation of each pair, while frett is True, is padded with empty
                ' 10-point lines up to 7 counted lines and gets no page break. Example: struk = 4
                ' gives 3 empty lines, while a struk of 7 or more adds none.
                If frett Then
                    emptyLines = 7 - struk
                    If emptyLines > 0 Then
                        insertEmptyLines(emptyLines, 10)
                    End If
                End If
                If Not frett Then
                    WordOCX.InsertPageBreak()
                End If

                ' Flipping frett after each situation alternates padding and page breaks.
                ' Situations 1, 3, 5 and so on are padded, and 2, 4, 6 and so on end a page. An
                ' odd count leaves the last situation padded with no page break after it.
                frett = Not frett
            Next
            ' Restores the font set at the start, after the last situation has been written.
            WordOCX.Font = New Font("Times New Roman", 10.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

        Else

            ' Reached only when IsWordAvailable returned an empty string; no document is opened
            ' and nothing else is written.
            MessageBox.Show(Text_.msWordIsNotAvailable, Text_.msWordError, Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
