''' <summary>
''' Holds one task's title, description, start and end times and status text, all of which stay
''' publicly settable after construction.
''' </summary>
Public Class Tache
    Public Property Titre As String
    Public Property Description As String
    Public Property HeureDebut As DateTime
    Public Property HeureFin As DateTime
    Public Property Statut As String

    Public Sub New(titre As String, description As String, heureDebut As DateTime, heureFin As DateTime)
        Me.Titre = titre
        Me.Description = description
        Me.HeureDebut = heureDebut
        Me.HeureFin = heureFin
        ' Every newly built task starts with this status.
        Me.Statut = "En attente"
    End Sub
End Class
