Imports Microsoft.VisualBasic
Imports System
Imports Composants
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D

Partial Friend Class AddFoodForm

    Dim aliment As Food
    Dim alim As Catalog
    Public BlueBrush As New LinearGradientBrush(New Point(0, 0), New Point(200, 200), Color.FromArgb(33, 102, 144), Color.FromArgb(33, 227, 253))
    Public OrangeBrush As New LinearGradientBrush(New Point(0, 0), New Point(200, 200), Color.Orange, Color.FromArgb(255, 192, 128))
    Public GreenBrush As New LinearGradientBrush(New Point(0, 0), New Point(200, 200), Color.Green, Color.LightGreen)
    Dim LstData As New List(Of Composants.PieData)
    Dim keyListener As New EnterKeyListener

    Public Sub New()

        ' Cet appel de méthode est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' OnFormLoad and AddEntry dereference both arguments, so the form needs this constructor.
    ''' </summary>
    Public Sub New(ByRef _Aliment As Food, ByRef _Sup_Aliment As Catalog)

        ' Cet appel de méthode est requis par le Concepteur Windows Form.
        InitializeComponent()

        aliment = _Aliment
        alim = _Sup_Aliment
    End Sub

    Public Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.ComboBoxBorder1.SelectedIndex = 0

        ' With Weight at 0 the second choice is removed, so the quantity is always read as grams.
        If aliment.Weight = 0 Then
            Me.ComboBoxBorder1.Items.RemoveAt(1)
        End If

        Me.CalorieTotalLabel.Text = aliment.Calories.ToString

        LstData.Clear()
        LstData.Add(New PieData("P", aliment.Proteins, StringResources.StatusBrushes.BlueBrush))
        LstData.Add(New PieData("%", aliment.Carbohydrates, StringResources.StatusBrushes.YellowBrush))
        LstData.Add(New PieData("L", aliment.Lipids, StringResources.StatusBrushes.GreenBrush))
        Me.Pie1.SetList(LstData)

        Me.Label15.Text = aliment.Proteins
        Me.Label12.Text = aliment.Carbohydrates
        Me.Label5.Text = aliment.Lipids

        keyListener.HookKeyDown(Me)

        keyListener.SetKeyTarget(Me.PicClose)
        keyListener.AddEnterHandler(New EnterKeyListener.EnterKeyHandler(AddressOf AddEntry))
    End Sub

    Public Sub AddEntry(sender As Object, e As EventArgs) Handles PicClose.Click


        Dim poids As Single

        If ComboBoxBorder1.SelectedIndex = 0 Then
            poids = Utilities.RoundTo(CSng(Me.NumericUpDownBorder1.Value), 1)
        Else
            ' The count is multiplied by Weight and rounded to one decimal; 2.5 with Weight at 30
            ' gives 75.
            poids = Utilities.RoundTo(aliment.Weight * CSng(Me.NumericUpDownBorder1.Value), 1)
        End If

        Dim nw As New ActivityItem2

        nw.Nom = aliment.Name
        ' CLng rounds to a whole number before \ truncates; 123.4 g with Calories at 52 gives 6416.8,
        ' then 6417 \ 100 = 64.
        nw.Calorie = CInt(CLng(poids * aliment.Calories) \ 100)
        ' Each figure is scaled per 100 g; 150 g with Proteins at 20 gives 30.
        nw.Protide = poids * CSng(aliment.Proteins) / 100
        nw.Glucide = poids * CSng(aliment.Carbohydrates) / 100
        nw.Lipide = poids * CSng(aliment.Lipids) / 100
        nw.Poids = poids

        alim.Items.Add(nw)

        Me.Close()

    End Sub

    Public Sub OnUnitChanged(sender As Object, e As EventArgs) Handles ComboBoxBorder1.SelectionChangeCommitted

        If Me.ComboBoxBorder1.SelectedIndex = 0 Then
            'Poids de reference
            Me.NumericUpDownBorder1.Value = 100
        ElseIf HardwareIdentity.IsLicenseValid() Then
            Me.NumericUpDownBorder1.Value = 1
        Else
            MessageBox.Show("Cet aliment ne possede pas de données permetant d'evaluer son poids !", "information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ' Setting the index in code does not raise SelectionChangeCommitted, so the quantity
            ' is left unchanged.
            Me.ComboBoxBorder1.SelectedIndex = 0
        End If

    End Sub

    Public Sub OnQuantityKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDownBorder1.KeyDown
        If e.KeyCode = Keys.Decimal Then
            ' The keypad decimal key is suppressed and a comma typed in its place.
            SendKeys.Send(",")
            e.SuppressKeyPress = True
        End If
    End Sub
End Class
