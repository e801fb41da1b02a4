Option Strict Off
Option Explicit On
Partial Public Class WordController
    Inherits System.Windows.Forms.Form
    Implements PrintController
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        OcxStandIns.AxContainer.Activate(WordOCX)

    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components may be Nothing here, so it is checked before Dispose is called on it.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents WordOCX As AxWord_OCX.AxWordOCX
    ''' <summary>
    ''' InsertPicture takes a file path, so each picture and the logo are written to these files
    ''' first. They lie in the user's temporary folder, which a standard user can write to.
    ''' </summary>
    Private Shared ReadOnly pictureFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "temp.bmp")
    Private Shared ReadOnly logoFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "temp2.bmp")
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(WordController))
        Me.WordOCX = New AxWord_OCX.AxWordOCX
        CType(Me.WordOCX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WordOCX
        '
        Me.WordOCX.Enabled = True
        Me.WordOCX.Location = New System.Drawing.Point(56, 56)
        Me.WordOCX.Name = "WordOCX"
        Me.WordOCX.OcxState = CType(resources.GetObject("WordOCX.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WordOCX.Size = New System.Drawing.Size(120, 96)
        Me.WordOCX.TabIndex = 0
        '
        'WordController
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 262)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.WordOCX})
        Me.Name = "WordController"
        Me.Text = "WordController"
        CType(Me.WordOCX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
    Public Sub print(Optional ByVal unused As Object = Nothing) Implements PrintController.print
        ' qec is tested before afs, so if both flags are set only printQEC runs; printNormal runs
        ' only when neither flag is set.
        If GlobalData.qec Then
            printQEC()
        ElseIf GlobalData.afs Then
            printAFS()
        Else
            printNormal()
        End If
    End Sub
End Class
