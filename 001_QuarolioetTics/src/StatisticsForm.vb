Partial Class StatisticsForm

    Dim myBrushFristLead As System.Drawing.Drawing2D.LinearGradientBrush
    Dim myBrushNextLead As System.Drawing.Drawing2D.LinearGradientBrush
    Dim myBrushNextNextLead As System.Drawing.Drawing2D.LinearGradientBrush

    ''' <summary>
    ''' Controls only exist after InitializeComponent, so every label and pie1 assignment must
    ''' follow that call.
    ''' </summary>
    Public Sub New(ByVal p As Catalog)
        '
        'myBrushFristLead
        '
        myBrushFristLead = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(200, 200), Color.FromArgb(33, 102, 144), Color.FromArgb(33, 227, 253))
        '
        'myBrushNextLead
        '
        myBrushNextLead = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(200, 200), Color.Orange, Color.FromArgb(255, 192, 128))
        '
        'myBrushNextNextLead
        '
        myBrushNextNextLead = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(200, 200), Color.Green, Color.LightGreen)

        InitializeComponent()

        Text = ResourceStrings.GetString(1875648708)
        _headlineValue.Text = p.total()
        ' The labels show rounded amounts, while the pie below gets the unrounded values, so slice
        ' sizes come from the raw figures.
        label1.Text = Utilities.RoundTo(p.depotTotal(), 2) & ResourceStrings.GetString(1875659979)
        label2.Text = Utilities.RoundTo(p.retraitTotal(), 2) & ResourceStrings.GetString(1875659979)
        label3.Text = Utilities.RoundTo(p.decouvert(), 2) & ResourceStrings.GetString(1875659979)
        ' Not rounded, unlike the three amounts above, but given the same suffix.
        label7.Text = p.soldeInitial() & ResourceStrings.GetString(1875659979)
        label9.Text = p.nombreDecouvert()

        'affichage dans diagramme'
        Dim list As New List(Of Composants.PieData)
        ' Slice order and brushes follow label1 to label3. Both constructors use the same keys and
        ' brushes, so the chart reads the same for either source.
        list.Add(New Composants.PieData(ResourceStrings.GetString(1875664014), p.depotTotal(), StringResources.StatusBrushes.BlueBrush))
        list.Add(New Composants.PieData(ResourceStrings.GetString(1875661390), p.retraitTotal(), StringResources.StatusBrushes.YellowBrush))
        list.Add(New Composants.PieData(ResourceStrings.GetString(1875664022), p.decouvert(), StringResources.StatusBrushes.GreenBrush))
        pie1.SetList(list)
    End Sub

    ''' <summary>
    ''' Same layout as the Catalog overload, filled from the store's figures instead.
    ''' </summary>
    Public Sub New(ByVal p As CatalogStore)
        '
        'myBrushFristLead
        '
        myBrushFristLead = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(200, 200), Color.FromArgb(33, 102, 144), Color.FromArgb(33, 227, 253))
        '
        'myBrushNextLead
        '
        myBrushNextLead = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(200, 200), Color.Orange, Color.FromArgb(255, 192, 128))
        '
        'myBrushNextNextLead
        '
        myBrushNextNextLead = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(200, 200), Color.Green, Color.LightGreen)

        InitializeComponent()

        Text = ResourceStrings.GetString(1875648746)
        ' The headline here is p.Frais(), where the Catalog overload shows p.total().
        _headlineValue.Text = p.Frais()
        label1.Text = Utilities.RoundTo(p.FDepot(), 2) & ResourceStrings.GetString(1875659979)
        label2.Text = Utilities.RoundTo(p.FRetrait(), 2) & ResourceStrings.GetString(1875659979)
        label3.Text = Utilities.RoundTo(p.FDecouvert(), 2) & ResourceStrings.GetString(1875659979)
        label7.Text = p.FCarburant() & ResourceStrings.GetString(1875659979)
        label9.Text = p.NbOp().ToString

        'affichage dans diagramme
        Dim list As New List(Of Composants.PieData)
        list.Add(New Composants.PieData(ResourceStrings.GetString(1875664014), p.FDepot(), StringResources.StatusBrushes.BlueBrush))
        list.Add(New Composants.PieData(ResourceStrings.GetString(1875661390), p.FRetrait(), StringResources.StatusBrushes.YellowBrush))
        list.Add(New Composants.PieData(ResourceStrings.GetString(1875664022), p.FDecouvert(), StringResources.StatusBrushes.GreenBrush))
        pie1.SetList(list)
    End Sub

End Class
