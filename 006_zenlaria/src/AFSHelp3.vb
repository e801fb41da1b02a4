''' <summary>
''' Help for the pushing/pulling page, opened from its picture. It is AFSHelp5's window with its own text.
''' </summary>
Public Class AFSHelp3
    Inherits AFSHelp5

    Public Sub New()
        MyBase.New()
        Me.GroupBox1.Text = "Modell för bedömning av att skjuta och dra"
        Me.Label1.Text = "Kraften bedöms vid igångsättandet och som kontinuerlig kraft när bördan är i rörelse. Med två händer är 150-300 N vid igångsättandet gult och över 300 N rött, kontinuerligt 100-200 N gult och över 200 N rött. Vid enhandshantering är 100-200 N vid igångsättandet och 75-150 N kontinuerligt gult, högre krafter rött."
        Me.Label7.Text = "Referens: AFS 1998:1"
    End Sub
End Class
