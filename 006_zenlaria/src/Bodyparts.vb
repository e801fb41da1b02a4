' Keeps an ordered ArrayList of Bodypart objects and answers lookups by index or by key string.
' Items are stored as Object, so calls such as isBodypart are late-bound under Option Strict Off.
' The index accessors throw ArgumentOutOfRangeException outside 0 to Count-1. Duplicate keys are
' allowed, and addBodypart appends to the end.
Option Strict Off
Option Explicit On

Imports System.Collections

<Serializable()> Public Class Bodyparts
	
	Private bodypartsArray As New ArrayList
	
	Public Sub addBodypart(ByVal bodypart As Bodypart)
		bodypartsArray.Add(bodypart)
	End Sub
	
	Function bodypartExists(ByVal bp As String) As Boolean
		For i As Integer = 0 To bodypartsArray.Count - 1
			If bodypartsArray(i).isBodypart(bp) Then
				Return True
			End If
		Next
		Return False
	End Function
	
	Public Function getBodypartAsBodypartAt(ByVal i As Integer) As Bodypart
		Return bodypartsArray(i)
	End Function
	
	Public Function getBodypartAt(ByVal i As Integer) As String
		Return bodypartsArray(i).getBodypartNameAsString
	End Function
	
	Public Function getBodypartPainAt(ByVal i As Integer) As Double
		Return bodypartsArray(i).getPain
	End Function
	
	Function getBodypartsAsArray() As String()
		Dim bodypartStrings(bodypartsArray.Count - 1) As String
		For i As Integer = 0 To bodypartsArray.Count - 1
			Dim bp As Bodypart = bodypartsArray(i)
			bodypartStrings(i) = bp.getBodypartAndPainAsString
		Next i
		Return bodypartStrings
	End Function
	
	''' <summary>
	''' Joins each part's text with ", " between items but not after the last one. With no parts the
	''' string is never assigned, so Nothing is returned.
	''' </summary>
	Public Function getBodypartsAsString() As String
		Dim bodypartAsString As String
		For i As Integer = 0 To bodypartsArray.Count - 1
			Dim bp As Bodypart = bodypartsArray(i)
			bodypartAsString &= (bp.getBodypartAndPainAsString)
			If i < bodypartsArray.Count - 1 Then
				bodypartAsString &= ", "
			End If
		Next i
		Return bodypartAsString
	End Function
	
	Function getBodypartAsStringAt(ByVal i As Integer) As String
		Return bodypartsArray(i).getBodypartAsString
	End Function
	
	Function getNumberOfBodyparts() As Integer
		Return bodypartsArray.Count
	End Function
	
	Function hasBodyparts() As Boolean
		Return bodypartsArray.Count <> 0
	End Function
	
	''' <summary>
	''' Removes only the first part whose key matches. The loop bound is fixed at the original
	''' Count-1, and setting i to the new, shorter Count pushes the counter past that bound, so the
	''' loop ends instead of indexing beyond the shortened list.
	''' </summary>
	Sub removeBodypart(ByVal bp As String)
		For i As Integer = 0 To bodypartsArray.Count - 1
			If bodypartsArray(i).isBodypart(bp) Then
				bodypartsArray.RemoveAt(i)
				i = bodypartsArray.Count
			End If
		Next
	End Sub
	
End Class
