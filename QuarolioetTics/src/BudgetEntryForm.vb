' Runs a form for entering a new food item, with a pie chart that shows its three share inputs.
' OnFormLoad fills the category list from the shared XmlDocument, preselects the category given to
' the constructor, draws the first chart and routes the Enter key to SaveEntry. Each share input's
' change handler rebuilds the shared lesDonnees list and passes it to pieCommon, so the chart
' follows the values. SaveEntry checks the name and category, builds a Food from the inputs and
' stores it through FoodDataStore in that same XmlDocument, then closes the form.
Imports System.Drawing.Drawing2D
Imports Composants

Partial Friend NotInheritable Class BudgetEntryForm

    ''' <summary>
    ''' Holds the pie slices; each change handler clears it and adds three entries, so pieCommon
    ''' gets them in the same order and colors as on load.
    ''' </summary>
    Private lesDonnees As List(Of PieData) = New List(Of PieData)
    ' Couleurs du camembert
    Public BlueBrush As LinearGradientBrush = New LinearGradientBrush(New Point(0, 0), New Point(200, 200), Color.FromArgb(33, 102, 144), Color.FromArgb(33, 227, 253))
    Public OrangeBrush As LinearGradientBrush = New LinearGradientBrush(New Point(0, 0), New Point(200, 200), Color.Orange, Color.FromArgb(255, 192, 128))
    Public GreenBrush As LinearGradientBrush = New LinearGradientBrush(New Point(0, 0), New Point(200, 200), Color.Green, Color.LightGreen)

    Private _alimName As String
    ''' <summary>
    ''' Hooked in OnFormLoad rather than in the constructor, so Enter does nothing before the form
    ''' loads.
    ''' </summary>
    Private keyListener As EnterKeyListener = New EnterKeyListener()
    ''' <summary>
    ''' Set only by the constructor; used for the category list, for FoodDataStore.AddFood and for
    ''' FormSupprimerRepasType.
    ''' </summary>
    Private xmlDoc As Xml.XmlDocument

    ''' <summary>
    ''' When alimName is Nothing, no category is preselected, and the Equals test in SaveEntry
    ''' returns False, so the new item is never added to MainForm2's list.
    ''' </summary>
    Public Sub New(ByVal xmlD As Xml.XmlDocument, Optional alimName As String = Nothing)
        Call InitializeComponent()

        Me._alimName = alimName
        Me.xmlDoc = xmlD
    End Sub

    Public Sub SaveEntry(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The file-name check runs on the raw text, before proper-casing and before the empty
        ' check.
        If Not Utilities.IsValidFileName(NameTextBox.Text) Then
            MessageBox.Show(ResourceStrings.GetString(1875664278), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Return
        End If

        ' ProperCase capitalizes the first letter of each word and lowercases the rest, e.g. "pain
        ' COMPLET" becomes "Pain Complet"; the text box shows the converted value even if a later
        ' check fails.
        NameTextBox.Text = StrConv(NameTextBox.Text, VbStrConv.ProperCase)
        If NameTextBox.Text = String.Empty Then
            MessageBox.Show(ResourceStrings.GetString(1875664201), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Return
        End If
        If CategoryComboBox.SelectedItem Is Nothing Then
            MessageBox.Show(ResourceStrings.GetString(1875664130), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Return
        End If

        Dim al As Food = New Food()
        al.Name = NameTextBox.Text
        ' Convert.ToInt32 on a Decimal rounds to the nearest integer with ties to even, so 2.5
        ' gives 2 and 3.5 gives 4.
        al.Calories = Convert.ToInt32(AmountInput.Value)
        ' The three shares pass through Utilities.RoundTo with 2, and the weight below passes
        ' through it with 1.
        al.Proteins = Utilities.RoundTo(Convert.ToSingle(FirstShareInput.Value), 2)
        al.Carbohydrates = Utilities.RoundTo(Convert.ToSingle(SecondShareInput.Value), 2)
        al.Lipids = Utilities.RoundTo(Convert.ToSingle(ThirdShareInput.Value), 2)
        al.Category = CategoryComboBox.SelectedItem.ToString()
        al.Weight = Utilities.RoundTo(Convert.ToSingle(RateInput.Value), 1)
        FoodDataStore.AddFood(al, xmlDoc)

        ' The new item goes into the visible list only when its category equals the one this form
        ' was opened with.
        If CategoryComboBox.SelectedItem.ToString().Equals(Me._alimName) Then
            MainForm2.ItemListBox.Items.Add(al)
        End If

        MessageBox.Show(ResourceStrings.GetString(1875664169), ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        ' Only reached on success; every failed check returns earlier and leaves the form open for
        ' correction.
        Me.Close()
    End Sub

    Public Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Each direct child of the root adds its attribute value as a category, except the child
        ' whose value equals the excluded resource string.
        For Each x As Xml.XmlNode In Me.xmlDoc.DocumentElement.ChildNodes
            If (Not x.Attributes(ResourceStrings.GetString(1875658226)).Value.Equals(ResourceStrings.GetString(1875664127))) Then
                CategoryComboBox.Items.Add(x.Attributes(ResourceStrings.GetString(1875658226)).Value)
            End If
        Next

        If Me._alimName IsNot Nothing Then
            CategoryComboBox.SelectedItem = Me._alimName
        End If

        ' The initial slices come from the inputs' current values, in the order blue, yellow,
        ' green.
        lesDonnees.Add(New PieData(ResourceStrings.GetString(1875664014), Convert.ToSingle(FirstShareInput.Value), StringResources.StatusBrushes.BlueBrush))
        lesDonnees.Add(New PieData(ResourceStrings.GetString(1875661390), Convert.ToSingle(SecondShareInput.Value), StringResources.StatusBrushes.YellowBrush))
        lesDonnees.Add(New PieData(ResourceStrings.GetString(1875664022), Convert.ToSingle(ThirdShareInput.Value), StringResources.StatusBrushes.GreenBrush))
        pieCommon.SetList(lesDonnees)

        ' After this, pressing Enter calls SaveEntry, whose signature matches the handler
        ' delegate.
        keyListener.HookKeyDown(Me)
        keyListener.SetKeyTarget(imgSuppr)
        keyListener.AddEnterHandler(New EnterKeyListener.EnterKeyHandler(AddressOf SaveEntry))
    End Sub

    Public Sub OpenSettings(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim imgsup As MessageDialog
        ' Opens modally, so this form waits until the dialog closes.
        imgsup = New MessageDialog(MessageDialog.DialogKind.Aliment)
        imgsup.ShowDialog()
    End Sub

    Public Sub OpenHistory(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim suppr As FormSupprimerRepasType
        ' Receives the same XmlDocument, so any change it makes is seen by this form's later
        ' saves.
        suppr = New FormSupprimerRepasType(xmlDoc)
        suppr.ShowDialog()
    End Sub

    ' Actualisation camembert
    Public Sub OnFirstShareChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' All three handlers rebuild the whole list from all three inputs, so a change to any one
        ' input redraws every slice.
        lesDonnees.Clear()
        lesDonnees.Add(New PieData(ResourceStrings.GetString(1875664014), Convert.ToSingle(FirstShareInput.Value), StringResources.StatusBrushes.BlueBrush))
        lesDonnees.Add(New PieData(ResourceStrings.GetString(1875661390), Convert.ToSingle(SecondShareInput.Value), StringResources.StatusBrushes.YellowBrush))
        lesDonnees.Add(New PieData(ResourceStrings.GetString(1875664022), Convert.ToSingle(ThirdShareInput.Value), StringResources.StatusBrushes.GreenBrush))
        pieCommon.SetList(lesDonnees)
    End Sub

    ' Actualisation camembert
    Public Sub OnSecondShareChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lesDonnees.Clear()
        lesDonnees.Add(New PieData(ResourceStrings.GetString(1875664014), Convert.ToSingle(FirstShareInput.Value), StringResources.StatusBrushes.BlueBrush))
        lesDonnees.Add(New PieData(ResourceStrings.GetString(1875661390), Convert.ToSingle(SecondShareInput.Value), StringResources.StatusBrushes.YellowBrush))
        lesDonnees.Add(New PieData(ResourceStrings.GetString(1875664022), Convert.ToSingle(ThirdShareInput.Value), StringResources.StatusBrushes.GreenBrush))
        pieCommon.SetList(lesDonnees)
    End Sub

    ' Actualisation camembert
    Public Sub OnThirdShareChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lesDonnees.Clear()
        lesDonnees.Add(New PieData(ResourceStrings.GetString(1875664014), Convert.ToSingle(FirstShareInput.Value), StringResources.StatusBrushes.BlueBrush))
        lesDonnees.Add(New PieData(ResourceStrings.GetString(1875661390), Convert.ToSingle(SecondShareInput.Value), StringResources.StatusBrushes.YellowBrush))
        lesDonnees.Add(New PieData(ResourceStrings.GetString(1875664022), Convert.ToSingle(ThirdShareInput.Value), StringResources.StatusBrushes.GreenBrush))
        pieCommon.SetList(lesDonnees)
    End Sub

    Public Sub FirstShareKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' The keypad decimal key is swallowed and a substitute keystroke from resources is queued
        ' with SendKeys, so the input receives that character instead.
        If (e.KeyCode = Keys.Decimal) Then
            SendKeys.Send(ResourceStrings.GetString(1875657148))
            e.SuppressKeyPress = True
        End If
    End Sub

    Public Sub SecondShareKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Same keypad-decimal substitution as in FirstShareKeyDown.
        If (e.KeyCode = Keys.Decimal) Then
            SendKeys.Send(ResourceStrings.GetString(1875657148))
            e.SuppressKeyPress = True
        End If
    End Sub

    Public Sub ThirdShareKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Same keypad-decimal substitution as in FirstShareKeyDown.
        If (e.KeyCode = Keys.Decimal) Then
            SendKeys.Send(ResourceStrings.GetString(1875657148))
            e.SuppressKeyPress = True
        End If
    End Sub

    Public Sub OpenAbout(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Shown modally and not kept after it closes.
        Dim imgsup As AboutForm = New AboutForm()
        imgsup.ShowDialog()
    End Sub

    Public Sub RateKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyCode = Keys.Decimal) Then
            ' Same keypad-decimal substitution, applied to the weight input.
            SendKeys.Send(ResourceStrings.GetString(1875657148))
            e.SuppressKeyPress = True
        End If
    End Sub

End Class
