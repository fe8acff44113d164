' Shows and prints a ranked list of meals over a chosen number of past days, built from the XML
' document given to the constructor. Choosing a period rebuilds the list through ReportHelper,
' which supplies the day list and a two-column table of names and counts. Printing pages through
' the list items with a shared item index, and export writes a header plus the same list lines to
' a file chosen by the user. The print font and that index are set in OnPrintClick and must be in
' place before any page is printed.
#Region " Partial Class ReportForm2 "

Partial Friend NotInheritable Class ReportForm2

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by OnPrintClick; the page handler divides by its height, so it must exist before Print
    ''' runs.
    ''' </summary>
    Private scaleFont As System.Drawing.Font
    ''' <summary>
    ''' Holds the index of the next ListBox item to print, not a page number; it persists between
    ''' PrintPage calls so each page resumes where the last stopped.
    ''' </summary>
    Private m_CurrentPage As Integer = 0

    Private xmlDocument As System.Xml.XmlDocument

#Region " Init "

    Sub New(ByVal info As Xml.XmlDocument) 'C'est ici que commence la classe

        InitializeComponent()

        'met les variables en place
        xmlDocument = info

    End Sub

#End Region

#Region " Fonctions "

    ''' <summary>
    ''' Rebuilds the list from the last recap_duree days: the day list and the XML document go to
    ''' BuildRankedTable, whose column 0 is shown as a name and column 1 as a meal count.
    ''' </summary>
    Private Sub Maj_tableau(ByVal recap_duree As Integer)
        Dim d As Integer
        Me.ListBox1.Items.Clear()

        Dim y As Collections.Generic.List(Of String) = ReportHelper.LastDays(recap_duree)
        Dim x(,) As String = ReportHelper.BuildRankedTable(y, xmlDocument)

        For nombres As Integer = 0 To 9
            ' Shows at most ten ranks, such as "1 - name - 3 repas", and stops at the first empty
            ' count; VB string comparison treats Nothing as "", so a null count also stops it.
            ' Rows up to the first empty one must exist in x.
            If x(nombres, 1) <> "" Then
                d = nombres + 1
                ListBox1.Items.Add(d & " - " & x(nombres, 0) & " - " & x(nombres, 1) & " repas")
            Else
                Exit Sub
            End If
        Next
    End Sub

    Public Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

#End Region

#Region " Clicks "

    ''' <summary>
    ''' Combo indexes 0 to 4 map to 7, 15, 30, 45 and 60 days; any other index, including -1 with
    ''' nothing selected, keeps 7. OnExportClick repeats this mapping for its header dates, so both
    ''' must change together.
    ''' </summary>
    Public Sub OnPeriodChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim tableau_recap_duree As Integer = 7

        If _periodComboBox.SelectedIndex = 0 Then
            tableau_recap_duree = 7
        ElseIf _periodComboBox.SelectedIndex = 1 Then
            tableau_recap_duree = 15
        ElseIf _periodComboBox.SelectedIndex = 2 Then
            tableau_recap_duree = 30
        ElseIf _periodComboBox.SelectedIndex = 3 Then
            tableau_recap_duree = 45
        ElseIf _periodComboBox.SelectedIndex = 4 Then
            tableau_recap_duree = 60
        End If

        Maj_tableau(tableau_recap_duree)
    End Sub

    Private Sub AffichageListBoxForPrint(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)

        Dim leftMargin As Single
        Dim topMargin As Single
        Dim count As Integer = 0
        Dim linesPerPage As Single = 0
        Dim yPos As Single = 0
        Dim line As String = Nothing
        leftMargin = e.MarginBounds.Left
        topMargin = e.MarginBounds.Top
        ' Imprimme le tableau
        linesPerPage = e.MarginBounds.Height / scaleFont.GetHeight(e.Graphics)
        leftMargin = e.MarginBounds.Left
        ' imprime le titre
        Dim myFormat As New StringFormat()
        myFormat.Alignment = StringAlignment.Center
        Using titleFont As New Font("Calibri", 12, FontStyle.Bold), titleBrush As New SolidBrush(Color.Black)
            ' Centred at half the page width, with the left margin used as its vertical position,
            ' and drawn again on every page.
            e.Graphics.DrawString("Tableau récapitulatif des repas", titleFont, titleBrush, CSng(e.PageBounds.Width / 2), e.MarginBounds.Left, myFormat)
        End Using
        ' On imprime chaque ligne de la Listbox.

        While count < linesPerPage AndAlso m_CurrentPage < ListBox1.Items.Count
            line = ListBox1.Items(m_CurrentPage).ToString

            If line Is Nothing Then
                Exit While
            End If

            ' Lines start at twice the left margin, for example 200 with 100-pixel margins, which
            ' keeps them below the title.
            yPos = e.MarginBounds.Left * 2 + (count * scaleFont.GetHeight(e.Graphics))

            e.Graphics.DrawString(line, scaleFont, Brushes.Black, leftMargin, yPos, New StringFormat())
            count += 1
            m_CurrentPage += 1
        End While

        ' Si plus d'une page
        If (m_CurrentPage < ListBox1.Items.Count) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If


    End Sub

    Public Sub OnPrintClick(ByVal sender As Object, ByVal e As EventArgs)

        ' An empty list has nothing to print, so no dialog is shown.
        If ListBox1.Items.Count = 0 Then
            Exit Sub
        End If

        Try
            Dim MyPrintDocument As New Printing.PrintDocument
            Dim MyPrintDialog As New PrintDialog
            ' active les options et les afficher
            MyPrintDialog.AllowSomePages = True
            MyPrintDialog.ShowHelp = True
            MyPrintDialog.Document = MyPrintDocument

            ' Created here because AffichageListBoxForPrint reads it on each page.
            scaleFont = New Font("Calibri", 11)

            ' Fixe le nom de la table comme le titre.
            MyPrintDocument.DocumentName = "Tableau récapitulatif des repas"

            ' Prepare la page.
            m_CurrentPage = 0

            ' Ajoute une procedure d'affichage.
            AddHandler MyPrintDocument.PrintPage, AddressOf AffichageListBoxForPrint

            ' imprime
            Dim MyDialogResult As DialogResult = MyPrintDialog.ShowDialog()

            If MyDialogResult = DialogResult.OK Then
                ' Print raises PrintPage once per page until HasMorePages is False; any exception
                ' from setup or printing is shown in a message box.
                MyPrintDocument.Print()
            End If

        Catch x As Exception
            MessageBox.Show(x.Message)
        End Try
    End Sub

    Public Sub OnExportClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim tableau_recap_duree As Integer = 7

        If _periodComboBox.SelectedIndex = 0 Then
            tableau_recap_duree = 7
        ElseIf _periodComboBox.SelectedIndex = 1 Then
            tableau_recap_duree = 15
        ElseIf _periodComboBox.SelectedIndex = 2 Then
            tableau_recap_duree = 30
        ElseIf _periodComboBox.SelectedIndex = 3 Then
            tableau_recap_duree = 45
        ElseIf _periodComboBox.SelectedIndex = 4 Then
            tableau_recap_duree = 60
        End If

        Dim texte As String
        ' Header dates span the period up to yesterday; with 7 days they run from today minus 7 to
        ' today minus 1.
        texte = "Patient :" & vbTab & vbTab & ":" & vbTab & MainForm2.CurrentUser.nom & vbNewLine & "Tableau récapitulatif des repas du " & Date.Today.AddDays(-tableau_recap_duree).ToShortDateString & " au " & Date.Today.AddDays(-1).ToShortDateString & ":" & vbNewLine

        For nombres = 0 To ListBox1.Items.Count - 1
            texte = texte & ListBox1.Items.Item(nombres).ToString & vbNewLine
        Next

        With SaveFileDialog1
            .Filter = "Fichiers CSV (*.csv)|*.csv"
            .FileName = "Patient " & MainForm2.CurrentUser.nom
        End With

        ' FileName was just set to text beginning with "Patient ", so only the dialog result
        ' decides; Output mode replaces any existing file content.
        If SaveFileDialog1.FileName <> String.Empty AndAlso SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
            PrintLine(1, texte)
            FileClose(1)
        End If
    End Sub

    Public Sub OnHelpClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim nouvelle_fiche2 As New MessageDialog(MessageDialog.DialogKind.Information)

        nouvelle_fiche2.ShowDialog()
    End Sub

#End Region

End Class

#End Region
