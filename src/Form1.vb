''' <summary>
''' Main window. j is the index of the current line in TexteDictee, ligne the number of lines, and
''' brep the number answered correctly.
''' </summary>
Public Class Form1
    'Variables du chronomètre
    Dim hd As DateTime
    Dim hd1 As DateTime
    Dim hf As DateTime
    Dim duree As TimeSpan
    ''' <summary>
    ''' Set once when the form is created, so every report of the session carries this date.
    ''' </summary>
    Dim madate As DateTime = Now
    Dim affmin As String
    Dim affsecond As String
    'Variables d'analyse
    Dim nbrep As Integer
    Dim brep As Integer
    Dim i As Integer
    Dim j As Integer
    Dim k As Integer
    Dim serie As Integer
    Dim ligne As Integer
    Dim LongueurReponse As Integer
    'Variables du texte de la dictée lue et stockée dans une collection
    Dim LigneTexte As String
    Dim test As String
    Dim TexteDictee As New ArrayList()
    Dim TexteReponse As String
    'Variables dossier dictées
    Dim DlgOpenFile As New OpenFileDialog()
    'Variables de gestion du texte 
    Dim memotexte As String
    'Variables du bilan de la dictée
    Dim bilan As String
    Dim lignebilan As String
    Dim erreurs As Integer
    Dim aides As Integer
    'Variables de l'enseignant
    Dim fichier As String
    Dim dossier As String
    Dim niveau As Integer
    Dim classe(10) As String
    Dim nom As String
    'Initialisation des controles
    Public Sub init()
        Label1.Visible = True
        Label1.Text = "Dans le menu Dictées, choisis ouvrir pour commencer une nouvelle dictée."
        Label2.Visible = True
        Label2.Text = "Dans le menu Dictées, tu peux aussi choisir la dictée du jour."
        TextBox1.Visible = True
        TextBox2.Visible = True
        Button1.Visible = True
        Button2.Visible = True
        Button3.Visible = False
        ComboBox1.Visible = False
        ComboBox2.Visible = False
        erreurs = 0
        aides = 0
        TextBox1.Text = ""
        ToolStripStatusLabel1.Text = "Série : " & serie
        ToolStripStatusLabel2.Text = "Items : "
        ToolStripStatusLabel6.Text = "Erreur(s): " & erreurs
        ToolStripStatusLabel5.Text = "Aide(s): " & aides
        ' Timer1 measures from hd, so the displayed time restarts here.
        hd = Now
        Button1.Enabled = False
        Button2.Enabled = False
        memotexte = ""
        j = 0
    End Sub
    ''' <summary>
    ''' Class names are the subfolder names of DossierBilans, and pupil names are the files inside
    ''' them.
    ''' </summary>
    Public Sub choixclasse()
        Label1.Visible = True
        Label1.Text = "Bonjour et bienvenue dans le programme Dictées."
        Label2.Visible = True
        Label2.Text = "Choisis ta classe et ton nom, puis clique sur valider."
        TextBox1.Visible = False
        TextBox2.Visible = False
        Button1.Visible = False
        Button2.Visible = False
        Button3.Visible = True
        ComboBox1.Visible = True
        ComboBox2.Visible = True
        ToolStripStatusLabel8.Text = ""
        ToolStripStatusLabel9.Text = ""

        My.Computer.FileSystem.CurrentDirectory = My.Settings.DossierBilans
        ' Abonnements au dossier bilans (classe)
        i = 1
        ComboBox1.Items.Clear()
        For Each fichier In My.Computer.FileSystem.GetDirectories(My.Settings.DossierBilans)
            ' Keeps the last path segment, so "...\Bilans\CM1" gives "CM1" ("/" under Mono).
            i = fichier.LastIndexOf(IO.Path.DirectorySeparatorChar)
            k = fichier.Length
            fichier = fichier.Substring(i + 1, k - i - 1)
            ComboBox1.Items.Add(fichier)
        Next
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox2.ShortcutsEnabled = False
        TextBox1.ShortcutsEnabled = False
        If My.Computer.FileSystem.FileExists("c:\Dictées\dictee.exe") Then
            My.Computer.FileSystem.DeleteFile("c:\Dictées\dictee.exe")
        End If
        SetAttr(My.Settings.DossierBilans, vbHidden)
        choixclasse()
        ' Si la dictée du jour n'a pas été invoquée, on la supprime
        If My.Computer.FileSystem.FileExists(My.Settings.Dossier & "\ddj.txt") Then
            My.Computer.FileSystem.DeleteFile(My.Settings.Dossier & "\ddj.txt")
        End If
    End Sub

    ''' <summary>
    ''' j is reused here as scratch. Button3 calls init, which resets j to 0 before any dictation
    ''' starts.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ComboBox2.Items.Clear()
        My.Computer.FileSystem.CurrentDirectory = My.Settings.DossierBilans & "\" & ComboBox1.SelectedItem
        ' Abonnement aux élèves (nom)
        i = 1
        For Each fichier In My.Computer.FileSystem.GetFiles(My.Computer.FileSystem.CurrentDirectory)
            i = fichier.LastIndexOf(IO.Path.DirectorySeparatorChar)
            ' Takes the name between the last directory separator and the last dot, so
            ' "...\CM1\Dupont.txt" gives "Dupont". Every file is expected to have an extension.
            j = fichier.LastIndexOf(".")
            k = fichier.Length
            fichier = fichier.Substring(i + 1, j - i - 1)
            ComboBox2.Items.Add(fichier)
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        hf = Now
        duree = hf - hd
        ' Only the Minutes and Seconds components are shown, so 1 h 5 min 7 s displays as "05 :
        ' 07".
        If duree.Minutes < 10 Then
            affmin = "0" + duree.Minutes.ToString
        Else
            affmin = duree.Minutes.ToString
        End If
        If duree.Seconds < 10 Then
            affsecond = "0" + duree.Seconds.ToString
        Else
            affsecond = duree.Seconds.ToString
        End If
        ToolStripStatusLabel3.Text = affmin & " : " & affsecond
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Enter now validates the answer, and Button2_Click hands it back to Button1.
        AcceptButton = Button2
        ' Each click advances a state machine keyed on the button caption. The Case strings must
        ' match exactly the captions set here, in Button2_Click and when a dictation is loaded.
        Select Case Button1.Text
            Case "Commencer"
                'label du mot
                TextBox2.Text = TexteDictee(j)
                'textbox pour lastockage
                TextBox1.Enabled = False
                Button1.Text = "J'ai mémorisé."
                Button2.Enabled = False
            Case "Suivant"
                TextBox2.Text = TexteDictee(j)
                TextBox1.Text = ""
                ' Cleared so the previous line's answer is not restored into the next one.
                memotexte = ""
                TextBox1.Enabled = False
                Button1.Text = "J'ai mémorisé."
                Button2.Enabled = False
            Case "Revoir"
                'On affiche le mot
                TextBox2.Text = TexteDictee(j)
                Button1.Text = "J'ai mémorisé."
                ' The partial answer is kept so that "J'ai mémorisé." restores it after the pupil
                ' looks again. Each look counts as one help.
                memotexte = TextBox1.Text
                TextBox1.Text = ""
                TextBox1.Enabled = False
                Button2.Enabled = False
                aides = aides + 1
                ToolStripStatusLabel5.Text = "Aide(s): " & aides
            Case "J'ai mémorisé."
                TextBox1.Enabled = True
                TextBox1.Text = memotexte
                TextBox2.Text = ""
                Button1.Text = "Revoir"
                Button2.Enabled = True
        End Select

        TextBox1.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim retour As String
        Dim reponse As MsgBoxResult
        Dim rep As MsgBoxStyle
        Dim titre As String
        AcceptButton = Button1
        'On vérifie si le mot entré est le bon
        If TextBox1.Text.Trim(" ") = TexteDictee(j).ToString.Trim(" ") Then
            j = j + 1
            brep = brep + 1
            ' On écrit le nombre de mots réussis
            ToolStripStatusLabel2.Text = "Items: " & brep & " / " & ligne
            ' Si ce n'est pas la dernière réponse exacte
            If ligne <> j Then
                reponse_exacte.Activate()
                reponse_exacte.Show()
            End If
            Button1.Text = "Suivant"
        Else
            reponse_inexacte.Activate()
            reponse_inexacte.Show()
        End If

        If j = ligne Then
            bilan = ""
            lignebilan = ""
            ' Ecrire la date
            bilan = bilan & madate.ToString("D") & vbNewLine & vbNewLine
            ' Ecrire la classe et le nom
            bilan = bilan & ToolStripStatusLabel9.Text & " , " & ToolStripStatusLabel8.Text
            bilan = bilan & vbNewLine & vbNewLine
            ' Ecrire le texte
            For i = 0 To ligne - 1
                lignebilan = lignebilan + TexteDictee(i) & " "
                If lignebilan.Length < 60 Then
                    bilan = bilan + TexteDictee(i) & " "
                Else
                    bilan = bilan + TexteDictee(i) & vbNewLine
                    lignebilan = ""
                End If
            Next
            ' Ecrire la durée de la dictée
            bilan = bilan & vbNewLine & vbNewLine & "Dictée terminée en " & duree.Minutes & " minute(s) " & duree.Seconds & " secondes"
            bilan = bilan & vbNewLine & erreurs.ToString & " erreurs, " & aides.ToString & " aides."
            bilan = bilan & vbNewLine & vbNewLine
            TextBox2.Text = bilan
            ' Ecrire le bilan dans un fichier
            My.Computer.FileSystem.CurrentDirectory = My.Settings.DossierBilans
            My.Computer.FileSystem.WriteAllText("bilans.txt", bilan, True)
            ' The status labels hold "Classe" and "Nom" when nothing was chosen, so the report
            ' then goes to Classe\Nom.txt. Both writes append.
            fichier = My.Computer.FileSystem.CurrentDirectory & "\" & ToolStripStatusLabel8.Text & "\" & ToolStripStatusLabel9.Text & ".txt"
            My.Computer.FileSystem.WriteAllText(fichier, bilan, True)
            ' Eventuellement imprimer le bilan
            retour = "Dictée terminée" & vbNewLine & "Veux-tu imprimer le bilan ?"
            ' No is the default button, so Enter does not print.
            rep = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo
            titre = "Impression du bilan."
            reponse = MsgBox(retour, rep, titre)
            If reponse = MsgBoxResult.Yes Then
                ' PrintPage draws the field bilan, which still holds this report.
                PrintDocument1.Print()
            End If
            TextBox2.Text = ""
            ' Eventuellement changer de dictée
            retour = "Une autre dictée ?"
            rep = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo
            titre = "Dictée."
            reponse = MsgBox(retour, rep, titre)
            If reponse = MsgBoxResult.Yes Then
                choixclasse()
            Else
                End
            End If
        End If
    End Sub
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Lorsqu'on entre la valeur de touche entrée entre la touche Entrée ne fait rien
        If (Asc(e.KeyChar) = Keys.Enter) Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub ConfigurationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form2.Activate()
        Form2.Show()
    End Sub

    ''' <summary>
    ''' Expected file format is the author, then the title, then one item per line.
    ''' </summary>
    Private Sub OuvrirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OuvrirToolStripMenuItem.Click
        OpenFileDialog1.InitialDirectory = My.Settings.Dossier

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            'On (ré)initialise les variables lorsque l'on ouvre une nouvelle dictée
            init()
            TextBox2.Text = ""
            Label1.Text = ""
            TexteDictee.Clear()
            ' Lecture du fichier
            Dim sr As New System.IO.StreamReader(OpenFileDialog1.FileName)
            ' Lecture de la première ligne de la dictée: l'auteur
            LigneTexte = sr.ReadLine
            Label1.Text = LigneTexte
            ' Lecture de la deuxième ligne de la dictée: le titre
            LigneTexte = sr.ReadLine
            Label2.Text = LigneTexte
            ' Lecture des lignes du texte de la dictée
            ligne = 0
            brep = 0
            Do
                LigneTexte = sr.ReadLine
                ' An empty line compares equal to Nothing in Visual Basic, so reading stops at the
                ' first blank line as well as at end of file, and any items after it are ignored.
                If LigneTexte <> Nothing Then
                    ' Replacements are made before storing, so the answer is checked against the
                    ' replaced text.
                    LigneTexte = LigneTexte.Replace(Chr(146), "'")

                    LigneTexte = LigneTexte.Replace(Chr(133), "...")
                    TexteDictee.Add(LigneTexte)
                    TextBox2.Text = TextBox2.Text & LigneTexte & " "
                    ligne = ligne + 1
                End If
                ' Lecture des autres lignes du texte de la dictée
            Loop Until LigneTexte = Nothing

            'Fermeture du fichier texte de la dictée
            sr.Close()
            ' Counts the dictations loaded in this session, and init does not reset it.
            serie = serie + 1
            ' Le texte du bouton change
            ToolStripStatusLabel1.Text = "Série : " & serie
            ToolStripStatusLabel2.Text = "Items: " & brep & "/" & ligne
            Button1.Text = "Commencer"
            Button1.Enabled = True
            Button2.Enabled = False

            ' Le background de la textbox2 est blanc par défaut,
            TextBox2.BackColor = Color.White
            'Le forecolor de la textbox2 est noir par défaut,
            TextBox2.ForeColor = Color.Black
        End If

    End Sub

    Private Sub QuitterToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitterToolStripMenuItem1.Click
        Dim retour As String
        Dim reponse As MsgBoxResult
        Dim rep As MsgBoxStyle
        Dim titre As String

        retour = "Es-tu sûr de vouloir quitter le programme ?"
        rep = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo
        titre = "Dictée."
        reponse = MsgBox(retour, rep, titre)

        If reponse = MsgBoxResult.Yes Then
            End
        End If
    End Sub

    Private Sub NouvelleDictéeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NouvelleDictéeToolStripMenuItem.Click
        Dialog1.Activate()
        Dialog1.Show()
    End Sub    
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Draws one page only, at 15,15. HasMorePages is never set, so a longer report is cut at
        ' the bottom of the page.
        e.Graphics.DrawString(bilan, New Font("Arial", 14, FontStyle.Regular), Brushes.Black, 15, 15)
    End Sub
    ''' <summary>
    ''' Empty choices fall back to "Classe" and "Nom", which later name the report folder and file.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ComboBox1.Text <> "" Then
            ToolStripStatusLabel8.Text = ComboBox1.Text
        Else
            ToolStripStatusLabel8.Text = "Classe"
        End If
        If ComboBox2.Text <> "" Then
            ToolStripStatusLabel9.Text = ComboBox2.Text
        Else
            ToolStripStatusLabel9.Text = "Nom"
        End If
        init()
    End Sub
    ' Le contrôle TextBox1 contient la chaine de l'élève
    ' Sa longueur correspond à la valeur de la ligne que l'élève doit saisir
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Compares the typed text with the same-length prefix of the expected line. With "Le
        ' chat", "Le ch" stays black while "Le cj" turns red and beeps. Typed text longer than the
        ' line never matches.
        LongueurReponse = TextBox1.Text.Length
        ' j reaches the line count after the last correct answer, and this guard keeps the index
        ' in range.
        If LongueurReponse = 0 OrElse j >= TexteDictee.Count Then
            Exit Sub
        End If
        If LongueurReponse > (TexteDictee(j).ToString.Length) Then
            LongueurReponse = TexteDictee(j).ToString.Length
        End If
        If TextBox1.Text = TexteDictee(j).ToString.Substring(0, LongueurReponse) Then
            TextBox1.ForeColor = Color.Black
        Else
            TextBox1.ForeColor = Color.Red
            Beep()
        End If
    End Sub

    Private Sub AProposToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AProposToolStripMenuItem.Click
        Apropos.Activate()
        Apropos.Show()
    End Sub
    Private Sub TextBox1_ForeColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.ForeColorChanged
        If TextBox1.ForeColor = Color.Black Then
            Exit Sub
        End If
        ' ForeColorChanged fires only when the colour actually changes, so a run of wrong keys
        ' counts once. Typing "Le cj" then "Le cjx", fixing back to black and erring again counts
        ' 2.
        erreurs = erreurs + 1
        ToolStripStatusLabel6.Text = "Erreur(s): " & erreurs
    End Sub

   
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        init()
        TextBox2.Text = ""
        TexteDictee.Clear()
        ' Without an overwrite argument DownloadFile fails if ddj.txt already exists. The file is
        ' deleted after reading and again at start-up.
        My.Computer.Network.DownloadFile(My.Settings.AdresseDDJ, My.Settings.Dossier & "\ddj.txt")

        ' Lecture du fichier
        Dim sr As New System.IO.StreamReader(My.Settings.Dossier & "\ddj.txt")
        ' Lecture de la première ligne de la dictée: l'auteur
        LigneTexte = sr.ReadLine
        Label1.Text = LigneTexte
        ' Lecture de la deuxième ligne de la dictée: le titre
        LigneTexte = sr.ReadLine
        Label2.Text = LigneTexte
        ' Lecture des lignes du texte de la dictée
        ligne = 0
        brep = 0
        Do
            LigneTexte = sr.ReadLine
            ' Same rule as in the Ouvrir handler: the first blank line ends the dictation.
            If LigneTexte <> Nothing Then
                LigneTexte = LigneTexte.Replace(Chr(146), "'")

                LigneTexte = LigneTexte.Replace(Chr(133), "...")
                TexteDictee.Add(LigneTexte)
                TextBox2.Text = TextBox2.Text & LigneTexte & " "
                ligne = ligne + 1
            End If
            ' Lecture des autres lignes du texte de la dictée
        Loop Until LigneTexte = Nothing

        'Fermeture du fichier texte de la dictée
        sr.Close()
        serie = serie + 1
        ' Le texte du bouton change
        ToolStripStatusLabel1.Text = "Série : " & serie
        ToolStripStatusLabel2.Text = "Items: " & brep & "/" & ligne
        Button1.Text = "Commencer"
        Button1.Enabled = True
        Button2.Enabled = False

        ' Le background de la textbox2 est blanc par défaut,
        TextBox2.BackColor = Color.White
        'Le forecolor de la textbox2 est noir par défaut,
        TextBox2.ForeColor = Color.Black
        ' Removed once read. Form1_Load also removes a copy left by an interrupted run.
        My.Computer.FileSystem.DeleteFile(My.Settings.Dossier & "\ddj.txt")

    End Sub
End Class
