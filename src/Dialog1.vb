''' <summary>
''' Teacher's window for a new dictation. OK writes Dossier\&lt;title&gt;.txt in the format Ouvrir
''' reads: the author, the title, then each non-empty line of the text.
''' </summary>
Public Class Dialog1
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim dictee As String
        If TextBox2.Text.Trim = "" Or TextBox3.Text.Trim = "" Then
            MsgBox("Il faut un titre et un texte.", MsgBoxStyle.Exclamation, "Enseignant")
            Exit Sub
        End If
        dictee = TextBox1.Text & vbNewLine & TextBox2.Text & vbNewLine
        For Each LigneTexte As String In TextBox3.Lines
            If LigneTexte <> "" Then
                dictee = dictee & LigneTexte & vbNewLine
            End If
        Next
        My.Computer.FileSystem.WriteAllText(My.Settings.Dossier & "\" & TextBox2.Text & ".txt", dictee, False, System.Text.Encoding.UTF8)
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub
End Class
