''' <summary>
''' What the tests do as a user would: start the program from its working directory with no
''' settings saved, click toolbar buttons, and let the form's timers run.
''' </summary>
Public Module Ui

    Public Function start() As GartedorForm
        For Each settings As String In New String() {GlobalData.latestTextfilePath, GlobalData.expertmodeFile, GlobalData.commHeadersFile}
            If File.Exists(settings) Then File.Delete(settings)
        Next
        Dim form As New GartedorForm()
        form.Show()
        Return form
    End Function

    Public Sub click(ByVal toolbar As ToolBar, ByVal index As Integer)
        Dim onClick = GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        onClick.Invoke(toolbar, New Object() {New ToolBarButtonClickEventArgs(toolbar.Buttons(index))})
    End Sub

    Public Sub wait(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

End Module
