Imports Newtonsoft.Json
Imports System.IO

Public Class ajoutDeTache
    ' Ce code ouvre un formulaire "ajoutTache" pour que l'utilisateur puisse remplir les informations d'une tâche.
    ' Variable pour enregistrer les tâches dans un fichier
    Private Shared ReadOnly filePath As String = "taches.json"
    ' Liste pour stocer les différentes tâches
    Public Shared taches As New List(Of Tache)

    ' fonction pour enregistrer les tâches dans un fichier

    Public Shared Sub SauvegarderTaches()
        ' The whole list is written each time and overwrites the file, so the list must already
        ' hold every saved task.
        Dim jsonTaches As String = JsonConvert.SerializeObject(taches)
        File.WriteAllText(filePath, jsonTaches)
    End Sub

    Public Shared Sub ChargerTaches()
        If File.Exists(filePath) Then
            Dim jsonTaches As String = File.ReadAllText(filePath)
            ' Replaces the shared list as a whole; with no file, the list keeps its current
            ' content.
            taches = JsonConvert.DeserializeObject(Of List(Of Tache))(jsonTaches)
        End If
    End Sub

    ' Vérifier si la période de la tâche est déjà enregistrer dans notre liste 

    Private Function VerifierConflitPlageHoraire(heureDebut As Date, heureFin As Date) As Boolean
        ' Ranges that only touch count as overlapping: with 09:00–10:00 saved, 10:00–11:00 is
        ' refused because 10:00 <= 10:00 is true.
        For Each tache As Tache In taches
            ' on vérifie que la période de la tâche ne chevauche pas celle d'une tâche existante.
            If heureDebut <= tache.HeureFin AndAlso heureFin >= tache.HeureDebut Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Shows every task in the shared list, including those loaded from earlier days.
    ''' </summary>
    Private Sub AfficherRecapitulatifTaches()
        Dim recapitulatif As String = "Récapitulatif des tâches : " & vbCrLf
        For Each tache As Tache In taches
            recapitulatif &= $"Titre : {tache.Titre}, Description : {tache.Description}, Heure de début : {tache.HeureDebut}, Heure de fin : {tache.HeureFin}, Statut : {tache.Statut}" & vbCrLf
        Next
        MessageBox.Show(recapitulatif, "Récapitulatif des Tâches", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub btn_ajoutLaTache_Click(sender As Object, e As EventArgs) Handles btn_ajoutLaTache.Click

        Dim dateDuJour As Date = Date.Today
        Dim titre As String = txt_titre.Text
        Dim description As String = txt_description.Text
        ' Only the hour and minute of the picker are kept, placed on today's date: a picker at
        ' 14:37:52 gives today at 14:37.
        Dim heureDebut As Date = dateDuJour.AddHours(ctrl_heurDebut.Value.Hour).AddMinutes(ctrl_heurDebut.Value.Minute)
        Dim heureFin As Date = dateDuJour.AddHours(ctrl_heurFin.Value.Hour).AddMinutes(ctrl_heurFin.Value.Minute)

        ' Une tâche ne peut pas finir avant de commencer
        If heureFin < heureDebut Then
            MessageBox.Show("L'heure de fin ne peut pas précéder l'heure de début.")
            ' On appelle la fonction nous permettant de vérifier les plages déjà enregistrées 
        ElseIf VerifierConflitPlageHoraire(heureDebut, heureFin) Then
            MessageBox.Show("Votre tâche rentre dans une période de tâche déjà renseignée. Des tâches ne peuvent pas être enregistrées dans la même plage horaire.")
        Else
            Dim nouvelleTache As New Tache(titre, description, heureDebut, heureFin)
            ' The task is added before saving so the file includes it.
            taches.Add(nouvelleTache)
            SauvegarderTaches()
            MessageBox.Show("La tâche a été ajoutée avec succès !")

            ' Afficher le récapitulatif des tâches
            AfficherRecapitulatifTaches()

            txt_titre.Text = ""
            txt_description.Text = ""
            ctrl_heurDebut.Value = DateTime.Now
            ctrl_heurFin.Value = DateTime.Now
        End If
    End Sub

    ' Ouvrir le formulaire "vueTaches"
    Private Sub btn_next_Click(sender As Object, e As EventArgs) Handles btn_next.Click
        Dim vTaches As New vueTaches
        vTaches.Show()
        Me.Close()
    End Sub


    Private Sub btn_back2_Click(sender As Object, e As EventArgs) Handles btn_back2.Click
        Me.Close()
    End Sub
End Class
