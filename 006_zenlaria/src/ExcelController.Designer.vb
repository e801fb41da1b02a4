Partial Public Class ExcelController
    Inherits System.Windows.Forms.Form

    Friend WithEvents ExcelOCX As AxExcel_OCX.AxExcelOCX
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form Designer required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ExcelController))
        Me.ExcelOCX = New AxExcel_OCX.AxExcelOCX
        CType(Me.ExcelOCX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ExcelOCX
        '
        Me.ExcelOCX.Enabled = True
        Me.ExcelOCX.Location = New System.Drawing.Point(96, 104)
        Me.ExcelOCX.Name = "ExcelOCX"
        Me.ExcelOCX.OcxState = CType(resources.GetObject("ExcelOCX.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ExcelOCX.Size = New System.Drawing.Size(160, 104)
        Me.ExcelOCX.TabIndex = 0
        '
        'ExcelController
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 262)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ExcelOCX})
        Me.Name = "ExcelController"
        Me.Text = "ExcelController"
        CType(Me.ExcelOCX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
