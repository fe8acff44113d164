' A dialog edits one Food item and keeps a pie chart in step with three of its numeric inputs. The
' constructor stores the item and an XmlDocument, and LoadValues then copies the item's values
' into the controls and wires the Enter key to SaveButtonClick. SaveButtonClick passes the edited
' values and the XmlDocument to FoodDataStore.UpdateFood. Only when that call succeeds are the
' values copied back onto the item and the main window's label refreshed. Each value-changed
' handler rebuilds the pie from the current inputs.
Imports Composants

Friend NotInheritable Class PieSettingsForm : Inherits System.Windows.Forms.Form

    Dim SelectedFood As Food
    ''' <summary>
    ''' Each brush blends its two colours along the diagonal from (0,0) to (200,200), so a shape
    ''' larger than 200 pixels sees the blend repeat.
    ''' </summary>
    Public BlueGradientBrush As System.Drawing.Drawing2D.LinearGradientBrush = New System.Drawing.Drawing2D.LinearGradientBrush(New System.Drawing.Point(0, 0), New System.Drawing.Point(200, 200), Color.FromArgb(33, 102, 144), Color.FromArgb(33, 227, 253))
    Public OrangeGradientBrush As System.Drawing.Drawing2D.LinearGradientBrush = New System.Drawing.Drawing2D.LinearGradientBrush(New System.Drawing.Point(0, 0), New System.Drawing.Point(200, 200), Color.Orange, Color.FromArgb(255, 192, 128))
    Public GreenGradientBrush As System.Drawing.Drawing2D.LinearGradientBrush = New System.Drawing.Drawing2D.LinearGradientBrush(New System.Drawing.Point(0, 0), New System.Drawing.Point(200, 200), Color.Green, Color.LightGreen)
    ''' <summary>
    ''' Shared buffer that the value-changed handlers refill and then hand to Pie11.
    ''' </summary>
    Dim ListePieIng As List(Of PieData) = New List(Of PieData)
    Dim AddProd As System.Xml.XmlDocument
    ''' <summary>
    ''' Configured in LoadValues, so pressing Enter acts only after that method has run.
    ''' </summary>
    Dim KeyListener As EnterKeyListener = New EnterKeyListener

    ''' <summary>
    ''' The item and document are only stored here; the controls stay unfilled until LoadValues
    ''' runs.
    ''' </summary>
    Sub New(ByRef RefProd As Food, ByVal Doc As System.Xml.XmlDocument)

        ' Cet appel est requis par le concepteur.
        Me.InitializeComponent()
        ' Ajouter une initialisation quelconque après l'appel InitializeComponent().
        SelectedFood = RefProd
        AddProd = Doc
    End Sub

    Public Sub LoadValues(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Control names do not match the fields they hold: NumNBStockIngredient is Calories,
        ' NumNBCoutIngredient is Proteins, NumNBMoyenneIngredient is Carbohydrates,
        ' NumNBStockMinIng is Lipids and NumNBQuantite is Weight. A NumericUpDown throws if a
        ' value lies outside its Minimum and Maximum.
        PartTextBoxBorder1.Text = SelectedFood.Name
        NumNBStockIngredient.Value = SelectedFood.Calories
        NumNBCoutIngredient.Value = SelectedFood.Proteins
        NumNBMoyenneIngredient.Value = SelectedFood.Carbohydrates
        NumNBStockMinIng.Value = SelectedFood.Lipids
        NumNBQuantite.Value = SelectedFood.Weight
        ' Enter is routed to SaveButtonClick as if Pb_addBesoin had been clicked.
        KeyListener.HookKeyDown(Me)
        KeyListener.SetKeyTarget(Pb_addBesoin)
        KeyListener.AddEnterHandler(New EnterKeyListener.EnterKeyHandler(AddressOf Me.SaveButtonClick))
    End Sub

    Public Sub SaveButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The name must pass the file-name check, so an invalid name stops the save before
        ' anything is written.
        If Utilities.IsValidFileName(PartTextBoxBorder1.Text) = False Then
            MessageBox.Show("Veuillez renseigner un nom", "M@TEO", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' The store receives the old item together with the new values, so it can find the entry
        ' to change in AddProd.
        Dim NoError As Boolean = FoodDataStore.UpdateFood(SelectedFood, PartTextBoxBorder1.Text, CInt(NumNBStockIngredient.Value), CSng(NumNBCoutIngredient.Value), CSng(NumNBMoyenneIngredient.Value), CSng(NumNBStockMinIng.Value), CSng(NumNBQuantite.Value), AddProd)

        If NoError = True Then
            SelectedFood.Name = PartTextBoxBorder1.Text
            ' CInt rounds a Decimal half to even, so 2.5 becomes 2 and 3.5 becomes 4.
            SelectedFood.Calories = CInt(NumNBStockIngredient.Value)
            ' Proteins, carbohydrates and lipids are rounded to two decimal places and weight to
            ' one, while the store received the unrounded Single values.
            SelectedFood.Proteins = Utilities.RoundTo(Convert.ToSingle(NumNBCoutIngredient.Value), 2)
            SelectedFood.Carbohydrates = Utilities.RoundTo(Convert.ToSingle(NumNBMoyenneIngredient.Value), 2)
            SelectedFood.Lipids = Utilities.RoundTo(Convert.ToSingle(NumNBStockMinIng.Value), 2)
            SelectedFood.Weight = Utilities.RoundTo(Convert.ToSingle(NumNBQuantite.Value), 1)

            ' The main window's counter shows Calories, which holds the whole-number value from
            ' NumNBStockIngredient.
            MainForm2.CalorieLabel.Text = SelectedFood.Calories.ToString
            MessageBox.Show("Le produit à bien été rajouter à votre recette.", "M@TEO", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Me.Close()
        Else
            ' On failure SelectedFood keeps its old values, and the dialog still closes.
            MessageBox.Show("Cet ingrédient à déjà été placé dans la recette.", "M@TEO", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Me.Close()
        End If

    End Sub
    Public Sub FirstValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Clearing first keeps exactly three slices in the list, whichever input changed.
        ListePieIng.Clear()
        ' Slice values come from the proteins, carbohydrates and lipids inputs in that order, and
        ' their labels are used as they stand.
        ListePieIng.Add(New PieData("Stock Ingrédient", CSng(NumNBCoutIngredient.Value), StringResources.StatusBrushes.BlueBrush))
        ListePieIng.Add(New PieData("€/g", CSng(NumNBMoyenneIngredient.Value), StringResources.StatusBrushes.YellowBrush))
        ListePieIng.Add(New PieData("Stock Minimum", CSng(NumNBStockMinIng.Value), StringResources.StatusBrushes.GreenBrush))
        Pie11.SetList(ListePieIng)
    End Sub
    Public Sub SecondValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ListePieIng.Clear()
        ListePieIng.Add(New PieData("Stock Ingrédient", CSng(NumNBCoutIngredient.Value), StringResources.StatusBrushes.BlueBrush))
        ListePieIng.Add(New PieData("€/g", CSng(NumNBMoyenneIngredient.Value), StringResources.StatusBrushes.YellowBrush))
        ListePieIng.Add(New PieData("Stock Minimum", CSng(NumNBStockMinIng.Value), StringResources.StatusBrushes.GreenBrush))
        Pie11.SetList(ListePieIng)
    End Sub
    Public Sub ThirdValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ListePieIng.Clear()
        ListePieIng.Add(New PieData("Stock Ingrédient", CSng(NumNBCoutIngredient.Value), StringResources.StatusBrushes.BlueBrush))
        ListePieIng.Add(New PieData("€/g", CSng(NumNBMoyenneIngredient.Value), StringResources.StatusBrushes.YellowBrush))
        ListePieIng.Add(New PieData("Stock Minimum", CSng(NumNBStockMinIng.Value), StringResources.StatusBrushes.GreenBrush))
        Pie11.SetList(ListePieIng)
    End Sub
    Public Sub FirstInputKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' A keypad decimal key is swapped for a typed period, and the original keystroke is
        ' suppressed so only the period reaches the focused control.
        If e.KeyCode = Keys.Decimal Then
            SendKeys.Send(".")
            e.SuppressKeyPress = True
        End If
    End Sub
    Public Sub SecondInputKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Decimal Then
            SendKeys.Send(".")
            e.SuppressKeyPress = True
        End If

    End Sub
    Public Sub ThirdInputKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Decimal Then
            SendKeys.Send(".")
            e.SuppressKeyPress = True
        End If
    End Sub
End Class
