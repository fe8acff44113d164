''' <summary>
''' One activity of a day: a name, a quantity, its calories and its protide, glucide and lipide
''' shares. The activity file stores it as its label (GetLabel) with the three shares as
''' attributes, and the label gives name, quantity and calories back. The grid binds Nom,
''' Quantite and Calorie.
''' </summary>
Public Class ActivityRecord

    ''' <summary>
    ''' Separates name, quantity and calories in the label. The two numbers are read from the
    ''' end, so a name may hold spaces.
    ''' </summary>
    Private Const Separateur As Char = " "c

    Public Property Nom As String
    Public Property Quantite As Integer
    Public Property Calorie As Integer
    Public Property Jour As Date

    Private ReadOnly _protide, _glucide, _lipide As Single

    Public Sub New(ByVal nom As String, ByVal quantite As Integer, ByVal calorie As Integer, ByVal protide As Single, ByVal glucide As Single, ByVal lipide As Single, ByVal jour As Date)
        Me.Nom = nom
        Me.Quantite = quantite
        Me.Calorie = calorie
        _protide = protide
        _glucide = glucide
        _lipide = lipide
        Me.Jour = jour
    End Sub

    ''' <summary>
    ''' Rebuilds an activity from the label stored in the activity file.
    ''' </summary>
    Public Sub New(ByVal libelle As String, ByVal protide As Single, ByVal glucide As Single, ByVal lipide As Single, ByVal jour As Date)
        Me.New(libelle.Substring(0, libelle.LastIndexOf(Separateur, libelle.LastIndexOf(Separateur) - 1)), cgy(libelle), ew(libelle), protide, glucide, lipide, jour)
    End Sub

    Public Function GetMet() As Single
        Return _protide
    End Function

    Public Function GetDistance() As Single
        Return _glucide
    End Function

    Public Function GetDuration() As Single
        Return _lipide
    End Function

    ''' <summary>
    ''' The text stored for the activity; removal finds the activity by it.
    ''' </summary>
    Public Function GetLabel() As String
        Return Nom & Separateur & Quantite & Separateur & Calorie
    End Function

    ''' <summary>
    ''' The calories of a stored label.
    ''' </summary>
    Public Shared Function ew(ByVal libelle As String) As Integer
        Return CInt(libelle.Substring(libelle.LastIndexOf(Separateur) + 1))
    End Function

    ''' <summary>
    ''' The quantity of a stored label.
    ''' </summary>
    Public Shared Function cgy(ByVal libelle As String) As Integer
        Dim fin As Integer = libelle.LastIndexOf(Separateur)
        Dim debut As Integer = libelle.LastIndexOf(Separateur, fin - 1) + 1
        Return CInt(libelle.Substring(debut, fin - debut))
    End Function

End Class
