Imports System.IO
Imports System.Xml
Imports System.Drawing.Printing

Friend NotInheritable Class ReportForm
    'handle printing page
    Private _printFont As Font
    ''' <summary>
    ''' Holds the index of the next list item to print, not a page number; it carries over between
    ''' PrintPage calls so each page picks up where the previous one stopped.
    ''' </summary>
    Private currentPrintPage As Integer = 0
    ' XmlDocument used for calculator nutrition and extract allergene
    Private _xmlDoc As XmlDocument
    ' Dates chosen for the custom period, used in the saved header
    Private _rangeStart As Date
    Private _rangeEnd As Date

    Public Sub New(ByVal xmlDoc As XmlDocument)
        MyBase.New
        InitializeComponent
        Me._xmlDoc = xmlDoc
    End Sub

#Region "function"
    ''' <summary>
    ''' Insert proposed recipes at list box with description 
    ''' </summary>
    ''' <param name="recipes"></param>
    ''' <remarks></remarks>
    Private Sub AddRecipes(byval recipes As List(Of String))
        ' erase listBox
        Me.ListBox1.Items.Clear
        ' tab of recipeName  recipeDescription
        Dim recipeNameDescriptionAlergen(,) As String = ReportHelper.BuildTopTable(recipes, _xmlDoc)
        For i As Integer = 0 To recipeNameDescriptionAlergen.GetLength(0)-1
            ' Listing stops at the first row whose description equals my_session.Autre, so no
            ' later rows are shown.
            If recipeNameDescriptionAlergen(i, 1) = my_session.Autre Then
                Exit for
            End If
            ' Numbering starts at 1. Each entry reads "n: name   [description]".
            ListBox1.Items.Add((i+1) & ": " & recipeNameDescriptionAlergen(i, 0) & "   [" & recipeNameDescriptionAlergen(i, 1) & "]")
        Next
    End Sub

    ''' <summary>
    ''' Retrieve the list of recipes for the chosen period and show it
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub OnPeriodChanged(ByVal sender As object, ByVal e As EventArgs)
        ' recipes are in format recipes name
        Dim recipes As List(Of String) = Nothing
        If Me._periodBox.SelectedIndex = 0 Then
            recipes = ReportHelper.NextDays(7)
        Elseif Me._periodBox.SelectedIndex = 1 Then
            recipes = ReportHelper.NextDays(14)
        Elseif Me._periodBox.SelectedIndex = 2 Then
            recipes = ReportHelper.NextDays(30)
        Elseif Me._periodBox.SelectedIndex = 3 Then
            Dim winpropo As DateRangeForm2
            Dim infos As New DateRangeForm2.DateRange
            winpropo = New DateRangeForm2(infos)
            winpropo.ShowDialog
            winpropo.Dispose()
            ' The dates are read from infos after the dialog closes.
            recipes = ReportHelper.DatesBetween(infos.StartDate, infos.EndDate)
            Me._rangeStart = infos.StartDate
            Me._rangeEnd = infos.EndDate
        End If
        ' With no selection, recipes stays Nothing and the current list is kept.
        If Not recipes Is Nothing Then
            ' insert recipes at listBox
            Me.AddRecipes(recipes)
        End If
    End Sub

    ''' <summary>
    ''' Print list of proposed recipe 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub OnPrintClick(ByVal sender As object, ByVal e As EventArgs)
        ' if listbox is empty, leave method
        if ListBox1.Items.Count = 0 then return
        Try
            Dim doc As New PrintDocument
            ' handle printing 
            Dim dlgSettings As New PrintDialog
            dlgSettings.AllowSomePages = true
            dlgSettings.ShowHelp = true
            ' Linking the document lets the printer and pages chosen in the dialog apply to
            ' doc.Print.
            dlgSettings.Document = doc
            ' font used for printing
            Me._printFont = New Font("Calibri", 11)
            doc.DocumentName = "Répartition des repas proposés"
            ' Reset so a second print starts again from the first list item.
            Me.currentPrintPage = 0
            ' subscribe to printing event
            AddHandler doc.PrintPage, AddressOf Me.PrintPage
            Dim result As DialogResult = dlgSettings.ShowDialog()
            ' Print the document.  
            If result = DialogResult.OK Then
                doc.Print()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        Dim linesPerPage As single = 0
        Dim yPos As single = 0
        Dim i As Integer = 0
        Dim leftMargin As single = ev.MarginBounds.Left
        Dim topMargin As single  = ev.MarginBounds.Top
        Dim line  As String = Nothing
        ' Calculate the number of lines per page.  
        linesPerPage = (ev.MarginBounds.Bottom - ev.MarginBounds.Left*2) / _printFont.GetHeight(ev.Graphics)
        Dim margin As Integer = ev.MarginBounds.Left
        ' title of document
        Dim sf As New StringFormat
        sf.Alignment = StringAlignment.Center
        Using titleFont As New Font("Calibri", 12, FontStyle.Bold), titleBrush As New SolidBrush(Color.Black)
            ev.Graphics.DrawString("Répartition des repas proposés", titleFont, titleBrush, ev.PageBounds.Width / 2, ev.MarginBounds.Left, sf)
        End Using
        ' Print each line of the file.  
        While i < linesPerPage AndAlso Me.currentPrintPage < Me.ListBox1.Items.Count
            line = Me.ListBox1.Items(Me.currentPrintPage).ToString
            If line Is Nothing Then
               Exit While
            End If
            ' The title is drawn at a height equal to the left margin, and the lines start at
            ' twice that height. For a left margin of 100, the title sits at y 100 and the first
            ' line at y 200.
            yPos = ev.MarginBounds.Left*2 + (i * _printFont.GetHeight(ev.Graphics))
            ev.Graphics.DrawString(line, _printFont, Brushes.Black, leftMargin, yPos, New StringFormat)
            i += 1
            Me.currentPrintPage += 1   
        End While
        ' Setting HasMorePages to True makes the document raise PrintPage again for the next page.
        If Me.currentPrintPage < Me.ListBox1.Items.Count Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Save proposition into report
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub OnSaveClick(ByVal sender As object, ByVal e As EventArgs)
        ' initialize span for description generation
        Dim span As Integer = 7
        ' depend type of proposition
        If Me._periodBox.SelectedIndex = 0 Then
            span = 7
        Elseif Me._periodBox.SelectedIndex = 1 Then
            span = 14
        Elseif Me._periodBox.SelectedIndex = 2 Then
            span = 30
        End If
        ' generate description for proposition
        Dim fromDate As Date = DateTime.Today.AddDays(1)
        Dim toDate As Date = DateTime.Today.AddDays(span)
        If Me._periodBox.SelectedIndex = 3 Then
            fromDate = Me._rangeStart
            toDate = Me._rangeEnd
        End If
        Dim report As String = "Proposition pour la semaine pour " & MainForm2.CurrentUser.nom & ControlChars.CrLf & "du " & fromDate.ToShortDateString() & " au " & toDate.ToShortDateString() & ":"& ControlChars.CrLf
        For i As Integer = 0 To Me.ListBox1.Items.Count-1
            report &= Me.ListBox1.Items(i).ToString & ControlChars.CrLf
        Next
        ' show save dialog 
        With Me.saveFileDialog1
            .Filter = "Text(*.txt)|*.txt"
            .FileName= "Proposition pour la semaine pour " & MainForm2.CurrentUser.nom 
        End With

        If Not Me.saveFileDialog1.FileName = String.Empty Then
            If Me.saveFileDialog1.ShowDialog() = DialogResult.OK Then
                'save in file pathFileName
                FileOpen(1, Me.saveFileDialog1.FileName, OpenMode.Output) 
                ' Output mode replaces any existing file, and PrintLine adds a line break after
                ' the report.
                PrintLine(1, report)
                FileClose(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Calculate nutrition of proposition and show result 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub OnDetailsClick(ByVal sender As object, ByVal e As EventArgs)
        ' show result of calculator nutrition
        Dim calculator As New MessageDialog(MessageDialog.DialogKind.recipes)
        calculator.ShowDialog
    End Sub
#End Region
End Class
