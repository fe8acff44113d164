' Shows nutrition totals for one Catalog. The constructor fills the title, labels for proteins,
' carbohydrates, lipids, weight and item count, and feeds a three-slice pie chart. Three gradient
' brushes are created as fields before InitializeComponent and are released when the form is
' disposed.
Partial Class StatisticsForm

    Dim myBrushFristLead As System.Drawing.Drawing2D.LinearGradientBrush
    Dim myBrushNextLead As System.Drawing.Drawing2D.LinearGradientBrush
    Dim myBrushNextNextLead As System.Drawing.Drawing2D.LinearGradientBrush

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
        ' Calories is assigned as is, without rounding or a unit suffix.
        _headlineValue.Text = p.Calories
        ' The three macronutrients are rounded to two decimals before the shared unit suffix is
        ' appended, while Weight below gets the same suffix unrounded.
        label1.Text = Utilities.RoundTo(p.Proteins, 2) & ResourceStrings.GetString(1875659979)
        label2.Text = Utilities.RoundTo(p.Carbohydrates, 2) & ResourceStrings.GetString(1875659979)
        label3.Text = Utilities.RoundTo(p.Lipids, 2) & ResourceStrings.GetString(1875659979)
        label7.Text = p.Weight & ResourceStrings.GetString(1875659979)
        ' The item count is converted to text implicitly.
        label9.Text = p.Items.Count

        'affichage dans diagramme'
        Dim list As New List(Of Composants.PieData)
        ' Slice order and brushes follow label1 to label3.
        list.Add(New Composants.PieData(ResourceStrings.GetString(1875664014), p.Proteins, StringResources.StatusBrushes.BlueBrush))
        list.Add(New Composants.PieData(ResourceStrings.GetString(1875661390), p.Carbohydrates, StringResources.StatusBrushes.YellowBrush))
        list.Add(New Composants.PieData(ResourceStrings.GetString(1875664022), p.Lipids, StringResources.StatusBrushes.GreenBrush))
        ' The pie receives the unrounded values, so slice sizes can differ slightly from what the
        ' labels show.
        pie1.SetList(list)
    End Sub

    ''' <summary>
    ''' This is tied to the form's own Disposed event, so the brushes, which hold GDI+ resources,
    ''' are released with the form; each brush is checked for Nothing first.
    ''' </summary>
    Private Sub DisposeLeadBrushes(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        If myBrushFristLead IsNot Nothing Then myBrushFristLead.Dispose()
        If myBrushNextLead IsNot Nothing Then myBrushNextLead.Dispose()
        If myBrushNextNextLead IsNot Nothing Then myBrushNextNextLead.Dispose()
    End Sub

End Class
