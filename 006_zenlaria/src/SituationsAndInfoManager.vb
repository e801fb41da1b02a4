''' <summary>
''' Holds the data for one analysis session in memory: a MovieInfo record (person, place, date, age,
''' work, comment), an ordered list of Situation objects with a cursor, and answer arrays for two
''' question sets. SituationsAndInfoManager keeps one shared instance that owns the current
''' SituationAndFilmInfo; callers reach it through getInfo, and resetInfo or setInfo replace it
''' whole. The navigation methods of SituationAndFilmInfo move an integer cursor over the list.
''' addSit, deleteSituation, changeSituation and sort keep each Situation's index equal to its
''' 1-based list position. Both data classes are marked Serializable, so their fields, including the
''' situation list, are carried along when the object is serialized.
''' </summary>
<Serializable()> Public Class MovieInfo
    Dim person As String
    Dim place As String
    Dim age As String
    Dim dat As Date
    Dim work As String
    Dim comment As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal person As String, ByVal place As String, ByVal dat As Date, ByVal age As String, ByVal work As String, ByVal comment As String)
        Me.person = person
        Me.place = place
        Me.age = age
        Me.dat = dat
        Me.work = work
        Me.comment = comment
    End Sub


    Public Function getAge() As String
        Return age
    End Function

    Public Function getComment() As String
        Return comment
    End Function

    Public Function getDate() As Date
        Return dat
    End Function

    Public Function getPerson() As String
        Return person
    End Function

    Public Function getPlace() As String
        Return place
    End Function

    Public Function getWork() As String
        Return work
    End Function

    Public Sub setDate(ByVal s As Date)
        dat = s
    End Sub

    Public Sub setWork(ByVal s As String)
        work = s
    End Sub

    Public Sub setComment(ByVal s As String)
        comment = s
    End Sub

    Public Sub setPerson(ByVal s As String)
        person = s
    End Sub

    Public Sub setAge(ByVal s As String)
        age = s
    End Sub

    Public Sub setPlace(ByVal s As String)
        place = s
    End Sub

    Public Sub setInfo(ByVal person As String, ByVal place As String, ByVal dat As Date, ByVal age As String, ByVal work As String, ByVal comment As String)
        Me.person = person
        Me.place = place
        Me.age = age
        Me.dat = dat
        Me.work = work
        Me.comment = comment
    End Sub

End Class

<Serializable()> Public Class SituationAndFilmInfo
    Dim mi As MovieInfo
    Dim sits As ArrayList
    ''' <summary>
    ''' Index of the current situation in sits, or -1 when the list is empty; addSit moves it to the
    ''' newly appended item.
    ''' </summary>
    Dim pointer As Integer
    Dim fileName As String
    Dim commentHint As Boolean
    ''' <summary>
    ''' Stored as boxed Booleans and converted back on return; the two setters make the flags
    ''' mutually exclusive, and setExpertOff clears both.
    ''' </summary>
    Private qecModified As Object = False
    Private afsModified As Object = False

    ' Prepared for quick analysis as well as topic form analysis.  These have to go to the
    ' queryform.advanced.latest version should exist where one entity 'Query' should be class and
    ' one xml element should take care of all of them including advanced query.
    Dim extendedAnswers(3) As Integer
    ''' <summary>
    ''' VB arrays are declared by upper bound, so extendedAnswers has 4 entries, afsAnswers 61, and
    ''' the two flag arrays 10 each; an index outside these makes the accessors throw
    ''' IndexOutOfRangeException. Unset entries stay 0.
    ''' </summary>
    Dim afsAnswers(60) As Integer
    Dim isAfsAnswered(9) As Boolean
    Dim topicsAnalysedAFS(9) As Boolean
    ''' <summary>
    ''' Starts as a one-element array, so getConclusion returns an array until setConclusion is
    ''' given Nothing.
    ''' </summary>
    Dim conclusion() As String = {""}

    Public Sub New()
        sits = New ArrayList
        mi = New MovieInfo
        pointer = -1
    End Sub

    Public Function getCommentHint() As Boolean
        Return commentHint
    End Function

    Public Sub setcommentHint(ByVal b As Boolean)
        commentHint = b
    End Sub

    Public Function isQECModified() As Boolean
        Return qecModified
    End Function

    Public Sub setQECModified()
        qecModified = True
        afsModified = False
    End Sub

    Public Function isAFSModified() As Boolean
        Return afsModified
    End Function

    Public Sub setAFSModified()
        afsModified = True
        qecModified = False
    End Sub

    Public Sub setExpertOff()
        afsModified = False
        qecModified = False
    End Sub

    ''' <summary>
    ''' Moves the cursor to the first item like firstSituation, but returns Nothing on an empty list
    ''' instead of throwing.
    ''' </summary>
    Public Function setPointer() As Situation
        If sits.Count > 0 Then
            pointer = 0
            Return sits(0)
        End If
        Return Nothing
    End Function

    Public Sub setMovieinfo(ByVal person As String, ByVal place As String, ByVal dat As Date, ByVal age As String, ByVal work As String, ByVal comment As String)
        mi = New MovieInfo(person, place, dat, age, work, comment)
    End Sub

    Public Sub setMovieinfo(ByVal mi As MovieInfo)
        Me.mi = mi
    End Sub

    Public Function getMovieInfo() As MovieInfo
        Return mi
    End Function

    Public Sub addSit(ByVal s As Situation)
        sits.Add(s)
        pointer = sits.Count - 1
    End Sub

    Public Function getSits() As ArrayList
        Return sits
    End Function

    ''' <summary>
    ''' Stops at the last item and returns it again; on an empty list pointer and Count - 1 are both
    ''' -1, so the indexer throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Function nextSituation() As Situation
        If pointer <> sits.Count - 1 Then pointer += 1
        Return sits(pointer)
    End Function

    Public Function previousSituation() As Situation
        ' Stops at index 0, returning the first item again on repeated calls.
        If pointer <> 0 Then pointer -= 1
        Return sits(pointer)
    End Function

    Public Function firstSituation() As Situation
        pointer = 0
        Return sits(pointer)
    End Function

    Public Function lastSituation() As Situation
        pointer = sits.Count - 1
        Return sits(pointer)
    End Function

    ' Not perfect, in the most innermost loop we decrement the index of the following situations
    Public Function deleteSituation() As Situation
        ' Later situations have their index lowered before removal, so their 1-based numbers still
        ' match their positions once the list closes up.
        For i As Integer = pointer + 1 To sits.Count - 1
            sits(i).decreaseIndex()
        Next
        sits.RemoveAt(pointer)
        ' With 3 items and pointer 1, the old third item slides into slot 1 and becomes current.
        ' With pointer 2 the deleted item was last, so the cursor goes back to 0, not to the new
        ' last item. An emptied list gives -1 and Nothing.
        If sits.Count > pointer Then
        ElseIf sits.Count = 0 Then
            pointer = -1
            Return Nothing
        Else
            pointer = 0
        End If
        Return sits(pointer)
    End Function

    Public Function getNumberOfSits() As Integer
        Return sits.Count
    End Function

    Public Function getNumberOfPhysSits() As Integer
        Dim i, returnValue As Integer
        For i = 0 To sits.Count - 1
            ' The Object from the ArrayList is cast here, while other methods call Situation
            ' members through late binding; psychological situations are the complement, so both
            ' counts add up to getNumberOfSits.
            If CType(sits(i), Situation).isPhysical() Then returnValue += 1
        Next
        Return returnValue
    End Function

    Public Function getNumberOfPsySits() As Integer
        Dim i, returnValue As Integer
        For i = 0 To sits.Count - 1
            If Not CType(sits(i), Situation).isPhysical() Then returnValue += 1
        Next
        Return returnValue
    End Function

    Public Function getLastImage() As Image
        ' Uses the cursor position, so "last" means the current situation, not necessarily the end
        ' of the list.
        Return sits(pointer).getImage()
    End Function

    Public Function getLastFilmSeq() As Byte()
        Return sits(pointer).getFilmSeq()
    End Function

    Public Sub reset()
    End Sub

    Public Sub sort()
        ' ArrayList.Sort uses the elements' own IComparable ordering; the situations are then
        ' renumbered 1..n. The cursor is not moved, so it may now point at a different situation.
        sits.Sort()
        Dim i As Integer
        For i = 0 To sits.Count - 1
            sits(i).setSituationIndex(i + 1)
        Next
    End Sub

    Public Function changeSituation(ByVal s As Situation) As Situation
        ' Replaces the current situation in place and gives it the index of its position.
        sits(pointer) = s
        sits(pointer).setSituationIndex(pointer + 1)
        Return sits(pointer)
    End Function

    Public Sub setFileName(ByVal s As String)
        fileName = s
    End Sub

    Public Function getFileName() As String
        Return fileName
    End Function


    Public Function hasSituation() As Boolean
        Return getNumberOfSits() > 0
    End Function

    Public Sub setExtendedAnswer(ByVal i As Integer, ByVal value As Integer)
        extendedAnswers(i) = value
    End Sub

    Public Function getExtendedAnswer(ByVal i As Integer) As Integer
        Return extendedAnswers(i)
    End Function

    ''' <summary>
    ''' Each answer is appended with no separator, and -1 shows as "x": {1, -1, 0, 2} gives "1x02".
    ''' A value of more than one digit runs into its neighbours.
    ''' </summary>
    Public Function getExtendedAnswersAsString() As String
        Dim i As Integer
        Dim string1 As String = ""
        For i = 0 To extendedAnswers.Length - 1
            If extendedAnswers(i) = -1 Then
                string1 = string1 + "x"
            Else
                string1 = string1 + extendedAnswers(i).ToString
            End If
        Next
        Return string1
    End Function

    Public Sub setAfsAnswer(ByVal i As Integer, ByVal value As Integer)
        afsAnswers(i) = value
    End Sub

    Public Function getAfsAnswer(ByVal i As Integer) As Integer
        Return afsAnswers(i)
    End Function


    ''' <summary>
    ''' Same encoding as the extended answers, one character per slot for single-digit values, so 61
    ''' characters in that case.
    ''' </summary>
    Public Function getAfsAnswersAsString() As String
        Dim i As Integer
        Dim string1 As String = ""
        For i = 0 To afsAnswers.Length - 1
            If afsAnswers(i) = -1 Then
                string1 = string1 + "x"
            Else
                string1 = string1 + afsAnswers(i).ToString
            End If
        Next
        Return string1
    End Function

    Public Sub afsQuestionAnswered(ByVal index As Integer)
        isAfsAnswered(index) = True
    End Sub

    Public Function isAfsQuestionAnswered(ByVal index As Integer) As Boolean
        Return isAfsAnswered(index)
    End Function

    Public Sub topicAnalysedAFS(ByVal index As Integer)
        topicsAnalysedAFS(index) = True
    End Sub

    Public Function isTopicAnalysedAFS(ByVal index As Integer) As Boolean
        Return topicsAnalysedAFS(index)
    End Function

    Public Function getConclusion() As String()
        Return conclusion
    End Function

    Public Sub setConclusion(ByVal s() As String)
        conclusion = s
    End Sub

    Public Sub setConclusionAsString(ByVal s As String)
        ' Each "*" separates one conclusion entry: "a*b" becomes {"a", "b"}.
        conclusion = s.Split("*"c)
    End Sub

End Class

Public Class SituationsAndInfoManager

    ''' <summary>
    ''' Created on the first getInstance call and reused afterwards. The constructor is Public, so
    ''' other independent instances can also be made.
    ''' </summary>
    Private Shared theInstance As SituationsAndInfoManager
    Private info As SituationAndFilmInfo

    Public Shared Function getInstance() As SituationsAndInfoManager
        If theInstance Is Nothing Then
            theInstance = New SituationsAndInfoManager
        End If
        Return theInstance
    End Function

    Public Sub New()
        info = New SituationAndFilmInfo
    End Sub

    Public Function getInfo() As SituationAndFilmInfo
        Return info
    End Function

    Public Function hasSituation() As Boolean
        ' setInfo can store Nothing, so this checks for it before counting.
        If info IsNot Nothing Then
            Return info.getNumberOfSits > 0
        End If
        Return False
    End Function

    Public Sub resetInfo()
        ' Gives a fresh container with an empty list, cursor -1 and zeroed answers. References
        ' taken earlier from getInfo still point at the old object.
        info = New SituationAndFilmInfo
    End Sub

    Public Sub setInfo(ByVal info As SituationAndFilmInfo)
        Me.info = info
    End Sub

End Class
