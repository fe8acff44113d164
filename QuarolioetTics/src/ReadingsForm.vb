' Shows a measurement set as text on a form. The constructor keeps the set it is given, and
' RefreshValues, which has an event-handler signature, writes five labels from it. Any measurement
' equal to zero shows a placeholder resource string instead. Four labels get a unit suffix chosen
' by the current user's uniteTaille, while FT always gets its own suffix.
Partial Friend NotInheritable Class ReadingsForm
    Private apportCal As MeasurementSet

    Public Sub New(e As MeasurementSet)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        apportCal = e
    End Sub

    ''' <summary>
    ''' Reads apportCal fresh on each call, so later changes to the set show only after it runs
    ''' again.
    ''' </summary>
    Public Sub RefreshValues(ByVal sender As Object, ByVal e As EventArgs)

        ' The branches differ only in suffix, so the zero check works the same way in both. For
        ' example, Ventre = 82 gives "82" plus the suffix.
        If MainForm2.CurrentUser.uniteTaille.Equals(ResourceStrings.GetString(1875657040)) Then
            LP.Text = If(apportCal.Poitrine = 0, ResourceStrings.GetString(1875679369), apportCal.Poitrine.ToString()) & ResourceStrings.GetString(1875679381)
            CP.Text = If(apportCal.Ventre = 0, ResourceStrings.GetString(1875679369), apportCal.Ventre.ToString()) & ResourceStrings.GetString(1875679381)
            TP.Text = If(apportCal.Cuisse = 0, ResourceStrings.GetString(1875679369), apportCal.Cuisse.ToString()) & ResourceStrings.GetString(1875679381)
            FP.Text = If(apportCal.Bras = 0, ResourceStrings.GetString(1875679369), apportCal.Bras.ToString()) & ResourceStrings.GetString(1875679381)
        Else
            LP.Text = If(apportCal.Poitrine = 0, ResourceStrings.GetString(1875679369), apportCal.Poitrine.ToString()) & ResourceStrings.GetString(1875679398)
            CP.Text = If(apportCal.Ventre = 0, ResourceStrings.GetString(1875679369), apportCal.Ventre.ToString()) & ResourceStrings.GetString(1875679398)
            TP.Text = If(apportCal.Cuisse = 0, ResourceStrings.GetString(1875679369), apportCal.Cuisse.ToString()) & ResourceStrings.GetString(1875679398)
            FP.Text = If(apportCal.Bras = 0, ResourceStrings.GetString(1875679369), apportCal.Bras.ToString()) & ResourceStrings.GetString(1875679398)
        End If

        ' Sits outside the branch, so the unit setting never changes FT's suffix.
        FT.Text = If(apportCal.TourTaille = 0, ResourceStrings.GetString(1875679369), apportCal.TourTaille.ToString()) & ResourceStrings.GetString(1875679411)
    End Sub
End Class
