Imports System.Reflection

''' <summary>The library's controls as the forms use them.</summary>
Public Class ComposantsTests

	''' <summary>Calls a protected event method, the way the control's own messages would.</summary>
	Private Shared Sub Declencher(ByVal cible As Control, ByVal methode As String, ByVal args As EventArgs)
		GetType(Control).GetMethod(methode, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cible, {args})
	End Sub

	Private Shared Function Dessin(ByVal c As Control) As Bitmap
		Dim bmp As New Bitmap(c.Width, c.Height)
		c.DrawToBitmap(bmp, New Rectangle(0, 0, c.Width, c.Height))
		Return bmp
	End Function

	Private Shared Function Compte(ByVal bmp As Bitmap, ByVal couleur As Color) As Integer
		Dim n As Integer = 0
		For x As Integer = 0 To bmp.Width - 1
			For y As Integer = 0 To bmp.Height - 1
				If bmp.GetPixel(x, y).ToArgb() = couleur.ToArgb() Then n += 1
			Next
		Next
		Return n
	End Function

	<Fact>
	Public Sub PieWithZeroTotalDrawsNoSlice()
		Using pie As New Pie With {.Size = New Size(100, 100)}
			pie.SetList(New List(Of PieData) From {New PieData("P", 0, Brushes.Red), New PieData("G", 0, Brushes.Blue)})
			Using bmp = Dessin(pie)
				Assert.Equal(0, Compte(bmp, Color.Red) + Compte(bmp, Color.Blue))
			End Using
		End Using
	End Sub

	<Fact>
	Public Sub PieSkipsANegativeValueAndSharesTheDiscAmongTheOthers()
		Using pie As New Pie With {.Size = New Size(100, 100)}
			pie.SetList(New List(Of PieData) From {New PieData("P", 3, Brushes.Red), New PieData("G", -2, Brushes.Blue), New PieData("L", 1, Brushes.Lime)})
			Using bmp = Dessin(pie)
				Dim rouge = Compte(bmp, Color.Red), vert = Compte(bmp, Color.Lime)
				Assert.Equal(0, Compte(bmp, Color.Blue))
				Assert.InRange(rouge / vert, 2.5, 3.5)
			End Using
		End Using
	End Sub

	<Fact>
	Public Sub AClickOnAnOngletSelectsIt()
		Using onglet As New Onglet With {.IsSelected = False}
			Dim vu As Boolean
			AddHandler onglet.MouseClick, Sub(s, e) vu = onglet.IsSelected
			Declencher(onglet, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
			Assert.True(vu)
		End Using
	End Sub

	<Fact>
	Public Sub CheckingOneToggleButtonOfAPairUnchecksTheOther()
		Using jour As New ToggleButton, semaine As New ToggleButton
			jour.Init(semaine, True)
			semaine.Init(jour, False)
			Declencher(semaine, "OnClick", EventArgs.Empty)
			Assert.True(semaine.Checked)
			Assert.False(jour.Checked)
		End Using
	End Sub

	''' <summary>
	''' A child node's text as PriceCalculatorDialog.vb:166-168 builds it. Its detail, in a font tall
	''' enough that the rows below the name hold only the detail, must start where the name ends:
	''' where it starts when drawn alone at 5 px (an owner-drawn row starts at 0) plus the name's width.
	''' </summary>
	<Fact>
	Public Sub MyTreeViewDrawsTheNameThenTheDetail()
		Using arbre As New MyTreeView With {.DrawMode = TreeViewDrawMode.OwnerDrawAll, .Size = New Size(500, 120), .ItemHeight = 50,
			.MyChildFont = New Font(FontFamily.GenericSansSerif, 24)}
			arbre.MySeparator = ResourceStrings.GetString(1875658674)
			Dim repas = arbre.Nodes.Add("Repas")
			Dim detail = ResourceStrings.GetString(1875658674) & 150 & ResourceStrings.GetString(1875658683) & 78 & ResourceStrings.GetString(1875658567) &
				0.5 & ResourceStrings.GetString(1875658577) & 20 & ResourceStrings.GetString(1875658594) & 0.2 & ResourceStrings.GetString(1875658607)
			Dim aliment = repas.Nodes.Add("Pomme" & detail)
			repas.Expand()
			Using bmp = Dessin(arbre), seul As New Bitmap(bmp.Width, bmp.Height), g = Graphics.FromImage(seul), petite As New Font("", 9)
				g.Clear(Color.White)
				g.DrawString(detail, arbre.MyChildFont, Brushes.Black, 5 + g.MeasureString("Pomme", petite).Width, aliment.Bounds.Top + 7)
				Assert.Equal(PremiereEncre(seul, aliment.Bounds.Top + 28, aliment.Bounds.Bottom), PremiereEncre(bmp, aliment.Bounds.Top + 28, aliment.Bounds.Bottom))
			End Using
		End Using
	End Sub

	Private Shared Function PremiereEncre(ByVal bmp As Bitmap, ByVal haut As Integer, ByVal bas As Integer) As Integer
		For x As Integer = 0 To bmp.Width - 1
			For y As Integer = haut To bas - 1
				If bmp.GetPixel(x, y).GetBrightness() < 0.5 Then Return x
			Next
		Next
		Return -1
	End Function

	<Fact>
	Public Sub CarreTendanceShowsAnArrowForEachTrend()
		Using carre As New CarreTendance
			Dim image = carre.Controls.OfType(Of PictureBox)().Single()
			Dim fleches As New List(Of Image)
			For Each t In {CarreTendance.Tendance.Hausse, CarreTendance.Tendance.Baisse, CarreTendance.Tendance.Stable}
				carre.Image = t
				fleches.Add(image.Image)
			Next
			Assert.Equal(3, fleches.Where(Function(f) f IsNot Nothing).Distinct().Count())
			carre.Image = CarreTendance.Tendance.Aucune
			Assert.Null(image.Image)
		End Using
	End Sub

	<Fact>
	Public Sub ChampRechercheSearchesTheTypedTextOnEnter()
		Using champ As New ChampRecherche
			Dim saisie = champ.Controls(0).Controls.OfType(Of TextBox)().Single()
			Dim recherche As String = Nothing
			AddHandler champ.OnRecherche, Sub(s, texte) recherche = texte
			saisie.Text = "pomme"
			Declencher(saisie, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
			Assert.Equal("pomme", recherche)
		End Using
	End Sub
End Class
