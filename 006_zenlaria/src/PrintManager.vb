''' <summary>
''' Hands out a shared, lazily created PrintManager that acts as a factory for PrintController
''' objects targeting a printer, Word or Excel.
''' </summary>
Public Class PrintManager

    Private Shared theInstance As PrintManager
    Private controller As PrintController
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The first call creates the instance, and later calls return that same object.
    ''' </summary>
    Public Shared Function getInstance() As PrintManager
        If theInstance Is Nothing Then
            theInstance = New PrintManager()
        End If
        Return theInstance
    End Function

    Public Function getPrinterController() As PrintController
        ' Each call builds a fresh controller, so callers never share controller state.
        Return New PrinterController()
    End Function

    Public Function getWordController() As PrintController
        Return New WordController()
    End Function

    Public Function getExcelController() As PrintController
        Return New ExcelController()
    End Function

End Class
