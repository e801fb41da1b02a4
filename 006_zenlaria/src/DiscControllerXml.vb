' Saves the current situation-and-film data to an XML file and loads it back into the shared
' SituationsAndInfoManager. saveInfo walks the data once with an XmlTextWriter, writing top-level
' flags and answer strings, the conclusion, the movie info, one element per situation, and the
' file name last. openInfo reads forward through the file and dispatches on element names.
' Situation, movie-info, comment, frequency, strain and expert elements go to private readers that
' consume the shared reader up to their end tag, so child names such as afs inside expert never
' reach the top-level loop. Pictures become text through the temporary file GlobalData.tempImage,
' which both directions use.
Imports System.IO
Imports System.Xml
''' <summary>
''' Reads and writes the whole SituationAndFilmInfo held by SituationsAndInfoManager as one XML
''' document with root element "gartedor".
''' </summary>
Public Class DiscControllerXml
    Inherits DiscController
    ''' <summary>
    ''' Element names of the file format, used by both the writer and the readers; renaming one
    ''' changes the format, and files written with the old name are no longer recognised.
    ''' </summary>
    Private Const movieinfo As String = "movieinfo"
    Private Const physicalsituation As String = "physicalsituation"
    Private Const psychicsituation As String = "psychicsituation"
    Private Const filenameTag As String = "filename"
    Private Const age As String = "age"
    Private Const comment As String = "comment"
    Private Const person As String = "person"
    Private Const place As String = "place"
    Private Const work As String = "work"
    Private Const date_ As String = "date"
    Private Const position As String = "position"
    Private Const situationindex As String = "situationindex"
    Private Const image_ As String = "image"
    Private Const filmseq As String = "filmseq"
    Private Const name As String = "name"
    Private Const frequency As String = "frequency"
    Private Const strain As String = "strain"


    Private Const expert As String = "expert"
    Private Const bodypart As String = "bodypart"
    Private Const pain As String = "pain"
    Private Const infoextended As String = "infoextended"
    Private Const extended As String = "extended"
    Private Const qec As String = "qec"
    Private Const afs As String = "afs"
    Private Const analysedQEC As String = "analysedQEC"
    Private Const analysedAFS As String = "analysedAFS"
    Private Const question1Text As String = "question1Text"
    Private Const question4Text As String = "question4Text"
    Private Const question5Text As String = "question5Text"
    Private Const question6Text As String = "question6Text"
    Private Const question7Text As String = "question7Text"
    Private Const question8Text As String = "question8Text"
    Private Const answer As String = "answer"
    Private Const any As String = "any"
    Private Const numberoftimes As String = "numberoftimes"
    Private Const timeunit As String = "timeunit"
    Private Const row As String = "row"
    Private Const gartedor As String = "gartedor"
    Private Const answeredQEC As String = "isAnsweredQEC"
    Private Const answeredAFS As String = "isAnsweredAFS"
    Private Const qecmod As String = "qecmod"
    Private Const afsmod As String = "afsmod"
    Private Const commentHint As String = "commentHint"

    Private Const conclusion As String = "conclusion"

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Values absent from the file keep whatever a new SituationAndFilmInfo starts with, and
    ''' element order does not matter, because every element outside a situation or movie info is
    ''' matched by name wherever it appears.
    ''' </summary>
    Public Overrides Sub openInfo(ByVal fileName As String)
        Dim fs As FileStream = File.Open(fileName, FileMode.Open)


        ' The new object is installed in the manager before parsing starts, so if parsing throws,
        ' the manager holds this partly filled object rather than the previous one.
        Dim sam As New SituationAndFilmInfo()
        Dim sim As SituationsAndInfoManager = SituationsAndInfoManager.getInstance()
        sim.setInfo(sam) 'To hold film and situation info

        Dim xtr As New XmlTextReader(fs)
        ' With no resolver, DTDs and external entities named in the file are not fetched.
        xtr.XmlResolver = Nothing
        Dim xmlr As XmlReader = xtr
        Try
            ' ReadElementString leaves the reader on the node after the end tag, and the next Read
            ' moves past that node; the writer's indentation puts whitespace there, so the
            ' following element is still seen.
            Do While xmlr.Read
                If xmlr.Name = qecmod Then
                    ' Only "1" changes state; "0" or any other text leaves the modified flag as
                    ' the new object has it, unlike commentHint, which is set either way.
                    If xmlr.ReadElementString = "1" Then
                        sam.setQECModified()
                    End If
                ElseIf xmlr.Name = afsmod Then
                    If xmlr.ReadElementString = "1" Then
                        sam.setAFSModified()
                    End If
                ElseIf xmlr.Name = commentHint Then
                    If xmlr.ReadElementString = "1" Then
                        sam.setcommentHint(True)

                    Else
                        sam.setcommentHint(False)
                    End If

                ElseIf xmlr.Name = infoextended Then
                    Dim ext As String = xmlr.ReadElementString
                    ' Each character is the answer at its own position. For "20x1", positions 0, 1
                    ' and 3 get 2, 0 and 1, while position 2 fails in CInt, is caught, and keeps
                    ' its old value.
                    For i As Integer = 0 To ext.Length - 1
                        Try
                            sam.setExtendedAnswer(i, CInt(ext.Substring(i, 1)))
                        Catch ex As Exception

                        End Try
                    Next


                ElseIf xmlr.Name = conclusion Then


                    sam.setConclusionAsString(xmlr.ReadElementString)


                ElseIf xmlr.Name() = movieinfo Then
                    sam.setMovieinfo(readMovieInfo(xmlr))

                ElseIf xmlr.Name() = physicalsituation Then
                    sam.addSit(readPhysicalSituation(xmlr))

                ElseIf xmlr.Name() = psychicsituation Then
                    sam.addSit(readPsychicSituation(xmlr))

                ElseIf xmlr.Name() = filenameTag Then
                    ' The path stored inside the file, not the fileName argument, becomes the
                    ' target of the next saveInfo.
                    sam.setFileName(xmlr.ReadElementString)

                ElseIf xmlr.Name() = afs Then
                    Dim s As String = xmlr.ReadElementString
                    For i As Integer = 0 To s.Length - 1
                        Try
                            sam.setAfsAnswer(i, CInt(s.Substring(i, 1)))
                        Catch ex As Exception

                        End Try
                    Next

                ElseIf xmlr.Name = analysedAFS Then
                    Dim s As String = xmlr.ReadElementString
                    ' Each digit is one analysed topic index; "037" marks topics 0, 3 and 7.
                    For i As Integer = 0 To s.Length - 1
                        Try
                            sam.topicAnalysedAFS(CInt(s.Substring(i, 1)))
                        Catch ex As Exception

                        End Try
                    Next

                    'Question answered both for qec and afs, therefore the set method will be the same
                ElseIf xmlr.Name = answeredAFS Then
                    Dim s As String = xmlr.ReadElementString

                    ' One character per question, in index order; "101" marks questions 0 and 2,
                    ' and any character other than "1" leaves its question unmarked.
                    For i As Integer = 0 To s.Length - 1
                        If s.Substring(i, 1) = "1" Then
                            sam.afsQuestionAnswered(i)
                        End If

                    Next

                End If

            Loop
        Finally
            ' The file is closed even if parsing throws; the exception still propagates, and the
            ' sorting and SituationManager steps below are then skipped.
            fs.Close()
        End Try
        xmlr.Close()
        ' Sorting comes before setPointer, and the Situation that setPointer returns is handed to
        ' SituationManager.
        sam.sort()
        Dim s1 As Situation = sam.setPointer()
        Dim sm As SituationManager = SituationManager.getInstance()
        sm.setSituation(s1)

    End Sub

    ''' <summary>
    ''' All readers share one XmlReader. Each is entered after its start tag, reads children in any
    ''' order, and returns on the end tag with the same name. If input ends first, the function
    ''' returns Nothing (readExpert returns what it has read).
    ''' </summary>
    Private Function readMovieInfo(ByRef reader As XmlReader) As MovieInfo
        ' Here comment is a single string read whole, unlike the row list that readComment builds
        ' for situations.
        Dim mi As New MovieInfo

        While reader.Read()
            ' Only the name is compared, so the end tag of movieinfo ends the read.
            If reader.Name = movieinfo Then

                Return mi
            End If

            If reader.Name = age Then
                mi.setAge(reader.ReadElementString())

            ElseIf reader.Name = comment Then
                mi.setComment(reader.ReadElementString)

            ElseIf reader.Name() = person Then
                mi.setPerson(reader.ReadElementString())

            ElseIf reader.Name() = place Then
                mi.setPlace(reader.ReadElementString())

            ElseIf reader.Name() = work Then
                mi.setWork(reader.ReadElementString)

            ElseIf reader.Name = date_ Then
                ' The text is parsed with the current culture, the same one CStr used when
                ' writing; the ToShortDateString round trip drops any time of day.
                mi.setDate(CDate(CDate(reader.ReadElementString).ToShortDateString))
            End If


        End While

    End Function

    ''' <summary>
    ''' Comment, frequency, strain and expert are handed to sub-readers while the reader sits on
    ''' their start tag. Each strain element calls addBodypart once, so a situation can gather
    ''' several body parts.
    ''' </summary>
    Private Function readPhysicalSituation(ByRef reader As XmlReader) As PhysicalSituation
        Dim ps As New PhysicalSituation

        While reader.Read()
            If reader.Name = physicalsituation Then

                Return ps
            End If

            If reader.Name = position Then
                ps.setPosition(reader.ReadElementString())

            ElseIf reader.Name = situationindex Then

                ' A non-numeric index makes CInt throw; nothing here catches it, so openInfo
                ' aborts.
                ps.setSituationIndex(CInt(reader.ReadElementString))

            ElseIf reader.Name() = image_ Then

                ps.setImage(Me.readImage(reader.ReadElementString))


            ElseIf reader.Name() = filmseq Then
                ps.setFilmSeq(reader.ReadElementString)
            ElseIf reader.Name() = comment Then
                ps.setComment(Me.readComment(reader))
            ElseIf reader.Name() = name Then
                ps.setName(reader.ReadElementString)
            ElseIf reader.Name() = frequency Then
                ps.setFrequency(Me.readFrequency(reader))
            ElseIf reader.Name() = strain Then
                ps.addBodypart(Me.readBodypart(reader))
            ElseIf reader.Name() = expert Then
                ps.setExpertData(Me.readExpert(reader))
            End If

        End While
    End Function

    ''' <summary>
    ''' The local pain shadows the constant of the same name, so Me.pain is needed to reach the
    ''' element name. With no bodypart or pain child, bpn stays Nothing and pain stays 0.
    ''' </summary>
    Private Function readBodypart(ByRef reader As XmlReader) As Bodypart
        Dim bp As Bodypart
        Dim bpn As String
        Dim pain As Double
        While reader.Read
            If reader.Name() = strain Then
                ' For <strain><bodypart>neck</bodypart><pain>3</pain></strain>, the result is
                ' Bodypart("neck", 3); if either child repeats, the last one wins.
                bp = New Bodypart(bpn, pain)
                Return bp
            End If
            If reader.Name() = bodypart Then
                bpn = reader.ReadElementString

            ElseIf reader.Name() = Me.pain Then
                ' CDbl parses with the current culture, matching the CStr used by saveInfo.
                pain = CDbl(reader.ReadElementString)
            End If

        End While
    End Function

    ''' <summary>
    ''' extended, qec and afs are decoded one digit per position, as in openInfo; analysedQEC and
    ''' analysedAFS hold one topic index per digit.
    ''' </summary>
    Private Function readExpert(ByRef reader As XmlReader) As ExpertData
        Dim ed As New ExpertData
        While reader.Read()
            If reader.Name = expert Then
                Return ed
            End If
            If reader.Name() = extended Then
                Dim s As String = reader.ReadElementString
                Dim i As Integer
                For i = 0 To s.Length - 1
                    Try
                        ed.setExtendedAnswer(i, CInt(s.Substring(i, 1)))
                    Catch ex As Exception

                    End Try
                Next
            ElseIf reader.Name() = qec Then
                Dim s As String = reader.ReadElementString
                Dim i As Integer
                For i = 0 To s.Length - 1
                    Try
                        ed.setQecAnswer(i, CInt(s.Substring(i, 1)))
                    Catch ex As Exception

                    End Try
                Next
            ElseIf reader.Name() = afs Then
                Dim s As String = reader.ReadElementString
                Dim i As Integer
                For i = 0 To s.Length - 1
                    Try
                        ed.setAfsAnswer(i, CInt(s.Substring(i, 1)))
                    Catch ex As Exception

                    End Try
                Next
            ElseIf reader.Name() = analysedQEC Then

                Dim s As String = reader.ReadElementString
                For i As Integer = 0 To s.Length - 1
                    Try
                        ed.topicAnalysedQEC(CInt(s.Substring(i, 1)))
                    Catch ex As Exception

                    End Try
                Next
            ElseIf reader.Name = analysedAFS Then
                Dim s As String = reader.ReadElementString
                For i As Integer = 0 To s.Length - 1
                    Try
                        ed.topicAnalysedAFS(CInt(s.Substring(i, 1)))
                    Catch ex As Exception

                    End Try
                Next

            ElseIf reader.Name = answeredQEC Then
                Dim s As String = reader.ReadElementString

                ' The string must hold at least nine characters, as saveInfo writes; a shorter one
                ' makes Substring throw an ArgumentOutOfRangeException that is not caught here.
                For i As Integer = 0 To 8
                    If s.Substring(i, 1) = "1" Then
                        ed.qecQuestionAnswered(i)
                    End If

                Next
            ElseIf reader.Name = answeredAFS Then
                Dim s As String = reader.ReadElementString

                ' Reads exactly positions 0 through 50, so the value needs at least 51 characters,
                ' as saveInfo writes for the expert block.
                For i As Integer = 0 To 50
                    If s.Substring(i, 1) = "1" Then
                        ed.afsQuestionAnswered(i)
                    End If

                Next
            ElseIf reader.Name() = question1Text Then
                ed.setQuestion1Text(reader.ReadElementString)

            ElseIf reader.Name() = question4Text Then
                ed.setQuestion4Text(reader.ReadElementString)

            ElseIf reader.Name() = question5Text Then
                ed.setQuestion5Text(reader.ReadElementString)

            ElseIf reader.Name() = question6Text Then
                ed.setQuestion6Text(reader.ReadElementString)

            ElseIf reader.Name() = question7Text Then
                ed.setQuestion7Text(reader.ReadElementString)

            ElseIf reader.Name() = question8Text Then
                ed.setQuestion8Text(reader.ReadElementString)

            End If
        End While
        Return ed
    End Function

    ''' <summary>
    ''' The image bytes travel as text decoded with code page 1252, the .vid format's code page,
    ''' whatever the machine's default is; writing them back with it gives the same bytes.
    ''' </summary>
    Private Function readImage(ByVal s As String) As Image

        ' The old temporary file is removed first because FileMode.CreateNew throws if the file
        ' already exists.
        If File.Exists(GlobalData.tempImage) Then
            File.Delete(GlobalData.tempImage)
        End If
        Dim fs As New FileStream(GlobalData.tempImage, FileMode.CreateNew, FileAccess.Write, FileShare.None)

        Dim tw As New StreamWriter(fs, System.Text.Encoding.GetEncoding(1252))
        tw.WriteLine(s)
        tw.Flush()
        tw.Close()
        fs.Close()
        ' The bytes just written are reopened for reading; the writer had to be closed first,
        ' since it holds the file with FileShare.None.
        fs = New FileStream(GlobalData.tempImage, FileMode.Open)
        ' An image read from a stream needs the stream for as long as it lives, so a copy that
        ' needs none is kept and the file is closed.
        Dim loaded As Image = Image.FromStream(fs)
        Dim img As Image = New Bitmap(loaded)
        loaded.Dispose()
        fs.Close()

        Return img
    End Function

    ''' <summary>
    ''' Shares the common situation fields with readPhysicalSituation, has no strain or expert, and
    ''' adds answer, read as an integer, and any, read as text.
    ''' </summary>
    Private Function readPsychicSituation(ByRef reader As XmlReader) As PsychologicalSituation
        Dim pps As New PsychologicalSituation

        While reader.Read()
            If reader.Name = psychicsituation Then

                Return pps
            End If


            If reader.Name = position Then
                pps.setPosition(reader.ReadElementString())

            ElseIf reader.Name = situationindex Then

                pps.setSituationIndex(CInt(reader.ReadElementString))

            ElseIf reader.Name() = image_ Then
                pps.setImage(Me.readImage(reader.ReadElementString))


            ElseIf reader.Name() = filmseq Then
                pps.setFilmSeq(reader.ReadElementString)
            ElseIf reader.Name() = comment Then
                pps.setComment(Me.readComment(reader))
            ElseIf reader.Name() = name Then
                pps.setName(reader.ReadElementString)
            ElseIf reader.Name() = frequency Then
                pps.setFrequency(Me.readFrequency(reader))

            ElseIf reader.Name() = answer Then

                ' CInt throws on non-numeric text, and nothing here catches it.
                pps.setAnswer(CInt(reader.ReadElementString))
            ElseIf reader.Name() = any Then
                pps.setAnyAlternative(reader.ReadElementString)

            End If

        End While
    End Function

    ''' <summary>
    ''' Both values are passed on as the raw element text, which is how saveInfo wrote them.
    ''' </summary>
    Private Function readFrequency(ByRef reader As XmlReader) As Frequency
        Dim fr As New Frequency
        While reader.Read
            If reader.Name() = frequency Then
                Return fr
            End If
            If reader.Name() = numberoftimes Then
                fr.setNumberOfTimes(reader.ReadElementString())
            ElseIf reader.Name() = Me.timeunit Then
                fr.setTimeUnit(reader.ReadElementString())
            End If
        End While
    End Function

    Private Function readComment(ByRef reader As XmlReader) As String()

        ' A comment of no rows is written as an empty element, which has no closing tag.
        If reader.IsEmptyElement Then Return New String() {}
        ' Held as Object, the list's count, item and add calls are bound at run time.
        Dim al As Object = New ArrayList
        While reader.Read
            If reader.Name = comment Then
                ' With zero rows, al.count - 1 is -1, and Dim ut(-1) gives an empty array. For
                ' rows "a" and "b" the result is {"a", "b"}.
                Dim ut(al.count - 1) As String

                Dim i As Integer
                For i = 0 To al.count - 1
                    ut(i) = al.item(i)
                Next

                Return ut
            End If
            If reader.Name = row Then
                al.add(reader.ReadElementString())
            End If

        End While

    End Function

    ''' <summary>
    ''' File.Create replaces any existing file at the stored path. Elements are written in one fixed
    ''' order, though openInfo does not depend on it.
    ''' </summary>
    Public Overrides Sub saveInfo()
        Dim si As SituationAndFilmInfo = SituationsAndInfoManager.getInstance.getInfo()
        Dim mi As MovieInfo = si.getMovieInfo
        Dim sits As ArrayList = si.getSits

        Dim fs As FileStream = File.Create(si.getFileName)

        ' UTF-8 carries every character of the text-encoded pictures whatever the machine's code
        ' page; the file declares it, so the reader reads files of either encoding.
        Dim tw As New XmlTextWriter(fs, System.Text.Encoding.UTF8)


        tw.Formatting = Formatting.Indented
        tw.WriteStartDocument()
        tw.WriteStartElement(gartedor)

        ' Boolean flags are written as "1" or "0"; openInfo treats any other text as not set.
        If si.getCommentHint Then
            tw.WriteElementString(commentHint, "1")
        Else
            tw.WriteElementString(commentHint, "0")
        End If

        If si.isQECModified Then
            tw.WriteElementString(qecmod, "1")
        Else
            tw.WriteElementString(qecmod, "0")
        End If
        If si.isAFSModified Then
            tw.WriteElementString(afsmod, "1")
        Else
            tw.WriteElementString(afsmod, "0")
        End If
        tw.WriteElementString(infoextended, si.getExtendedAnswersAsString)
        tw.WriteElementString(afs, si.getAfsAnswersAsString)

        ' Analysed topics 0 through 8 are written as their digits joined; topics 2 and 5 give
        ' "25". When none is analysed the element is omitted, and openInfo then marks nothing.
        Dim s As String = ""
        For i As Integer = 0 To 8
            If si.isTopicAnalysedAFS(i) Then
                s += i.ToString
            End If
        Next

        If s.Length > 0 Then
            tw.WriteElementString(analysedAFS, s)
        End If
        s = ""
        ' Nine characters, one per question 0 through 8; answered questions 0 and 2 give
        ' "101000000".
        For i As Integer = 0 To 8
            If si.isAfsQuestionAnswered(i) Then
                s += "1"
            Else
                s += "0"
            End If

        Next

        tw.WriteElementString(answeredAFS, s)

        Dim scon As String = ""

        ' Conclusion parts are joined with "*", as setConclusionAsString splits them.
        For i As Integer = 0 To si.getConclusion.Length - 1

            scon += (si.getConclusion(i) & "*")
        Next
        ' The trailing "*" is cut off, so {"a", "b"} becomes "a*b*" and then "a*b"; with no parts,
        ' an empty conclusion element is written.
        If scon.Length > 0 Then
            scon = scon.Substring(0, scon.Length - 1)
        End If
        tw.WriteElementString(conclusion, scon)

        tw.WriteStartElement(movieinfo)
        tw.WriteElementString(age, mi.getAge)
        tw.WriteElementString(comment, mi.getComment)
        tw.WriteElementString(person, mi.getPerson)
        tw.WriteElementString(place, mi.getPlace)
        tw.WriteElementString(work, mi.getWork)
        ' CStr formats the date with the current culture, which readMovieInfo parses back with
        ' CDate.
        tw.WriteElementString(date_, CStr(mi.getDate))
        tw.WriteEndElement()
        For i As Integer = 0 To sits.Count - 1
            Dim st As Situation = sits.Item(i)

            If st.isPhysical Then
                tw.WriteStartElement(physicalsituation)
                ' Writes one strain element per body part, each holding its name and its pain
                ' value.
                For j As Integer = 0 To CType(st, PhysicalSituation).getNumberOfBodyparts - 1
                    tw.WriteStartElement(strain)
                    tw.WriteElementString(bodypart, CType(st, PhysicalSituation).getBodypartAt(j))
                    tw.WriteElementString(pain, CStr(CType(st, PhysicalSituation).getBodypartPainAt(j)))
                    tw.WriteEndElement()

                Next


                tw.WriteStartElement(expert)
                ' The expert block repeats the answer and topic encodings of the top-level
                ' elements, but the situation's ExpertData supplies the values.
                tw.WriteElementString(extended, CType(st, PhysicalSituation).getExpertData.getExtendedAnswersAsString)
                tw.WriteElementString(qec, CType(st, PhysicalSituation).getExpertData.getQecAnswersAsString)
                tw.WriteElementString(afs, CType(st, PhysicalSituation).getExpertData.getAfsAnswersAsString)



                s = ""
                For j As Integer = 0 To 8
                    If CType(st, PhysicalSituation).getExpertData.isTopicAnalysedQEC(j) Then
                        s += j.ToString

                    End If
                Next
                If s.Length > 0 Then
                    tw.WriteElementString(analysedQEC, s)
                End If

                s = ""
                ' The expert AFS topics run from 0 to 10, not 0 to 8 as at top level.
                For j As Integer = 0 To 10
                    If CType(st, PhysicalSituation).getExpertData.isTopicAnalysedAFS(j) Then
                        s += j.ToString

                    End If
                Next

                If s.Length > 0 Then
                    tw.WriteElementString(analysedAFS, s)
                End If
                s = ""
                For j As Integer = 0 To 8
                    If CType(st, PhysicalSituation).getExpertData.isQecQuestionAnswered(j) Then
                        s += "1"

                    Else
                        s += "0"
                    End If

                Next
                tw.WriteElementString(answeredQEC, s)
                s = ""
                For j As Integer = 0 To 50
                    If CType(st, PhysicalSituation).getExpertData.isAfsQuestionAnswered(j) Then
                        s += "1"

                    Else
                        s += "0"
                    End If

                Next
                tw.WriteElementString(answeredAFS, s)
                tw.WriteElementString(question1Text, CType(st, PhysicalSituation).getExpertData.getQuestion1Text)
                tw.WriteElementString(question4Text, CType(st, PhysicalSituation).getExpertData.getQuestion4Text)
                tw.WriteElementString(question5Text, CType(st, PhysicalSituation).getExpertData.getQuestion5Text)
                tw.WriteElementString(question6Text, CType(st, PhysicalSituation).getExpertData.getQuestion6Text)
                tw.WriteElementString(question7Text, CType(st, PhysicalSituation).getExpertData.getQuestion7Text)
                tw.WriteElementString(question8Text, CType(st, PhysicalSituation).getExpertData.getQuestion8Text)

                ' This closes only the expert element; the situation element stays open for the
                ' common fields written below.
                tw.WriteEndElement()
            Else
                ' The psychic element is also left open, so both branches end up on the same
                ' common fields.
                tw.WriteStartElement(psychicsituation)
                Dim al As ArrayList = CType(st, PsychologicalSituation).getAnswers
                For j As Integer = 0 To al.Count - 1

                    ' An answer and an any element are written for each answer, the any text being
                    ' the same each time.
                    tw.WriteElementString(answer, CStr(al.Item(j)))
                    tw.WriteElementString(any, CType(st, PsychologicalSituation).getAnythingAlternative)
                Next

            End If

            tw.WriteElementString(name, st.getName)

            tw.WriteElementString(position, st.getPosition)
            tw.WriteElementString(situationindex, CStr(st.getSituationIndex))
            Dim bit As String = getImage(st.getImage)
            tw.WriteElementString(image_, bit)
            tw.WriteElementString(filmseq, st.getFilmSeq)
            Dim ust As String() = st.getComment
            ' A Nothing comment writes no element, and readers leave the comment unset; an empty
            ' array writes a self-closing element, which readComment handles separately.
            If Not ust Is Nothing Then
                tw.WriteStartElement(comment)
                For j As Integer = 0 To ust.Length - 1
                    tw.WriteElementString(row, ust(j))

                Next
                tw.WriteEndElement()
            End If

            tw.WriteStartElement(frequency)
            Dim fr As Frequency = st.getFrequency

            tw.WriteElementString(numberoftimes, fr.getNumberOfTimes)
            tw.WriteElementString(timeunit, fr.getTimeUnit)
            tw.WriteEndElement()
            ' Closes the situation element that either branch opened.
            tw.WriteEndElement()

        Next
        ' The path is written last, and openInfo applies it to the loaded data.
        tw.WriteElementString(filenameTag, si.getFileName)
        tw.WriteEndElement()
        tw.Flush()
        ' Closing the writer also closes the underlying file stream.
        tw.Close()


    End Sub
    ''' <summary>
    ''' The image is saved to the temporary file and its bytes are read back as text. readImage uses
    ''' the same file, so the two must not run at the same time.
    ''' </summary>
    Private Function getImage(ByVal i As Image) As String
        If File.Exists(GlobalData.tempImage) Then
            File.Delete(GlobalData.tempImage)
        End If
        i.Save(GlobalData.tempImage)

        Dim fs As Stream
        fs = File.OpenRead(GlobalData.tempImage)
        ' Decoding with code page 1252 must match the encoding readImage uses to turn the
        ' text back into bytes.
        Dim sr As New StreamReader(fs, System.Text.Encoding.GetEncoding(1252))
        getImage = sr.ReadToEnd
        fs.Close()
        sr.Close()

    End Function
    Private Function getQuestions() As String
        Dim fs As Stream
        fs = File.OpenRead(GlobalData.tempQFile)
        ' Unlike the image text, this uses the machine's default ANSI code page.
        Dim sr As New StreamReader(fs, System.Text.Encoding.Default)

        getQuestions = sr.ReadToEnd
        fs.Close()
        sr.Close()
    End Function
    Private Sub saveQFile()
        If File.Exists(GlobalData.tempQFile) Then
            ' The source name loses its last four characters and gains "Q.txt", so "notes.txt"
            ' gives "notesQ.txt".
            File.Copy(GlobalData.textFile.Substring(0, GlobalData.textFile.Length - 4) & "Q.txt", GlobalData.tempQFile)
        End If

    End Sub

End Class
