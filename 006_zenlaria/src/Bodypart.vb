' Represents one body part as a stored key string plus a pain value, and turns that key into
' display text. The public constants are the only keys getBodypartAsString recognises. Each one
' maps to one or two Text_ members joined by a space, and any other key, including Nothing, yields
' UNKNOWN_BP. There are no setters, so name and pain are fixed by the constructor.
Option Strict Off
Option Explicit On

<Serializable()> Public Class Bodypart
	
#Region " Static vars "
	
	Public Const NECK As String = "nacke"
	Public Const BACK As String = "rygg"
	Public Const LOWER_BACK As String = "nedre rygg"
	Public Const RIGHT_SHOULDER As String = "höger axel"
	Public Const LEFT_SHOULDER As String = "vänster axel"
	Public Const RIGHT_ELBOW As String = "höger armbåge"
	Public Const LEFT_ELBOW As String = "vänster armbåge"
	Public Const RIGHT_HAND As String = "höger hand"
	Public Const LEFT_HAND As String = "vänster hand"
	Public Const RIGHT_HIP As String = "höger höft"
	Public Const LEFT_HIP As String = "vänster höft"
	Public Const RIGHT_KNEE As String = "höger knä"
	Public Const LEFT_KNEE As String = "vänster knä"
	Public Const RIGHT_FOOT As String = "höger fot"
	Public Const LEFT_FOOT As String = "vänster fot"
	
	''' <summary>
	''' Returned for any key that is not one of the constants above; it is a fixed literal and is
	''' not taken from Text_.
	''' </summary>
	Public Const UNKNOWN_BP As String = "unknown bodypart"
	
#End Region
	
#Region " private variabler "
	
	Private name As String
	Private pain As Double
	
#End Region
	
#Region " Constructor "
	
	Public Sub New(ByVal name As String, ByVal pain As Double)
		Me.name = name
		Me.pain = pain
	End Sub
	
#End Region
	
#Region " Public Methods "
	
	''' <summary>
	''' Gives the display text, a space, then pain formatted by Double.ToString under the current
	''' culture. For a RIGHT_KNEE part with pain 3.5 this is Text_.right, a space, Text_.knee, a
	''' space and "3.5", or "3,5" where the culture uses a decimal comma.
	''' </summary>
	Public Function getBodypartAndPainAsString() As String
		Return getBodypartAsString & " " & pain.ToString
	End Function
	
	''' <summary>
	''' Each test in this chain is exact, case-sensitive string equality, so a key must match a
	''' constant character for character, accents included.
	''' </summary>
	Public Function getBodypartAsString() As String
		If name = NECK Then
			Return Text_.neck
		ElseIf name = BACK Then 
			Return Text_.back
		ElseIf name = LOWER_BACK Then
			Return Text_.lowerBack
		ElseIf name = RIGHT_SHOULDER Then 
			Return Text_.right & " " & Text_.shoulder
		ElseIf name = LEFT_SHOULDER Then 
			Return Text_.left & " " & Text_.shoulder
		ElseIf name = RIGHT_ELBOW Then 
			Return Text_.right & " " & Text_.elbow
		ElseIf name = LEFT_ELBOW Then 
			Return Text_.left & " " & Text_.elbow
		ElseIf name = RIGHT_HAND Then 
			Return Text_.right & " " & Text_.hand
		ElseIf name = LEFT_HAND Then 
			Return Text_.left & " " & Text_.hand
		ElseIf name = RIGHT_HIP Then 
			Return Text_.right & " " & Text_.hib
		ElseIf name = LEFT_HIP Then 
			Return Text_.left & " " & Text_.hib
		ElseIf name = RIGHT_KNEE Then 
			Return Text_.right & " " & Text_.knee
		ElseIf name = LEFT_KNEE Then 
			Return Text_.left & " " & Text_.knee
		ElseIf name = RIGHT_FOOT Then
			Return Text_.right & " " & Text_.foot
		ElseIf name = LEFT_FOOT Then
			Return Text_.left & " " & Text_.foot
		Else
			Return UNKNOWN_BP
		End If
	End Function
	
	' Returnerar namnet på kroppsdelen, utan bedömning
	Public Function getBodypartNameAsString() As String
		Return name
	End Function
	
	' Returnerar bedömningen av kroppsdelen
	Public Function getPain() As Double
		Return pain
	End Function
	
	Public Function isBodypart(ByVal bp As String) As Boolean
		Return bp = name
	End Function
	
#End Region
	
End Class
