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

    Private Declare Function XOpenDisplay Lib "libX11" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XSetInputFocus Lib "libX11" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal revertTo As Integer, ByVal time As IntPtr) As Integer
    Private Declare Function XCloseDisplay Lib "libX11" (ByVal display As IntPtr) As Integer

    ''' <summary>
    ''' Types keys into the focused control of the form, read by the program's own message loop
    ''' (Application.Run), which ends when the form is closed after them. Xvfb has no window
    ''' manager, so the form is given the X input focus first.
    ''' </summary>
    Public Sub type(ByVal form As Form, ByVal keys As String)
        Dim display = XOpenDisplay(IntPtr.Zero)
        XSetInputFocus(display, form.Handle, 1, IntPtr.Zero)
        XCloseDisplay(display)
        Dim timer As New Timer With {.Interval = 500}
        Dim typed = False
        AddHandler timer.Tick, Sub()
                                   If typed Then
                                       timer.Stop()
                                       form.Close()
                                   Else
                                       SendKeys.Send(keys)
                                       typed = True
                                   End If
                               End Sub
        timer.Start()
        Application.Run(form)
    End Sub

    Public Sub wait(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

End Module
