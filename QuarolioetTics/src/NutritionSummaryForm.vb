'''<summary>
''' Formulaire d'affichage des resumer consoméde la journée
'''</summary>
Friend NotInheritable Class NutritionSummaryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both status images are loaded once from embedded resources and shared by every instance;
    ''' each status picture box gets one of them.
    ''' </summary>
    Private Shared validImage As Image = Image.FromStream(Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(ResourceStrings.GetString(1875641401)))
    Private Shared invalidImage As Image = Image.FromStream(Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(ResourceStrings.GetString(1875654132)))

    ''' <summary>
    '''  constructeur
    ''' </summary>
    Public Sub New(ByVal item As ActivityItem) 'constructeur
        MyBase.New()


        InitializeComponent()

        ' The title keeps its designer text and gets the item's short date appended between two
        ' resource strings.
        Me.lblTitle.Text &= ResourceStrings.GetString(1875658674) & item.DateC.ToShortDateString & ResourceStrings.GetString(1875680447)
        ' Each label shows consumed amount, separator, allowed amount and unit; calories stay
        ' unrounded while the three nutrients are rounded to two decimals.
        Me.lblCaloriesValue.Text = item.CalorieConso & ResourceStrings.GetString(1875679664) & item.CalorieAuto & ResourceStrings.GetString(1875660083)
        Me.lblProteinValue.Text = Utilities.RoundTo(item.ProtideConso, 2) & ResourceStrings.GetString(1875679664) & item.ProtideAuto & ResourceStrings.GetString(1875659979)
        Me.lblCarbsValue.Text = Utilities.RoundTo(item.GlucideConso, 2) & ResourceStrings.GetString(1875679664) & item.GlucideAuto & ResourceStrings.GetString(1875659979)
        Me.lblFatValue.Text = Utilities.RoundTo(item.LipideConso, 2) & ResourceStrings.GetString(1875679664) & item.LipideAuto & ResourceStrings.GetString(1875659979)

        ' Each row follows this pattern: the Boolean from the item's method for that row picks the
        ' valid or invalid image.
        If item.sj() Then
            Me.picCaloriesStatus.Image = validImage
        Else
            Me.picCaloriesStatus.Image = invalidImage
        End If

        If item.sk() Then
            Me.picProteinStatus.Image = validImage
        Else
            Me.picProteinStatus.Image = invalidImage
        End If
        If item.sl() Then
            Me.picCarbsStatus.Image = validImage
        Else
            Me.picCarbsStatus.Image = invalidImage
        End If
        If item.sm() Then
            Me.picFatStatus.Image = validImage
        Else
            Me.picFatStatus.Image = invalidImage
        End If
    End Sub
End Class
