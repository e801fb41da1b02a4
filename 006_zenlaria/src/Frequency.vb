' Stores a frequency as two strings, a count and a time unit, and formats them as count/unit. The
' parameterless constructor leaves both Nothing until the setters are called.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

<Serializable()> Public Class Frequency
	
#Region " vars "
	
	Private numberOfTimes As String
	Private timeUnit As String
	
#End Region
	
#Region " constructors "
	
	Public Sub New()
	End Sub
	
	Public Sub New(ByVal numberOfTimes As String, ByVal timeUnit As String)
		Me.numberOfTimes = numberOfTimes
		Me.timeUnit = timeUnit
	End Sub
	
#End Region
	
#Region " public methods "
	
	Public Sub setNumberOfTimes(ByVal no As String)
		numberOfTimes = no
	End Sub
	
	Public Sub setTimeUnit(ByVal unit As String)
		timeUnit = unit
	End Sub
	
	Public Function getNumberOfTimes() As String
		Return numberOfTimes
	End Function
	
	Public Function getTimeUnit() As String
		Return timeUnit
	End Function
	
	''' <summary>
	''' Calls ToString on numberOfTimes, so that field must be set first. A count of "3" with unit u
	''' gives "3/u"; a Nothing unit leaves the text after the slash empty.
	''' </summary>
	Public Function asString() As String
		Return numberOfTimes.ToString & "/" & timeUnit
	End Function
	
#End Region
	
End Class
