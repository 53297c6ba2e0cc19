Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Public Class frm_accueil

    ''' <summary>
    ''' Loading here, before either form opens, keeps saved tasks in the list; otherwise the next
    ''' save would overwrite the file with only new tasks.
    ''' </summary>
    Private Sub Accueil_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Charger les tâches déjà présentes
        ajoutDeTache.ChargerTaches()
    End Sub

    ' Ouvrir le formulaire "ajoutDeTache"
    Private Sub btn_ajoutTache_Click(sender As Object, e As EventArgs) Handles btn_ajoutTache.Click
        Dim tAjout As New ajoutDeTache
        tAjout.Show()
    End Sub

    ' Ouvrir le formulaire "vueTaches"
    Private Sub btn_Consulter_Click(sender As Object, e As EventArgs) Handles btn_Consulter.Click
        Dim vTaches As New vueTaches
        vTaches.Show()
    End Sub
End Class
