''' <summary>
''' Holds a user's profile in public fields: identity, measurements and units, calorie and nutrient
''' allowances, goals, preferences and data file paths.
''' </summary>
Public Class Utilisateur

    Public nom As String
    Public dateNaissance As String
    Public sexe As String
    Public poidsSouhaite As Single
    Public taille As String
    Public metabolismeDeBase As Integer
    Public depenseEnergetique As Integer
    Public deficitCalorique As Integer
    Public calorieAutorise As Integer
    Public protideAutorise, glucideAutorise, lipideAutorise As Single
    Public objectif As String
    Public activite As Integer
    Public tri As Byte
    Public poidsDepart As Single
    Public activiteFavorite As Byte
    Public unitePoids As String
    Public uniteTaille As String
    Public comptabiliseActivites As Byte
    Public cheminBolXml As String
    Public cheminPoids As String
    Public cheminActiviteXml As String

    ''' <summary>
    ''' Sets only the name; every other field stays Nothing or zero until the caller assigns it.
    ''' </summary>
    Public Sub New(ByVal nom As String)

        Me.nom = nom

    End Sub

End Class
