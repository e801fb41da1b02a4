''' <summary>
''' Help for the lifting page, opened from its picture. It is AFSHelp5's window with its own text.
''' </summary>
Public Class AFSHelp2
    Inherits AFSHelp5

    Public Sub New()
        MyBase.New()
        Me.GroupBox1.Text = "Modell för bedömning av lyft"
        Me.Label1.Text = "Bördans vikt bedöms tillsammans med avståndet från ländryggen. Inom underarmsavstånd är 7-25 kg gult och över 25 kg rött. Inom trekvarts armavstånd är 3-15 kg gult och över 15 kg rött. Med en hand är 2-5 kg gult och över 5 kg, eller över 0,5 kg med överhandsgrepp, rött. Förvärrande faktorer gör lyftet tyngre än vikten anger."
        Me.Label7.Text = "Referens: AFS 1998:1"
    End Sub
End Class
