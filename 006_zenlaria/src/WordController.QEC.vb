' Builds a situation report inside the embedded Word control rather than sending anything to a
' printer. It first checks that Word is available, then writes a cover page from the shared
' SituationAndFilmInfo: person and workplace fields, the situation counts, the method text and the
' conclusion lines. Situations are then split into physical and mental lists that keep their
' sorted order. Each physical situation gets its own page with picture, body regions, comments,
' extended answers and expert answers. Mental situations follow two to a page, with their answers
' matched against the lines of a question text file.
Imports Word_OCX

Imports System.IO
Imports System.Convert
Imports system.Drawing.Printing

Partial Public Class WordController
	Inherits System.Windows.Forms.Form
    Implements PrintController





    ''' <summary>
    ''' Reads everything from the SituationsAndInfoManager singleton and appends to the end of the
    ''' WordOCX document. The font is set at the start and reset at the end. Nothing is returned;
    ''' when Word is unavailable the user gets only an error box.
    ''' </summary>
    Public Sub printQEC()

        'Here physical situations is printed after each other
        '1 page contains each situation 
        Dim printedComments As Integer
        ' Left untyped, so the Length and Substring calls made on it later are resolved at run
        ' time.
        Dim actFile
        Dim samling As SituationAndFilmInfo
        ' True while the next mental situation goes in the upper half of a page and False for the
        ' lower half; it flips after every mental situation.
        Dim downleft As Boolean = True
        samling = SituationsAndInfoManager.getInstance().getInfo()
        actFile = SituationsAndInfoManager.getInstance().getInfo().getFileName()

        ' The sort runs before getSits is read, so the physical and mental lists built later keep
        ' the sorted order.
        SituationsAndInfoManager.getInstance().getInfo().sort()

        Dim s As String
        ' An empty result means Word cannot be used and the whole report is skipped in favour of
        ' the message box at the end.
        s = WordOCX.IsWordAvailable()
        If Not (s = "") Then
            Dim pages As Int32
            ' A first character of "1" selects the second layout. In that layout pictures sit at
            ' offset 0,0 and are followed by 15 empty lines, so the text that follows starts below
            ' the picture.
            If s.Substring(0, 1) = "1" Then
                pages = 2
            Else
                pages = 1
            End If
            Dim i As Int32

            ' Opens a new portrait document; all later TextToWord calls append at wdoEndofDoc, so
            ' the order of the calls is the order of the report.
            WordOCX.OpenDocument(Nothing, False, Nothing, Nothing, Nothing, False, PageOrientationType.wdoOrientPortrait, 0, 0, 0, 0, 0, 0)
            WordOCX.Font = New Font("Times New Roman", 10, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            WordOCX.SetPageTopMargin(20)
            WordOCX.SetPageBottomMargin(20)
            WordOCX.SetPageLeftMargin(50)
            WordOCX.SetPageRightMargin(50)
            Dim mi As MovieInfo = samling.getMovieInfo()
            ' The list holds both physical and mental situations; it is split by isPhysical
            ' further down.
            Dim sits As ArrayList = samling.getSits()
            ' Vertical padding above the centred 24-point title on the cover page.
            insertEmptyLines(3, 12)
            WordOCX.TextToWord(Text_.savedSituations, True, "Times New Roman", 24, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            insertEmptyLines(2, 12)
            ' The logo is copied into a new Bitmap and the original is disposed, so the source
            ' file is not held open by Image.FromFile. The copy is saved to logoFile, which is the
            ' path InsertPicture reads.
            Dim logo As Image = Image.FromFile(GlobalData.vidarlogo2)
            Dim im As Image = New Bitmap(logo)
            logo.Dispose()
            im.Save(logoFile)
            im.Dispose()

            ' Same layout choice as for the situation pictures: an offset picture for one layout,
            ' or a picture at 0,0 followed by padding lines for the other.
            If pages = 1 Then
                WordOCX.InsertPicture(logoFile, 50, 60, 240, 180)
            Else
                WordOCX.InsertPicture(logoFile, 0, 0, 240, 180)
                insertEmptyLines(15, 10)
            End If
            insertEmptyLines(2, 10)
            WordOCX.TextToWord(Text_.subject, True, "Times New Roman", 12, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

            WordOCX.TextToWord(mi.getPerson(), False, "Times New Roman", 12, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            insertEmptyLines(1, 12)
            WordOCX.TextToWord(Text_.age, True, "Times New Roman", 12, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            WordOCX.TextToWord(mi.getAge(), False, "Times New Roman", 12, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            insertEmptyLines(1, 12)
            WordOCX.TextToWord(Text_.placeOfWork, True, "Times New Roman", 12, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            WordOCX.TextToWord(mi.getPlace(), False, "Times New Roman", 12, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            insertEmptyLines(1, 12)
            WordOCX.TextToWord(Text_.typeOfWork, True, "Times New Roman", 12, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            WordOCX.TextToWord(mi.getWork(), False, "Times New Roman", 12, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            insertEmptyLines(1, 12)
            WordOCX.TextToWord(Text_.date_, True, "Times New Roman", 12, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            WordOCX.TextToWord(mi.getDate().ToShortDateString(), False, "Times New Roman", 12, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            insertEmptyLines(1, 12)
            WordOCX.TextToWord(Text_.background, True, "Times New Roman", 12, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            WordOCX.TextToWord(mi.getComment(), False, "Times New Roman", 12, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            insertEmptyLines(1, 12)
            WordOCX.TextToWord(Text_.numberOfSituations, True, "Times New Roman", 12, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            ' Writes the total followed by the physical and mental counts, e.g. "5 (3 fysiska + 2
            ' psykiska)" when the getters return 5, 3 and 2.
            WordOCX.TextToWord(samling.getNumberOfSits().ToString() + " (" +
             samling.getNumberOfPhysSits().ToString() + " fysiska + " +
            samling.getNumberOfPsySits().ToString() + " psykiska)", False, "Times New Roman", 12, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            insertEmptyLines(2, 12)
            ' Unlike the other cover entries, the method text is written at 10 points and not
            ' bold.
            WordOCX.TextToWord(Text_.aboutMethod, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            insertEmptyLines(2, 12)
            WordOCX.TextToWord(Text_.conclusion, True, "Times New Roman", 12, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            ' Each element of the conclusion array becomes its own centred paragraph; an empty
            ' array writes only the heading.
            Dim conclusion As String() = samling.getConclusion()
            For i = 0 To conclusion.Length - 1
                WordOCX.TextToWord(conclusion(i), False, "Times New Roman", 12, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
            Next
            ' Ends the cover page so that the first physical situation starts on a new page.
            WordOCX.InsertPageBreak()


            ' Two passes over sits: physical situations go to ps and the rest to ms. The physical
            ' pages are therefore all written before any mental ones, whatever order getSits
            ' returned.
            Dim ps As ArrayList = New ArrayList()
            For i = 0 To sits.Count - 1
                If sits(i).isPhysical Then
                    ps.Add(sits(i))
                End If
            Next

            Dim ms As ArrayList = New ArrayList()
            For i = 0 To sits.Count - 1
                If Not sits(i).isPhysical Then
                    ms.Add(sits(i))

                End If
            Next

            ' One page per physical situation: picture, work moment, frequency, body regions with
            ' pain, comments, extended answers, expert answers, and then a page break.
            For i = 0 To ps.Count - 1
                Dim bmp As Image = CType(ps(i).getImage(), Image)
                ' Every situation reuses the same pictureFile path. The file is removed after
                ' insertion, so the next situation always writes a new one.
                bmp.Save(pictureFile)

                ' The picture file is written, inserted and then deleted within one iteration, so
                ' each situation's image is on disk only while it is being inserted.
                If pages = 1 Then
                    WordOCX.InsertPicture(pictureFile, 50, 60, 240, 180)

                Else
                    WordOCX.InsertPicture(pictureFile, 0, 0, 240, 180)
                    insertEmptyLines(15, 10)
                End If
                If File.Exists(pictureFile) Then
                    File.Delete(pictureFile)
                End If
                WordOCX.TextToWord(Text_.workMoment, True, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                WordOCX.TextToWord(ps(i).getname(), False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                WordOCX.TextToWord(Text_.frequency, True, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                WordOCX.TextToWord(ps(i).getNumberOfTimes() + "/" + ps(i).gettimeunit, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                WordOCX.TextToWord(Text_.bodyRegions, True, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                ' Body regions are read by index from 0 to getNumberOfbodyparts minus one; the
                ' name and the pain value share the same index j.
                Dim bodyParts As Integer = ps(i).getNumberOfbodyparts()
                For j = 0 To bodyParts - 1
                    Dim bp As String = ps(i).getBodypartAt(j)
                    ' Maps the stored Swedish region names to Text_ entries, with left and right
                    ' sides built by joining a side text to a part text. A name not in this list
                    ' is printed as stored.
                    If bp = "nacke" Then
                        bp = Text_.neck
                    ElseIf bp = "rygg" Then
                        bp = Text_.back
                    ElseIf bp = "vänster axel" Then
                        bp = Text_.left + Text_.shoulder
                    ElseIf bp = "höger axel" Then
                        bp = Text_.right + Text_.shoulder
                    ElseIf bp = "vänster armbåge" Then
                        bp = Text_.left + Text_.elbow
                    ElseIf bp = "höger armbåge" Then
                        bp = Text_.right + Text_.elbow
                    ElseIf bp = "vänster hand" Then
                        bp = Text_.left + Text_.hand
                    ElseIf bp = "höger hand" Then
                        bp = Text_.right + Text_.hand
                    ElseIf bp = "nedre rygg" Then
                        bp = Text_.lowerBack
                    ElseIf bp = "vänster höft" Then
                        bp = Text_.left + Text_.hib
                    ElseIf bp = "höger höft" Then
                        bp = Text_.right + Text_.hib
                    ElseIf bp = "vänster knä" Then
                        bp = Text_.left + Text_.knee
                    ElseIf bp = "höger knä" Then
                        bp = Text_.right + Text_.knee
                    ElseIf bp = "vänster fot" Then
                        bp = Text_.left + Text_.foot
                    ElseIf bp = "höger fot" Then
                        bp = Text_.right + Text_.foot
                    End If
                    ' Each region becomes one line of the form "name (pain)", where pain is
                    ' getBodypartPainAt for the same index.
                    WordOCX.TextToWord(bp & " (" & ps(i).getBodypartPainAt(j) & ")", False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                Next
                WordOCX.TextToWord(Text_.comment, True, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)


                ' la till detta
                Dim comm As ArrayList = New ArrayList()

                ' getComment() without an argument gives the number of comment lines, and
                ' getComment(n) gives one line. Any exception ends collection at that point but
                ' keeps the lines already added to comm.
                Try
                    Dim numberOfC As Integer = ps(i).getComment().Length

                    For cCounter = 0 To numberOfC - 1
                        comm.Add(ps(i).getComment(cCounter))

                        ' The loop only reduces the local len; unlike the mental-situation branch,
                        ' no row count is kept for physical pages.
                        Dim len As Integer = ps(i).getComment(cCounter).length()
                        Do While (len > 120)
                            len = len - 120

                        Loop

                    Next
                Catch e As Exception
                End Try


                ' Empty comment lines are skipped, so a situation without text writes only the
                ' Comment heading.
                For touc = 0 To comm.Count - 1
                    If Not comm(touc) = "" Then
                        WordOCX.TextToWord(comm(touc), False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                    End If

                Next

                ' The first four extended answers come from the situation's ExpertData. An answer
                ' of 0 prints nothing, and a known value adds its matching A-text to the question
                ' text. Any other positive value prints the question text alone; for example,
                ' answer 4 for the first question prints only extendedQ1report.
                WordOCX.TextToWord(Text_.extendedHead1, True, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                'extended situation data
                Dim answer As Integer = CType(ps(i), PhysicalSituation).getExpertData().getExtendedAnswer(0)
                Dim reportText As String
                If answer > 0 Then
                    reportText = Text_.extendedQ1report
                    If answer = 1 Then
                        reportText = reportText + Text_.extendedA12report
                    ElseIf answer = 2 Then
                        reportText = reportText + Text_.extendedA13report
                    ElseIf answer = 3 Then
                        reportText = reportText + Text_.extendedA14report
                    End If
                    WordOCX.TextToWord(reportText, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                End If
                ' Second question: values 1 and 2 add a suffix, while larger positive values print
                ' the question text without one.
                answer = CType(ps(i), PhysicalSituation).getExpertData().getExtendedAnswer(1)
                If answer > 0 Then
                    reportText = Text_.extendedQ2report
                    If answer = 1 Then
                        reportText = reportText + Text_.extendedA22report
                    ElseIf answer = 2 Then
                        reportText = reportText + Text_.extendedA23report
                    End If
                    WordOCX.TextToWord(reportText, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                End If
                answer = CType(ps(i), PhysicalSituation).getExpertData().getExtendedAnswer(2)
                If answer > 0 Then
                    reportText = Text_.extendedQ3report
                    If answer = 1 Then
                        reportText = reportText + Text_.extendedA32report
                    ElseIf answer = 2 Then
                        reportText = reportText + Text_.extendedA33report
                    End If
                    WordOCX.TextToWord(reportText, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                End If
                answer = CType(ps(i), PhysicalSituation).getExpertData().getExtendedAnswer(3)
                If answer > 0 Then
                    reportText = Text_.extendedQ4report
                    If answer = 1 Then
                        reportText = reportText + Text_.extendedA42report
                    End If
                    WordOCX.TextToWord(reportText, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                End If

                ' Answers 5 to 8 come from the shared SituationAndFilmInfo, not from the
                ' situation, so the same lines are repeated on every physical page.
                answer = SituationsAndInfoManager.getInstance().getInfo().getExtendedAnswer(0)

                If answer > 0 Then
                    reportText = Text_.extendedQ5report
                    If answer = 1 Then
                        reportText = reportText + Text_.extendedA52report
                    ElseIf answer = 2 Then
                        reportText = reportText + Text_.extendedA53report
                    End If
                    WordOCX.TextToWord(reportText, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                End If
                answer = SituationsAndInfoManager.getInstance().getInfo().getExtendedAnswer(1)
                If answer > 0 Then
                    reportText = Text_.extendedQ6report
                    If answer = 1 Then
                        reportText = reportText + Text_.extendedA62report
                    ElseIf answer = 2 Then
                        reportText = reportText + Text_.extendedA63report
                    End If
                    WordOCX.TextToWord(reportText, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                End If
                answer = SituationsAndInfoManager.getInstance().getInfo().getExtendedAnswer(2)
                If answer > 0 Then
                    reportText = Text_.extendedQ7report
                    If answer = 1 Then
                        reportText = reportText + Text_.extendedA72report
                    ElseIf answer = 2 Then
                        reportText = reportText + Text_.extendedA73report
                    End If
                    WordOCX.TextToWord(reportText, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                End If
                ' This is the only shared question with a third answer text (value 3 maps to
                ' extendedA84report).
                answer = SituationsAndInfoManager.getInstance().getInfo().getExtendedAnswer(3)
                If answer > 0 Then
                    reportText = Text_.extendedQ8report
                    If answer = 1 Then
                        reportText = reportText + Text_.extendedA82report
                    ElseIf answer = 2 Then
                        reportText = reportText + Text_.extendedA83report
                    ElseIf answer = 3 Then
                        reportText = reportText + Text_.extendedA84report
                    End If
                    WordOCX.TextToWord(reportText, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                End If

                ' Expert answers are read by index: 0 for back, 3 and 4 for shoulder, 5 and 6 for
                ' hand, and 7 for neck. A region heading appears only if at least one of its
                ' answers is non-zero. Value 1 selects the A*2 text and value 2 the A*3 text,
                ' while other values print the heading alone.
                WordOCX.TextToWord(Text_.expertHead1, True, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                Dim ed As ExpertData
                ed = CType(ps(i), PhysicalSituation).getExpertData()


                'QEC expert frågorna
                If Not ed.getQecAnswer(0) = 0 Then
                    WordOCX.TextToWord(Text_.backHead, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                    If ed.getQecAnswer(0) = 1 Then
                        'ej risk
                        Dim text As String = Text_.backReportA12
                        WordOCX.TextToWord(text, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                    ElseIf ed.getQecAnswer(0) = 2 Then
                        'ganska stor risk
                        Dim text As String = Text_.backreportA13
                        WordOCX.TextToWord(text, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                    End If
                End If
                ' Shoulder is printed if either index 3 or index 4 is non-zero; each index then
                ' adds its own text line independently.
                If Not (ed.getQecAnswer(3) = 0 And ed.getQecAnswer(4) = 0) Then
                    WordOCX.TextToWord(Text_.shoulderHead, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                    If ed.getQecAnswer(3) = 1 Then
                        'ej risk
                        Dim text As String = Text_.shoulderReportA12
                        WordOCX.TextToWord(text, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                    ElseIf ed.getQecAnswer(3) = 2 Then
                        'ganska stor risk
                        Dim text As String = Text_.shoulderReportA13
                        WordOCX.TextToWord(text, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                    End If
                    If ed.getQecAnswer(4) = 1 Then
                        'ej risk
                        Dim text As String = Text_.shoulderReportA22
                        WordOCX.TextToWord(text, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                    ElseIf ed.getQecAnswer(4) = 2 Then
                        'ganska stor risk
                        Dim text As String = Text_.shoulderReportA23
                        WordOCX.TextToWord(text, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                    End If

                End If


                ' Hand index 5 has text only for value 1, so a value of 2 there shows the heading
                ' with nothing from that index.
                If Not (ed.getQecAnswer(5) = 0 And ed.getQecAnswer(6) = 0) Then
                    WordOCX.TextToWord(Text_.handHead, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                    If ed.getQecAnswer(5) = 1 Then
                        'ej risk
                        Dim text As String = Text_.handReportA12
                        WordOCX.TextToWord(text, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                    End If
                    If ed.getQecAnswer(6) = 1 Then
                        'ej risk
                        Dim text As String = Text_.handReportA22
                        WordOCX.TextToWord(text, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                    ElseIf ed.getQecAnswer(6) = 2 Then
                        'ganska stor risk
                        Dim text As String = Text_.handReportA23
                        WordOCX.TextToWord(text, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                    End If

                End If

                If Not ed.getQecAnswer(7) = 0 Then
                    WordOCX.TextToWord(Text_.neckHead, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                    If ed.getQecAnswer(7) = 1 Then
                        'ej risk
                        Dim text As String = Text_.neckReportA12
                        WordOCX.TextToWord(text, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                    ElseIf ed.getQecAnswer(7) = 2 Then
                        'ganska stor risk
                        Dim text As String = Text_.neckReportA13
                        WordOCX.TextToWord(text, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                    End If
                End If
                ' Closes this physical situation's page so the next situation, or the first mental
                ' one, starts on a fresh page.
                WordOCX.InsertPageBreak()
            Next

            ' Mental situations share pages two at a time. The first goes in the upper half, is
            ' padded to a fixed height and is not followed by a page break; the second is followed
            ' by a break.
            For i = 0 To ms.Count - 1
                Dim bmp As Image = CType(ms(i).getImage(), Image)
                bmp.Save(pictureFile)
                If pages = 1 Then

                    WordOCX.InsertPicture(pictureFile, 50, 60, 240, 180)
                Else
                    WordOCX.InsertPicture(pictureFile, 0, 0, 240, 180)
                    insertEmptyLines(15, 10)
                End If
                If File.Exists(pictureFile) Then
                    File.Delete(pictureFile)
                End If

                WordOCX.TextToWord(Text_.workMoment, True, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                WordOCX.TextToWord(ms(i).getname(), False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                WordOCX.TextToWord(Text_.frequency, True, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                WordOCX.TextToWord(ms(i).getNumberOfTimes() + "/" + ms(i).gettimeunit, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                WordOCX.TextToWord(Text_.answers, True, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                ' Counts the lines this situation writes after the Answers heading, including
                ' extra lines for long comments, so the upper-half entry can be padded to a fixed
                ' height.
                Dim countAnswers As Integer = 0
                Dim ansList As ArrayList = ms(i).getAnswers()
                ' The default question file is GlobalData.textFile with its last four characters
                ' replaced, e.g. "questions.txt" becomes "questionsQ.txt".
                Dim textFileName As String = GlobalData.textFile.Substring(0, GlobalData.textFile.Length - 4) + "Q.txt"
                ' If actFile with its last three characters replaced by "txt" exists, that file is
                ' used instead; e.g. "case1.abc" becomes "case1.txt", because the dot is kept.
                If actFile.Length > 3 Then
                    If File.Exists(actFile.Substring(0, actFile.Length - 3) + "txt") Then
                        textFileName = actFile.Substring(0, actFile.Length - 3) + "txt"

                    End If
                End If
                ' The file is read line by line. Each row is sorted by the value
                ' GlobalData.getNumberOf_ returns for it, and that value decides whether and when
                ' the row is printed.
                Dim reader As StreamReader = File.OpenText(textFileName)
                Dim question As Integer = 0
                Dim stateRow As Integer = 0
                ' question counts the rows seen with value 1, so after such a row question minus
                ' one is that row's index. stateRow counts the value-4 rows since the last value-1
                ' row.
                While reader.Peek() <> -1

                    Dim row As String = reader.ReadLine()

                    ' Rows with value 0 are printed for every situation, whatever the answers are.
                    If GlobalData.getNumberOf_(row) = 0 Then

                        WordOCX.TextToWord(row, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                        countAnswers = countAnswers + 1
                    ElseIf GlobalData.getNumberOf_(row) = 1 Then

                        ' A value-1 row is printed when ansList holds its index; for example, the
                        ' third such row is checked against 2. After the check question moves on
                        ' and stateRow starts again at 0.
                        If ansList.Contains(question) Then
                            WordOCX.TextToWord(row, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                            countAnswers = countAnswers + 1
                        End If
                        question = question + 1

                        stateRow = 0
                    ElseIf GlobalData.getNumberOf_(row) = 3 Then

                        ' Value-3 rows belong to the most recent value-1 row and are printed when
                        ' that row's index (question minus one) is in ansList.
                        If ansList.Contains(question - 1) Then
                            WordOCX.TextToWord(row, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                            countAnswers = countAnswers + 1
                        End If

                    ElseIf GlobalData.getNumberOf_(row) = 4 Then
                        ' Value-4 rows are checked against a code of 100 + row index times 10 +
                        ' stateRow. For the third value-4 row under the second question, question
                        ' is 2 and stateRow is 2, so the code is 100 + 10 + 2 = 112.
                        If ansList.Contains(100 + (question - 1) * 10 + stateRow) Then

                            WordOCX.TextToWord(row, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                            countAnswers = countAnswers + 1
                        End If
                        ' stateRow advances on every value-4 row, printed or not, so the codes
                        ' stay tied to the row's position in the file.
                        stateRow = stateRow + 1

                    End If

                End While
                Dim any As String
                ' After the loop, question equals the number of value-1 rows, e.g. 5 for rows
                ' indexed 0 to 4. An answer with that index stands for the extra alternative,
                ' which is printed indented by four spaces.
                If ansList.Contains(question) Then

                    any = ms(i).getAnythingAlternative()
                    WordOCX.TextToWord("    " + any, False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)
                    countAnswers = countAnswers + 1
                End If
                reader.Close()

                WordOCX.TextToWord(Text_.comment, True, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                ' laa till detta
                Dim comm As ArrayList = New ArrayList()

                ' Same comment collection as on the physical pages. Here, though, each comment
                ' longer than 120 characters adds extra rows to countAnswers.
                Try
                    Dim numberOfC As Integer = ms(i).getComment().Length
                    For cCounter = 0 To numberOfC - 1

                        comm.Add(ms(i).getComment(cCounter))

                        Dim lenn As Integer = ms(i).getComment(cCounter).length()


                        ' Adds one row per extra 120-character block. A 250-character comment goes
                        ' 250 to 130 to 10 and adds 2; a 240-character one goes to 120 and adds 1.
                        Do While (lenn > 120)
                            lenn = lenn - 120
                            countAnswers = countAnswers + 1
                        Loop

                    Next
                Catch e As Exception

                End Try

                ' printedComments counts only the non-empty lines actually written, and it is then
                ' added to countAnswers as one row each.
                printedComments = 0
                For touc = 0 To comm.Count - 1

                    If Not comm(touc) = "" Then
                        WordOCX.TextToWord(comm(touc), False, "Times New Roman", 10, 0, ParagraphAlignType.wdoAlignParagraphCenter, ColorType.wdoColorBlack, False, False, AnimationType.wdoAnimationNone, False, False, False, False, InsertionPointType.wdoEndofDoc)

                        printedComments = printedComments + 1
                    End If

                Next
                ' countAnswers now covers value-0 rows, matched answers, the extra alternative,
                ' long-comment extras and printed comments.
                countAnswers = countAnswers + printedComments
                ' The upper entry is padded to seven counted rows; with countAnswers 4, three
                ' empty lines are added. With seven or more counted rows no padding is added, and
                ' the lower entry simply follows.
                If downleft Then
                    Dim compRows As Integer = 7 - countAnswers
                    If compRows > 0 Then
                        insertEmptyLines(compRows, 10)
                    End If
                End If
                ' Only the lower entry ends with a page break, so two mental situations share each
                ' page. An odd count leaves the last one alone at the top of its page.
                If Not downleft Then
                    WordOCX.InsertPageBreak()
                End If
                ' The flip makes the next mental situation take the other half of the page.
                downleft = Not downleft
            Next
            ' Resets the control font to the regular 10-point font set when the document was
            ' opened.
            WordOCX.Font = New Font("Times New Roman", 10, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Else
            ' Reached only when IsWordAvailable returned an empty string; no document is opened in
            ' that case.
            MessageBox.Show(Text_.msWordIsNotAvailable, Text_.msWordError, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

End Class
