''' <summary>
''' Help for the body-posture pages (neck, back, shoulder/arm and legs), opened from their pictures. It is AFSHelp5's window with its own text.
''' </summary>
Public Class AFSHelp1
    Inherits AFSHelp5

    Public Sub New()
        MyBase.New()
        Me.GroupBox1.Text = "Modell för bedömning av arbetsställningar"
        Me.Label1.Text = "Nacke, rygg, axel/arm och ben bedöms för hela arbetsskiftet, stående/gående eller sittande. Grönt: god arbetsställning med möjlighet till fria rörelser under en väsentlig del av arbetsskiftet. Gult: någon av de uppräknade ställningarna förekommer periodvis. Rött: någon av dem förekommer under en väsentlig tid. Kryssa i de ställningar som förekommer."
        Me.Label7.Text = "Referens: AFS 1998:1"
    End Sub
End Class
