''' <summary>
''' What the print manager hands out: the printer, Word and Excel controllers each print the
''' analysis with their own argument (print or preview, nothing, the files to export).
''' </summary>
Public Interface PrintController
    Sub print(Optional ByVal arg As Object = Nothing)
End Interface
