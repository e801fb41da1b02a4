' Draws the recorded work situations as printed pages or a print preview, using
' System.Drawing.Printing. print collects every situation from SituationsAndInfoManager, sorts
' them and splits them into a physical list and a psychological list. printSituation instead takes
' the one current situation from SituationManager. Both attach PrintDocument1_PrintPage and then
' show either a PrintDialog followed by Print or the preview dialog. Each PrintPage call draws one
' page: either a single-situation layout chosen by the qec and afs flags, or one step of a
' multi-page report whose position is kept in whatsDone, pageIndex and page, which BeginPrint
' resets at the start of every run. setCommentRows wraps comment text and showAnswers lays out
' questionnaire answers read from a text file; all the layouts share both helpers.
Imports System.Collections
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.ControlChars
Imports System.IO.File
Imports System.Drawing.Drawing2D

''' <summary>
''' Coordinates passed to the Graphics calls are in the printer Graphics' default unit of hundredths
''' of an inch. Every layout puts its footer rule at y 1060 and the logo in a 105 by 40 box at (350,
''' 1080), so content meant to stay clear of the footer has to end above 1060.
''' </summary>
Public Class PrinterController
    Implements PrintController

    ''' <summary>
    ''' Recording-level data set by print. The cover, conclusion and whole-shift pages read the
    ''' conclusion paragraphs and whole-shift AFS answers from it. printSituation does not assign
    ''' it, so the single-situation layouts call SituationsAndInfoManager directly when they need
    ''' recording-level values.
    ''' </summary>
    Dim info As SituationAndFilmInfo
    ''' <summary>
    ''' Header data for the recording (person, age, place, work, date and background comment). Both
    ''' entry points set it before any page is drawn, because the cover page and every situation
    ''' page header read it.
    ''' </summary>
    Dim movieInfo As MovieInfo
    ''' <summary>
    ''' Read by PrintPage to choose between the single-situation layouts and the whole-report state
    ''' machine. printSituation sets it to True. print does not assign it, so it keeps whatever
    ''' value it had before.
    ''' </summary>
    Dim onlyOneSituation As Boolean
    ''' <summary>
    ''' Number of pages already drawn in the current run. PrintPage adds one after each page, and
    ''' the situation pages print page + 1 as their page number, so the first page drawn shows 1.
    ''' </summary>
    Dim page As Integer = 0
    ''' <summary>
    ''' Index of the next situation to draw in physSits, psySits or sitArray, depending on the
    ''' state. It moves by 1 on one-per-page physical expert pages and by 2 on two-per-page layouts.
    ''' It returns to 0 when the expert report switches from physical to psychological pages,
    ''' because psySits is indexed from its own start.
    ''' </summary>
    Dim pageIndex As Integer
    ''' <summary>
    ''' Fonts by role. 1 and 2 are the 10-point bold labels and regular body text used on every
    ''' layout; 3 is the italic used for chosen answers. 4 and 5 are the 14-point labels and values,
    ''' with 4 also heading the conclusion and whole-shift pages. 6 is the 44-point cover title and
    ''' 7 the 8-point note under section rules. 8 and 9 are the 12-point work-moment line on the
    ''' expert pages, with 9 also used for the no-remarks line.
    ''' </summary>
    Dim printFont1 As New Font("Times New Roman", 10, FontStyle.Bold)
    Dim printFont2 As New Font("Times New Roman", 10, FontStyle.Regular)
    Dim printfont3 As New Font("Times New Roman", 10, FontStyle.Italic)
    Dim printFont4 As New Font("Times New Roman", 14, FontStyle.Bold)
    Dim printFont5 As New Font("Times New Roman", 14, FontStyle.Regular)
    Dim printFont6 As New Font("Times New Roman", 44, FontStyle.Bold)
    Dim printFont7 As New Font("Times New Roman", 8, FontStyle.Regular)
    Dim printFont8 As New Font("Times New Roman", 12, FontStyle.Bold)
    Dim printFont9 As New Font("Times New Roman", 12, FontStyle.Regular)
    ''' <summary>
    ''' The situation drawn by printQECSituation, printAFSSituation and printNormalSituation, which
    ''' take no situation argument and read only this field. printSituation sets it once.
    ''' printExpertAll overwrites it with each physical situation just before calling a layout
    ''' method, so the field has to be assigned before any of those three methods runs.
    ''' </summary>
    Dim situation As Situation
    ''' <summary>
    ''' All situations of the recording in the order left by sort, as returned by getSits. Items are
    ''' used late-bound (isPhysical, getName, getBodypartAt and so on), so they must expose those
    ''' members whether physical or psychological.
    ''' </summary>
    Dim sitArray As ArrayList
    ''' <summary>
    ''' Physical situations from sitArray in their sorted order. print rebuilds it on each call; the
    ''' expert report walks it one situation per page.
    ''' </summary>
    Dim physSits As ArrayList
    ''' <summary>
    ''' Non-physical situations from sitArray in their sorted order. The expert report prints them
    ''' two per page after the physical pages.
    ''' </summary>
    Dim psySits As ArrayList
    ''' <summary>
    ''' Report state for the multi-page path. 0 is the cover, 5 the first conclusion page, 6 the
    ''' conclusion overflow, 4 the whole-shift AFS page, 1 the situation pages and 2 the
    ''' psychological pages of the expert report. For example, an AFS expert report with a
    ''' conclusion of 60 rows moves 0, 5, 6, 4, 1, then 2 if psychological situations exist.
    ''' </summary>
    Dim whatsDone As Integer
    ''' <summary>
    ''' Count of lines drawn for the most recent situation's body parts or answers. It is written by
    ''' the layout that drew them or by showAnswers. Once it passes 7, the comment block moves to
    ''' the right-hand column at x 360 so it does not run into the list.
    ''' </summary>
    Dim numberOfLines As Integer
    ''' <summary>
    ''' Incremented when the cover page and the whole-shift AFS page are drawn.
    ''' </summary>
    Dim numberOfPages As Integer
    ''' <summary>
    ''' File name of the recording. showAnswers looks beside it for a questionnaire text file with
    ''' the same name and a txt extension.
    ''' </summary>
    Dim filename As String

    ''' <summary>
    ''' Conclusion rows from index 55 onward, saved by state 5 because the first conclusion page
    ''' holds only 55 rows. State 6 draws them on the next page.
    ''' </summary>
    Dim extraRows As ArrayList


    ''' <summary>
    ''' InitializeComponent runs before anything else because both entry points, and the Handles
    ''' clause on BeginPrint, need PrintDocument1 and the preview dialog to exist.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Called once for each page of a run. Each call draws exactly one page, and the called layout
    ''' decides through e.HasMorePages whether another call follows. The single-situation layouts
    ''' never set HasMorePages, so that path ends after one page. In the whole-report path both qec
    ''' and afs use printExpertAll, which chooses between the QEC and AFS layouts again for each
    ''' physical page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        If onlyOneSituation = True Then
            ' With qec set, a physical situation gets the QEC layout, and with afs set the AFS
            ' layout. Every other case, including a non-physical situation, goes to
            ' printNormalSituation.
            If GlobalData.qec = True And situation.isPhysical Then
                printQECSituation(e)
            ElseIf GlobalData.afs = True And situation.isPhysical Then
                printAFSSituation(e)
            Else
                printNormalSituation(e)
            End If
        Else
            ' With neither flag set, the plain report draws physical and psychological situations
            ' mixed, two per page, in sitArray order.
            If (GlobalData.qec = True) Then
                printExpertAll(e)
            ElseIf (GlobalData.afs = True) Then
                printExpertAll(e)
            Else
                printNormalAll(e)
            End If
        End If
        ' The increment comes after drawing, so a layout sees the number of pages already
        ' finished. The first page sees 0 and labels itself 1.
        page = page + 1
    End Sub
    ''' <summary>
    ''' Each run of the document, the preview's or a print started after it, starts again from the
    ''' cover page and the first situation.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        whatsDone = 0
        pageIndex = 0
        ' The data fields (sitArray, physSits, psySits, info and the rest) are not rebuilt here. A
        ' print started from inside the preview therefore draws the same lists that the last call
        ' to print or printSituation prepared.
        page = 0
    End Sub

    ''' <summary>
    ''' Prepares the whole-recording report and then prints or previews it. Only a print argument
    ''' equal to True goes through the printer dialog; any other value opens the preview. The data
    ''' fields are filled before the dialog opens because PrintPage reads them during the run, which
    ''' starts only when Print or the preview asks for the first page.
    ''' </summary>
    Public Sub print(Optional ByVal print As Object = Nothing) Implements PrintController.print

        ' Sorting comes first so that sitArray, and the two lists split from it, follow the sorted
        ' order on every page.
        SituationsAndInfoManager.getInstance.getInfo().sort()

        filename = SituationsAndInfoManager.getInstance.getInfo().getFileName

        info = SituationsAndInfoManager.getInstance.getInfo
        movieInfo = info.getMovieInfo
        sitArray = SituationsAndInfoManager.getInstance.getInfo().getSits()

        ' Two passes split sitArray by isPhysical, keeping the order within each list. For
        ' example, sitArray [P1, S1, P2, S2] gives physSits [P1, P2] and psySits [S1, S2].
        ' Together the two lists hold every item of sitArray once, which the cover page's total
        ' and split counts rely on.
        physSits = New ArrayList
        Dim i As Integer
        For i = 0 To sitArray.Count - 1
            If sitArray(i).isPhysical Then
                physSits.Add(sitArray(i))
            End If
        Next

        psySits = New ArrayList
        For i = 0 To sitArray.Count - 1
            If Not sitArray(i).isPhysical Then
                psySits.Add(sitArray(i))
            End If
        Next

        Dim printerDialog As PrintDialog = New PrintDialog

        ' PrintPage has no Handles clause, unlike BeginPrint, so the handler is attached here
        ' before the document is printed or previewed.
        AddHandler PrintDocument1.PrintPage, AddressOf PrintDocument1_PrintPage

        If print = True Then 'Print after the printer dialog, without preview

            ' Giving the dialog the document means the printer and settings the user picks are
            ' written into PrintDocument1's printer settings before Print uses them.
            printerDialog.Document = PrintDocument1

            Dim dialogResult1 As DialogResult
            dialogResult1 = printerDialog.ShowDialog
            ' Only OK prints. Cancelling the dialog ends the call without drawing anything.
            If dialogResult1 = Windows.Forms.DialogResult.OK Then

                ' Print runs the whole run on this thread: BeginPrint, then PrintPage until
                ' HasMorePages is False. An exception from any of these, including a drawing or
                ' file error inside a layout, lands in this Catch and shows the message box.
                Try
                    PrintDocument1.Print()
                Catch ex As Exception
                    MessageBox.Show("check printer", "error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try


            End If
        Else 'The user wants the print preview
            ' The preview dialog blocks until closed. It drives the same BeginPrint and PrintPage
            ' handlers to build its pages.
            Me.PrintPreviewDialog1.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Prints or previews only the current situation. Unlike print, it neither sorts nor rebuilds
    ''' sitArray, physSits or psySits. Setting onlyOneSituation makes PrintPage use a
    ''' single-situation layout, and those layouts leave HasMorePages unset, so the run ends after
    ''' one page. A print argument of True goes through the printer dialog; False opens the preview.
    ''' </summary>
    Public Sub printSituation(ByVal print As Boolean)

        filename = SituationsAndInfoManager.getInstance.getInfo().getFileName

        onlyOneSituation = True
        movieInfo = SituationsAndInfoManager.getInstance.getInfo().getMovieInfo

        ' The situation is fetched once here. The layout methods later read only this field, not
        ' SituationManager.
        situation = SituationManager.getInstance.getSituation()

        Dim printerDialog As PrintDialog = New PrintDialog
        AddHandler PrintDocument1.PrintPage, AddressOf PrintDocument1_PrintPage

        If print = True Then

            printerDialog.Document = PrintDocument1

            Dim dialogResult1 As DialogResult
            dialogResult1 = printerDialog.ShowDialog
            ' As in print, only OK prints, and any exception during the run shows this message
            ' instead of propagating.
            If dialogResult1 = Windows.Forms.DialogResult.OK Then

                Try
                    PrintDocument1.Print()
                Catch ex As Exception
                    MessageBox.Show("Check that printer is correctly connected", "Ingen utskrift", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            End If
        Else
            Me.PrintPreviewDialog1.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Draws the chosen answers of a psychological situation and counts the lines it drew in
    ''' numberOfLines, which callers use to place the comment block. i selects the half of the page:
    ''' 0 for the top and 1 for the bottom, which shifts every y by 490. The questionnaire is read
    ''' line by line from a text file, and each line's kind comes from GlobalData.getNumberOf_.
    ''' Questions are always drawn, while alternatives, comments and sub-alternatives are drawn only
    ''' when the situation's answers contain their index. Lines of any other kind are skipped
    ''' without drawing.
    ''' </summary>
    Private Sub showAnswers(ByVal sit As PsychologicalSituation, ByVal i As Integer, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        numberOfLines = 0

        Dim row As Integer
        Dim c As Integer

        Dim answers As ArrayList = sit.getAnswers()
        ' Default file name: GlobalData.textFile with its last four characters replaced by Q.txt.
        ' For example, a textFile of survey.txt gives surveyQ.txt.
        Dim tfName As String = GlobalData.textFile.Substring(0, GlobalData.textFile.Length - 4) & "Q.txt"
        ' A txt file beside the recording takes precedence. The last three characters of filename
        ' are replaced, so case.abc looks for case.txt. Names of three characters or fewer skip
        ' the check and keep the default.
        If filename.Length > 3 Then
            If System.IO.File.Exists(filename.Substring(0, filename.Length - 3) & "txt") = True Then
                tfName = filename.Substring(0, filename.Length - 3) & "txt"
            End If
        End If
        ' The file is opened anew on every call. It is closed after the loop, once every line has
        ' been read.
        Dim tf As IO.StreamReader = IO.File.OpenText(tfName)
        ' Answers start at y 260, just below the answers heading that callers draw at 240, and
        ' each drawn line adds 20.
        Dim y As Integer = 260
        Dim s As String
        While tf.Peek <> -1
            s = tf.ReadLine
            ' Questions longer than 50 characters are split at character 50 into two lines with no
            ' search for a space. For example, a 70-character question draws characters 0 to 49
            ' and then the last 20 on the next line.
            If GlobalData.getNumberOf_(s) = 0 Then 'Question
                If s.Length > 50 Then
                    e.Graphics.DrawString(s.Substring(0, 50), printFont2, Brushes.Black, 60, y + i * 490)
                    e.Graphics.DrawString(s.Substring(50, s.Length - 50), printFont2, Brushes.Black, 60, y + 20 + i * 490)
                    y = y + 40
                    numberOfLines = numberOfLines + 2
                Else
                    e.Graphics.DrawString(s, printFont2, Brushes.Black, 60, y + i * 490)
                    y = y + 20
                    numberOfLines = numberOfLines + 1
                End If
            ElseIf GlobalData.getNumberOf_(s) = 1 Then 'alternative
                ' row is the 0-based index of this alternative in the file, counted across all
                ' questions. The answers list holds these indexes for the alternatives that were
                ' chosen.
                If answers.Contains(row) Then
                    e.Graphics.DrawString(" " + s, printfont3, Brushes.Black, 60, y + i * 490)
                    y = y + 20
                    numberOfLines = numberOfLines + 1
                End If

                ' row advances for every alternative, drawn or not, so indexes match the file. c
                ' restarts so that sub-lines are numbered from 0 under each alternative.
                row = row + 1
                c = 0
            ElseIf GlobalData.getNumberOf_(s) = 3 Then 'comment
                ' row was already advanced past the alternative this comment follows, so row - 1
                ' is that alternative's index. The comment is shown only when that alternative was
                ' chosen. Long comments split at 46 and indent the rest by four spaces.
                If answers.Contains(row - 1) Then
                    If s.Length > 50 Then
                        e.Graphics.DrawString(s.Substring(0, 46), printFont2, Brushes.Black, 60, y + i * 490)
                        e.Graphics.DrawString("    " + s.Substring(46, s.Length - 46), printFont2, Brushes.Black, 60, y + 20 + i * 490)
                        y = y + 40
                        numberOfLines = numberOfLines + 2
                    Else
                        e.Graphics.DrawString(s, printFont2, Brushes.Black, 60, y + i * 490)
                        y = y + 20
                        numberOfLines = numberOfLines + 1
                    End If
                End If
            ElseIf GlobalData.getNumberOf_(s) = 4 Then
                ' Sub-line codes combine the preceding alternative and the sub-line position as
                ' 100 + index * 10 + c. For example, the third sub-line (c = 2) under the
                ' alternative with index 1 is code 112. This scheme assumes fewer than 10
                ' sub-lines per alternative; an eleventh would produce the same code as the next
                ' alternative's first sub-line.
                If answers.Contains(100 + (row - 1) * 10 + c) Then
                    e.Graphics.DrawString("  " + s, printfont3, Brushes.Black, 60, y + i * 490)
                    y = y + 20
                    numberOfLines = numberOfLines + 1
                End If
                c = c + 1
            End If
        End While
        tf.Close()

        ' After the loop, row is one past the last alternative index. For example, with
        ' alternatives 0 to 4 in the file, a 5 in answers selects the free-text alternative, whose
        ' text comes from the situation instead of the file.
        If answers.Contains(row) Then
            Dim anythingAlternative As String = sit.getAnythingAlternative()
            e.Graphics.DrawString("  " + anythingAlternative, printfont3, Brushes.Black, 60, y + i * 490)
            y = y + 20
            numberOfLines = numberOfLines + 1

        End If

    End Sub

    ''' <summary>
    ''' Draws one physical situation on a single page with the AFS expert results. The layout is the
    ''' image at the top right, then the work moment, frequency, body regions with pain values, and
    ''' a comment wrapped to 52 characters. Then come sections that appear only when their answers
    ''' are non-zero, stacked downward from y 500. Each result line carries a circle marker filled
    ''' yellow or red according to the answer value. The page ends with the footer rule and logo.
    ''' </summary>
    Private Sub printAFSSituation(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' The image fills a fixed 360 by 270 box at (400, 100), stretched to that size, which is
        ' why the text columns on the left stay below x 400.
        Dim img As System.Drawing.Image = situation.getImage()
        Dim rec As System.Drawing.Rectangle = New Rectangle(400, 100, 360, 270)
        e.Graphics.DrawImage(img, rec)

        'DRAW LINES
        Dim drawpen As Pen = New Pen(Color.Black, 2.0F)

        Dim backRectColor As System.Drawing.SolidBrush = New SolidBrush(Color.Red)
        Dim backRectColor2 As System.Drawing.SolidBrush = New SolidBrush(Color.Yellow)


        ' Work-moment label and the situation name share the line at y 50, with the name starting
        ' at x 177. A long label would run into the name.
        e.Graphics.DrawString(Text_.workMoment, printFont8, Brushes.Black, 50, 50)
        e.Graphics.DrawString(situation.getName, printFont9, Brushes.Black, 177, 50)
        e.Graphics.DrawLine(drawpen, 50, 80, 760, 80)

        e.Graphics.DrawString(Text_.frequency, printFont1, Brushes.Black, 50, 90)
        e.Graphics.DrawString(situation.getNumberOfTimes + " / " + situation.getTimeUnit, printFont2, Brushes.Black, 60, 110)

        e.Graphics.DrawString(Text_.bodyRegions, printFont1, Brushes.Black, 50, 140)
        Dim i As Integer
        Dim k As Integer
        Dim column As Integer
        ' numberOfLines is set to the body part count here as well, although this layout places
        ' its comment at a fixed y of 260.
        numberOfLines = CType(situation, PhysicalSituation).getNumberOfBodyparts()
        Dim str As String

        ' Stored body part names are replaced with their localized Text_ labels, and names that
        ' match none of the listed values are printed as stored. The pain value follows in
        ' parentheses. For example, a stored höger knä with pain 3 prints Text_.right, a space,
        ' Text_.knee and then (3). Rows start at 160 and step 20.
        For i = 0 To numberOfLines - 1
            str = CType(situation, PhysicalSituation).getBodypartAt(i)
            If str = "nacke" Then 'decides which growhodparts to print
                str = Text_.neck
            ElseIf str = "rygg" Then
                str = Text_.back
            ElseIf str = "vänster axel" Then
                str = Text_.left + " " + Text_.shoulder
            ElseIf str = "höger axel" Then
                str = Text_.right + " " + Text_.shoulder
            ElseIf str = "vänster armbåge" Then
                str = Text_.left + " " + Text_.elbow
            ElseIf str = "höger armbåge" Then
                str = Text_.right + " " + Text_.elbow
            ElseIf str = "vänster hand" Then
                str = Text_.left + " " + Text_.hand
            ElseIf str = "höger hand" Then
                str = Text_.right + " " + Text_.hand
            ElseIf str = "nedre rygg" Then
                str = Text_.lowerBack
            ElseIf str = "vänster höft" Then
                str = Text_.left + " " + Text_.hib
            ElseIf str = "höger höft" Then
                str = Text_.right + " " + Text_.hib
            ElseIf str = "vänster knä" Then
                str = Text_.left + " " + Text_.knee
            ElseIf str = "höger knä" Then
                str = Text_.right + " " + Text_.knee
            ElseIf str = "vänster fot" Then
                str = Text_.left + " " + Text_.foot
            ElseIf str = "höger fot" Then
                str = Text_.right + " " + Text_.foot
            End If
            e.Graphics.DrawString(str + " (" + CType(situation, PhysicalSituation).getBodypartPainAt(i).ToString + ")", printFont2, Brushes.Black, 60, 160 + i * 20)
        Next

        e.Graphics.DrawString(Text_.comment, printFont1, Brushes.Black, 50, 260)
        ' The width is 52 characters instead of 100 because this column must stay left of the
        ' image at x 400.
        Dim ComRows As ArrayList = Me.setCommentRows(situation, 52)
        For k = 0 To ComRows.Count - 1
            e.Graphics.DrawString(ComRows.Item(k), printFont2, Brushes.Black, 60, 280 + k * 20)
        Next

        ' column is the running y position of the expert results. Each section adds a 5-unit gap,
        ' a 20-unit heading and 20 per result line, so the page grows downward from 500 in the
        ' order the sections appear.
        e.Graphics.DrawString(Text_.expertHead1, printFont1, Brushes.Black, 50, 455)
        e.Graphics.DrawLine(drawpen, 50, 475, 760, 475)
        column = 500
        ' Per-situation answers come from this situation's ExpertData, unlike the whole-shift page
        ' in printExpertAll, which reads the recording's answers.
        Dim expData As ExpertData = (CType(situation, PhysicalSituation)).getExpertData()
        Dim info As SituationAndFilmInfo = SituationsAndInfoManager.getInstance.getInfo()
        Dim gText As String = ""

        ' The section opens when answer 3 is non-zero, when answer 1 is 0 and answer 2 exceeds 1,
        ' or when answer 1 is 1 and answer 2 exceeds 0. For example, answers 1 = 1, 2 = 2, 3 = 0
        ' meet the third clause and print the 7-15 kg line of the second distance group with a
        ' yellow marker. Answers 1 = 0, 2 = 1, 3 = 0 open nothing.
        If ((expData.getAfsAnswer(3) <> 0) Or ((expData.getAfsAnswer(1) = 0) And (expData.getAfsAnswer(2) > 1)) Or _
        ((expData.getAfsAnswer(1) = 1) And (expData.getAfsAnswer(2) > 0))) Then

            column = column + 5
            e.Graphics.DrawString("Lyft", printFont1, Brushes.Black, 50, column)
            column = column + 20

            ' Answer 1 selects the distance group. Only 0 picks the first group; every other
            ' value, not just 1, falls into the Else group. In the first group, values 2 and 3 get
            ' yellow markers and 4 gets red. In the second group, 1 and 2 are yellow and 3 and 4
            ' are red.
            If expData.getAfsAnswer(1) = 0 Then
                If expData.getAfsAnswer(2) = 2 Then
                    gText = "Inom underarmsavstånd och bördans vikt på 7-15 kg."
                    e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                    e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                    e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                    column = column + 20
                ElseIf expData.getAfsAnswer(2) = 3 Then
                    gText = "Inom underarmsavstånd och bördans vikt på 15-25 kg."
                    e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                    e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                    e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                    column = column + 20
                ElseIf expData.getAfsAnswer(2) = 4 Then
                    gText = "Inom underarmsavstånd och bördans vikt på >25 kg."
                    e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                    e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                    e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                    column = column + 20
                End If
            Else
                If expData.getAfsAnswer(2) = 1 Then
                    gText = "Inom trekvarts armavstånd och bördans vikt på 3-7 kg."
                    e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                    e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                    e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                    column = column + 20
                ElseIf expData.getAfsAnswer(2) = 2 Then
                    gText = "Inom trekvarts armavstånd och bördans vikt på 7-15 kg."
                    e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                    e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                    e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                    column = column + 20
                ElseIf expData.getAfsAnswer(2) = 3 Then
                    gText = "Inom trekvarts armavstånd och bördans vikt på 15-25 kg."
                    e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                    e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                    e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                    column = column + 20
                ElseIf expData.getAfsAnswer(2) = 4 Then
                    gText = "Inom trekvarts armavstånd och bördans vikt på >25 kg."
                    e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                    e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                    e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                    column = column + 20
                End If
            End If

            ' The one-hand line comes after the distance line in the same section. Answer 3 values
            ' other than 1 or 2 open the section without adding a line here.
            If expData.getAfsAnswer(3) = 1 Then 'Enhandslyft med arm
                gText = "Enhandslyft på 2-5 kg."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            ElseIf expData.getAfsAnswer(3) = 2 Then
                gText = "Enhandslyft på >5 kg eller >0,5 kg överhandsgrepp."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            End If
        End If

        ' Any of the two-hand answers 4 and 5 and the one-hand answers 28 and 29 opens this
        ' section.
        If (expData.getAfsAnswer(4) <> 0 Or expData.getAfsAnswer(5) <> 0 Or expData.getAfsAnswer(28) <> 0 Or expData.getAfsAnswer(29) <> 0) Then
            ' Each sub-answer is checked separately, so a section can show any subset of its four
            ' lines. Each line is yellow for value 1 and red for value 2, and the opening
            ' condition only needs one of the four to be non-zero.
            column = column + 5
            e.Graphics.DrawString("Skjuta/dra", printFont1, Brushes.Black, 50, column)
            column = column + 20

            If expData.getAfsAnswer(4) = 1 Then
                gText = "Kraften vid igångsättandet är 150-300 N."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            ElseIf expData.getAfsAnswer(4) = 2 Then
                gText = "Kraften vid igångsättandet är >300 N."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            End If

            If expData.getAfsAnswer(5) = 1 Then
                gText = "Den kontinuerliga kraften är 100-200 N."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            ElseIf expData.getAfsAnswer(5) = 2 Then
                gText = "Den kontinuerliga kraften är >200 N."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            End If

            If expData.getAfsAnswer(28) = 1 Then
                gText = "Kraften vid igångsättandet är 100-200 N vid enhandshantering."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            ElseIf expData.getAfsAnswer(28) = 2 Then
                gText = "Kraften vid igångsättandet är >200 N vid enhandshantering."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            End If

            If expData.getAfsAnswer(29) = 1 Then
                gText = "Den kontinuerliga kraften är 75-150 N vid enhandshantering."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            ElseIf expData.getAfsAnswer(29) = 2 Then
                gText = "Den kontinuerliga kraften är >150 N vid enhandshantering."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            End If
        End If 'end of dra/skjuta

        ' The section opens when any of answers 7, 8 or 9 is non-zero. Within it, value 1 draws a
        ' yellow-marked line and value 2 a red one for each answer.
        If (expData.getAfsAnswer(7) <> 0 Or expData.getAfsAnswer(8) <> 0 Or expData.getAfsAnswer(9) <> 0) Then
            column = column + 5
            e.Graphics.DrawString("Ensidigt arbete", printFont1, Brushes.Black, 50, column)
            column = column + 20

            ' This text is too long for one line, so it is drawn as two strings. The second line
            ' sits only 17 below the first and has no marker, which keeps it visually attached to
            ' the first.
            If expData.getAfsAnswer(7) = 1 Then
                gText = "Arbetscykeln upprepas flera gånger i minuten under minst en timme av arbetsskiftet eller många gånger i timmen under minst"
                Dim gText2 As String = "halva arbetsskiftet."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 17
                e.Graphics.DrawString(gText2, printFont2, Brushes.Black, 80, column)
                column = column + 20
            ElseIf expData.getAfsAnswer(7) = 2 Then
                gText = "Arbetscykeln upprepas flera gånger i minuten under minst halva arbetsskiftet."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            End If

            If expData.getAfsAnswer(8) = 1 Then
                gText = "Begränsade möjligheter att ändra arbetsställningar och -rörelser."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            ElseIf expData.getAfsAnswer(8) = 2 Then
                gText = "Låsta eller obekväma arbetsställningar och -rörelser."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            End If

            If expData.getAfsAnswer(9) = 1 Then
                gText = "Arbetstagaren utför flera uppgifter i en produktionsprocess. Arbetsväxling kan förekomma. Upplärning för flera områden."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            ElseIf expData.getAfsAnswer(9) = 2 Then
                gText = "Arbetstagaren utför en isolerad arbetsuppgift i en produktionsprocess. Kort upplärning."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            End If
        End If

        ' Answer 6 alone controls this section: 1 gives the yellow line, 2 the red line, and any
        ' other non-zero value just the heading.
        If expData.getAfsAnswer(6) <> 0 Then
            column = column + 5
            e.Graphics.DrawString("Handlingsutrymme", printFont1, Brushes.Black, 50, column)
            column = column + 20
            If expData.getAfsAnswer(6) = 1 Then
                gText = "Arbetet är delvis styrt av annat eller andra. Begränsade möjligheter att påverka hur arbetsuppgiften utförs."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            ElseIf expData.getAfsAnswer(6) = 2 Then
                gText = "Arbetet är helt styrt av annat eller andra."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            End If
        End If

        ' The section opens when any of answers 14 to 21 is non-zero, but each line is drawn only
        ' for a value of exactly 1. These lines have no circle markers. Several of them insert
        ' text from the ExpertData question getters into a fixed sentence.
        If (expData.getAfsAnswer(14) <> 0 Or expData.getAfsAnswer(15) <> 0 Or expData.getAfsAnswer(16) <> 0 _
                    Or expData.getAfsAnswer(17) <> 0 Or expData.getAfsAnswer(18) <> 0 Or expData.getAfsAnswer(19) <> 0 _
                    Or expData.getAfsAnswer(20) <> 0 Or expData.getAfsAnswer(21) <> 0) Then
            column = column + 5
            e.Graphics.DrawString("Förvärrande faktorer", printFont1, Brushes.Black, 50, column)
            column = column + 20

            If expData.getAfsAnswer(14) = 1 Then
                gText = "Hantering förekommer " + expData.getQuestion1Text() + "."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                column = column + 20
            End If
            If expData.getAfsAnswer(15) = 1 Then
                gText = "Bördan är svår att greppa."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                column = column + 20
            End If
            If expData.getAfsAnswer(16) = 1 Then
                gText = "Lyftet kräver precision."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                column = column + 20
            End If
            If expData.getAfsAnswer(17) = 1 Then
                gText = "Underlaget är " + expData.getQuestion4Text() + "."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                column = column + 20
            End If
            If expData.getAfsAnswer(18) = 1 Then
                gText = "Det finns " + expData.getQuestion5Text() + "."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                column = column + 20
            End If
            If expData.getAfsAnswer(19) = 1 Then
                gText = "Arbetet innebär " + expData.getQuestion6Text() + "."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                column = column + 20
            End If
            If expData.getAfsAnswer(20) = 1 Then
                gText = "Arbetet innebär " + expData.getQuestion7Text() + "."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                column = column + 20
            End If
            If expData.getAfsAnswer(21) = 1 Then
                gText = "Situationen påverkas av " + expData.getQuestion8Text() + "."
                e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                column = column + 20
            End If

        End If

        ' Footer rule and logo close the page. The logo image is loaded from GlobalData.alilogo on
        ' each page and disposed right after drawing, so the file is not held open between pages.
        e.Graphics.DrawLine(drawpen, 50, 1060, 770, 1060)
        Dim logo As System.Drawing.Image = System.Drawing.Image.FromFile(GlobalData.alilogo)
        Dim logoRect As System.Drawing.Rectangle = New Rectangle(350, 1080, 105, 40)
        e.Graphics.DrawImage(logo, logoRect)
        logo.Dispose()
    End Sub

    ''' <summary>
    ''' Draws one physical situation on a single page with QEC results. The top half matches
    ''' printAFSSituation: image, work moment, frequency, body regions and a 52-character comment.
    ''' Below it, an extended block at y 400 lists the situation's and the recording's extended
    ''' answers. Next comes the expert block from y 595, with yellow and red markers per answer,
    ''' then a score row at y 940 to 1005 that rates four body areas in four levels, and finally the
    ''' footer and logo.
    ''' </summary>
    Private Sub printQECSituation(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim img As System.Drawing.Image = situation.getImage()
        Dim rec As System.Drawing.Rectangle = New Rectangle(400, 100, 360, 270)
        e.Graphics.DrawImage(img, rec)

        'DRAW LINES
        Dim drawpen As Pen = New Pen(Color.Black, 2.0F)

        Dim backRectColor As System.Drawing.SolidBrush = New SolidBrush(Color.Red)
        Dim backRectColor2 As System.Drawing.SolidBrush = New SolidBrush(Color.Yellow)

        e.Graphics.DrawString(Text_.workMoment, printFont8, Brushes.Black, 50, 50)
        e.Graphics.DrawString(situation.getName, printFont9, Brushes.Black, 177, 50)
        e.Graphics.DrawLine(drawpen, 50, 80, 760, 80)

        e.Graphics.DrawString(Text_.frequency, printFont1, Brushes.Black, 50, 90)
        e.Graphics.DrawString(situation.getNumberOfTimes + " / " + situation.getTimeUnit, printFont2, Brushes.Black, 60, 110)

        e.Graphics.DrawString(Text_.bodyRegions, printFont1, Brushes.Black, 50, 140)
        Dim i As Integer
        Dim k As Integer
        Dim str As String

        Dim str_nack, str_rygg, str_Vaxel, str_Haxel, str_Vhand, str_Hhand As String

        numberOfLines = CType(situation, PhysicalSituation).getNumberOfBodyparts()
        For i = 0 To numberOfLines - 1
            str = CType(situation, PhysicalSituation).getBodypartAt(i)
            If str = "nacke" Then 'decides which growhodparts to print
                str = Text_.neck
            ElseIf str = "rygg" Then
                str = Text_.back
            ElseIf str = "vänster axel" Then
                str = Text_.left + " " + Text_.shoulder
            ElseIf str = "höger axel" Then
                str = Text_.right + " " + Text_.shoulder
            ElseIf str = "vänster armbåge" Then
                str = Text_.left + " " + Text_.elbow
            ElseIf str = "höger armbåge" Then
                str = Text_.right + " " + Text_.elbow
            ElseIf str = "vänster hand" Then
                str = Text_.left + " " + Text_.hand
            ElseIf str = "höger hand" Then
                str = Text_.right + " " + Text_.hand
            ElseIf str = "nedre rygg" Then
                str = Text_.lowerBack
            ElseIf str = "vänster höft" Then
                str = Text_.left + " " + Text_.hib
            ElseIf str = "höger höft" Then
                str = Text_.right + " " + Text_.hib
            ElseIf str = "vänster knä" Then
                str = Text_.left + " " + Text_.knee
            ElseIf str = "höger knä" Then
                str = Text_.right + " " + Text_.knee
            ElseIf str = "vänster fot" Then
                str = Text_.left + " " + Text_.foot
            ElseIf str = "höger fot" Then
                str = Text_.right + " " + Text_.foot
            End If
            e.Graphics.DrawString(str + " (" + CType(situation, PhysicalSituation).getBodypartPainAt(i).ToString + ")", printFont2, Brushes.Black, 60, 160 + i * 20)
        Next

        e.Graphics.DrawString(Text_.comment, printFont1, Brushes.Black, 50, 260)
        Dim ComRows As ArrayList = Me.setCommentRows(situation, 52)
        For k = 0 To ComRows.Count - 1
            e.Graphics.DrawString(ComRows.Item(k), printFont2, Brushes.Black, 60, 280 + k * 20)
        Next

        'TILLÄGGSDEL
        Dim extA As Integer

        ' The extended block has fixed heading positions: a label at 400, a rule at 420 and a note
        ' at 423. Answer lines start at extRow 450 and add 20 each, one line per non-zero answer.
        e.Graphics.DrawString(Text_.extendedHead1, printFont1, Brushes.Black, 50, 400)
        e.Graphics.DrawLine(drawpen, 50, 420, 760, 420)

        e.Graphics.DrawString(Text_.extendedHead2, printFont7, Brushes.Black, 50, 423)

        Dim extRow As Integer = 450
        ' Extended answers 0 to 3 come from this situation's ExpertData. A positive value appends
        ' the matching answer text to the question text. For example, answer 0 of value 2 prints
        ' Text_.extendedQ1report followed by Text_.extendedA13report. A positive value without a
        ' matching branch prints the question text alone.
        extA = (CType(situation, PhysicalSituation)).getExpertData.getExtendedAnswer(0)
        If extA > 0 Then
            Dim extStr As String = Text_.extendedQ1report
            If extA = 1 Then
                extStr = extStr & Text_.extendedA12report
            ElseIf extA = 2 Then
                extStr = extStr & Text_.extendedA13report
            ElseIf extA = 3 Then
                extStr = extStr & Text_.extendedA14report
            End If
            e.Graphics.DrawString(extStr, printFont2, Brushes.Black, 50, extRow)
            extRow += 20
        End If

        extA = (CType(situation, PhysicalSituation)).getExpertData.getExtendedAnswer(1)
        If extA > 0 Then
            Dim extStr As String = Text_.extendedQ2report
            If extA = 1 Then
                extStr = extStr & Text_.extendedA22report
            ElseIf extA = 2 Then
                extStr = extStr & Text_.extendedA23report
            End If
            e.Graphics.DrawString(extStr, printFont2, Brushes.Black, 50, extRow)
            extRow += 20
        End If
        extA = (CType(situation, PhysicalSituation)).getExpertData.getExtendedAnswer(2)
        If extA > 0 Then
            Dim extStr As String = Text_.extendedQ3report
            If extA = 1 Then
                extStr = extStr & Text_.extendedA32report
            ElseIf extA = 2 Then
                extStr = extStr & Text_.extendedA33report
            End If
            e.Graphics.DrawString(extStr, printFont2, Brushes.Black, 50, extRow)
            extRow += 20
        End If
        extA = (CType(situation, PhysicalSituation)).getExpertData.getExtendedAnswer(3)
        If extA > 0 Then
            Dim extStr As String = Text_.extendedQ4report
            If extA = 1 Then
                extStr = extStr & Text_.extendedA42report

            End If
            e.Graphics.DrawString(extStr, printFont2, Brushes.Black, 50, extRow)
            extRow += 20
        End If

        ' Extended answers from here on come from the recording as a whole, read through
        ' SituationsAndInfoManager instead of the info field, which printSituation leaves
        ' unassigned. They are the same on every situation page of a recording.
        extA = SituationsAndInfoManager.getInstance.getInfo().getExtendedAnswer(0)
        If extA > 0 Then
            Dim extStr As String = Text_.extendedQ5report
            If extA = 1 Then
                extStr = extStr & Text_.extendedA52report
            ElseIf extA = 2 Then
                extStr = extStr & Text_.extendedA53report
            End If
            e.Graphics.DrawString(extStr, printFont2, Brushes.Black, 50, extRow)
            extRow += 20
        End If

        extA = SituationsAndInfoManager.getInstance.getInfo().getExtendedAnswer(1)
        If extA > 0 Then
            Dim extStr As String = Text_.extendedQ6report
            If extA = 1 Then
                extStr = extStr & Text_.extendedA62report
            ElseIf extA = 2 Then
                extStr = extStr & Text_.extendedA63report
            End If
            e.Graphics.DrawString(extStr, printFont2, Brushes.Black, 50, extRow)
            extRow += 20
        End If
        extA = SituationsAndInfoManager.getInstance.getInfo().getExtendedAnswer(2)
        If extA > 0 Then
            Dim extStr As String = Text_.extendedQ7report
            If extA = 1 Then
                extStr = extStr & Text_.extendedA72report
            ElseIf extA = 2 Then
                extStr = extStr & Text_.extendedA73report
            End If
            e.Graphics.DrawString(extStr, printFont2, Brushes.Black, 50, extRow)
            extRow += 20
        End If
        extA = SituationsAndInfoManager.getInstance.getInfo().getExtendedAnswer(3)
        If extA > 0 Then
            Dim extStr As String = Text_.extendedQ8report
            If extA = 1 Then
                extStr = extStr & Text_.extendedA82report
            ElseIf extA = 2 Then
                extStr = extStr & Text_.extendedA83report
            ElseIf extA = 3 Then
                extStr = extStr & Text_.extendedA84report
            End If
            e.Graphics.DrawString(extStr, printFont2, Brushes.Black, 50, extRow)
            extRow += 20
        End If
        '************************************

        e.Graphics.DrawString(Text_.expertHead1, printFont1, Brushes.Black, 50, 550)
        e.Graphics.DrawLine(drawpen, 50, 570, 760, 570)
        ' The expert results start at y 595. Each section adds a 5 gap, a 20 heading and 20 per
        ' line. Only non-zero answers create a section.
        Dim column As Integer = 595
        Dim expData As ExpertData = (CType(situation, PhysicalSituation)).getExpertData()

        ' Answer 0: value 1 draws the first text with a yellow marker, value 2 the second with a
        ' red marker. The str_ variables only carry the text to DrawString.
        If expData.getQecAnswer(0) <> 0 Then
            column = column + 5
            e.Graphics.DrawString(Text_.backHead, printFont1, Brushes.Black, 50, column)
            column = column + 20
            If expData.getQecAnswer(0) = 1 Then
                str_rygg = Text_.backReportA12
                e.Graphics.DrawString(str_rygg, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            ElseIf expData.getQecAnswer(0) = 2 Then
                str_rygg = Text_.backreportA13
                e.Graphics.DrawString(str_rygg, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            End If
        End If

        ' The shoulder section lists answers 3 and 4 under one heading. Each gives a yellow line
        ' for 1 and a red line for 2, so the section holds zero, one or two lines.
        If expData.getQecAnswer(3) <> 0 Or expData.getQecAnswer(4) <> 0 Then
            column = column + 5
            e.Graphics.DrawString(Text_.shoulderHead, printFont1, Brushes.Black, 50, column)
            column = column + 20
            If expData.getQecAnswer(3) = 1 Then
                str_Vaxel = Text_.shoulderReportA12
                e.Graphics.DrawString(str_Vaxel, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            ElseIf expData.getQecAnswer(3) = 2 Then
                str_Vaxel = Text_.shoulderReportA13
                e.Graphics.DrawString(str_Vaxel, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            End If
            If expData.getQecAnswer(4) = 1 Then
                str_Haxel = Text_.shoulderReportA22
                e.Graphics.DrawString(str_Haxel, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            ElseIf expData.getQecAnswer(4) = 2 Then
                str_Haxel = Text_.shoulderReportA23
                e.Graphics.DrawString(str_Haxel, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            End If
        End If

        ' Answer 5 has text only for value 1, drawn with a red marker. Answer 6 follows the usual
        ' pattern, yellow for 1 and red for 2. Any other non-zero value of answer 5 opens the
        ' heading without a line for it.
        If expData.getQecAnswer(5) <> 0 Or expData.getQecAnswer(6) <> 0 Then
            column = column + 5
            e.Graphics.DrawString(Text_.handHead, printFont1, Brushes.Black, 50, column)
            column = column + 20
            If expData.getQecAnswer(5) = 1 Then
                str_Vhand = Text_.handReportA12
                e.Graphics.DrawString(str_Vhand, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            End If

            If expData.getQecAnswer(6) = 1 Then
                str_Hhand = Text_.handReportA22
                e.Graphics.DrawString(str_Hhand, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            ElseIf expData.getQecAnswer(6) = 2 Then
                str_Hhand = Text_.handReportA23
                e.Graphics.DrawString(str_Hhand, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            End If
        End If
        ' Answer 7 alone controls the neck section: yellow for 1, red for 2.
        If expData.getQecAnswer(7) <> 0 Then
            column = column + 5
            e.Graphics.DrawString(Text_.neckHead, printFont1, Brushes.Black, 50, column)
            column = column + 20
            If expData.getQecAnswer(7) = 1 Then
                str_nack = Text_.neckReportA12
                e.Graphics.DrawString(str_nack, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            ElseIf expData.getQecAnswer(7) = 2 Then
                str_nack = Text_.neckReportA13
                e.Graphics.DrawString(str_nack, printFont2, Brushes.Black, 80, column)
                e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                column = column + 20
            End If
        End If

        'Print QEC score
        Dim str2 As String = Text_.expertHead2
        ' The note under the expert heading is drawn after the sections at the fixed y 573, just
        ' below the rule at 570. It does not depend on column.
        e.Graphics.DrawString(str2, printFont7, Brushes.Black, 50, 573)

        ' The score block sits at fixed positions: heading at 940, rule at 960, note at 963, area
        ' labels at 990 and values at 1005. The four areas sit 100 apart starting at x 50, with
        ' each value indented 10 from its label.
        e.Graphics.DrawString(Text_.qecScore2, printFont1, Brushes.Black, 50, 940)

        e.Graphics.DrawLine(drawpen, 50, 960, 760, 960)

        e.Graphics.DrawString(Text_.qecScore3, printFont7, Brushes.Black, 50, 963)

        e.Graphics.DrawString(Text_.backHead, printFont2, Brushes.Black, 50, 990)
        ' The back score maps to a level text. Below 16 is level 1, 16 to 22 level 2, 23 to 27
        ' level 3, and 28 or more level 4. For example, 27 prints 27 followed by qeclevel3 in
        ' parentheses, and 28 prints qeclevel4.
        Dim score As Integer = (CType(situation, PhysicalSituation)).getExpertData.getBackScore()
        Dim levelText As String
        If score < 16 Then
            levelText = Text_.qeclevel1
        ElseIf score < 23 Then
            levelText = Text_.qeclevel2
        ElseIf score < 28 Then
            levelText = Text_.qeclevel3
        Else
            levelText = Text_.qeclevel4
        End If
        e.Graphics.DrawString(score.ToString + " (" + levelText + ")", printFont2, Brushes.Black, 60, 1005)

        e.Graphics.DrawString(Text_.shoulderHead, printFont2, Brushes.Black, 150, 990)
        ' Shoulder and arm use the bands below 21, 21 to 30, 31 to 40, and 41 or more. For
        ' example, 30 gives level 2 and 31 gives level 3.
        score = (CType(situation, PhysicalSituation)).getExpertData.getShoulderArmScore()
        If score < 21 Then
            levelText = Text_.qeclevel1
        ElseIf score < 31 Then
            levelText = Text_.qeclevel2
        ElseIf score < 41 Then
            levelText = Text_.qeclevel3
        Else
            levelText = Text_.qeclevel4
        End If
        e.Graphics.DrawString(score.ToString + " (" + levelText + ")", printFont2, Brushes.Black, 160, 1005)

        e.Graphics.DrawString(Text_.handHead, printFont2, Brushes.Black, 250, 990)
        ' The hand score uses the same bands as shoulder and arm: below 21, 21 to 30, 31 to 40,
        ' and 41 or more.
        score = (CType(situation, PhysicalSituation)).getExpertData.getHandScore()
        If score < 21 Then
            levelText = Text_.qeclevel1
        ElseIf score < 31 Then
            levelText = Text_.qeclevel2
        ElseIf score < 41 Then
            levelText = Text_.qeclevel3
        Else
            levelText = Text_.qeclevel4
        End If
        e.Graphics.DrawString(score.ToString + " (" + levelText + ")", printFont2, Brushes.Black, 260, 1005)

        e.Graphics.DrawString(Text_.neckHead, printFont2, Brushes.Black, 350, 990)
        ' The neck score has lower bands: below 7, 7 to 10, 11 to 14, and 15 or more. For example,
        ' 10 gives level 2 and 15 gives level 4.
        score = (CType(situation, PhysicalSituation)).getExpertData.getNeckScore()
        If score < 7 Then
            levelText = Text_.qeclevel1
        ElseIf score < 11 Then
            levelText = Text_.qeclevel2
        ElseIf score < 15 Then
            levelText = Text_.qeclevel3
        Else
            levelText = Text_.qeclevel4
        End If
        e.Graphics.DrawString(score.ToString + " (" + levelText + ")", printFont2, Brushes.Black, 360, 1005)

        e.Graphics.DrawLine(drawpen, 50, 1060, 770, 1060)
        Dim logo As System.Drawing.Image = System.Drawing.Image.FromFile(GlobalData.alilogo)
        Dim logoRect As System.Drawing.Rectangle = New Rectangle(350, 1080, 105, 40)
        e.Graphics.DrawImage(logo, logoRect)
        logo.Dispose()
    End Sub
    ''' <summary>
    ''' Draws the next page of the expert report, chosen by whatsDone, and sets the state and
    ''' HasMorePages for the following call. The order is the cover (0), the conclusion (5) and its
    ''' overflow (6) when a conclusion exists, and the whole-shift AFS page (4) when afs is set.
    ''' Then come one page per physical situation in the QEC or AFS layout (1), and the
    ''' psychological situations two per page (2). For example, with qec set, 2 physical and 3
    ''' psychological situations and no conclusion, the report has five pages: the cover, two
    ''' physical pages, one page with two psychological situations and one with the last.
    ''' </summary>
    Private Sub printExpertAll(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        'DRAW LINES
        Dim drawpen As Pen = New Pen(Color.Black, 2.0F)

        ' The cover page lists the recording's header fields at fixed positions, 50 apart from y
        ' 260. It also shows the wrapped background, the situation counts, the wrapped method
        ' text, a picture and the footer.
        If whatsDone = 0 Then

            e.Graphics.DrawString(Text_.savedSituations, printFont6, Brushes.Black, 90, 100)

            e.Graphics.DrawString(Text_.subject, printFont4, Brushes.Black, 100, 260)
            e.Graphics.DrawString(movieInfo.getPerson, printFont5, Brushes.Black, 110, 280)

            e.Graphics.DrawString(Text_.age, printFont4, Brushes.Black, 100, 310)
            e.Graphics.DrawString(movieInfo.getAge, printFont5, Brushes.Black, 110, 330)

            e.Graphics.DrawString(Text_.placeOfWork, printFont4, Brushes.Black, 100, 360)
            e.Graphics.DrawString(movieInfo.getPlace, printFont5, Brushes.Black, 110, 380)

            e.Graphics.DrawString(Text_.typeOfWork, printFont4, Brushes.Black, 100, 410)
            e.Graphics.DrawString(movieInfo.getWork, printFont5, Brushes.Black, 110, 430)

            e.Graphics.DrawString(Text_.date_, printFont4, Brushes.Black, 100, 460)
            e.Graphics.DrawString(movieInfo.getDate.ToShortDateString, printFont5, Brushes.Black, 110, 480)

            e.Graphics.DrawString(Text_.background, printFont4, Brushes.Black, 100, 510)
            Dim BgRows As New ArrayList
            Dim Background As String
            Background = movieInfo.getComment()
            Dim t2 As Integer
            Dim cut As Integer
            Dim temp As String
            Dim temp2 As String
            ' The background is wrapped at the last space inside each 100-character window, so
            ' rows hold at most 99 characters. For example, a 150-character text with its last
            ' early space at index 95 gives a 95-character row and then the remaining 55
            ' characters, which begin with that space. Rows are drawn 20 apart from y 530. A
            ' missing background gives one empty row.
            If Background Is Nothing Then
                BgRows.Add("")
            Else
                t2 = 100
                While Background.Length > t2 - 1
                    temp = Background.Substring(0, t2)
                    cut = temp.LastIndexOf(" "c)
                    ' A row with no space after its start is cut at t2 - 1 characters.
                    If cut <= 0 Then cut = t2 - 1
                    temp2 = temp.Substring(0, cut)
                    BgRows.Add(temp2)
                    Background = Background.Substring(cut, Background.Length - cut)
                End While
                BgRows.Add(Background)
            End If

            Dim k As Integer
            For k = 0 To BgRows.Count - 1
                e.Graphics.DrawString(BgRows.Item(k).ToString, printFont2, Brushes.Black, 100, 530 + k * 20)
            Next


            ' The count line shows the total and the split, for example 5 (3 fysiska + 2
            ' psykiska). The split comes from physSits and psySits, which print built from
            ' sitArray.
            e.Graphics.DrawString(Text_.numberOfSituations, printFont4, Brushes.Black, 100, 670)
            e.Graphics.DrawString(sitArray.Count.ToString + " (" + physSits.Count.ToString + " fysiska + " + psySits.Count.ToString + " psykiska)", printFont5, Brushes.Black, 110, 690)


            ' The method text uses the same 100-character wrapping as the background. Its rows are
            ' drawn 15 apart from y 760, tighter than the background's 20.
            Dim aboutMethod As String = Text_.aboutMethod
            Dim amRows As New ArrayList
            Dim t As Integer
            Dim cut2 As Integer
            Dim temp3 As String
            Dim temp4 As String
            t = 100
            While aboutMethod.Length > t - 1
                temp3 = aboutMethod.Substring(0, t)
                cut2 = temp3.LastIndexOf(" "c)
                temp4 = temp3.Substring(0, cut2)
                amRows.Add(temp4)
                aboutMethod = aboutMethod.Substring(cut2, aboutMethod.Length - cut2)
            End While
            amRows.Add(aboutMethod)

            Dim i As Integer

            For i = 0 To amRows.Count - 1
                e.Graphics.DrawString(amRows.Item(i).ToString, printFont2, Brushes.Black, 100, 760 + i * 15)
            Next

            numberOfPages = 1 + numberOfPages
            ' The picture is loaded as a metafile from GlobalData.vidarlogo2 and drawn in a 300 by
            ' 300 box at (400, 210), to the right of the header fields.
            Dim vidarpic As System.Drawing.Imaging.Metafile = New System.Drawing.Imaging.Metafile(GlobalData.vidarlogo2)
            Dim rect As System.Drawing.Rectangle = New Rectangle(400, 210, 300, 300)
            e.Graphics.DrawImage(vidarpic, rect)

            e.Graphics.DrawLine(drawpen, 50, 1060, 770, 1060)
            Dim logo As System.Drawing.Image = System.Drawing.Image.FromFile(GlobalData.alilogo)
            Dim logoRect As System.Drawing.Rectangle = New Rectangle(350, 1080, 105, 40)
            e.Graphics.DrawImage(logo, logoRect)
            logo.Dispose()

            '*** Ändring för att filmare vill ha slutsats

            Dim haveDoneConclusion As Boolean = True

            ' A conclusion counts as present unless the array is empty or holds exactly one
            ' element equal to Text_.dashes. Any longer array counts as written, even if it
            ' contains dashes.
            If info.getConclusion().Length = 1 Then
                If info.getConclusion()(1 - 1) = Text_.dashes Then
                    haveDoneConclusion = False
                End If
            ElseIf info.getConclusion().Length = 0 Then
                haveDoneConclusion = False
            End If

            ' With a conclusion, the next page is the conclusion. Without one, the report goes to
            ' the whole-shift page when afs is set, otherwise straight to the situations. With no
            ' situations at all it ends on the cover.
            If haveDoneConclusion = True Then
                whatsDone = 5
                e.HasMorePages = True

            Else

                If (sitArray.Count > 0) Then
                    If (GlobalData.afs) = True Then
                        whatsDone = 4
                        e.HasMorePages = True
                    Else
                        whatsDone = 1
                        e.HasMorePages = True
                    End If

                Else
                    e.HasMorePages = False
                End If
            End If

        ElseIf whatsDone = 5 Then
            ' Each conclusion paragraph is wrapped like the background, but leading spaces left by
            ' the cut are removed, so continued rows start flush at x 100. Every paragraph starts
            ' a new row.
            e.Graphics.DrawString(Text_.conclusion, printFont4, Brushes.Black, 100, 120)
            Dim concArray() As String = info.getConclusion()
            Dim conclusion As ArrayList = New ArrayList
            Dim cFirst As String
            Dim cSecond As String
            Dim cSpace As Integer
            Dim t As Integer = 100
            Dim k As Integer
            Dim y As Integer
            For k = 0 To concArray.Length - 1
                cFirst = concArray(k)
                ' For a 100-character window the cut is the last space in it. For example, a
                ' 130-character paragraph with that space at index 97 gives a 97-character row and
                ' then a 33-character remainder, whose leading space is removed before it is
                ' added.
                While cFirst.Length > t - 1
                    cSecond = cFirst.Substring(0, t)
                    cSpace = cSecond.LastIndexOf(" "c)
                    ' A row with no space after its start is cut at t - 1 characters.
                    If cSpace <= 0 Then cSpace = t - 1
                    cSecond = cSecond.Substring(0, cSpace)
                    If cSecond.Length > 0 Then
                        If cSecond.Substring(0, 1) = " " Then
                            cSecond = cSecond.Substring(1, cSecond.Length - 1)
                        End If
                    End If
                    conclusion.Add(cSecond)
                    cFirst = cFirst.Substring(cSpace, cFirst.Length - cSpace)
                End While
                If cFirst.Length > 0 Then 'if last sentence - handle first " " manually...
                    If cFirst.Substring(0, 1) = " " Then
                        cFirst = cFirst.Substring(1, cFirst.Length - 1)
                    End If
                End If
                conclusion.Add(cFirst)
            Next
            Dim nr = conclusion.Count
            ' The page holds 55 rows at 16 apart from y 160. The last row sits at 160 + 54 * 16 =
            ' 1024, clear of the footer rule at 1060. Any further rows move to the overflow page.
            If nr > 55 Then nr = 55 'OBS
            For y = 0 To nr - 1
                e.Graphics.DrawString(conclusion.Item(y).ToString, printFont2, Brushes.Black, 100, 160 + y * 16)
            Next
            e.Graphics.DrawLine(drawpen, 50, 1060, 770, 1060)
            Dim img As System.Drawing.Image = System.Drawing.Image.FromFile(GlobalData.alilogo)
            Dim rec As System.Drawing.Rectangle = New Rectangle(350, 1080, 105, 40)
            e.Graphics.DrawImage(img, rec)
            img.Dispose()

            ' Rows from index 55 onward are copied into extraRows for state 6. For example, 60
            ' rows leave 5 for the next page.
            If conclusion.Count > 55 Then
                extraRows = New ArrayList
                Dim w As Integer
                For w = 55 To conclusion.Count - 1
                    extraRows.Add(conclusion.Item(w))
                Next w
                whatsDone = 6
                e.HasMorePages = True
            Else

                If (sitArray.Count > 0) Then
                    If (GlobalData.afs) = True Then
                        whatsDone = 4
                        e.HasMorePages = True
                    Else
                        whatsDone = 1
                        e.HasMorePages = True
                    End If

                Else
                    e.HasMorePages = False
                End If
            End If

            '*** Ovan Ändring

        ElseIf whatsDone = 6 Then
            ' The overflow page draws every remaining row from y 160 with no limit of its own, so
            ' it is a single extra page. Its transitions match those of the cover page without a
            ' conclusion.
            Dim k As Integer
            For k = 0 To extraRows.Count - 1
                e.Graphics.DrawString(extraRows.Item(k).ToString, printFont2, Brushes.Black, 100, 160 + k * 16)
            Next k

            If (sitArray.Count > 0) Then
                If (GlobalData.afs) = True Then
                    whatsDone = 4
                    e.HasMorePages = True
                Else
                    whatsDone = 1
                    e.HasMorePages = True
                End If

            Else
                e.HasMorePages = False
            End If

            e.Graphics.DrawLine(drawpen, 50, 1060, 770, 1060)
            Dim img As System.Drawing.Image = System.Drawing.Image.FromFile(GlobalData.alilogo)
            Dim rec As System.Drawing.Rectangle = New Rectangle(350, 1080, 105, 40)
            e.Graphics.DrawImage(img, rec)
            img.Dispose()
        ElseIf whatsDone = 4 Then

            'Nytt 19980623
            numberOfPages = 1 + numberOfPages
            ' The whole-shift AFS page takes its answers from the recording, not from a situation.
            ' It is entered only when situations exist, because every transition into state 4
            ' checks sitArray first.
            e.Graphics.DrawLine(drawpen, 50, 1060, 770, 1060)
            Dim logo As System.Drawing.Image = System.Drawing.Image.FromFile(GlobalData.alilogo)
            Dim logoRect As System.Drawing.Rectangle = New Rectangle(350, 1080, 105, 40)
            e.Graphics.DrawImage(logo, logoRect)
            logo.Dispose()

            Dim backRectColor As System.Drawing.SolidBrush = New SolidBrush(Color.Red)
            Dim backRectColor2 As System.Drawing.SolidBrush = New SolidBrush(Color.Yellow)
            ' This local info is fetched fresh from the manager and hides the field of the same
            ' name within this branch.
            Dim info As SituationAndFilmInfo = SituationsAndInfoManager.getInstance.getInfo()
            Dim gText As String = ""
            Dim column As Integer = 100

            e.Graphics.DrawString("Gult och rött för AFS som gäller hela arbetskiftet", printFont4, Brushes.Black, 50, column)
            ' The no-remarks line appears when all answers 0, 1, 2, 3, 5, 6, 7 and 8 are zero.
            ' Answer 4 is left out because it only selects which item list a region section shows.
            If (info.getAfsAnswer(0) = 0 And info.getAfsAnswer(1) = 0 And info.getAfsAnswer(2) = 0 And _
                    info.getAfsAnswer(3) = 0 And info.getAfsAnswer(5) = 0 And _
                    info.getAfsAnswer(6) = 0 And info.getAfsAnswer(7) = 0 And info.getAfsAnswer(8) = 0) Then
                e.Graphics.DrawString("Inga anmärkningar", printFont9, Brushes.Black, 50, column + 50)
            End If

            ' Sections start 30 below the page heading. The no-remarks line at 150 is drawn only
            ' when no section follows, so the two never overlap.
            column = column + 30

            ' Each body region follows the same pattern. Value 1 gives the periodic heading with a
            ' yellow marker, value 2 the heading for a significant part of the shift with a red
            ' marker. Answer 4 then picks between two item lists, and each item prints only when
            ' its own answer is 1. For the neck, value 1 reads items 24 to 27 and value 2 reads
            ' items 20 to 23, and both answer 4 variants print the same items.
            If info.getAfsAnswer(0) <> 0 Then
                column = column + 5
                e.Graphics.DrawString("Nacke", printFont1, Brushes.Black, 50, column)
                column = column + 20
                If info.getAfsAnswer(0) = 1 Then 'nacke, ringa/grön
                    If info.getAfsAnswer(4) = 0 Then 'Infrekvent nackledsböjning?
                        gText = "Något av nedanstående förekommer periodvis under arbetsskiftet:"
                        e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                        e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                        e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                        column = column + 20

                        If info.getAfsAnswer(24) = 1 Then
                            e.Graphics.DrawString("-Framåt/bakåtböjd utan rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(25) = 1 Then
                            e.Graphics.DrawString("-Vriden utan rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(26) = 1 Then
                            e.Graphics.DrawString("-Samtidigt framåt/bakåtböjd och vriden.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(27) = 1 Then
                            e.Graphics.DrawString("-Kraftigt inskränkt rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                    Else 'Frekvent nackledsböjning?
                        gText = "Något av nedanstående förekommer periodvis under arbetsskiftet:"
                        e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                        e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                        e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                        column = column + 20

                        If info.getAfsAnswer(24) = 1 Then
                            e.Graphics.DrawString("-Framåt/bakåtböjd utan rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(25) = 1 Then
                            e.Graphics.DrawString("-Vriden utan rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(26) = 1 Then
                            e.Graphics.DrawString("-Samtidigt framåt/bakåtböjd och vriden.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(27) = 1 Then
                            e.Graphics.DrawString("-Kraftigt inskränkt rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                    End If
                ElseIf info.getAfsAnswer(0) = 2 Then 'nacke, gul/röd
                    ' For the neck's value 2 the item answers are 20 to 23. The two answer 4
                    ' variants draw identical text.
                    If info.getAfsAnswer(4) = 0 Then
                        'Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:
                        gText = "Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:"
                        e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                        e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                        e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                        column = column + 20

                        If info.getAfsAnswer(20) = 1 Then
                            e.Graphics.DrawString("-Framåt/bakåtböjd utan rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(21) = 1 Then
                            e.Graphics.DrawString("-Vriden utan rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(22) = 1 Then
                            e.Graphics.DrawString("-Samtidigt framåt/bakåtböjd och vriden.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(23) = 1 Then
                            e.Graphics.DrawString("-Kraftigt inskränkt rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If

                    Else

                        'Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:
                        gText = "Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:"
                        e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                        e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                        e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                        column = column + 20

                        If info.getAfsAnswer(20) = 1 Then
                            e.Graphics.DrawString("-Framåt/bakåtböjd utan rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(21) = 1 Then
                            e.Graphics.DrawString("-Vriden utan rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(22) = 1 Then
                            e.Graphics.DrawString("-Samtidigt framåt/bakåtböjd och vriden.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(23) = 1 Then
                            e.Graphics.DrawString("-Kraftigt inskränkt rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If

                    End If
                End If
            End If

            ' For the back, value 1 reads items 33 to 36 and value 2 reads items 28 to 31. When
            ' answer 4 is non-zero, value 2 also checks item 32, which has no counterpart in the
            ' other variant.
            If info.getAfsAnswer(1) <> 0 Then
                column = column + 5
                e.Graphics.DrawString("Rygg", printFont1, Brushes.Black, 50, column)
                column = column + 20
                If info.getAfsAnswer(1) = 1 Then 'ryggen ringa/grön
                    If info.getAfsAnswer(4) = 0 Then
                        gText = "Något av nedanstående förekommer periodvis under arbetsskiftet:"
                        e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                        e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                        e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                        column = column + 20

                        If info.getAfsAnswer(33) = 1 Then
                            e.Graphics.DrawString("-Framåt/bakåtböjd utan rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(34) = 1 Then
                            e.Graphics.DrawString("-Vriden utan rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(35) = 1 Then
                            e.Graphics.DrawString("-Samtidigt framåt/bakåtböjd och vriden.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(36) = 1 Then
                            e.Graphics.DrawString("-Kraftigt inskränkt rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                    Else
                        gText = "Något av nedanstående förekommer periodvis under arbetsskiftet:"
                        e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                        e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                        e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                        column = column + 20

                        If info.getAfsAnswer(33) = 1 Then
                            e.Graphics.DrawString("-Framåt/bakåtböjd utan rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(34) = 1 Then
                            e.Graphics.DrawString("-Vriden utan rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(35) = 1 Then
                            e.Graphics.DrawString("-Samtidigt framåt/bakåtböjd och vriden.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(36) = 1 Then
                            e.Graphics.DrawString("-Kraftigt inskränkt rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                    End If
                ElseIf info.getAfsAnswer(1) = 2 Then 'ryggen gul/röd
                    If info.getAfsAnswer(4) = 0 Then
                        gText = "Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:"
                        e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                        e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                        e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                        column = column + 20

                        If info.getAfsAnswer(28) = 1 Then
                            e.Graphics.DrawString("-Framåt/bakåtböjd utan rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(29) = 1 Then
                            e.Graphics.DrawString("-Vriden utan rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(30) = 1 Then
                            e.Graphics.DrawString("-Samtidigt framåt/bakåtböjd och vriden.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(31) = 1 Then
                            e.Graphics.DrawString("-Kraftigt inskränkt rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If

                    Else

                        gText = "Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:"
                        e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                        e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                        e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                        column = column + 20

                        If info.getAfsAnswer(28) = 1 Then
                            e.Graphics.DrawString("-Framåt/bakåtböjd utan rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(29) = 1 Then
                            e.Graphics.DrawString("-Vriden utan rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(30) = 1 Then
                            e.Graphics.DrawString("-Samtidigt framåt/bakåtböjd och vriden.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(31) = 1 Then
                            e.Graphics.DrawString("-Kraftigt inskränkt rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(32) = 1 Then
                            e.Graphics.DrawString("-Stöd för ryggen saknas.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                    End If
                End If
            End If

            ' For shoulder and arm, value 1 reads items 48 to 50 when answer 4 is 0. When answer 4
            ' is non-zero it reads only 48 and 49, and item 49's wording changes. Value 2 does the
            ' same with items 45 to 47.
            If info.getAfsAnswer(3) <> 0 Then
                column = column + 5
                e.Graphics.DrawString("Axel/arm", printFont1, Brushes.Black, 50, column)
                column = column + 20
                If info.getAfsAnswer(3) = 1 Then
                    If info.getAfsAnswer(4) = 0 Then
                        gText = "Något av nedanstående förekommer periodvis under arbetsskiftet:"
                        e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                        e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                        e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                        column = column + 20

                        If info.getAfsAnswer(48) = 1 Then
                            e.Graphics.DrawString("-Handen i eller över axelhöjd.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(49) = 1 Then
                            e.Graphics.DrawString("-Handen i eller under knähöjd.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(50) = 1 Then
                            e.Graphics.DrawString("-Handen utanför 3/4 armavstånd från kroppen.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                    Else
                        gText = "Något av nedanstående förekommer periodvis under arbetsskiftet:"
                        e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                        e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                        e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                        column = column + 20

                        If info.getAfsAnswer(48) = 1 Then
                            e.Graphics.DrawString("-Handen i eller över axelhöjd.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(49) = 1 Then
                            e.Graphics.DrawString("-Handen utanför underarmsavstånd utan avlastning.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If

                    End If

                ElseIf info.getAfsAnswer(3) = 2 Then
                    If info.getAfsAnswer(4) = 0 Then
                        gText = "Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:"
                        e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                        e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                        e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                        column = column + 20

                        If info.getAfsAnswer(45) = 1 Then
                            e.Graphics.DrawString("-Handen i eller över axelhöjd.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(46) = 1 Then
                            e.Graphics.DrawString("-Handen i eller under knähöjd.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(47) = 1 Then
                            e.Graphics.DrawString("-Handen utanför 3/4 armavstånd från kroppen.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                    Else

                        gText = "Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:"
                        e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                        e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                        e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                        column = column + 20

                        If info.getAfsAnswer(45) = 1 Then
                            e.Graphics.DrawString("-Handen i eller över axelhöjd.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(46) = 1 Then
                            e.Graphics.DrawString("-Handen utanför underarmsavstånd utan avlastning.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If

                    End If
                End If
            End If

            ' For the legs, answer 4 set to 0 shows two items, 41 and 42 for value 1 or 37 and 38
            ' for value 2. A non-zero answer 4 shows four items with different wording, 41 to 44
            ' or 37 to 40.
            If info.getAfsAnswer(2) <> 0 Then
                column = column + 5
                e.Graphics.DrawString("Ben", printFont1, Brushes.Black, 50, column)
                column = column + 20
                If info.getAfsAnswer(2) = 1 Then
                    If info.getAfsAnswer(4) = 0 Then
                        gText = "Något av nedanstående förekommer periodvis under arbetsskiftet:"
                        e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                        e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                        e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                        column = column + 20

                        If info.getAfsAnswer(41) = 1 Then
                            e.Graphics.DrawString("-Otillräcklig plats för ben och fötter.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(42) = 1 Then
                            e.Graphics.DrawString("-Ben- eller fotmanövrerat pedalarbete.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                    Else
                        gText = "Något av nedanstående förekommer periodvis under arbetsskiftet:"
                        e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                        e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                        e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                        column = column + 20

                        If info.getAfsAnswer(41) = 1 Then
                            e.Graphics.DrawString("-Otillräcklig plats för benen.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(42) = 1 Then
                            e.Graphics.DrawString("-Inget stöd för fötterna.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(43) = 1 Then
                            e.Graphics.DrawString("-Kraftigt inskränkt rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(44) = 1 Then
                            e.Graphics.DrawString("-Benmanövrerat pedalarbete.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                    End If
                ElseIf info.getAfsAnswer(2) = 2 Then
                    If info.getAfsAnswer(4) = 0 Then
                        gText = "Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:"
                        e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                        e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                        e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                        column = column + 20

                        If info.getAfsAnswer(37) = 1 Then
                            e.Graphics.DrawString("-Otillräcklig plats för ben och fötter.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(38) = 1 Then
                            e.Graphics.DrawString("-Ben- eller fotmanövrerat pedalarbete.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                    Else
                        gText = "Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:"
                        e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                        e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                        e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                        column = column + 20

                        If info.getAfsAnswer(37) = 1 Then
                            e.Graphics.DrawString("-Otillräcklig plats för benen.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(38) = 1 Then
                            e.Graphics.DrawString("-Inget stöd för fötterna.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(39) = 1 Then
                            e.Graphics.DrawString("-Kraftigt inskränkt rörelsefrihet.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                        If info.getAfsAnswer(40) = 1 Then
                            e.Graphics.DrawString("-Benmanövrerat pedalarbete.", printFont2, Brushes.Black, 100, column)
                            column = column + 20 'Position at next line
                        End If
                    End If
                End If
            End If

            ' Whole-shift repetitive work and latitude use answers 5 to 8 of the recording. They
            ' follow the per-situation sections of printAFSSituation, which read answers 6 to 9
            ' from ExpertData.
            If (info.getAfsAnswer(5) <> 0 Or info.getAfsAnswer(6) <> 0 Or info.getAfsAnswer(7) <> 0) Then
                column = column + 5
                e.Graphics.DrawString("Ensidigt arbete", printFont1, Brushes.Black, 50, column)
                column = column + 20

                If info.getAfsAnswer(5) = 1 Then
                    gText = "Arbetscykeln upprepas flera gånger i minuten under minst en timme av arbetsskiftet eller många gånger i timmen under minst"
                    Dim gText2 As String = "halva arbetsskiftet."
                    e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                    e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                    e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                    column = column + 17
                    e.Graphics.DrawString(gText2, printFont2, Brushes.Black, 80, column)
                    column = column + 20
                ElseIf info.getAfsAnswer(5) = 2 Then
                    gText = "Arbetscykeln upprepas flera gånger i minuten under minst halva arbetsskiftet."
                    e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                    e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                    e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                    column = column + 20
                End If

                If info.getAfsAnswer(6) = 1 Then
                    gText = "Begränsade möjligheter att ändra arbetsställningar och -rörelser."
                    e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                    e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                    e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                    column = column + 20
                ElseIf info.getAfsAnswer(6) = 2 Then
                    gText = "Låsta eller obekväma arbetsställningar och -rörelser."
                    e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                    e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                    e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                    column = column + 20
                End If

                If info.getAfsAnswer(7) = 1 Then
                    gText = "Arbetstagaren utför flera uppgifter i en produktionsprocess. Arbetsväxling kan förekomma. Upplärning för flera områden."
                    e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                    e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                    e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                    column = column + 20
                ElseIf info.getAfsAnswer(7) = 2 Then
                    gText = "Arbetstagaren utför en isolerad arbetsuppgift i en produktionsprocess. Kort upplärning."
                    e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                    e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                    e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                    column = column + 20
                End If
            End If

            If info.getAfsAnswer(8) <> 0 Then
                column = column + 5
                e.Graphics.DrawString("Handlingsutrymme", printFont1, Brushes.Black, 50, column)
                column = column + 20
                If info.getAfsAnswer(8) = 1 Then
                    gText = "Arbetet är delvis styrt av annat eller andra. Begränsade möjligheter att påverka hur arbetsuppgiften utförs."
                    e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                    e.Graphics.FillEllipse(backRectColor2, 60, column + 1, 15, 15)
                    e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                    column = column + 20
                ElseIf info.getAfsAnswer(8) = 2 Then
                    gText = "Arbetet är helt styrt av annat eller andra."
                    e.Graphics.DrawString(gText, printFont2, Brushes.Black, 80, column)
                    e.Graphics.FillEllipse(backRectColor, 60, column + 1, 15, 15)
                    e.Graphics.DrawEllipse(drawpen, 60, column + 1, 15, 15)
                    column = column + 20
                End If
            End If

            ' Situations always exist on this page (see the entry checks), so the report continues
            ' to state 1.
            If sitArray.Count > 0 Then
                whatsDone = 1
                e.HasMorePages = True
            Else
                e.HasMorePages = False
            End If


        ElseIf whatsDone = 1 And physSits.Count > pageIndex Then
            ' One physical situation per page, drawn by the QEC or AFS layout, which reads the
            ' situation field set here. The page number is drawn on top afterwards, at the top
            ' right.
            situation = physSits.Item(pageIndex)

            If GlobalData.qec Then
                printQECSituation(e)
            Else
                printAFSSituation(e)
            End If
            e.Graphics.DrawString(Text_.page + " " + (page + 1).ToString, printFont1, Brushes.Black, 710, 40)

            ' After the last physical situation, the report switches to the psychological pages
            ' with pageIndex back at 0, or ends if there are none. For example, with 2 physical
            ' situations, pageIndex 0 draws the first and moves to 1, and pageIndex 1 draws the
            ' second and switches.
            If pageIndex + 1 >= physSits.Count Then
                If psySits.Count > 0 Then

                    whatsDone = 2
                    e.HasMorePages = True
                    pageIndex = 0
                Else
                    e.HasMorePages = False
                End If
            Else
                e.HasMorePages = True
                pageIndex = pageIndex + 1
            End If
        ElseIf (whatsDone = 2 Or physSits.Count = 0) And psySits.Count > pageIndex Then
            ' With no physical situation, state 1 goes straight to the psychological pages.
            e.Graphics.DrawLine(drawpen, 50, 1060, 770, 1060)
            ' Two psychological situations per page, at pageIndex and pageIndex + 1. The second
            ' half sits 490 lower. It is skipped when pageIndex + 1 equals the list count, which
            ' is the case when an odd count leaves one situation for the last page.
            Dim j As Integer
            For j = 0 To 1
                If j = 1 AndAlso pageIndex + 1 = psySits.Count Then
                    Exit For
                End If
                e.Graphics.DrawString(movieInfo.getPerson + "          " + _
                    movieInfo.getPlace + "          " + movieInfo.getDate.ToShortDateString, _
                    printFont1, Brushes.Black, 50, 40)
                e.Graphics.DrawString("sida " + (page + 1).ToString, _
                    printFont1, Brushes.Black, 710, 40)

                e.Graphics.DrawLine(drawpen, 50, 80, 760, 80)
                ' The header, page number and the two rules at 80 and 570 are drawn in both loop
                ' passes at the same positions. The rule at 570 divides the top half from the
                ' bottom half.
                e.Graphics.DrawLine(drawpen, 50, 570, 770, 570)

                e.Graphics.DrawString(Text_.workMoment, printFont1, Brushes.Black, 50, 120 + j * 490)
                e.Graphics.DrawString(psySits.Item(pageIndex + j).getName, printFont2, Brushes.Black, 60, 140 + j * 490)

                e.Graphics.DrawString(Text_.frequency, printFont1, Brushes.Black, 50, 180 + j * 490)
                e.Graphics.DrawString(psySits.Item(pageIndex + j).getNumberOfTimes + _
                                " ggr per " + psySits.Item(pageIndex + j).getTimeUnit, _
                                printFont2, Brushes.Black, 60, 200 + j * 490)

                e.Graphics.DrawString(Text_.answers, printFont1, Brushes.Black, 50, 240 + j * 490)
                ' showAnswers sets numberOfLines for this half, and the next lines use it to
                ' decide whether the comment goes into the right column at x 360.
                showAnswers(CType(psySits.Item(pageIndex + j), PsychologicalSituation), j, e)
                If numberOfLines > 7 Then
                    e.Graphics.DrawString(Text_.comment, printFont1, Brushes.Black, 360, 390 + j * 490)
                Else
                    e.Graphics.DrawString(Text_.comment, printFont1, Brushes.Black, 50, 390 + j * 490)
                End If

                Dim commentrows As ArrayList = Me.setCommentRows(CType(psySits.Item(pageIndex + j), Situation), 100)

                Dim cc As Integer
                For cc = 0 To commentrows.Count - 1
                    If numberOfLines > 7 Then
                        e.Graphics.DrawString(commentrows.Item(cc), printFont2, Brushes.Black, 370, 410 + cc * 20 + 490 * j)
                    Else
                        e.Graphics.DrawString(commentrows.Item(cc), printFont2, Brushes.Black, 60, 410 + cc * 20 + 490 * j)
                    End If
                Next

                Dim img As System.Drawing.Image = psySits.Item(pageIndex + j).getimage()
                Dim rec As System.Drawing.Rectangle = New Rectangle(400, 100 + j * 490, 360, 270)
                e.Graphics.DrawImage(img, rec)

                ' HasMorePages is decided from the page's first index. For example, with 3
                ' situations, pageIndex 0 gives 0 + 2 < 3, so another page follows; pageIndex 2
                ' gives 4 >= 3, so the report ends.
                If pageIndex + 2 >= psySits.Count Then
                    e.HasMorePages = False
                Else
                    e.HasMorePages = True

                End If
            Next
            ' pageIndex moves by 2 even when only one situation was drawn, since no later page
            ' reads it in that case.
            pageIndex = pageIndex + 2
            Dim logo As System.Drawing.Image = System.Drawing.Image.FromFile(GlobalData.alilogo)
            Dim logoRect As System.Drawing.Rectangle = New Rectangle(350, 1080, 105, 40)
            e.Graphics.DrawImage(logo, logoRect)
            logo.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Draws one situation on a single page in the plain layout, used when neither qec nor afs
    ''' applies, or for a psychological situation in the single-situation mode. A physical situation
    ''' lists its body regions with pain values; a psychological one lists its answers through
    ''' showAnswers. Either way the comment follows, and the image sits at (360, 100).
    ''' </summary>
    Private Sub printNormalSituation(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim drawpen As Pen = New Pen(Color.Black, 2.0F)
        e.Graphics.DrawString(movieInfo.getPerson + "          " + _
          movieInfo.getPlace + "          " + movieInfo.getDate.ToShortDateString, _
          printFont1, Brushes.Black, 50, 40)

        ' The rule at 570 is the same divider used by the two-per-page layouts, so a single page
        ' looks like the top half of a report page.
        e.Graphics.DrawLine(drawpen, 50, 80, 760, 80)
        e.Graphics.DrawLine(drawpen, 50, 570, 770, 570)

        e.Graphics.DrawLine(drawpen, 50, 80, 760, 80)

        e.Graphics.DrawLine(drawpen, 50, 1060, 770, 1060)

        e.Graphics.DrawString(Text_.workMoment, printFont1, Brushes.Black, 50, 120)

        e.Graphics.DrawString(situation.getName, printFont2, Brushes.Black, 60, 140)

        e.Graphics.DrawString(Text_.frequency, printFont1, Brushes.Black, 50, 180)
        e.Graphics.DrawString(situation.getNumberOfTimes + " ggr per " + situation.getTimeUnit, printFont2, Brushes.Black, 60, 200)

        ' A physical situation sets numberOfLines to its body part count. A psychological one gets
        ' it from showAnswers. Either value then places the comment.
        If situation.isPhysical Then
            e.Graphics.DrawString(Text_.bodyRegions, printFont1, Brushes.Black, 50, 240)

            Dim i As Integer
            Dim str As String
            numberOfLines = CType(situation, PhysicalSituation).getNumberOfBodyparts

            For i = 0 To numberOfLines - 1
                str = CType(situation, PhysicalSituation).getBodypartAt(i)
                If str = "nacke" Then
                    str = Text_.neck
                ElseIf str = "rygg" Then
                    str = Text_.back
                ElseIf str = "vänster axel" Then
                    str = Text_.left + " " + Text_.shoulder
                ElseIf str = "höger axel" Then
                    str = Text_.right + " " + Text_.shoulder
                ElseIf str = "vänster armbåge" Then
                    str = Text_.left + " " + Text_.elbow
                ElseIf str = "höger armbåge" Then
                    str = Text_.right + " " + Text_.elbow
                ElseIf str = "vänster hand" Then
                    str = Text_.left + " " + Text_.hand
                ElseIf str = "höger hand" Then
                    str = Text_.right + " " + Text_.hand
                ElseIf str = "nedre rygg" Then
                    str = Text_.lowerBack
                ElseIf str = "vänster höft" Then
                    str = Text_.left + " " + Text_.hib
                ElseIf str = "höger höft" Then
                    str = Text_.right + " " + Text_.hib
                ElseIf str = "vänster knä" Then
                    str = Text_.left + " " + Text_.knee
                ElseIf str = "höger knä" Then
                    str = Text_.right + " " + Text_.knee
                ElseIf str = "vänster fot" Then
                    str = Text_.left + " " + Text_.foot
                ElseIf str = "höger fot" Then
                    str = Text_.right + " " + Text_.foot
                End If
                e.Graphics.DrawString(str + " (" + CType(situation, PhysicalSituation).getBodypartPainAt(i).ToString + ")", printFont2, Brushes.Black, 60, 260 + i * 20)

            Next
        Else
            e.Graphics.DrawString(Text_.answers, printFont1, Brushes.Black, 50, 240)
            showAnswers(CType(situation, PsychologicalSituation), 0, e)
        End If

        ' More than 7 lines push the comment into the right column at x 360, beside the list
        ' instead of below it.
        If numberOfLines > 7 Then
            e.Graphics.DrawString(Text_.comment, printFont1, Brushes.Black, 360, 390)
        Else
            e.Graphics.DrawString(Text_.comment, printFont1, Brushes.Black, 50, 390)
        End If

        ' Comment rows start at y 440, 30 lower than on the report pages, and are wrapped at 100
        ' characters even in the right column.
        Dim ComRows As ArrayList = Me.setCommentRows(situation, 100)
        Dim k As Integer
        For k = 0 To ComRows.Count - 1
            If numberOfLines > 7 Then
                e.Graphics.DrawString(ComRows.Item(k), printFont2, Brushes.Black, 370, 440 + k * 20)
            Else
                e.Graphics.DrawString(ComRows.Item(k), printFont2, Brushes.Black, 60, 440 + k * 20)
            End If
        Next


        Dim img As System.Drawing.Image = situation.getImage()


        Dim rec As System.Drawing.Rectangle = New Rectangle(360, 100, 360, 270)
        e.Graphics.DrawImage(img, rec)

        Dim logo As System.Drawing.Image = System.Drawing.Image.FromFile(GlobalData.alilogo)
        Dim logoRect As System.Drawing.Rectangle = New Rectangle(350, 1080, 105, 40)
        e.Graphics.DrawImage(logo, logoRect)
        logo.Dispose()


    End Sub

    ''' <summary>
    ''' Draws the next page of the plain report, chosen by whatsDone: the cover (0), the conclusion
    ''' (5) and its overflow (6), then all situations from sitArray two per page (1), physical and
    ''' psychological mixed. The footer rule is drawn first and the logo last on every page,
    ''' whichever state ran.
    ''' </summary>
    Private Sub printNormalAll(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim drawpen As Pen = New Pen(Color.Black, 2.0F)
        e.Graphics.DrawLine(drawpen, 50, 1060, 770, 1060)



        If whatsDone = 0 Then

            e.Graphics.DrawString(Text_.savedSituations, printFont6, Brushes.Black, 90, 100)

            e.Graphics.DrawString(Text_.subject, printFont4, Brushes.Black, 100, 260)
            e.Graphics.DrawString(movieInfo.getPerson, printFont5, Brushes.Black, 110, 280)

            e.Graphics.DrawString(Text_.age, printFont4, Brushes.Black, 100, 310)
            e.Graphics.DrawString(movieInfo.getAge, printFont5, Brushes.Black, 110, 330)

            e.Graphics.DrawString(Text_.placeOfWork, printFont4, Brushes.Black, 100, 360)
            e.Graphics.DrawString(movieInfo.getPlace, printFont5, Brushes.Black, 110, 380)

            e.Graphics.DrawString(Text_.typeOfWork, printFont4, Brushes.Black, 100, 410)
            e.Graphics.DrawString(movieInfo.getWork, printFont5, Brushes.Black, 110, 430)

            e.Graphics.DrawString(Text_.date_, printFont4, Brushes.Black, 100, 460)
            e.Graphics.DrawString(movieInfo.getDate.ToShortDateString, printFont5, Brushes.Black, 110, 480)

            e.Graphics.DrawString(Text_.background, printFont4, Brushes.Black, 100, 510)
            Dim BgRows As New ArrayList
            Dim Background As String
            Background = movieInfo.getComment()
            Dim t2 As Integer
            Dim cut As Integer
            Dim temp As String
            Dim temp2 As String
            If Background Is Nothing Then
                BgRows.Add("")
            Else
                t2 = 100
                While Background.Length > t2 - 1
                    temp = Background.Substring(0, t2)
                    cut = temp.LastIndexOf(" "c)
                    ' A row with no space after its start is cut at t2 - 1 characters.
                    If cut <= 0 Then cut = t2 - 1
                    temp2 = temp.Substring(0, cut)
                    BgRows.Add(temp2)
                    Background = Background.Substring(cut, Background.Length - cut)
                End While
                BgRows.Add(Background)
            End If

            Dim k As Integer
            For k = 0 To BgRows.Count - 1
                e.Graphics.DrawString(BgRows.Item(k).ToString, printFont2, Brushes.Black, 100, 530 + k * 20)
            Next


            e.Graphics.DrawString(Text_.numberOfSituations, printFont4, Brushes.Black, 100, 670)
            e.Graphics.DrawString(sitArray.Count.ToString + " (" + physSits.Count.ToString + " fysiska + " + psySits.Count.ToString + " psykiska)", printFont5, Brushes.Black, 110, 690)

            Dim aboutMethod As String = Text_.aboutMethod
            Dim amRows As New ArrayList
            Dim t As Integer
            Dim cut2 As Integer
            Dim temp3 As String
            Dim temp4 As String
            t = 100
            While aboutMethod.Length > t - 1
                temp3 = aboutMethod.Substring(0, t)
                cut2 = temp3.LastIndexOf(" "c)
                temp4 = temp3.Substring(0, cut2)
                amRows.Add(temp4)
                aboutMethod = aboutMethod.Substring(cut2, aboutMethod.Length - cut2)
            End While
            amRows.Add(aboutMethod)

            Dim i As Integer

            For i = 0 To amRows.Count - 1
                e.Graphics.DrawString(amRows.Item(i).ToString, printFont2, Brushes.Black, 100, 760 + i * 15)
            Next

            numberOfPages = 1 + numberOfPages
            Dim vidarpic As System.Drawing.Imaging.Metafile = New System.Drawing.Imaging.Metafile(GlobalData.vidarlogo2)
            Dim rect As System.Drawing.Rectangle = New Rectangle(400, 210, 300, 300)
            e.Graphics.DrawImage(vidarpic, rect)

            '*** Ändring för att filmare vill ha slutsats

            Dim haveDoneConclusion As Boolean = True

            If info.getConclusion().Length = 1 Then
                If info.getConclusion()(1 - 1) = Text_.dashes Then
                    haveDoneConclusion = False
                End If
            ElseIf info.getConclusion().Length = 0 Then
                haveDoneConclusion = False
            End If

            ' Unlike printExpertAll, the cover here goes directly to state 1 when there is no
            ' conclusion, since this report has no whole-shift page of its own.
            If haveDoneConclusion = True Then
                whatsDone = 5
                e.HasMorePages = True

            Else

                If (sitArray.Count > 0) Then
                    whatsDone = 1
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                End If
            End If

        ElseIf whatsDone = 5 Then
            e.Graphics.DrawString(Text_.conclusion, printFont4, Brushes.Black, 100, 120)
            Dim concArray() As String = info.getConclusion()
            Dim conclusion As ArrayList = New ArrayList
            Dim cFirst As String
            Dim cSecond As String
            Dim cSpace As Integer
            Dim t As Integer = 100
            Dim k As Integer
            Dim y As Integer
            For k = 0 To concArray.Length - 1
                cFirst = concArray(k)
                While cFirst.Length > t - 1
                    cSecond = cFirst.Substring(0, t)
                    cSpace = cSecond.LastIndexOf(" "c)
                    ' A row with no space after its start is cut at t - 1 characters.
                    If cSpace <= 0 Then cSpace = t - 1
                    cSecond = cSecond.Substring(0, cSpace)
                    If cSecond.Length > 0 Then
                        If cSecond.Substring(0, 1) = " " Then
                            cSecond = cSecond.Substring(1, cSecond.Length - 1)
                        End If
                    End If
                    conclusion.Add(cSecond)
                    cFirst = cFirst.Substring(cSpace, cFirst.Length - cSpace)
                End While
                If cFirst.Length > 0 Then 'if last sentence - handle first " " manually...
                    If cFirst.Substring(0, 1) = " " Then
                        cFirst = cFirst.Substring(1, cFirst.Length - 1)
                    End If
                End If
                conclusion.Add(cFirst)
            Next
            Dim nr = conclusion.Count
            If nr > 55 Then nr = 55 'OBS
            For y = 0 To nr - 1
                e.Graphics.DrawString(conclusion.Item(y).ToString, printFont2, Brushes.Black, 100, 160 + y * 16)
            Next
            e.Graphics.DrawLine(drawpen, 50, 1060, 770, 1060)
            Dim img As System.Drawing.Image = System.Drawing.Image.FromFile(GlobalData.alilogo)
            Dim rec As System.Drawing.Rectangle = New Rectangle(350, 1080, 105, 40)
            e.Graphics.DrawImage(img, rec)
            img.Dispose()

            If conclusion.Count > 55 Then
                extraRows = New ArrayList
                Dim w As Integer
                For w = 55 To conclusion.Count - 1
                    extraRows.Add(conclusion.Item(w))
                Next w
                whatsDone = 6
                e.HasMorePages = True
            Else

                If (sitArray.Count > 0) Then
                    If (GlobalData.afs) = True Then
                        whatsDone = 4
                        e.HasMorePages = True
                    Else
                        whatsDone = 1
                        e.HasMorePages = True
                    End If
                Else
                    e.HasMorePages = False
                End If
            End If
        ElseIf whatsDone = 6 Then
            Dim k As Integer
            For k = 0 To extraRows.Count - 1
                e.Graphics.DrawString(extraRows.Item(k).ToString, printFont2, Brushes.Black, 100, 160 + k * 16)
            Next k

            If (sitArray.Count > 0) Then
                If (GlobalData.afs) = True Then
                    whatsDone = 4
                    e.HasMorePages = True
                Else
                    whatsDone = 1
                    e.HasMorePages = True
                End If
            Else
                e.HasMorePages = False
            End If

            e.Graphics.DrawLine(drawpen, 50, 1060, 770, 1060)
            Dim img As System.Drawing.Image = System.Drawing.Image.FromFile(GlobalData.alilogo)
            Dim rec As System.Drawing.Rectangle = New Rectangle(350, 1080, 105, 40)
            e.Graphics.DrawImage(img, rec)
            img.Dispose()


        ElseIf whatsDone = 1 And sitArray.Count > 0 Then
            ' Each page holds sitArray items pageIndex and pageIndex + 1, top and bottom halves
            ' 490 apart. The second is skipped when pageIndex + 1 equals the count. For example,
            ' with 5 situations, the pages hold 0 and 1, then 2 and 3, then 4 alone.
            Dim j As Integer
            For j = 0 To 1
                If j = 1 AndAlso pageIndex + 1 = sitArray.Count Then
                    Exit For
                End If
                e.Graphics.DrawString(movieInfo.getPerson + "          " + _
                    movieInfo.getPlace + "          " + movieInfo.getDate.ToShortDateString, _
                    printFont1, Brushes.Black, 50, 40)
                e.Graphics.DrawString("sida " + (page + 1).ToString, _
                    printFont1, Brushes.Black, 710, 40)

                e.Graphics.DrawLine(drawpen, 50, 80, 760, 80)
                e.Graphics.DrawLine(drawpen, 50, 570, 770, 570)

                e.Graphics.DrawString(Text_.workMoment, printFont1, Brushes.Black, 50, 120 + j * 490)
                e.Graphics.DrawString(sitArray.Item(pageIndex + j).getName, printFont2, Brushes.Black, 60, 140 + j * 490)

                e.Graphics.DrawString(Text_.frequency, printFont1, Brushes.Black, 50, 180 + j * 490)
                e.Graphics.DrawString(sitArray.Item(pageIndex + j).getNumberOfTimes + _
                                " ggr per " + sitArray.Item(pageIndex + j).getTimeUnit, _
                                printFont2, Brushes.Black, 60, 200 + j * 490)

                ' Items are handled late-bound. A physical item draws its body parts and sets
                ' numberOfLines to their count, and a psychological item is passed to showAnswers,
                ' which sets numberOfLines.
                If sitArray.Item(pageIndex + j).isphysical Then
                    e.Graphics.DrawString(Text_.bodyRegions, printFont1, Brushes.Black, 50, 240 + j * 490)

                    numberOfLines = sitArray.Item(pageIndex + j).getNumberOfBodyparts()
                    Dim i As Integer
                    Dim str As String

                    For i = 0 To numberOfLines - 1
                        str = sitArray.Item(pageIndex + j).getBodypartAt(i)
                        If str = "nacke" Then
                            str = Text_.neck
                        ElseIf str = "rygg" Then
                            str = Text_.back
                        ElseIf str = "vänster axel" Then
                            str = Text_.left + " " + Text_.shoulder
                        ElseIf str = "höger axel" Then
                            str = Text_.right + " " + Text_.shoulder
                        ElseIf str = "vänster armbåge" Then
                            str = Text_.left + " " + Text_.elbow
                        ElseIf str = "höger armbåge" Then
                            str = Text_.right + " " + Text_.elbow
                        ElseIf str = "vänster hand" Then
                            str = Text_.left + " " + Text_.hand
                        ElseIf str = "höger hand" Then
                            str = Text_.right + " " + Text_.hand
                        ElseIf str = "nedre rygg" Then
                            str = Text_.lowerBack
                        ElseIf str = "vänster höft" Then
                            str = Text_.left + " " + Text_.hib
                        ElseIf str = "höger höft" Then
                            str = Text_.right + " " + Text_.hib
                        ElseIf str = "vänster knä" Then
                            str = Text_.left + " " + Text_.knee
                        ElseIf str = "höger knä" Then
                            str = Text_.right + " " + Text_.knee
                        ElseIf str = "vänster fot" Then
                            str = Text_.left + " " + Text_.foot
                        ElseIf str = "höger fot" Then
                            str = Text_.right + " " + Text_.foot
                        End If
                        ' Body parts are laid out in two columns of five. Index 5 and above go to
                        ' x 200, restarting at the first row, so part 6 (index 5) sits beside part
                        ' 1 at y 260.
                        If (i > 4) Then
                            e.Graphics.DrawString(str + " (" + sitArray.Item(pageIndex + j).getBodypartPainAt(i).ToString + _
                                    ")", printFont2, Brushes.Black, 200, 260 + (i - 5) * 20 + j * 490)
                        Else
                            e.Graphics.DrawString(str + " (" + sitArray.Item(pageIndex + j).getBodypartPainAt(i).ToString + _
                                    ")", printFont2, Brushes.Black, 60, 260 + i * 20 + j * 490)
                        End If
                    Next
                Else
                    e.Graphics.DrawString(Text_.answers, printFont1, Brushes.Black, 50, 240 + j * 490)
                    showAnswers(CType(sitArray(pageIndex + j), PsychologicalSituation), j, e)
                End If

                If numberOfLines > 7 Then
                    e.Graphics.DrawString(Text_.comment, printFont1, Brushes.Black, 360, 390 + j * 490)
                Else
                    e.Graphics.DrawString(Text_.comment, printFont1, Brushes.Black, 50, 390 + j * 490)
                End If

                ' Comments on these pages start at y 410 in either column and are wrapped at 100
                ' characters.
                Dim commentrows = Me.setCommentRows(CType(sitArray.Item(pageIndex + j), Situation), 100)

                Dim cc As Integer
                For cc = 0 To commentrows.Count - 1
                    If numberOfLines > 7 Then
                        e.Graphics.DrawString(commentrows.Item(cc), printFont2, Brushes.Black, 370, 410 + cc * 20 + 490 * j)
                    Else
                        e.Graphics.DrawString(commentrows.Item(cc), printFont2, Brushes.Black, 60, 410 + cc * 20 + 490 * j)
                    End If
                Next

                Dim img As System.Drawing.Image = sitArray.Item(pageIndex + j).getimage()
                Dim rec As System.Drawing.Rectangle = New Rectangle(360, 100 + j * 490, 360, 270)
                e.Graphics.DrawImage(img, rec)

                ' As in the psychological expert pages, another page follows only when items
                ' remain past pageIndex + 1. For example, with 4 situations, pageIndex 2 gives 4
                ' >= 4 and the report ends.
                If pageIndex + 2 >= sitArray.Count Then
                    e.HasMorePages = False
                Else
                    e.HasMorePages = True
                End If
            Next
            pageIndex = pageIndex + 2

        End If
        Dim logo As System.Drawing.Image = System.Drawing.Image.FromFile(GlobalData.alilogo)
        Dim logoRect As System.Drawing.Rectangle = New Rectangle(350, 1080, 105, 40)
        e.Graphics.DrawImage(logo, logoRect)
        logo.Dispose()


    End Sub

    ''' <summary>
    ''' Wraps a situation's comment, an array of paragraphs, into rows shorter than width
    ''' characters. A null array gives one empty row, an empty array gives no rows, and a null
    ''' paragraph counts as empty. Each paragraph starts a new row.
    ''' </summary>
    Private Function setCommentRows(ByVal s As Situation, ByVal width As Integer) As ArrayList
        Dim BgRows As New ArrayList
        If s.getComment() Is Nothing Then
            BgRows.Add("")
        Else
            Dim Background As String
            Dim i As Integer
            ' getComment is called again for each paragraph. Each paragraph is wrapped separately,
            ' so its rows follow the previous paragraph's rows in order.
            For i = 0 To s.getComment().Length - 1
                Background = s.getComment()(i)
                If Background Is Nothing Then
                    Background = ""
                End If
                Dim cut As Integer
                Dim temp As String
                Dim temp2 As String

                ' The cut is made at the last space inside the first width characters, so a row
                ' holds at most width - 1 characters. The space stays at the front of the
                ' remainder, so continued rows begin with a space. A window with no space after
                ' position 0 is cut at width - 1 characters.
                While Background.Length > width - 1
                    ' For example, with width 52, a 70-character paragraph whose last space inside
                    ' the first 52 characters is at index 40 gives a 40-character row. The
                    ' 30-character remainder, starting with that space, fits and becomes the next
                    ' row.
                    temp = Background.Substring(0, width)
                    cut = temp.LastIndexOf(" "c)
                    If cut <= 0 Then cut = width - 1
                    temp2 = temp.Substring(0, cut)
                    BgRows.Add(temp2)
                    Background = Background.Substring(cut, Background.Length - cut)
                End While
                ' The remainder is always added, even when empty, so an empty or null paragraph
                ' still takes one row. The callers draw each row 20 below the last.
                BgRows.Add(Background)
            Next i

        End If

        Return BgRows

    End Function

End Class
