''' <summary>
''' Each test runs Form1 as the program does, with Dossier and DossierBilans in a new temporary
''' folder, and answers the modal windows from a Timer.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own folder, because xUnit builds a new instance of the class for every
    ''' test and this name is random under the temporary folder.
    ''' </summary>
    Private ReadOnly racine As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly f As Form1
    ''' <summary>
    ''' Setting DialogResult on a window shown modally closes it, and ShowDialog returns Yes.
    ''' </summary>
    Private ReadOnly Oui As Action(Of Form) = Sub(d) d.DialogResult = DialogResult.Yes
    ''' <summary>
    ''' Clicks the first button captioned "Open" in the given window; First throws when there is
    ''' none, which fails the test.
    ''' </summary>
    Private ReadOnly Ouvrir As Action(Of Form) = Sub(d) d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()

    Public Sub New()
        ' Bilans gets two class folders, and only CM1 holds a pupil file, so
        ' ChoixClasse_ListeSesEleves can expect exactly one name.
        IO.Directory.CreateDirectory(racine & "/Dictees")
        IO.Directory.CreateDirectory(racine & "/Bilans/CM1")
        IO.Directory.CreateDirectory(racine & "/Bilans/CE2")
        IO.File.WriteAllText(racine & "/Bilans/CM1/Dupont.txt", "")
        ' A leftover ddj.txt exists before Form1 starts, so Demarrage_ListeLesClassesEtSupprimeDdj
        ' can check that startup removed it.
        IO.File.WriteAllText(racine & "/Dictees/ddj.txt", "ancienne")
        ' The empty fifth line ends the items, so "Après la ligne vide." is not counted and the
        ' tests expect "Items: 0/2".
        Ecrire("chat.txt", "Victor Hugo", "Le chat", "Le chat dort.", "Il rêve.", "", "Après la ligne vide.")
        ' Both settings are set before Form1 is built, so everything the form does on show sees
        ' only the temporary folders.
        Global.DICTEE.My.MySettings.Default.Item("Dossier") = racine & "/Dictees"
        Global.DICTEE.My.MySettings.Default.Item("DossierBilans") = racine & "/Bilans"
        f = New Form1
        ' DoEvents runs the messages that Show queued, including Load, before any test step.
        f.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    Private Sub Ecrire(nom As String, ParamArray lignes() As String)
        ' Each argument becomes one line: the author first, then the title, then the items, the
        ' layout Dialog1 writes.
        IO.File.WriteAllLines(racine & "/Dictees/" & nom, lignes)
    End Sub

    ''' <summary>Clicks, and hands each modal window that the click shows to the next answer.</summary>
    Private Sub Cliquer(clic As Action, ParamArray reponses() As Action(Of Form))
        ' n counts the answers given, and dernier remembers the last window answered.
        Dim n As Integer = 0
        Dim dernier As Form = Nothing
        ' Ticks of a Windows Forms timer reach the UI thread while the modal loop started by clic
        ' pumps messages, so the answers run although clic has not returned.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim d As Form = Application.OpenForms.OfType(Of Form)().LastOrDefault(Function(x) x.Modal)
                               ' A window already answered but not yet closed is skipped, so one
                               ' window never uses up two answers; once every answer is used,
                               ' further windows are left alone.
                               If d Is Nothing OrElse d Is dernier OrElse n >= reponses.Length Then Return
                               dernier = d
                               n += 1
                               reponses(n - 1)(d)
                           End Sub
        t.Start()
        clic()
        ' The timer is disposed only after clic returns, when the last modal window has closed.
        t.Dispose()
        ' Fails when the click showed fewer modal windows than answers given, for example when it
        ' showed none and returned at once.
        Assert.Equal(reponses.Length, n)
    End Sub

    Private Sub Choisir(classe As String, nom As String)
        f.ComboBox1.SelectedItem = classe
        f.ComboBox2.SelectedItem = nom
        ' Button3 takes the two selections into the status bar.
        f.Button3.PerformClick()
    End Sub

    Private Sub OuvrirDictee(nom As String)
        ' The file is named before the click, so the only thing left to do in the window is Open.
        f.OpenFileDialog1.FileName = racine & "/Dictees/" & nom
        Cliquer(AddressOf f.OuvrirToolStripMenuItem.PerformClick, Ouvrir)
    End Sub

    <Fact>
    Public Sub Demarrage_ListeLesClassesEtSupprimeDdj()
        Assert.Equal({"CE2", "CM1"}, f.ComboBox1.Items.Cast(Of String)())
        Assert.False(IO.File.Exists(racine & "/Dictees/ddj.txt"))
    End Sub

    <Fact>
    Public Sub ChoixClasse_ListeSesEleves()
        f.ComboBox1.SelectedItem = "CM1"
        Assert.Equal({"Dupont"}, f.ComboBox2.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Valider_AfficheClasseEtNom()
        f.ComboBox1.Text = ""
        f.ComboBox2.Text = ""
        f.Button3.PerformClick()
        ' With nothing chosen, the status bar shows the placeholder words instead of a class and a
        ' name.
        Assert.Equal("Classe", f.ToolStripStatusLabel8.Text)
        Assert.Equal("Nom", f.ToolStripStatusLabel9.Text)
        f.choixclasse()
        Choisir("CM1", "Dupont")
        Assert.Equal("CM1", f.ToolStripStatusLabel8.Text)
        Assert.Equal("Dupont", f.ToolStripStatusLabel9.Text)
        Assert.Equal("Erreur(s): 0", f.ToolStripStatusLabel6.Text)
    End Sub

    <Fact>
    Public Sub Ouvrir_LitAuteurTitreEtItemsJusquALigneVide()
        Choisir("CM1", "Dupont")
        OuvrirDictee("chat.txt")
        Assert.Equal("Victor Hugo", f.Label1.Text)
        Assert.Equal("Le chat", f.Label2.Text)
        ' Two items, since reading stops at the empty line in chat.txt.
        Assert.Equal("Items: 0/2", f.ToolStripStatusLabel2.Text)
        Assert.Equal("Série : 1", f.ToolStripStatusLabel1.Text)
        ' Cancelling the dialog leaves the dictation as it was.
        f.Button1.PerformClick()
        f.Button1.PerformClick()
        ' Cancel must leave the author and both buttons as they were after the two clicks above.
        Cliquer(AddressOf f.OuvrirToolStripMenuItem.PerformClick, Sub(d) d.DialogResult = DialogResult.Cancel)
        Assert.Equal("Victor Hugo", f.Label1.Text)
        Assert.True(f.Button1.Enabled And f.Button2.Enabled)
    End Sub

    <Fact>
    Public Sub Dictee_ErreurAideEtValidation()
        Choisir("CM1", "Dupont")
        OuvrirDictee("chat.txt")
        f.Button1.PerformClick()
        Assert.Equal("Le chat dort.", f.TextBox2.Text)
        f.Button1.PerformClick()
        ' "Le cx" parts from "Le chat dort." at the fourth character, so the text turns red and
        ' one error is counted.
        f.TextBox1.Text = "Le cx"
        Assert.Equal(Drawing.Color.Red, f.TextBox1.ForeColor)
        Assert.Equal("Erreur(s): 1", f.ToolStripStatusLabel6.Text)
        f.Button1.PerformClick()
        Assert.Equal("Aide(s): 1", f.ToolStripStatusLabel5.Text)
        f.Button1.PerformClick()
        ' A wrong answer leaves the count at 0 and shows reponse_inexacte; the right one raises it
        ' to "1 / 2".
        f.Button2.PerformClick()
        Assert.Equal("Items: 0/2", f.ToolStripStatusLabel2.Text)
        Assert.True(Global.DICTEE.My.MyProject.Forms.reponse_inexacte.Visible)
        f.TextBox1.Text = "Le chat dort."
        f.Button2.PerformClick()
        Assert.Equal("Items: 1 / 2", f.ToolStripStatusLabel2.Text)
        Assert.True(Global.DICTEE.My.MyProject.Forms.reponse_exacte.Visible)
        Assert.Equal("Suivant", f.Button1.Text)
    End Sub

    <Fact>
    Public Sub FinDeDictee_EcritLesBilansImprimeEtRevientAuChoix()
        Dim pages As Integer = 0
        ' Counts the printed pages, and the test expects exactly one.
        AddHandler f.PrintDocument1.PrintPage, Sub() pages += 1
        Ecrire("un.txt", "Auteur", "Titre", "Fin.")
        Choisir("CM1", "Dupont")
        OuvrirDictee("un.txt")
        f.Button1.PerformClick()
        f.Button1.PerformClick()
        f.TextBox1.Text = "Fx"
        f.Button1.PerformClick()
        f.Button1.PerformClick()
        f.TextBox1.Text = "Fin."
        ' Two modal windows follow the last right answer, and both get Yes before the reports are
        ' checked.
        Cliquer(AddressOf f.Button2.PerformClick, Oui, Oui)
        For Each bilan In {racine & "/Bilans/bilans.txt", racine & "/Bilans/CM1/Dupont.txt"}
            Dim texte As String = IO.File.ReadAllText(bilan)
            Assert.Contains(Now.ToString("D"), texte)
            Assert.Contains("Dupont , CM1", texte)
            Assert.Contains("Fin.", texte)
            Assert.Contains("Dictée terminée en ", texte)
            ' One error from "Fx" and one help from the Button1 click that follows it.
            Assert.Contains("1 erreurs, 1 aides.", texte)
        Next
        Assert.Equal(1, pages)
        Assert.True(f.ComboBox1.Visible)
    End Sub

    <Fact>
    Public Sub Quitter_NonLaisseLeProgramme()
        Cliquer(AddressOf f.QuitterToolStripMenuItem1.PerformClick, Sub(d) d.DialogResult = DialogResult.No)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub DicteeDuJour_TelechargeLitEtSupprime()
        Dim port As Integer
        ' Port 0 lets the system pick a free port; the listener stops so that HttpListener can
        ' take that port.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        port = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Dim serveur As New Net.HttpListener
        serveur.Prefixes.Add("http://127.0.0.1:" & port & "/DDJ/")
        serveur.Start()
        serveur.BeginGetContext(Sub(ar)
                                    Dim c = serveur.EndGetContext(ar)
                                    ' One request is answered with five LF-ended lines: author,
                                    ' title and three items, hence "Items: 0/3".
                                    Dim octets = Text.Encoding.UTF8.GetBytes("La Fontaine" & vbLf & "Le corbeau" & vbLf & "Maître corbeau," & vbLf & "sur un arbre perché," & vbLf & "tenait en son bec un fromage." & vbLf)
                                    c.Response.OutputStream.Write(octets, 0, octets.Length)
                                    c.Response.Close()
                                End Sub, Nothing)
        ' The download address points at the local server, under the prefix it listens on.
        Global.DICTEE.My.MySettings.Default.Item("AdresseDDJ") = "http://127.0.0.1:" & port & "/DDJ/ddj.txt"
        f.ToolStripMenuItem2.PerformClick()
        serveur.Close()
        Assert.Equal("La Fontaine", f.Label1.Text)
        Assert.Equal("Le corbeau", f.Label2.Text)
        Assert.Equal("Items: 0/3", f.ToolStripStatusLabel2.Text)
        ' The downloaded file is read and then deleted, so no ddj.txt stays in Dossier.
        Assert.False(IO.File.Exists(racine & "/Dictees/ddj.txt"))
    End Sub

    <Fact>
    Public Sub Enseignant_EcritUneDictéeQueOuvrirRelit()
        f.NouvelleDictéeToolStripMenuItem.PerformClick()
        Dim d As Dialog1 = Global.DICTEE.My.MyProject.Forms.Dialog1
        d.TextBox1.Text = "Jules Verne"
        ' Dialog1 drops the empty middle line, so the saved dictation has two items.
        d.TextBox3.Text = "Le Nautilus" & vbNewLine & vbNewLine & "plonge."
        ' With the title still empty, OK warns and writes nothing, so Dossier holds only chat.txt.
        Cliquer(AddressOf d.OK_Button.PerformClick, Sub(m) m.DialogResult = DialogResult.OK)
        Assert.Equal({racine & "/Dictees/chat.txt"}, IO.Directory.GetFiles(racine & "/Dictees"))
        d.TextBox2.Text = "Sous les mers"
        d.OK_Button.PerformClick()
        Assert.False(d.Visible)
        OuvrirDictee("Sous les mers.txt")
        Assert.Equal("Jules Verne", f.Label1.Text)
        Assert.Equal("Sous les mers", f.Label2.Text)
        Assert.Equal("Items: 0/2", f.ToolStripStatusLabel2.Text)
    End Sub

    <Fact>
    Public Sub APropos_AfficheNomEtVersion()
        f.AProposToolStripMenuItem.PerformClick()
        Dim a As Apropos = Global.DICTEE.My.MyProject.Forms.Apropos
        Assert.True(a.Visible)
        ' My.Application.Info joins the title and the assembly version with one space.
        Assert.Equal("DICTEE 1.0.0.0", a.Label1.Text)
        a.OK_Button.PerformClick()
        Assert.False(a.Visible)
    End Sub
End Class
