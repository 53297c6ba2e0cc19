' Les tâches partagent ajoutDeTache.taches et taches.json, et Windows Forms sous Mono ne supporte
' pas des formulaires menés depuis plusieurs fils à la fois : pas de tests en parallèle.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' These xUnit tests drive the task forms through Windows Forms. Each test first seeds the shared
''' list ajoutDeTache.taches and taches.json with Preparer, then opens a form with Ouvrir and works
''' its controls or grid cells by name. It then checks the in-memory list and the file read back by
''' LireFichier. Repondre runs the clicks that raise modal message boxes so that the tests do not
''' block, which is why the answers are set before the click.
''' </summary>
Public Class TachesTests

    Private Shared Function Tache(titre As String, debut As Integer, fin As Integer) As Tache
        ' Hours are offsets from today's midnight, so Tache("Un", 8, 9) runs from 08:00 to 09:00
        ' today, and its description "desc Un" is what the grid test expects.
        Return New Tache(titre, "desc " & titre, Date.Today.AddHours(debut), Date.Today.AddHours(fin))
    End Function

    ' Part d'une liste connue, enregistrée dans taches.json
    Private Shared Sub Preparer(ParamArray liste() As Tache)
        ' Replacing the list before saving means the file holds exactly the given tasks;
        ' Preparer() with no arguments writes an empty list.
        ajoutDeTache.taches = New List(Of Tache)(liste)
        ajoutDeTache.SauvegarderTaches()
    End Sub

    Private Shared Function LireFichier() As List(Of Tache)
        Return JsonConvert.DeserializeObject(Of List(Of Tache))(File.ReadAllText("taches.json"))
    End Function

    ''' <summary>
    ''' Show runs the form's loading code, so startup work such as reading taches.json has happened
    ''' before the caller asserts anything.
    ''' </summary>
    Private Shared Function Ouvrir(Of T As {Form, New})() As T
        Dim formulaire As New T
        formulaire.Show()
        Return formulaire
    End Function

    ' Répond à chaque boîte de message modale ouverte pendant l'action
    Private Shared Sub Repondre(reponse As DialogResult, action As Action)
        ' The timer ticks through the message loop that a modal box keeps pumping, so every 100 ms
        ' any open modal form gets the chosen DialogResult, which closes it and hands that result
        ' back to the code that opened it.
        Dim minuteur As New Timer With {.Interval = 100}
        AddHandler minuteur.Tick, Sub()
                                      ' The forms are copied to a list first because closing a
                                      ' modal form changes Application.OpenForms during the loop.
                                      For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                          If f.Modal Then f.DialogResult = reponse
                                      Next
                                  End Sub
        minuteur.Start()
        Try
            action()
        Finally
            ' Disposing in Finally stops the timer even if the action throws, so it cannot answer
            ' boxes raised later.
            minuteur.Dispose()
        End Try
    End Sub

    Private Shared Sub Cliquer(formulaire As Form, bouton As String)
        CType(formulaire.Controls(bouton), Button).PerformClick()
    End Sub

    Private Shared Function Grille(vue As vueTaches) As DataGridView
        Return CType(vue.Controls("DataGridView1"), DataGridView)
    End Function

    ' Un clic sur le contenu d'une cellule de la grille, comme le fait la souris
    Private Shared Sub CliquerCellule(vue As vueTaches, colonne As Integer, ligne As Integer)
        ' OnCellContentClick is not public, so reflection calls it to raise CellContentClick as a
        ' real click would; in these tests column 0 saves, column 1 deletes and column 7 marks a
        ' task done.
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(Grille(vue), {New DataGridViewCellEventArgs(colonne, ligne)})
    End Sub

    <Fact>
    Public Sub Demarrage_charge_les_taches_enregistrees()
        Preparer(Tache("Enregistrée", 8, 9))
        ' Emptying the list after saving means only a load from the file can bring the task back.
        ajoutDeTache.taches = New List(Of Tache)
        Dim accueil = Ouvrir(Of frm_accueil)()
        Assert.Equal("Enregistrée", ajoutDeTache.taches.Single().Titre)
        accueil.Close()

        ' Sans fichier, la liste garde son contenu
        File.Delete("taches.json")
        accueil = Ouvrir(Of frm_accueil)()
        Assert.Equal("Enregistrée", ajoutDeTache.taches.Single().Titre)
        accueil.Close()
    End Sub

    <Fact>
    Public Sub Ajouter_enregistre_la_tache_du_jour()
        Preparer()
        Dim ajout = Ouvrir(Of ajoutDeTache)()
        ajout.Controls("txt_titre").Text = "Courses"
        ajout.Controls("txt_description").Text = "Pain"
        ' The seconds are dropped and the date becomes today, so 14:37:52 on another day is stored
        ' as today at 14:37.
        CType(ajout.Controls("ctrl_heurDebut"), DateTimePicker).Value = New Date(2024, 5, 3, 14, 37, 52)
        CType(ajout.Controls("ctrl_heurFin"), DateTimePicker).Value = New Date(2024, 5, 3, 15, 5, 10)
        Repondre(DialogResult.OK, Sub() Cliquer(ajout, "btn_ajoutLaTache"))
        ajout.Close()

        For Each liste In {ajoutDeTache.taches, LireFichier()}
            Dim tache = liste.Single()
            Assert.Equal("Courses", tache.Titre)
            Assert.Equal("Pain", tache.Description)
            Assert.Equal(Date.Today.AddHours(14).AddMinutes(37), tache.HeureDebut)
            Assert.Equal(Date.Today.AddHours(15).AddMinutes(5), tache.HeureFin)
            Assert.Equal("En attente", tache.Statut)
        Next
    End Sub

    <Fact>
    Public Sub Ajouter_refuse_une_plage_qui_touche_une_tache()
        Preparer(Tache("Réunion", 9, 10))
        ' Comparing the raw text shows the file was not rewritten at all.
        Dim avant = File.ReadAllText("taches.json")
        Dim ajout = Ouvrir(Of ajoutDeTache)()
        ' The new slot starts at 10:00, exactly when the meeting ends, and touching slots count as
        ' a clash.
        CType(ajout.Controls("ctrl_heurDebut"), DateTimePicker).Value = Date.Today.AddHours(10)
        CType(ajout.Controls("ctrl_heurFin"), DateTimePicker).Value = Date.Today.AddHours(11)
        Repondre(DialogResult.OK, Sub() Cliquer(ajout, "btn_ajoutLaTache"))
        ' Une fin avant le début est refusée elle aussi
        CType(ajout.Controls("ctrl_heurDebut"), DateTimePicker).Value = Date.Today.AddHours(12)
        Repondre(DialogResult.OK, Sub() Cliquer(ajout, "btn_ajoutLaTache"))
        ajout.Close()

        Assert.Single(ajoutDeTache.taches)
        Assert.Equal(avant, File.ReadAllText("taches.json"))
    End Sub

    <Fact>
    Public Sub Vue_liste_chaque_tache()
        Preparer(Tache("Un", 8, 9), Tache("Deux", 10, 11))
        Dim vue = Ouvrir(Of vueTaches)()
        Dim ligne = Grille(vue).Rows(1)
        Assert.Equal("Deux", ligne.Cells("Titre").Value)
        Assert.Equal("desc Deux", ligne.Cells("Description").Value)
        ' The cells hold dates as strings in the current culture's default format.
        Assert.Equal(Date.Today.AddHours(10).ToString(), ligne.Cells("Heure de début").Value)
        Assert.Equal(Date.Today.AddHours(11).ToString(), ligne.Cells("Heure de fin").Value)
        Assert.Equal("En attente", ligne.Cells("Statut").Value)
        Assert.Equal("Un", Grille(vue).Rows(0).Cells("Titre").Value)
        vue.Close()
    End Sub

    <Fact>
    Public Sub Modifier_enregistre_les_cellules_changees()
        Preparer(Tache("Un", 8, 9))
        Dim vue = Ouvrir(Of vueTaches)()
        Grille(vue).Rows(0).Cells("Titre").Value = "Un bis"
        Grille(vue).Rows(0).Cells("Heure de fin").Value = Date.Today.AddHours(12).ToString()
        Repondre(DialogResult.OK, Sub() CliquerCellule(vue, 0, 0))

        ' Une heure illisible ou une fin avant le début n'est pas enregistrée
        For Each heure In {"demain", Date.Today.AddHours(7).ToString()}
            Grille(vue).Rows(0).Cells("Heure de fin").Value = heure
            Repondre(DialogResult.OK, Sub() CliquerCellule(vue, 0, 0))
        Next
        vue.Close()

        For Each liste In {ajoutDeTache.taches, LireFichier()}
            Assert.Equal("Un bis", liste.Single().Titre)
            Assert.Equal(Date.Today.AddHours(12), liste.Single().HeureFin)
        Next
    End Sub

    <Fact>
    Public Sub Supprimer_retire_la_tache_si_confirme()
        Preparer(Tache("Un", 8, 9), Tache("Deux", 10, 11))
        Dim vue = Ouvrir(Of vueTaches)()
        ' Answering No leaves both tasks; the second click with Yes removes row 1, "Deux".
        Repondre(DialogResult.No, Sub() CliquerCellule(vue, 1, 1))
        Assert.Equal(2, LireFichier().Count)

        Repondre(DialogResult.Yes, Sub() CliquerCellule(vue, 1, 1))
        Assert.Equal("Un", Grille(vue).Rows(0).Cells("Titre").Value)
        Assert.Null(Grille(vue).Rows(1).Cells("Titre").Value)
        vue.Close()
        Assert.Equal("Un", ajoutDeTache.taches.Single().Titre)
        Assert.Equal("Un", LireFichier().Single().Titre)
    End Sub

    <Fact>
    Public Sub Accompli_enregistre_le_statut_reussi()
        Preparer(Tache("Un", 8, 9), Tache("Deux", 10, 11))
        Dim vue = Ouvrir(Of vueTaches)()
        ' No Repondre wraps this click, so marking row 1 done must not open a modal box; the first
        ' task keeps "En attente".
        CliquerCellule(vue, 7, 1)
        vue.Close()

        Assert.Equal("Réussi", ajoutDeTache.taches(1).Statut)
        Assert.Equal({"En attente", "Réussi"}, LireFichier().Select(Function(t) t.Statut))
    End Sub
End Class
