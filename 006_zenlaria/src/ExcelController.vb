' Builds an Excel sheet from saved recordings by loading each file through the shared disc and
' info managers, collecting per-file movie info and situation lists, then writing one heading row
' and one row per situation through the Excel control. The two lists are filled in the same order
' as fileNames, so index i in each refers to the same file, and the write loop later reopens text
' files by that same index. Physical situations put body parts and pain values from column G
' onward, while other situations put selected questionnaire lines there.
Imports Excel_OCX

Partial Public Class ExcelController
    Implements PrintController

    ''' <summary>
    ''' The constructor activates the Excel control only after InitializeComponent has created it,
    ''' so print can use ExcelOCX at once.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Win Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        OcxStandIns.AxContainer.Activate(ExcelOCX)
    End Sub

    ''' <summary>
    ''' Expects fileNames to be an array of file paths, read late-bound through Length and indexing.
    ''' </summary>
    Public Sub print(Optional ByVal fileNames As Object = Nothing) Implements PrintController.print
        Dim i As Integer
        Dim movieinfos As New ArrayList
        Dim situationlists As New ArrayList
        Dim numberOfFiles As Integer

        ' Each pass adds exactly one entry to both lists, keeping movieinfos, situationlists and
        ' fileNames aligned by index.
        numberOfFiles = fileNames.Length
        For i = 0 To numberOfFiles - 1
            'läs in filerna, medflytande personer och situationerna
            DiscManager.getInstance.getDiscController.openInfo(fileNames(i))
            ' Reads whatever the shared manager holds after openInfo, so both Add calls must stay
            ' after the open and before the next file is opened.
            movieinfos.Add(SituationsAndInfoManager.getInstance.getInfo.getMovieInfo)
            situationlists.Add(SituationsAndInfoManager.getInstance.getInfo.getSits)
        Next
        ' kolla om excel är installerat
        If ExcelOCX.IsExcelAvailable Then
            Dim usedRow As Integer

            usedRow = 1

            ' The workbook is opened and Excel made visible before any cell is written.
            ExcelOCX.OpenWorkbook()
            ExcelOCX.UnhideExcel()

            ' Anropar excel ocx som skriver ut i excel 
            ' första parametern ar strängen som ska tillbaka
            ' andra parametern är radnummret där den ska stå
            ' tredje parameter är kolumnnumret

            ExcelOCX.SingleLineTextToExcel(Text_.type, usedRow, Excel_OCX.ColType.xlo_A)
            ' Column letters B to G here are the same columns the data rows below fill, so
            ' headings and values stay matched.
            ExcelOCX.SingleLineTextToExcel(Text_.subject, usedRow, Excel_OCX.ColType.xlo_B)
            ExcelOCX.SingleLineTextToExcel(Text_.situationNo, usedRow, ColType.xlo_C)
            ExcelOCX.SingleLineTextToExcel(Text_.positionOnTape, usedRow, Excel_OCX.ColType.xlo_D)
            ExcelOCX.SingleLineTextToExcel(Text_.comment, usedRow, ColType.xlo_E)
            ExcelOCX.SingleLineTextToExcel(Text_.frequency, usedRow, Excel_OCX.ColType.xlo_F)
            ExcelOCX.SingleLineTextToExcel(Text_.data, usedRow, Excel_OCX.ColType.xlo_G)

            Dim j As Integer
            Dim k As Integer
            Dim person As String
            Dim name As String
            Dim position As String
            Dim frequency As String
            Dim time As String
            Dim bodyparts As String
            Dim bodyPartCount As Integer
            Dim painCount As Integer
            Dim info As MovieInfo
            Dim s As ArrayList
            Dim comment() As String
            Dim complaint As String
            Dim complaints As ArrayList
            Dim line As String
            Dim lineNo As Integer
            Dim complaintNo As Integer

            ' Row 1 holds the headings, and each situation from every file gets its own row from
            ' row 2 down.
            usedRow = 2

            For i = 0 To movieinfos.Count - 1 'Every coder
                info = movieinfos.Item(i)
                s = situationlists.Item(i)
                '=================Reporter================
                person = info.getPerson()
                For j = 0 To s.Count - 1 'Every situation
                    '=================Physical ================
                    If s.Item(j).isphysical Then
                        '=================Situation=================
                        ExcelOCX.SingleLineTextToExcel("1", usedRow, Excel_OCX.ColType.xlo_A)
                    Else
                        ' Column A holds a code rather than text, with 1 for physical situations
                        ' and 2 for all others.
                        ExcelOCX.SingleLineTextToExcel("2", usedRow, Excel_OCX.ColType.xlo_A)
                    End If
                    '=================Person=================
                    ExcelOCX.SingleLineTextToExcel(person, usedRow, Excel_OCX.ColType.xlo_B)
                    '=================Name=================
                    name = s.Item(j).getName()
                    ExcelOCX.SingleLineTextToExcel(name, usedRow, Excel_OCX.ColType.xlo_C)
                    '================Position================
                    position = s.Item(j).getposition()
                    ExcelOCX.SingleLineTextToExcel(position, usedRow, Excel_OCX.ColType.xlo_D)
                    '================Comment==================
                    time = s.Item(j).getTimeUnit()
                    frequency = s.Item(j).getNumberOfTimes()
                    comment = s.Item(j).getComment()
                    line = ""
                    ' When getComment returns Nothing, column E is left empty for that row;
                    ' otherwise the comment lines are joined with spaces, so {"a", "b"} becomes "a
                    ' b ".
                    If comment Is Nothing = False Then
                        For lineNo = 0 To comment.Length - 1
                            line &= comment(lineNo) & " "
                        Next
                        ExcelOCX.SingleLineTextToExcel(line, usedRow, Excel_OCX.ColType.xlo_E)
                    End If
                    '===============Frequency==============
                    ExcelOCX.SingleLineTextToExcel(frequency & "/" & time, usedRow, ColType.xlo_F)
                    '===================Physical==================
                    If s.Item(j).isphysical Then
                        ' The number of body parts decides how many column pairs this row uses.
                        For k = 0 To s.Item(j).getNumberOfBodyparts - 1 'Bodyparts
                            bodyparts = s.Item(j).getBodypartAsStringAt(k)
                            painCount = s.Item(j).getBodypartPainAt(k)
                            ' Each body part takes two columns, name then pain. For example, k = 2
                            ' writes to xlo_G + 4 and xlo_G + 5.
                            ExcelOCX.SingleLineTextToExcel(bodyparts, usedRow, Excel_OCX.ColType.xlo_G + 2 * k)
                            ExcelOCX.SingleLineTextToExcel(painCount, usedRow, Excel_OCX.ColType.xlo_G + 1 + 2 * k)
                        Next
                        '================Psycological===================
                    Else
                        ' The answers are indexes of chosen complaints, matched below against
                        ' complaintNo.
                        complaints = s.Item(j).getAnswers
                        Dim sr As System.IO.StreamReader
                        ' Drops the last four characters of the recording path, its extension, and
                        ' looks for a .txt beside it, so "c:\a.mov" gives "c:\a.txt".
                        If System.IO.File.Exists(fileNames(i).Substring(0, fileNames(i).Length - 4) & ".txt") Then
                            sr = System.IO.File.OpenText(fileNames(i).Substring(0, fileNames(i).Length - 4) & ".txt")

                        Else
                            ' With no per-file list, the shared text file name is reused minus its
                            ' last four characters plus "Q.txt", so "base.txt" gives "baseQ.txt".
                            sr = System.IO.File.OpenText(GlobalData.textFile.Substring(0, GlobalData.textFile.Length - 4) & "Q.txt")

                        End If
                        complaintNo = 0
                        lineNo = 0
                        ' Only lines where getNumberOf_ returns 1 count as complaints. complaintNo
                        ' numbers those lines, and lineNo packs the chosen ones into adjacent
                        ' columns. For example, answers {0, 2} fill xlo_G and xlo_G + 1.
                        While sr.Peek <> -1
                            complaint = sr.ReadLine()
                            If GlobalData.getNumberOf_(complaint) = 1 Then
                                If complaints.Contains(complaintNo) Then
                                    ExcelOCX.SingleLineTextToExcel(complaint, usedRow, Excel_OCX.ColType.xlo_G + lineNo)
                                    lineNo = lineNo + 1
                                End If
                                complaintNo = complaintNo + 1
                            End If
                        End While
                        sr.Close()
                        ' After the loop complaintNo equals the number of counted lines, so an
                        ' answer with that index means the extra alternative past the listed
                        ' complaints; its text goes in the next packed column.
                        If complaints.Contains(complaintNo) Then
                            Dim res As String
                            res = s.Item(j).getAnythingAlternative
                            ExcelOCX.SingleLineTextToExcel(res, usedRow, Excel_OCX.ColType.xlo_G + lineNo)
                        End If
                    End If
                    ' Moves to a fresh row after every situation, whether physical or not.
                    usedRow = usedRow + 1
                Next
            Next

            ' Fits the widths of columns A through S to the written content.
            ExcelOCX.AdjustColumnWidths("A:S")
        Else
            ' When Excel is not available nothing is written, but the files have already been
            ' loaded above.
            MessageBox.Show(Text_.msExcelIsNotAvailable, Text_.msExcelError, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
