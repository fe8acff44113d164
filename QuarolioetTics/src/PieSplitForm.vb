' Shows a food's nutrient split as a pie chart and saves a chosen portion of it to a catalog. The
' constructor that takes a Food and a Catalog must be used, because LoadValues and ConfirmClick
' read both fields. LoadValues fills the labels and the pie, then wires the Enter key to
' ConfirmClick. ModeChanged switches the quantity input between its two modes, and ConfirmClick
' scales per-100 values to the serving, adds the meal and closes the form.
Imports System.Drawing.Drawing2D
Imports Composants

Friend NotInheritable Class PieSplitForm

    ' Autres
#Region "Declarations Autres"
    Private aliment As Food
    Private catalogue As Catalog
    ''' <summary>
    ''' Each gradient runs diagonally from the top-left corner to (200, 200).
    ''' </summary>
    Public BlueGradientBrush As LinearGradientBrush = New LinearGradientBrush(New Point(0, 0), New Point(200, 200), Color.FromArgb(33, 102, 144), Color.FromArgb(33, 227, 253))
    Public OrangeGradientBrush As LinearGradientBrush = New LinearGradientBrush(New Point(0, 0), New Point(200, 200), Color.Orange, Color.FromArgb(255, 192, 128))
    Public GreenGradientBrush As LinearGradientBrush = New LinearGradientBrush(New Point(0, 0), New Point(200, 200), Color.Green, Color.LightGreen)
    ''' <summary>
    ''' This list is reused across loads and cleared before each refill, so the pie never keeps old
    ''' slices.
    ''' </summary>
    Private pieDatas As New List(Of PieData)()
    Private keyListener As New EnterKeyListener()
#End Region

    ' Constructeurs
#Region "Constructeurs"
    Public Sub New()

        ' Cette methode est necessaire a la conception de la Form
        InitializeComponent()
    End Sub
    Public Sub New(ByRef aliment As Food, ByRef monForm As Catalog)
        ' Cette methode est necessaire a la conception de la Form
        InitializeComponent()
        Me.aliment = aliment
        Me.catalogue = monForm
    End Sub
#End Region

    ' Evenements
#Region "Evenements"
    ' Rafraichissement
    Public Sub LoadValues(ByVal sender As Object, ByVal e As EventArgs)

        ' With a zero Weight, the second mode, which multiplies by Weight, is removed because it
        ' would always give a zero serving.
        Me.combobox.SelectedIndex = 0

        If aliment.Weight = 0 Then
            Me.combobox.Items.RemoveAt(1)
        End If

        TotalValueLabel.Text = aliment.Calories.ToString()

        pieDatas.Clear()
        pieDatas.Add(New PieData("Fats", aliment.Proteins, StringResources.StatusBrushes.BlueBrush))
        pieDatas.Add(New PieData("Carbs nets", aliment.Carbohydrates, StringResources.StatusBrushes.YellowBrush))
        pieDatas.Add(New PieData("Proteins", aliment.Lipids, StringResources.StatusBrushes.GreenBrush))
        Me.Pie6.SetList(pieDatas)
        Me.labelFats.Text = aliment.Proteins.ToString()
        Me.labelCalories.Text = aliment.Carbohydrates.ToString()
        Me.label4.Text = aliment.Lipids.ToString()

        ' Pressing Enter on the form runs ConfirmClick, with imageSave as the key target.
        keyListener.HookKeyDown(Me)
        keyListener.SetKeyTarget(Me.imageSave)
        keyListener.AddEnterHandler(AddressOf ConfirmClick)
    End Sub
    ' Sauvegarde d'un repas
    Public Sub ConfirmClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim meal As ActivityItem2
        Dim serving As Single
        ' Example: in mode 1 with Weight 30 and an input of 2, the serving is 60. Nutrients are
        ' per 100, so at 200 calories the meal gets 60 * 200 \ 100 = 120.
        If Me.combobox.SelectedIndex = 0 Then
            serving = Utilities.RoundTo(Convert.ToSingle(Me.labelServingSizeGf.Value), 1)
        Else
            serving = Utilities.RoundTo(aliment.Weight * Convert.ToSingle(Me.labelServingSizeGf.Value), 1)
        End If

        ' CLng rounds the product, then integer division truncates, so calories are whole numbers
        ' while the other three nutrients keep fractions.
        meal = New ActivityItem2(aliment.Name, serving, CInt(CLng(serving * aliment.Calories) \ 100L), serving * aliment.Proteins / 100, serving * aliment.Carbohydrates / 100, serving * aliment.Lipids / 100)
        catalogue.Items.Add(meal)
        Me.Close()
    End Sub
    Public Sub ModeChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Mode 0 resets the input to 100 and mode 1 to a single unit. When the check fails, the
        ' selection falls back to mode 0.
        If Me.combobox.SelectedIndex = 0 Then
            Me.labelServingSizeGf.Value = 100
        Else
            If HardwareIdentity.IsLicenseValid() Then
                Me.labelServingSizeGf.Value = 1
            Else
                MessageBox.Show("Vous devez avoir les données complètes de l’ingrédient pour faire un calcul sur ce type d’unité.", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Me.combobox.SelectedIndex = 0
            End If
        End If
    End Sub
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' The numeric-keypad decimal key is replaced by a comma (character 44), and the original
        ' key press is suppressed.
        If e.KeyCode = Keys.Decimal Then
            SendKeys.Send(Chr(44))
            e.SuppressKeyPress = True
        End If
    End Sub
#End Region
End Class
