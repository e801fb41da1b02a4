''' <summary>
''' Help for the repetitive-work pages, opened from their pictures. It is AFSHelp5's window with its own text.
''' </summary>
Public Class AFSHelp4
    Inherits AFSHelp5

    Public Sub New()
        MyBase.New()
        Me.GroupBox1.Text = "Modell för bedömning av ensidigt upprepat arbete"
        Me.Label1.Text = "Ensidigt arbete bedöms efter hur ofta arbetscykeln upprepas, hur fritt arbetsställningar och -rörelser kan varieras och hur isolerad arbetsuppgiften är. Flera upprepningar i minuten under minst halva arbetsskiftet, låsta eller obekväma arbetsställningar och en isolerad uppgift med kort upplärning är rött. Arbetsväxling och upplärning för flera områden minskar belastningen."
        Me.Label7.Text = "Referens: AFS 1998:1"
    End Sub
End Class
