''' <summary>
''' Shown by Form1.Button2_Click after a wrong answer: the window of reponse_exacte with its own
''' message.
''' </summary>
Public Class reponse_inexacte
    Inherits reponse_exacte

    Public Sub New()
        MyBase.New()
        Label1.ForeColor = Color.Red
        Label1.Text = "Ta réponse est inexacte. Corrige-la."
    End Sub
End Class
