' Holds the expert's evaluation of one situation in fixed-size integer and Boolean arrays and
' derives four region scores from them. Answers and flags are written and read by index through
' setter/getter pairs, checked only by the arrays' own bounds. The AsString methods flatten each
' answer array into one string. getBackScore, getShoulderArmScore, getHandScore and getNeckScore
' each sum point values looked up from a few qecAnswers and extendedAnswers entries. Within each
' lookup, the points grow by 2 for each step of the inner answer, and a selector outside the
' handled range adds nothing.
Option Strict Off
Option Explicit On

Public Class ExpertData

#Region " static vars "

    Public Const GREEN As String = "green"
    Public Const YELLOW As String = "yellow"
    Public Const RED As String = "red"

#End Region

#Region " vars "

    'The extended answers
    'extendedAnswers[0] = hög eller låg nacke. 
    'extendedAnswers[1] = hög eller låg rygg. 
    'extendedAnswers[2] = hög eller låg hand. 
    'extendedAnswers[3] = hur många rörelser i nacken. 
    Private extendedAnswers(3) As Integer

    'The QEC answers
    Private qecAnswers(8) As Integer

    'The Europeisk sammanfattning answers
    Private afsAnswers(50) As Integer

    ' Question 1 - Tecken på värk, kan ni rita?
    Private question1Text As String
    ''' <summary>
    ''' These texts are only stored and returned; nothing in this class reads them, and each stays
    ''' Nothing until its setter runs.
    ''' </summary>
    Private question4Text As String
    Private question5Text As String
    Private question6Text As String
    Private question7Text As String
    Private question8Text As String

    'Initialize all topics as not analysed
    Private topicsAnalysedQEC(8) As Boolean
    ''' <summary>
    ''' VB array bounds are upper indices, so topicsAnalysedQEC holds indices 0 to 8 and this array
    ''' 0 to 10. Likewise, extendedAnswers has 4 slots, qecAnswers 9 and afsAnswers 51.
    ''' </summary>
    Private topicsAnalysedAFS(10) As Boolean


    'Initialize keeping track of which questions have been answered
    'Saved after the expert leaves a question
    Private qecAnswered(8) As Boolean
    ''' <summary>
    ''' Covers 0 to 50, matching afsAnswers. Both answered arrays start all False and are only ever
    ''' set to True in this class, never cleared.
    ''' </summary>
    Private afsAnswered(50) As Boolean

#End Region
	
#Region " Constructor "
	
    ''' <summary>
    ''' Starts every answer at 0 except qecAnswers(2), which defaults to 1, and marks topic 0 in
    ''' both topic arrays as analysed. qecAnswers(8) and all afsAnswers keep their default 0.
    ''' </summary>
    Public Sub New()
        'ExpertData class constructor
        'Initialize
        Dim i As Integer


        ' Integer arrays already start at 0, so this loop only makes the starting value explicit.
        For i = 0 To extendedAnswers.Length - 1
            extendedAnswers(i) = 0
        Next

        qecAnswers(0) = 0 'lika hårt vibrerande nacke
        qecAnswers(1) = 0 'lika ofta och hårt vibrerande rygg
        qecAnswers(2) = 1 'jämförelse med orginalet
        qecAnswers(3) = 0 'arbetsställning för arm vid tangentbordet
        qecAnswers(4) = 0
        qecAnswers(5) = 0
        qecAnswers(6) = 0
        qecAnswers(7) = 0


        'By default, the first topic is considered as known
        topicsAnalysedQEC(0) = True
        topicsAnalysedAFS(0) = True
    End Sub
	
#End Region
	
#Region " Public Methods "
	
    Public Sub setQuestion1Text(ByVal str As String)
        question1Text = str
    End Sub

    Public Function getQuestion1Text() As String
        Return question1Text
    End Function
	
    Public Sub setQuestion4Text(ByVal str As String)
        question4Text = str
    End Sub

    Public Function getQuestion4Text() As String
        Return question4Text
    End Function
	
    Public Sub setQuestion5Text(ByVal str As String)
        question5Text = str
    End Sub

    Public Function getQuestion5Text() As String
        Return question5Text
    End Function
	
    Public Sub setQuestion6Text(ByVal str As String)
        question6Text = str
    End Sub

    Public Function getQuestion6Text() As String
        Return question6Text
    End Function
	
    Public Sub setQuestion7Text(ByVal str As String)
        question7Text = str
    End Sub

    Public Function getQuestion7Text() As String
        Return question7Text
    End Function
	
    Public Sub setQuestion8Text(ByVal str As String)
        question8Text = str
    End Sub

    Public Function getQuestion8Text() As String
        Return question8Text
    End Function

    'Set and get boolean that indicates if question is answered
    'The boolean value is saved after the expert leaves a certain question
    Public Sub qecQuestionAnswered(ByVal index As Integer)
        ' An index outside 0 to 8 throws IndexOutOfRangeException, and the flag cannot be unset
        ' afterwards.
        qecAnswered(index) = True
    End Sub

    Public Function isQecQuestionAnswered(ByVal index As Integer) As Boolean
        Return qecAnswered(index)
    End Function

    Public Sub afsQuestionAnswered(ByVal index As Integer)
        afsAnswered(index) = True
    End Sub

    Public Function isAfsQuestionAnswered(ByVal index As Integer) As Boolean
        Return afsAnswered(index)
    End Function
	
    'Set and get boolean that indicates if topic is analysed
    'The boolean value is set when the expert has checked "insert text in evaluation"
    Public Sub topicAnalysedQEC(ByVal index As Integer)
        ' Accepts indices 0 to 8; index 0 is already True from the constructor.
        topicsAnalysedQEC(index) = True
    End Sub
	
    Public Function isTopicAnalysedQEC(ByVal index As Integer) As Boolean
        Return topicsAnalysedQEC(index)
    End Function
	
    Public Sub topicAnalysedAFS(ByVal index As Integer)
        topicsAnalysedAFS(index) = True
    End Sub
	
    Public Function isTopicAnalysedAFS(ByVal index As Integer) As Boolean
        Return topicsAnalysedAFS(index)
    End Function
	
    'Set and get particular answer
    Public Sub setQecAnswer(ByVal i As Integer, ByVal value As Integer)
        ' Values are stored unchecked. The score methods react only to the specific values they
        ' test, so any other number contributes 0 points.
        qecAnswers(i) = value
    End Sub
	
    Public Function getQecAnswer(ByVal i As Integer) As Integer
        Return qecAnswers(i)
    End Function
	
    Public Sub setAfsAnswer(ByVal i As Integer, ByVal value As Integer)
        afsAnswers(i) = value
    End Sub
	
    Public Function getAfsAnswer(ByVal i As Integer) As Integer
        Return afsAnswers(i)
    End Function
	
    ' Get all the answers as one string
    Public Function getQecAnswersAsString() As String
        ' Appends each of the 9 values' digits with no separator, so the defaults give
        ' "001000000". A value of 10 or a negative value takes more than one character and shifts
        ' every later position.
        Dim i As Integer
        Dim str As String = ""
        For i = 0 To qecAnswers.Length - 1
            str = str & qecAnswers(i).ToString
        Next
        Return str
    End Function
	
    Public Function getAfsAnswersAsString() As String
        Dim i As Integer
        Dim str As String = ""
        ' Flattens all 51 entries the same way; with the defaults the result is 51 zeros.
        For i = 0 To afsAnswers.Length - 1
            str = str & afsAnswers(i).ToString
        Next
        Return str
    End Function
	
    'Set and get particular answer
    Public Sub setExtendedAnswer(ByVal i As Integer, ByVal value As Integer)
        ' No range check is made here; getExtendedAnswersAsString gives -1 special text, and the
        ' score methods add nothing for -1.
        extendedAnswers(i) = value
    End Sub
	
    Public Function getExtendedAnswer(ByVal i As Integer) As Integer
        Return extendedAnswers(i)
    End Function
	
    ' Get all the answers as one string
    Public Function getExtendedAnswersAsString() As String
        Dim i As Integer
        Dim str As String = ""
        For i = 0 To extendedAnswers.Length - 1
            ' -1 is written as the single character "x", so the values 1, -1, 0, 2 give "1x02".
            If extendedAnswers(i) = - 1 Then
                str = str & "x"
            Else
                str = str & extendedAnswers(i).ToString
            End If
        Next
        Return str
    End Function
	
    'Get the total back score
    Public Function getBackScore() As Integer
        ' Score starts at 0 and is built from three independent blocks, and each block adds
        ' nothing when its selector is outside the values it tests. With every answer at its
        ' default 0, the blocks add 4, 2 and 2, for a total of 8. With qecAnswers(0)=1,
        ' qecAnswers(1)=3, extendedAnswers(0)=2 and extendedAnswers(1)=1, they add 14, 14 and 8,
        ' for a total of 36.
        Dim score As Integer
        '=============================================================
		
        'If the hand is high
        '1 "lika hårt vibrerande rygg") 0
        If qecAnswers(0) = 0 Then
            ' The first block is keyed on qecAnswers(0) from 0 to 2. With b = 2 + 2*qecAnswers(0),
            ' it adds b + 2*extendedAnswers(0) for extendedAnswers(0) in 0..3, and b +
            ' 2*extendedAnswers(1) for extendedAnswers(1) in 0..2. For example, qecAnswers(0)=1
            ' with extendedAnswers 2 and 1 adds 8 + 6 = 14.
            If extendedAnswers(0) = 0 Then
                score += 2
            ElseIf extendedAnswers(0) = 1 Then 
                score += 4
            ElseIf extendedAnswers(0) = 2 Then 
                score += 6
            ElseIf extendedAnswers(0) = 3 Then 
                score += 8
            End If

            If extendedAnswers(1) = 0 Then
                score += 2
            ElseIf extendedAnswers(1) = 1 Then 
                score += 4
            ElseIf extendedAnswers(1) = 2 Then 
                score += 6
            End If
		
            '2 "lika hårt vibrerande rygg") 1
        ElseIf qecAnswers(0) = 1 Then 
            If extendedAnswers(0) = 0 Then
                score += 4
            ElseIf extendedAnswers(0) = 1 Then 
                score += 6
            ElseIf extendedAnswers(0) = 2 Then 
                score += 8
            ElseIf extendedAnswers(0) = 3 Then 
                score += 10
            End If
			
            If extendedAnswers(1) = 0 Then
                score += 4
            ElseIf extendedAnswers(1) = 1 Then 
                score += 6
            ElseIf extendedAnswers(1) = 2 Then 
                score += 8
            End If
			
            '3 "lika hårt vibrerande rygg" 2
        ElseIf qecAnswers(0) = 2 Then 
            If extendedAnswers(0) = 0 Then
                score += 6
            ElseIf extendedAnswers(0) = 1 Then 
                score += 8
            ElseIf extendedAnswers(0) = 2 Then 
                score += 10
            ElseIf extendedAnswers(0) = 3 Then 
                score += 12
            End If
			
            If extendedAnswers(1) = 0 Then
                score += 6
            ElseIf extendedAnswers(1) = 1 Then 
                score += 8
            ElseIf extendedAnswers(1) = 2 Then 
                score += 10
            End If
        End If
		
        '=============================================================
        'If the hand is low
        '1 "lika ofta och hårt vibrerande rygg" 0				
        If qecAnswers(1) = 0 Then
            ' The second block is keyed on qecAnswers(1) from 0 to 4. Values 0 and 1 read only
            ' extendedAnswers(1): value 0 adds 2, 4 or 6, and value 1 adds 4, 6 or 8, for
            ' extendedAnswers(1) = 0, 1 or 2.
            If extendedAnswers(1) = 0 Then
                score += 2
            ElseIf extendedAnswers(1) = 1 Then 
                score += 4
            ElseIf extendedAnswers(1) = 2 Then 
                score += 6
            End If
			
            '2 "lika ofta och hårt vibrerande rygg") 1
        ElseIf qecAnswers(1) = 1 Then 
            If extendedAnswers(1) = 0 Then
                score += 4
            ElseIf extendedAnswers(1) = 1 Then 
                score += 6
            ElseIf extendedAnswers(1) = 2 Then 
                score += 8
            End If
			
            '3 "lika ofta och hårt vibrerande rygg") 2					
        ElseIf qecAnswers(1) = 2 Then 
            ' Values 2 to 4 read both answers. With base 2*qecAnswers(1) - 2, they add base +
            ' 2*extendedAnswers(0) for 0..3 and base + 2*extendedAnswers(1) for 0..2. For example,
            ' qecAnswers(1)=3 with extendedAnswers 2 and 1 adds 8 + 6 = 14.
            If extendedAnswers(0) = 0 Then
                score += 2
            ElseIf extendedAnswers(0) = 1 Then 
                score += 4
            ElseIf extendedAnswers(0) = 2 Then 
                score += 6
            ElseIf extendedAnswers(0) = 3 Then 
                score += 8
            End If
			
            If extendedAnswers(1) = 0 Then
                score += 2
            ElseIf extendedAnswers(1) = 1 Then 
                score += 4
            ElseIf extendedAnswers(1) = 2 Then 
                score += 6
            End If

            '4 "lika ofta och hårt vibrerande rygg") 3				
        ElseIf qecAnswers(1) = 3 Then 
            If extendedAnswers(0) = 0 Then
                score += 4
            ElseIf extendedAnswers(0) = 1 Then 
                score += 6
            ElseIf extendedAnswers(0) = 2 Then 
                score += 8
            ElseIf extendedAnswers(0) = 3 Then 
                score += 10
            End If
			
            If extendedAnswers(1) = 0 Then
                score += 4
            ElseIf extendedAnswers(1) = 1 Then 
                score += 6
            ElseIf extendedAnswers(1) = 2 Then 
                score += 8
            End If

            '5 "lika ofta och hårt vibrerande rygg") 4
        ElseIf qecAnswers(1) = 4 Then 
            If extendedAnswers(0) = 0 Then
                score += 6
            ElseIf extendedAnswers(0) = 1 Then 
                score += 8
            ElseIf extendedAnswers(0) = 2 Then 
                score += 10
            ElseIf extendedAnswers(0) = 3 Then 
                score += 12
            End If
			
            If extendedAnswers(1) = 0 Then
                score += 6
            ElseIf extendedAnswers(1) = 1 Then 
                score += 8
            ElseIf extendedAnswers(1) = 2 Then 
                score += 10
            End If
        End If
		
        '=============================================================
        'Axel hög eller låg		
        If extendedAnswers(0) = 0 Then
            ' The third block ignores qecAnswers. It adds 2 + 2*extendedAnswers(0) +
            ' 2*extendedAnswers(1) when extendedAnswers(0) is 0..3 and extendedAnswers(1) is 0..2,
            ' so 2 and 1 give 8. If extendedAnswers(1) is out of range, nothing is added even
            ' though extendedAnswers(0) matched.
            If extendedAnswers(1) = 0 Then
                score += 2
            ElseIf extendedAnswers(1) = 1 Then 
                score += 4
            ElseIf extendedAnswers(1) = 2 Then 
                score += 6
            End If
        ElseIf extendedAnswers(0) = 1 Then 
            If extendedAnswers(1) = 0 Then
                score += 4
            ElseIf extendedAnswers(1) = 1 Then 
                score += 6
            ElseIf extendedAnswers(1) = 2 Then 
                score += 8
            End If
        ElseIf extendedAnswers(0) = 2 Then 
            If extendedAnswers(1) = 0 Then
                score += 6
            ElseIf extendedAnswers(1) = 1 Then 
                score += 8
            ElseIf extendedAnswers(1) = 2 Then 
                score += 10
            End If
        ElseIf extendedAnswers(0) = 3 Then 
            If extendedAnswers(1) = 0 Then
                score += 8
            ElseIf extendedAnswers(1) = 1 Then 
                score += 10
            ElseIf extendedAnswers(1) = 2 Then 
                score += 12
            End If
        End If
		
        '=============================================================
		
        'Return total back score
        Return score
		
    End Function

    'Get the total shoulder arm score
	
    Public Function getShoulderArmScore() As Integer

        ' Uses the same three-block structure as getBackScore, with qecAnswers(3) and
        ' qecAnswers(4) as the selectors; both accept only 0 to 2 and are scored by one shared
        ' table. The third block is identical to the back score's. Defaults give 4 + 4 + 2 = 10.
        ' With qecAnswers(3)=2, qecAnswers(4)=0, extendedAnswers(0)=3 and extendedAnswers(1)=2,
        ' the result is (12+10) + (8+6) + 12 = 48.
        Dim score As Integer
        '=============================================================
		
        'If the shoulder is high
        '1 "lika hårt vibrerande rygg") 0				
        If qecAnswers(3) = 0 Then
            ' With b = 2 + 2*qecAnswers(3), this adds b + 2*extendedAnswers(0) for 0..3 and b +
            ' 2*extendedAnswers(1) for 0..2.
            If extendedAnswers(0) = 0 Then
                score += 2
            ElseIf extendedAnswers(0) = 1 Then 
                score += 4
            ElseIf extendedAnswers(0) = 2 Then 
                score += 6
            ElseIf extendedAnswers(0) = 3 Then 
                score += 8
            End If
			
            If extendedAnswers(1) = 0 Then
                score += 2
            ElseIf extendedAnswers(1) = 1 Then 
                score += 4
            ElseIf extendedAnswers(1) = 2 Then 
                score += 6
            End If
			
            '2 "lika hårt vibrerande rygg") 1
        ElseIf qecAnswers(3) = 1 Then 
            If extendedAnswers(0) = 0 Then
                score += 4
            ElseIf extendedAnswers(0) = 1 Then 
                score += 6
            ElseIf extendedAnswers(0) = 2 Then 
                score += 8
            ElseIf extendedAnswers(0) = 3 Then 
                score += 10
            End If
			
            If extendedAnswers(1) = 0 Then
                score += 4
            ElseIf extendedAnswers(1) = 1 Then 
                score += 6
            ElseIf extendedAnswers(1) = 2 Then 
                score += 8
            End If
			
            '3 "lika hårt vibrerande rygg" 2					
        ElseIf qecAnswers(3) = 2 Then 
            If extendedAnswers(0) = 0 Then
                score += 6
            ElseIf extendedAnswers(0) = 1 Then 
                score += 8
            ElseIf extendedAnswers(0) = 2 Then 
                score += 10
            ElseIf extendedAnswers(0) = 3 Then 
                score += 12
            End If
			
            If extendedAnswers(1) = 0 Then
                score += 6
            ElseIf extendedAnswers(1) = 1 Then 
                score += 8
            ElseIf extendedAnswers(1) = 2 Then 
                score += 10
            End If
        End If
		
		
        '=============================================================
        'If the shoulder is low
        '1 "lika ofta och hårt vibrerande rygg") 0				
        If qecAnswers(4) = 0 Then
            ' Uses the same table, keyed on qecAnswers(4); values above 2 add nothing.
            If extendedAnswers(0) = 0 Then
                score += 2
            ElseIf extendedAnswers(0) = 1 Then 
                score += 4
            ElseIf extendedAnswers(0) = 2 Then 
                score += 6
            ElseIf extendedAnswers(0) = 3 Then 
                score += 8
            End If
			
            If extendedAnswers(1) = 0 Then
                score += 2
            ElseIf extendedAnswers(1) = 1 Then 
                score += 4
            ElseIf extendedAnswers(1) = 2 Then 
                score += 6
            End If
			
            '2 "lika ofta och hårt vibrerande rygg") 1
        ElseIf qecAnswers(4) = 1 Then 
            If extendedAnswers(0) = 0 Then
                score += 4
            ElseIf extendedAnswers(0) = 1 Then 
                score += 6
            ElseIf extendedAnswers(0) = 2 Then 
                score += 8
            ElseIf extendedAnswers(0) = 3 Then 
                score += 10
            End If
			
            If extendedAnswers(1) = 0 Then
                score += 4
            ElseIf extendedAnswers(1) = 1 Then 
                score += 6
            ElseIf extendedAnswers(1) = 2 Then 
                score += 8
            End If
			
            '3 "lika ofta och hårt vibrerande rygg") 2					
        ElseIf qecAnswers(4) = 2 Then 
            If extendedAnswers(0) = 0 Then
                score += 6
            ElseIf extendedAnswers(0) = 1 Then 
                score += 8
            ElseIf extendedAnswers(0) = 2 Then 
                score += 10
            ElseIf extendedAnswers(0) = 3 Then 
                score += 12
            End If
			
            If extendedAnswers(1) = 0 Then
                score += 6
            ElseIf extendedAnswers(1) = 1 Then 
                score += 8
            ElseIf extendedAnswers(1) = 2 Then 
                score += 10
            End If
        End If
		
        '=============================================================
		
        'Axel hög eller låg
        If extendedAnswers(0) = 0 Then
            ' This block is identical to the third block of getBackScore.
            If extendedAnswers(1) = 0 Then
                score += 2
            ElseIf extendedAnswers(1) = 1 Then 
                score += 4
            ElseIf extendedAnswers(1) = 2 Then 
                score += 6
            End If
        ElseIf extendedAnswers(0) = 1 Then 
            If extendedAnswers(1) = 0 Then
                score += 4
            ElseIf extendedAnswers(1) = 1 Then 
                score += 6
            ElseIf extendedAnswers(1) = 2 Then 
                score += 8
            End If
        ElseIf extendedAnswers(0) = 2 Then 
            If extendedAnswers(1) = 0 Then
                score += 6
            ElseIf extendedAnswers(1) = 1 Then 
                score += 8
            ElseIf extendedAnswers(1) = 2 Then 
                score += 10
            End If
        ElseIf extendedAnswers(0) = 3 Then 
            If extendedAnswers(1) = 0 Then
                score += 8
            ElseIf extendedAnswers(1) = 1 Then 
                score += 10
            ElseIf extendedAnswers(1) = 2 Then 
                score += 12
            End If
        End If
		
        '=============================================================
		
        'Return total shoulder arm score
        Return score
    End Function


    'Get the total hand score
    Public Function getHandScore() As Integer

        ' Reads extendedAnswers(1) and extendedAnswers(2) but never extendedAnswers(0), with
        ' qecAnswers(6) and qecAnswers(5) as selectors. With b = 2 + 2*selector, each selector
        ' block adds b + 2*extendedAnswers(2) and b + 2*extendedAnswers(1), both limited to 0..2.
        ' Defaults give 4 + 4 + 2 = 10. With qecAnswers(6)=2, qecAnswers(5)=1,
        ' extendedAnswers(1)=1 and extendedAnswers(2)=2, the result is (10+8) + (8+6) + 8 = 40.
        Dim score As Integer

        '=============================================================
        'If the axel is low
        '1 "lika ofta och hårt vibrerande rygg" 0				
        If qecAnswers(6) = 0 Then
            If extendedAnswers(2) = 0 Then
                score += 2
            ElseIf extendedAnswers(2) = 1 Then 
                score += 4
            ElseIf extendedAnswers(2) = 2 Then 
                score += 6
            End If
			
            If extendedAnswers(1) = 0 Then
                score += 2
            ElseIf extendedAnswers(1) = 1 Then 
                score += 4
            ElseIf extendedAnswers(1) = 2 Then 
                score += 6
            End If
			
            '2 "lika ofta och hårt vibrerande rygg") 1
        ElseIf qecAnswers(6) = 1 Then 
            If extendedAnswers(2) = 0 Then
                score += 4
            ElseIf extendedAnswers(2) = 1 Then 
                score += 6
            ElseIf extendedAnswers(2) = 2 Then 
                score += 8
            End If
			
            If extendedAnswers(1) = 0 Then
                score += 4
            ElseIf extendedAnswers(1) = 1 Then 
                score += 6
            ElseIf extendedAnswers(1) = 2 Then 
                score += 8
            End If
			
            '3 "lika ofta och hårt vibrerande rygg") 2					
        ElseIf qecAnswers(6) = 2 Then 
            If extendedAnswers(2) = 0 Then
                score += 6
            ElseIf extendedAnswers(2) = 1 Then 
                score += 8
            ElseIf extendedAnswers(2) = 2 Then 
                score += 10
            End If
			
            If extendedAnswers(1) = 0 Then
                score += 6
            ElseIf extendedAnswers(1) = 1 Then 
                score += 8
            ElseIf extendedAnswers(1) = 2 Then 
                score += 10
            End If
        End If
		
        '=============================================================
        'If the axel is high
        '1 "lika hårt vibrerande rygg") 0					
        If qecAnswers(5) = 0 Then
            ' qecAnswers(5) is tested only for 0 and 1, so a value of 2 adds nothing here, unlike
            ' qecAnswers(6) above.
            If extendedAnswers(2) = 0 Then
                score += 2
            ElseIf extendedAnswers(2) = 1 Then 
                score += 4
            ElseIf extendedAnswers(2) = 2 Then 
                score += 6
            End If
			
            If extendedAnswers(1) = 0 Then
                score += 2
            ElseIf extendedAnswers(1) = 1 Then 
                score += 4
            ElseIf extendedAnswers(1) = 2 Then 
                score += 6
            End If
			
            '2 "lika hårt vibrerande rygg") 1
        ElseIf qecAnswers(5) = 1 Then 
            If extendedAnswers(2) = 0 Then
                score += 4
            ElseIf extendedAnswers(2) = 1 Then 
                score += 6
            ElseIf extendedAnswers(2) = 2 Then 
                score += 8
            End If
			
            If extendedAnswers(1) = 0 Then
                score += 4
            ElseIf extendedAnswers(1) = 1 Then 
                score += 6
            ElseIf extendedAnswers(1) = 2 Then 
                score += 8
            End If
        End If
		
        '=============================================================
		
        'Axel hög eller låg
        If extendedAnswers(1) = 0 Then
            ' The third block is keyed on extendedAnswers(1) rather than extendedAnswers(0). It
            ' adds 2 + 2*extendedAnswers(1) + 2*extendedAnswers(2), so 1 and 2 give 8.
            If extendedAnswers(2) = 0 Then
                score += 2
            ElseIf extendedAnswers(2) = 1 Then 
                score += 4
            ElseIf extendedAnswers(2) = 2 Then 
                score += 6
            End If
        ElseIf extendedAnswers(1) = 1 Then 
            If extendedAnswers(2) = 0 Then
                score += 4
            ElseIf extendedAnswers(2) = 1 Then 
                score += 6
            ElseIf extendedAnswers(2) = 2 Then 
                score += 8
            End If
        ElseIf extendedAnswers(1) = 2 Then 
            If extendedAnswers(2) = 0 Then
                score += 6
            ElseIf extendedAnswers(2) = 1 Then 
                score += 8
            ElseIf extendedAnswers(2) = 2 Then 
                score += 10
            End If
        End If
		
        '=============================================================
		
        'Return total hand score
        Return score
		
    End Function


    ''' <summary>
    ''' Keyed on extendedAnswers(1) in 0..2, with b = 2 + 2*extendedAnswers(1). It adds b +
    ''' 2*qecAnswers(7) for qecAnswers(7) in 0..2, and b + 2*extendedAnswers(3) for
    ''' extendedAnswers(3) in 0..1. Any other extendedAnswers(1) gives 0. Defaults give 2 + 2 = 4,
    ''' and extendedAnswers(1)=2, qecAnswers(7)=1 and extendedAnswers(3)=1 give 8 + 8 = 16.
    ''' </summary>
    Public Function getNeckScore() As Integer
        Dim score As Integer
        'Neck
        If extendedAnswers(1) = 0 Then 'hand lågt
            If qecAnswers(7) = 0 Then
                score += 2
            ElseIf qecAnswers(7) = 1 Then 
                score += 4
            ElseIf qecAnswers(7) = 2 Then 
                score += 6
            End If
			
            ' extendedAnswers(3) is tested only for 0 and 1, so 2 or more adds nothing.
            If extendedAnswers(3) = 0 Then
                score += 2
            ElseIf extendedAnswers(3) = 1 Then 
                score += 4
            End If
			
        ElseIf extendedAnswers(1) = 1 Then 
            If qecAnswers(7) = 0 Then
                score += 4
            ElseIf qecAnswers(7) = 1 Then 
                score += 6
            ElseIf qecAnswers(7) = 2 Then 
                score += 8
            End If
			
            If extendedAnswers(3) = 0 Then
                score += 4
            ElseIf extendedAnswers(3) = 1 Then 
                score += 6
            End If
			
        ElseIf extendedAnswers(1) = 2 Then 
            If qecAnswers(7) = 0 Then
                score += 6
            ElseIf qecAnswers(7) = 1 Then 
                score += 8
            ElseIf qecAnswers(7) = 2 Then 
                score += 10
            End If
			
            If extendedAnswers(3) = 0 Then
                score += 6
            ElseIf extendedAnswers(3) = 1 Then 
                score += 8
            End If
        End If
		
        Return score
    End Function

#End Region
	
#Region " Private Methods "
#End Region
	
End Class
