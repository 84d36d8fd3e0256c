''' <summary>
''' Shown by Form1.Button2_Click after a right answer. OK, or Enter, closes it.
''' </summary>
Public Class reponse_exacte
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
