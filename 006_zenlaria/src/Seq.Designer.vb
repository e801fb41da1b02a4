Partial Class Seq
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents VideoCap As AxVIDEOCAPXLib.AxVideoCapX
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Seq))
        Me.VideoCap = New AxVIDEOCAPXLib.AxVideoCapX
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.VideoCap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VideoCap
        '
        Me.VideoCap.AccessibleDescription = CType(resources.GetObject("VideoCap.AccessibleDescription"), String)
        Me.VideoCap.AccessibleName = CType(resources.GetObject("VideoCap.AccessibleName"), String)
        Me.VideoCap.Anchor = CType(resources.GetObject("VideoCap.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.VideoCap.BackgroundImage = CType(resources.GetObject("VideoCap.BackgroundImage"), System.Drawing.Image)
        Me.VideoCap.Dock = CType(resources.GetObject("VideoCap.Dock"), System.Windows.Forms.DockStyle)
        Me.VideoCap.Enabled = CType(resources.GetObject("VideoCap.Enabled"), Boolean)
        Me.VideoCap.Font = CType(resources.GetObject("VideoCap.Font"), System.Drawing.Font)
        Me.VideoCap.ImeMode = CType(resources.GetObject("VideoCap.ImeMode"), System.Windows.Forms.ImeMode)
        Me.VideoCap.Location = CType(resources.GetObject("VideoCap.Location"), System.Drawing.Point)
        Me.VideoCap.Name = "VideoCap"
        Me.VideoCap.OcxState = CType(resources.GetObject("VideoCap.OcxState"), System.Windows.Forms.AxHost.State)
        Me.VideoCap.RightToLeft = CType(resources.GetObject("VideoCap.RightToLeft"), Boolean)
        Me.VideoCap.Size = CType(resources.GetObject("VideoCap.Size"), System.Drawing.Size)
        Me.VideoCap.TabIndex = CType(resources.GetObject("VideoCap.TabIndex"), Integer)
        Me.VideoCap.Text = resources.GetString("VideoCap.Text")
        Me.VideoCap.Visible = CType(resources.GetObject("VideoCap.Visible"), Boolean)
        '
        'Timer1
        '
        Me.Timer1.Interval = 2500
        '
        'Seq
        '
        Me.AccessibleDescription = CType(resources.GetObject("$this.AccessibleDescription"), String)
        Me.AccessibleName = CType(resources.GetObject("$this.AccessibleName"), String)
        Me.Anchor = CType(resources.GetObject("$this.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.VideoCap})
        Me.Dock = CType(resources.GetObject("$this.Dock"), System.Windows.Forms.DockStyle)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Seq"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.Visible = CType(resources.GetObject("$this.Visible"), Boolean)
        CType(Me.VideoCap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
