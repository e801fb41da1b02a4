' A Situation subtype for physical complaints that pairs a Bodyparts list with an ExpertData
' evaluation, and mostly forwards calls to them. isPhysical returns True, and clone builds a new
' instance whose fields mirror this one's.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

<Serializable()> Public Class PhysicalSituation
	Inherits Situation	
	
#Region " variabler "
	
	Private bodypartList As New Bodyparts
	Private situationExpertData As New ExpertData
	
#End Region
	
#Region " Constructor "
	
	Public Sub New()
		MyBase.New()
	End Sub
	
#End Region
	
#Region " Public Methods "
	
	''' <summary>
	''' The copy gets its own Bodyparts and ExpertData containers. The Bodypart objects themselves
	''' are the same instances, added in the same order, and the inherited fields are passed to the
	''' new instance's setters.
	''' </summary>
	Public Overrides Function clone() As Situation
		Dim index As Integer
		Dim ps As New PhysicalSituation()
		
		For index = 0 To bodypartList.getNumberOfBodyparts - 1
			ps.addBodypart(bodypartList.getBodypartAsBodypartAt(index))
		Next
		ps.setComment(comment)
		ps.setName(name)
		ps.setPosition(position)
		ps.setFrequency(freq)
        ps.setSituationIndex(situationIndex)
        ps.setImage(i)
		' The loop bounds 3, 8, 50 and 10 match the upper indices of the ExpertData arrays. If an
		' array size changes there, these bounds must change too, or the copy is partial or throws
		' IndexOutOfRangeException.
		For index = 0 To 3
			ps.getExpertData.setExtendedAnswer(index, getExpertData.getExtendedAnswer(index))
		Next
		' Copying all 9 qecAnswers values also overwrites the new object's default qecAnswers(2)
		' of 1 with this object's value.
		For index = 0 To 8
			ps.getExpertData.setQecAnswer(index, getExpertData.getQecAnswer(index))
			' Answered and analysed flags can only be set, never cleared, so only True values are
			' copied. The fresh ExpertData already has topic 0 marked analysed.
			If getExpertData.isQecQuestionAnswered(index) Then
				ps.getExpertData.qecQuestionAnswered(index)
			End If
		Next
		For index = 0 To 50
			ps.getExpertData.setAfsAnswer(index, getExpertData.getAfsAnswer(index))
			If getExpertData.isAfsQuestionAnswered(index) Then
				ps.getExpertData.afsQuestionAnswered(index)
			End If
		Next
		For index = 0 To 8
			If getExpertData.isTopicAnalysedQEC(index) Then
				ps.getExpertData.topicAnalysedQEC(index)
			End If
		Next
		For index = 0 To 10
			If getExpertData.isTopicAnalysedAFS(index) Then
				ps.getExpertData.topicAnalysedAFS(index)
			End If
		Next
		ps.getExpertData.setQuestion1Text(getExpertData.getQuestion1Text)
		ps.getExpertData.setQuestion4Text(getExpertData.getQuestion4Text)
		ps.getExpertData.setQuestion5Text(getExpertData.getQuestion5Text)
		ps.getExpertData.setQuestion6Text(getExpertData.getQuestion6Text)
		ps.getExpertData.setQuestion7Text(getExpertData.getQuestion7Text)
		ps.getExpertData.setQuestion8Text(getExpertData.getQuestion8Text)
		Return ps
	End Function
	
#End Region
	
#Region " Public Methods "
	
	Public Sub addBodypart(ByVal bp As Bodypart)
		bodypartList.addBodypart(bp)
	End Sub
	
	Function bodypartExists(ByVal bp As String) As Boolean
		Return bodypartList.bodypartExists(bp)
	End Function
	
	Public Overrides Function isPhysical() As Boolean
		Return True
	End Function
	
	''' <summary>
	''' Has no As clause, so under Option Strict Off it returns Object holding the string.
	''' </summary>
	Function getBodypartAsStringAt(ByVal i As Integer)
		Return bodypartList.getBodypartAsStringAt(i)
	End Function
	
	Function getBodypartAt(ByVal i As Integer) As String
		Return bodypartList.getBodypartAt(i)
	End Function
	
	Function getBodypartPainAt(ByVal i As Integer) As Double
		Return bodypartList.getBodypartPainAt(i)
	End Function
	
	Function getBodypartsAsArray() As String()
		Return bodypartList.getBodypartsAsArray
	End Function
	
	Function getBodypartsAsString() As String
		Return bodypartList.getBodypartsAsString
	End Function
	
	Function getNumberOfBodyparts() As Integer
		Return bodypartList.getNumberOfBodyparts
	End Function
	
	Function hasBodyparts() As Boolean
		Return bodypartList.hasBodyparts
	End Function
	
	Sub removeBodypart(ByVal bp As String)
		bodypartList.removeBodypart(bp)
	End Sub
	
	Function getExpertData() As ExpertData
		Return situationExpertData
	End Function
	
	''' <summary>
	''' Replaces the reference, so the caller's ExpertData is used directly rather than copied.
	''' </summary>
	Sub setExpertData(ByVal data As ExpertData)
		situationExpertData = data
	End Sub
	
#End Region
	
End Class
