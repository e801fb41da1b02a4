''' <summary>
''' Hands out the one DiscController the program reads and writes its files with. The xml
''' controller is the one that reads and writes everything a .vid holds.
''' </summary>
Public Class DiscManager

    Private Shared theInstance As DiscManager
    Private controller As DiscController = New DiscControllerXml()

    Public Shared Function getInstance() As DiscManager
        If theInstance Is Nothing Then
            theInstance = New DiscManager()
        End If
        Return theInstance
    End Function

    Public Function getDiscController() As DiscController
        Return controller
    End Function

End Class
