' A Situation subtype for non-physical situations whose content is an Answers object. Its methods
' forward to that object, and isPhysical returns False.
Option Strict Off
Option Explicit On

Imports System.Collections
Imports System.Xml.Serialization

<Serializable()> Public Class PsychologicalSituation
	Inherits Situation
	
#Region " variabler "
	
	Private situationAnswers As New Answers
	
#End Region
	
#Region " Constructor "
	
	Public Sub New()
		MyBase.New()
	End Sub
	
#End Region
	
#Region " Public Methods "
	
	Public Overrides Function clone() As Situation
		Dim ps As New PsychologicalSituation()
		' Hands over the same ArrayList, so the copy and the source share one answers list, and
		' setAnswer on either adds to both.
		ps.setAnswers(situationAnswers.getAnswers, situationAnswers.getAnything)
		ps.setComment(comment)
		ps.setName(name)
		ps.setPosition(position)
		ps.setFrequency(freq)
        ps.setSituationIndex(situationIndex)
        ps.setImage(i)
		Return ps
	End Function
	
	Function getAnswers() As ArrayList
		Return situationAnswers.getAnswers
	End Function
	
	Function getAnythingAlternative() As String
		Return situationAnswers.getAnything
	End Function
	
	Public Overrides Function isPhysical() As Boolean
		Return False
	End Function
	
	Sub setAnswers(ByVal ans As ArrayList, ByVal any As String)
		situationAnswers.setAnswers(ans, any)
	End Sub
	
	Sub setAnswer(ByVal ans As Integer)
		situationAnswers.setAnswer(ans)
	End Sub
	
	Sub setAnyAlternative(ByVal any As String)
		situationAnswers.setAnyAlternative(any)
	End Sub
	
#End Region
	
End Class
