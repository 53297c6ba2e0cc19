Imports Newtonsoft.Json

Public Class vueTaches
    Private Sub vueTaches_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim buttonColumn As New DataGridViewButtonColumn()
        buttonColumn.HeaderText = "Modifier"
        buttonColumn.Text = "Modifier"
        buttonColumn.UseColumnTextForButtonValue = True
        DataGridView1.Columns.Add(buttonColumn)

        Dim deleteButtonColumn As New DataGridViewButtonColumn()
        deleteButtonColumn.HeaderText = "Supprimer"
        deleteButtonColumn.Text = "Supprimer"
        deleteButtonColumn.UseColumnTextForButtonValue = True
        DataGridView1.Columns.Add(deleteButtonColumn)
        ' Ajouter les colonnes
        DataGridView1.Columns.Add("Titre", "Titre")
        DataGridView1.Columns.Add("Description", "Description")
        DataGridView1.Columns.Add("Heure de début", "Heure de début")
        DataGridView1.Columns.Add("Heure de fin", "Heure de fin")
        DataGridView1.Columns.Add("Statut", "Statut")


        Dim accomplishmentColumn1 As New DataGridViewButtonColumn()
        accomplishmentColumn1.HeaderText = "accomplissement" ' Renommer la colonne selon vos besoins
        accomplishmentColumn1.Text = "Accompli"
        accomplishmentColumn1.UseColumnTextForButtonValue = True
        DataGridView1.Columns.Add(accomplishmentColumn1)


        ' Ajouter les tâches au DataGridView
        For Each tache As Tache In ajoutDeTache.taches

            Dim rowIndex As Integer = DataGridView1.Rows.Add()

            DataGridView1.Rows(rowIndex).Cells("Titre").Value = tache.Titre
            DataGridView1.Rows(rowIndex).Cells("Description").Value = tache.Description
            DataGridView1.Rows(rowIndex).Cells("Heure de début").Value = tache.HeureDebut.ToString()
            DataGridView1.Rows(rowIndex).Cells("Heure de fin").Value = tache.HeureFin.ToString()
            DataGridView1.Rows(rowIndex).Cells("Statut").Value = tache.Statut
        Next
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' Vérifie si la cellule cliquée est dans la colonne "Modifier"
        If e.ColumnIndex = 0 AndAlso TypeOf DataGridView1.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then
            ' Parcours de toutes les lignes du DataGridView
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' Vérifie que les valeurs ne sont pas nulles
                If row.Cells("Titre").Value IsNot Nothing AndAlso
                row.Cells("Description").Value IsNot Nothing AndAlso
                row.Cells("Heure de début").Value IsNot Nothing AndAlso
                row.Cells("Heure de fin").Value IsNot Nothing AndAlso
                row.Cells("Statut").Value IsNot Nothing Then
                    ' Récupère les données de la ligne cliquée
                    Dim titre As String = row.Cells("Titre").Value.ToString()
                    Dim description As String = row.Cells("Description").Value.ToString()
                    Dim heureDebut As DateTime
                    Dim heureFin As DateTime
                    ' Une heure illisible ou une fin avant le début arrête l'enregistrement
                    If Not DateTime.TryParse(row.Cells("Heure de début").Value.ToString(), heureDebut) OrElse
                    Not DateTime.TryParse(row.Cells("Heure de fin").Value.ToString(), heureFin) OrElse heureFin < heureDebut Then
                        MessageBox.Show("Les heures de la tâche """ & titre & """ ne sont pas valides : rien n'a été enregistré.")
                        Return
                    End If
                    Dim statut As String = row.Cells("Statut").Value.ToString()
                    ' Met à jour la tâche dans la liste
                    Dim tache As Tache = ajoutDeTache.taches(row.Index)
                    tache.Titre = titre
                    tache.Description = description
                    tache.HeureDebut = heureDebut
                    tache.HeureFin = heureFin
                    tache.Statut = statut
                End If
            Next
            MessageBox.Show("Les modifications ont été enregistrées avec succès !")
            ' Vérifie si la cellule cliquée est dans la colonne "Supprimer"
        ElseIf e.ColumnIndex = 1 Then
            If e.RowIndex >= 0 AndAlso e.RowIndex < ajoutDeTache.taches.Count Then
                ' Demande confirmation avant de supprimer
                Dim result As DialogResult = MessageBox.Show("Êtes-vous sûr de vouloir supprimer cette tâche ?", "Confirmation de suppression", MessageBoxButtons.YesNo)
                If result = DialogResult.Yes Then
                    ' Supprime l'élément de la liste des tâches
                    ajoutDeTache.taches.RemoveAt(e.RowIndex)
                    ' Supprime la ligne du DataGridView
                    DataGridView1.Rows.RemoveAt(e.RowIndex)
                End If
            End If
        ElseIf e.ColumnIndex = 7 Then  ' Index de la colonne de bouton "Accompli"
            ' Mettre à jour le statut si l'utilisateur clique sur "Accompli"
            If e.RowIndex >= 0 Then
                DataGridView1.Rows(e.RowIndex).Cells("Statut").Value = "Réussi"
                If e.RowIndex < ajoutDeTache.taches.Count Then ajoutDeTache.taches(e.RowIndex).Statut = "Réussi"
            End If
        End If
        ' Sauvegarde des modifications dans le fichier
        ajoutDeTache.SauvegarderTaches()

    End Sub


    Private Sub btn_back_Click(sender As Object, e As EventArgs) Handles btn_back.Click
        Me.Close()
    End Sub
End Class
