' Holds one situation's answers: a list of selected integer choices and one free-text alternative.
' setAnswer appends to the list, while setAnswers replaces both fields at once.
Option Strict Off
Option Explicit On 

Imports System.Collections
Imports System.Xml.Serialization

<Serializable()> Public Class Answers
	
	Private answersSelected As New ArrayList
	Private anything As String


    

#Region " Constructor "
#End Region

#Region " Public Methods "
	
	Function getAnswers() As ArrayList
		Return answersSelected
	End Function
	
	Function getAnything() As String
		Return anything
	End Function
	
	''' <summary>
	''' Keeps the caller's ArrayList itself rather than a copy, so later changes made through either
	''' reference show in both.
	''' </summary>
	Public Sub setAnswers(ByVal ans As ArrayList, ByVal any As String)
		answersSelected = ans
		anything = any
	End Sub
	
	Public Sub setAnswer(ByVal ans As Integer)
		answersSelected.Add(ans)
	End Sub
	
	Public Sub setAnyAlternative(ByVal any As String)
		anything = any
	End Sub

#End Region
	
#Region " Private Methods "
#End Region
	
End Class
