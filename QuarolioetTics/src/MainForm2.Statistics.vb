' Computes the figures on the main form's statistics tab. It reads the current weight from the
' user's INI file and derives body-mass index with a category colour and the weight change since
' the start. A least-squares line over the weighings in SummaryListBox drives a trend arrow and an
' estimate of days left to the target weight, and a second fit over the entries in HistoryListBox
' gives a calorie trend, an over-limit count and a daily average. UpdateWeightStatistics runs from
' the tab handler and reads the shared list boxes, so they must be filled before that tab is
' shown. Helpers map activity names to tree colours and brushes and switch on double buffering.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend NotInheritable Class MainForm2
    Inherits Form

    Private WithEvents _chart2 As Chart
    Private WithEvents _chart1 As Chart
    Private WithEvents _panel10 As Panel
    Public Shared WithEvents WeightList As Composants.TouchListBox
    Private WithEvents _panel1 As Panel
    Private WithEvents PictureBox2 As PictureBox
    Private WithEvents Label2 As Label
    Private WithEvents _toolStrip1 As ToolStrip
    Private WithEvents _toolStripLabel6 As ToolStripLabel
    Private WithEvents _toolStripLabel5 As ToolStripLabel
    Private WithEvents _toolStripButton2 As ToolStripButton
    Private WithEvents _toolStripButton3 As ToolStripButton
    Private WithEvents _toolStripButton1 As ToolStripButton
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPageStats As TabPage
    Friend WithEvents TabPageRecette As TabPage
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Private WithEvents _groupBox6 As GroupBox
    Private WithEvents _labelCalorie As Label
    Public Shared WithEvents CategoryListBox As Composants.TouchListBox
    Public Shared WithEvents NoteTree As Composants.MyTreeView
    Private WithEvents _label32 As Label
    Public Shared WithEvents SummaryLabel As Label
    ''' <summary>
    ''' Read by UpdateWeightStatistics, which casts every item to ActivityItem, so any other item
    ''' type makes that DirectCast throw.
    ''' </summary>
    Public Shared WithEvents HistoryListBox As ListBox
    Private WithEvents _label20 As Label
    Private WithEvents _label12 As Label
    Private WithEvents _groupBox9 As GroupBox
    Public Shared WithEvents ItemListBox As Composants.TouchListBox
    Private WithEvents _label41 As Label
    Private WithEvents _groupBox8 As GroupBox
    Private WithEvents _textBoxNomRecette As Composants.TextBoxBorder
    ''' <summary>
    ''' Read by UpdateWeightStatistics, which casts every item to WeightEntry and treats the item at
    ''' the last index as the reference point for the weight fit.
    ''' </summary>
    Public Shared WithEvents SummaryListBox As ListBox
    Friend WithEvents PictureBox3 As PictureBox

#Region "Interface Onglet Energie"

    ''' <summary>
    ''' Every display square is refreshed from the current list contents on each call, so the method
    ''' can be rerun at any time. Below three items in a list, that list's squares are disabled
    ''' instead of fitted.
    ''' </summary>
    Private Sub UpdateWeightStatistics()
        CultureSetup.ApplyInvariantCulture()
        Dim section As String = ResourceStrings.GetString(1875662820)
        Dim cle As String = StringResources.MessageStrings.Message02
        Dim defaut As String = String.Empty
        Dim imc As Single
        Dim perte As Single
        Dim poidsActuel As Single = 0
        Dim categorie As String
        Dim taille As String
        Dim pente As Single
        Dim origine As Single
        Dim nbPesees As Integer
        Dim derniereDate As Date
        Dim denominateur As Double
        Dim pesee As WeightEntry
        Dim ecartJours As Integer
        Dim sommeX As Integer = 0
        Dim sommeXX As Integer = 0
        Dim sommeXY As Single = 0
        Dim sommeY As Single
        Dim joursCible As Integer
        Dim joursRestants As Integer
        Dim penteCalorie As Single
        Dim origineCalorie As Single
        Dim joursDepasses As Short
        Dim nbActivites As Integer
        Dim premiereDate As Date
        Dim denominateurCalorie As Double
        Dim activite As ActivityItem
        Dim ecartCalorie As Integer
        Dim sommeXCal As Integer = 0
        Dim sommeXXCal As Integer = 0
        Dim sommeXYCal As Integer = 0
        Dim sommeCalories As Integer

        ' The INI value overwrites poidsTexte when found. An empty result leaves the current
        ' weight at 0, and that 0 then feeds the index and weight-change figures below.
        Dim poidsTexte As String = CStr(poidsActuel)
        IniFile.ReadIniValue(section, cle, defaut, poidsTexte, DataFolder & IO.Path.DirectorySeparatorChar & CurrentUser.nom & ResourceStrings.GetString(1875662838))
        If Not String.IsNullOrEmpty(poidsTexte) Then poidsActuel = CSng(poidsTexte)
        InfoBox.InfoText = poidsActuel.ToString()

        taille = CurrentUser.taille
        imc = Utilities.CalculateBodyMassIndex(poidsActuel, taille, CurrentUser.unitePoids, CurrentUser.uniteTaille)
        _label20.Text = CStr(imc)

        ' The ranges are closed on the upper bound: 18.5 is orange, 25 green and 30 orange. For
        ' example, an index of 22 falls in the third branch and shows green. A NaN index matches
        ' no branch, so the category text is blank and the colour stays as it was.
        categorie = String.Empty
        If imc < 16.5 Then
            categorie = ResourceStrings.GetString(1875698516)
            _selectedColor = Color.Red
        ElseIf imc >= 16.5 AndAlso imc <= 18.5 Then
            categorie = ResourceStrings.GetString(1875698474)
            _selectedColor = Color.Orange
        ElseIf imc > 18.5 AndAlso imc <= 25 Then
            categorie = ResourceStrings.GetString(1875698416)
            _selectedColor = Color.Green
        ElseIf imc > 25 AndAlso imc <= 30 Then
            categorie = ResourceStrings.GetString(1875698345)
            _selectedColor = Color.Orange
        ElseIf imc > 30 AndAlso imc <= 35 Then
            categorie = ResourceStrings.GetString(1875698288)
            _selectedColor = Color.Red
        ElseIf imc > 35 AndAlso imc <= 40 Then
            categorie = ResourceStrings.GetString(1875701186)
            _selectedColor = Color.Red
        ElseIf imc > 40 Then
            categorie = ResourceStrings.GetString(1875701135)
            _selectedColor = Color.Red
        End If

        With _labelMonth
            .Text = categorie
            .ForeColor = _selectedColor
        End With

        ' Positive means weight lost since the start. For example, a start of 80 and a current
        ' weight of 82.5 give -2.5.
        perte = Utilities.RoundTo(CurrentUser.poidsDepart - poidsActuel, 2)
        ' For this objective only a gain is shown, as its absolute value (2.5 in the example
        ' above). Otherwise only a loss is shown. In every other case InfoText keeps its previous
        ' text.
        If CurrentUser.objectif = StringResources.ButtonCaptions.CaptionThree Then
            _infoSquareFiber.DescriptionText = ResourceStrings.GetString(1875701091)
            If perte < 0 Then
                _infoSquareFiber.InfoText = Math.Abs(perte).ToString()
            End If
        ElseIf perte > 0 Then
            _infoSquareFiber.InfoText = perte.ToString()
        End If

        If SummaryListBox.Items.Count < 3 Then
            _infoSquareWater.Enabled = False
            _trendSquareCalorie.Enabled = False
            _trendSquareCalorie.Image = Composants.CarreTendance.Tendance.Aucune
            _infoSquareWater.InfoText = ResourceStrings.GetString(1875701111)
        Else
            _infoSquareWater.Enabled = True
            _trendSquareCalorie.Enabled = True
            ' The x value of each weighing is its day offset from the item at the last index, so
            ' that item sits at x = 0 and origine becomes the fitted weight on derniereDate.
            nbPesees = SummaryListBox.Items.Count
            derniereDate = DirectCast(SummaryListBox.Items(nbPesees - 1), WeightEntry).DateP
            sommeY = CSng(DirectCast(SummaryListBox.Items(nbPesees - 1), WeightEntry).Poids)
            ' The loop starts at 1 because the last-index item was already added to sommeY, and
            ' its x of 0 adds nothing to the other sums.
            For i As Integer = 1 To nbPesees - 1
                pesee = DirectCast(SummaryListBox.Items(nbPesees - i - 1), WeightEntry)
                ecartJours = CInt(DateDiff(DateInterval.Day, derniereDate, pesee.DateP))
                sommeX += ecartJours
                sommeXX += ecartJours * ecartJours
                sommeY += CSng(pesee.Poids)
                sommeXY += ecartJours * CSng(pesee.Poids)
            Next
            ' If every weighing falls on the same day, the denominator is zero. The division is
            ' done in Double, so pente and origine become infinite or NaN rather than raising an
            ' error.
            denominateur = CDbl(nbPesees) * sommeXX - CDbl(sommeX) * sommeX
            ' Example: weights 81, 80.5 and 80 at x = -2, -1 and 0 give n=3, sommeX=-3, sommeXX=5,
            ' sommeY=241.5 and sommeXY=-242.5. The denominator is then 6, pente is -0.5 per day
            ' and origine is 80.
            pente = (nbPesees * sommeXY - sommeX * sommeY) / denominateur
            origine = (sommeY * sommeXX - sommeX * sommeXY) / denominateur

            ' When this check fails, the square shows fixed texts instead of the estimate, but the
            ' trend arrow below is still set.
            If HardwareIdentity.IsLicenseValid() Then
                If pente <> 0 AndAlso Not Single.IsNaN(pente) Then
                    ' Solves origine + pente*x = target for x, the day offset from derniereDate.
                    ' For example, with origine 80, pente -0.5 and a target of 75, x is 10.
                    joursCible = CInt((CSng(CurrentUser.poidsSouhaite) - origine) / pente)
                    ' Converts the offset into days counted from today. If derniereDate was 4 days
                    ' ago, 10 becomes 6. A date already reached or passed shows the alternative
                    ' text.
                    joursRestants = CInt(DateDiff(DateInterval.Day, Date.Today, derniereDate.AddDays(joursCible)))
                    If joursRestants > 0 Then
                        _infoSquareWater.InfoText = joursRestants.ToString()
                    Else
                        _infoSquareWater.InfoText = ResourceStrings.GetString(1875657140)
                    End If
                Else
                    _infoSquareWater.InfoText = ResourceStrings.GetString(1875701119)
                End If
            Else
                _infoSquareWater.InfoText = ResourceStrings.GetString(1875701001)
                _infoSquareWater.UniteText = ResourceStrings.GetString(1875701019)
            End If

            ' A NaN slope fails all three comparisons, so the arrow keeps the image it had from
            ' the previous call.
            If pente > 0 Then
                _trendSquareCalorie.Image = Composants.CarreTendance.Tendance.Hausse
            ElseIf pente < 0 Then
                _trendSquareCalorie.Image = Composants.CarreTendance.Tendance.Baisse
            ElseIf pente = 0 Then
                _trendSquareCalorie.Image = Composants.CarreTendance.Tendance.Stable
            End If
        End If

        ' The fit mirrors the weight one, with x as days from the item at the last index and y as
        ' consumed calories. The sums here are Integer rather than Single.
        If HistoryListBox.Items.Count < 3 Then
            _infoSquareProtein.Enabled = False
            _infoSquareEnergy.Enabled = False
            _trendSquareWeight.Enabled = False
            _trendSquareWeight.Image = Composants.CarreTendance.Tendance.Aucune
            _infoSquareProtein.InfoText = ResourceStrings.GetString(1875701111)
            _infoSquareEnergy.InfoText = ResourceStrings.GetString(1875701111)
        Else
            _infoSquareEnergy.Enabled = True
            _infoSquareProtein.Enabled = True
            _trendSquareWeight.Enabled = True
            joursDepasses = 0
            nbActivites = HistoryListBox.Items.Count
            activite = DirectCast(HistoryListBox.Items(nbActivites - 1), ActivityItem)
            premiereDate = activite.DateC
            sommeCalories = activite.CalorieConso
            ' Counts an entry as exceeding its limit when consumed calories are above CalorieAuto.
            ' Equal values do not count.
            If activite.CalorieAuto - activite.CalorieConso < 0 Then
                joursDepasses += 1S
            End If
            For j As Integer = 1 To nbActivites - 1
                activite = DirectCast(HistoryListBox.Items(nbActivites - j - 1), ActivityItem)
                ecartCalorie = CInt(DateDiff(DateInterval.Day, premiereDate, activite.DateC))
                sommeXCal += ecartCalorie
                sommeXXCal += ecartCalorie * ecartCalorie
                sommeCalories += activite.CalorieConso
                sommeXYCal += ecartCalorie * activite.CalorieConso
                If activite.CalorieAuto - activite.CalorieConso < 0 Then
                    joursDepasses += 1S
                End If
            Next
            denominateurCalorie = CDbl(nbActivites) * sommeXXCal - CDbl(sommeXCal) * sommeXCal
            ' These products are computed in Double. A zero denominator therefore gives infinity
            ' or NaN before CSng, not an exception.
            penteCalorie = CSng((CDbl(nbActivites) * sommeXYCal - CDbl(sommeXCal) * sommeCalories) / denominateurCalorie)
            origineCalorie = CSng((CDbl(sommeCalories) * sommeXXCal - CDbl(sommeXCal) * sommeXYCal) / denominateurCalorie)

            If HardwareIdentity.IsLicenseValid() Then
                ' Shown as the exceeded count, a separator string and the total number of entries.
                _infoSquareEnergy.InfoText = CStr(joursDepasses) & ResourceStrings.GetString(1875657775) & CStr(nbActivites)
            Else
                _infoSquareEnergy.InfoText = ResourceStrings.GetString(1875701001)
                _infoSquareEnergy.UniteText = ResourceStrings.GetString(1875701019)
            End If

            ' Only the sign of the calorie slope is used here, and it sets _trendSquareWeight,
            ' while the weight slope above sets _trendSquareCalorie.
            If penteCalorie > 0 Then
                _trendSquareWeight.Image = Composants.CarreTendance.Tendance.Hausse
            ElseIf penteCalorie < 0 Then
                _trendSquareWeight.Image = Composants.CarreTendance.Tendance.Baisse
            ElseIf penteCalorie = 0 Then
                _trendSquareWeight.Image = Composants.CarreTendance.Tendance.Stable
            End If
            ' Integer division truncates the average, so 6500 calories over 3 entries shows 2166.
            _infoSquareProtein.InfoText = CStr(sommeCalories \ nbActivites)
        End If

        ' Layout is suspended on both panels while their positions change and resumed in reverse
        ' order afterwards.
        _panelReport.SuspendLayout()
        _panelCentral.SuspendLayout()
        ' Slides the marker panels along _panelPrint in proportion to the index, 5 pixels per
        ' unit. Outside 11 to 46 they are pinned to the left or right edge of _panelPrint.
        Select Case imc
            Case Is > 46
                _panelReport.Top = _panelPrint.Top
                _panelReport.Left = _panelPrint.Left + _panelPrint.Width
                _panelCentral.Top = _panelPrint.Top - 7
                _panelCentral.Left = _panelPrint.Left + _panelPrint.Width - 5
            Case Is < 11
                _panelReport.Top = _panelPrint.Top
                _panelReport.Left = _panelPrint.Left
                _panelCentral.Top = _panelPrint.Top - 7
                _panelCentral.Left = _panelPrint.Left - 5
            Case Else
                _panelReport.Top = _panelPrint.Top
                ' At an index of 11 this gives exactly _panelPrint.Left, matching the lower clamp.
                ' An index of 22 gives Left + 55, and CInt rounds fractional positions.
                ' _panelCentral always sits 5 pixels left of and 7 pixels above _panelReport.
                _panelReport.Left = CInt(_panelPrint.Left - 55 + imc * 5)
                _panelCentral.Top = _panelPrint.Top - 7
                _panelCentral.Left = CInt(_panelPrint.Left - 55 + imc * 5 - 5)
        End Select
        _panelCentral.ResumeLayout()
        _panelReport.ResumeLayout()
    End Sub

    Private Sub OnMainTabSelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        ' Statistics are recomputed each time the tab at index 4 becomes selected, so their
        ' freshness depends on reselecting that tab after the lists change.
        If TabControl1.SelectedIndex = 4 Then
            UpdateWeightStatistics()
        End If
    End Sub


#End Region

#Region "Formulaire d'information"

    ''' <summary>
    ''' The cases are tested in order and the first matching resource string wins. A value matching
    ''' none leaves the tree's BackColor unchanged.
    ''' </summary>
    Public Sub ApplyTreeBackColor(ByVal value As String, ByVal TreeView As TreeView)

        Select Case value
            Case ResourceStrings.GetString(1875701035)
                TreeView.BackColor = Color.SkyBlue
            Case ResourceStrings.GetString(1875701043)
                TreeView.BackColor = Color.LimeGreen
            Case ResourceStrings.GetString(1875701051)
                TreeView.BackColor = Color.DarkOrange
            Case ResourceStrings.GetString(1875700931)
                TreeView.BackColor = Color.OliveDrab
            Case ResourceStrings.GetString(1875700939)
                TreeView.BackColor = Color.HotPink
            Case ResourceStrings.GetString(1875661390)
                TreeView.BackColor = Color.Purple
        End Select 'Tree Couleur

    End Sub

    ''' <summary>
    ''' Falls back to black for an unknown name. Every matched case except the first returns a
    ''' shared Brushes instance, which callers should not dispose.
    ''' </summary>
    Public Function GetTreeBrush(ByVal nomAct As String, ByVal value As Byte) As Brush

        Dim aret As Brush = Brushes.Black

        Select Case nomAct
            Case ResourceStrings.GetString(1875700947)
                ' This name gets a newly created SolidBrush only when value is 1, otherwise it
                ' stays black. A brush created here belongs to the caller.
                If value = 1 Then
                    aret = New SolidBrush(Color.FromArgb(51, 153, 255))
                End If
            Case ResourceStrings.GetString(1875701035)
                aret = Brushes.CornflowerBlue
            Case ResourceStrings.GetString(1875701043)
                aret = Brushes.LimeGreen
            Case ResourceStrings.GetString(1875701051)
                aret = Brushes.DarkOrange
            Case ResourceStrings.GetString(1875700931)
                aret = Brushes.OliveDrab
            Case ResourceStrings.GetString(1875700939)
                aret = Brushes.HotPink
            Case ResourceStrings.GetString(1875661390)
                aret = Brushes.Purple
        End Select

        Return aret

    End Function

    Public Sub EnableDoubleBuffering()

        ' These styles apply to the form itself and are pushed to the window by UpdateStyles.
        ' Child controls keep their own painting styles.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer, True)
        UpdateStyles()

    End Sub

#End Region


End Class
