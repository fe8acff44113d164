' The form downloads an XML list from a remote address, keeps only the entries whose text is not
' already in a local XML file in the data folder, and shows them in a list view. Refresh starts a
' background thread that fills _listClass and then hands display to the window thread through
' Invoke. Search and clear-search redraw from _listClass, so they do nothing until a download has
' succeeded. Add reads the checked rows back, undoes any unit conversion, and passes each row to
' FoodDataStore.AddDiaryEntry with the loaded local document.
Imports System.Xml
Imports System.Net
Imports System.IO
Imports System.Text


Partial Friend NotInheritable Class WeightListForm : Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Holds every entry from the last download; it is Nothing before the first one and is replaced
    ''' on each refresh.
    ''' </summary>
    Private _listClass As List(Of DiaryEntry)

    Public Sub New()
        InitializeComponent()
    End Sub


    Public Sub OnRefreshClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' The download and comparison run off the window thread so the form keeps responding, and
        ' IsBackground lets the application exit without waiting for this thread.
        Dim t As New System.Threading.Thread(AddressOf dl_Ingredients)
        t.IsBackground = True
        t.Start()

    End Sub

    Private Sub dl_Ingredients()
        Try
            Cursor.Current = Cursors.WaitCursor

            ' With a 10-second timeout, a slow server makes GetResponse throw, which lands in the
            ' catch block and shows the message.
            Dim MyRequete As HttpWebRequest = DirectCast(WebRequest.Create(ResourceStrings.GetString(1875651775)), HttpWebRequest)
            With MyRequete
                .Timeout = 10000
                .Method = "GET"
                .KeepAlive = True
                .Proxy = Nothing ' important pour gagner du temps

            End With
            ' The body is decoded with fixed code page 28605, whatever charset the response
            ' headers declare.
            Dim SR As New System.IO.StreamReader(MyRequete.GetResponse().GetResponseStream(), System.Text.Encoding.GetEncoding(28605))

            Dim StrReader As New StringReader(SR.ReadToEnd())
            SR.Close()
            SR.Dispose()

            ' The list is created before parsing, so if a later step throws, _listClass keeps only
            ' the entries added up to that point.
            _listClass = New List(Of DiaryEntry)

            Dim _XMLliste As XmlDocument = New XmlDocument()
            ' With no resolver, external resources referenced by the downloaded XML, such as DTDs,
            ' are not fetched.
            _XMLliste.XmlResolver = Nothing
            _XMLliste.LoadXml(StrReader.ReadToEnd())

            Dim _XMLserveur As XmlDocument = New XmlDocument()
            _XMLserveur.Load(MainForm2.DataFolder + System.IO.Path.DirectorySeparatorChar + ResourceStrings.GetString(1875658333))

            Dim exist As Boolean = False

            ' Each downloaded node is checked against every local node by exact, case-sensitive
            ' InnerText, so "Pomme" and "pomme" are both kept. The inner loop does not stop at the
            ' first match.
            For Each node As XmlElement In _XMLliste.DocumentElement(ResourceStrings.GetString(1875658317)).ChildNodes

                exist = False

                For Each o As XmlElement In _XMLserveur.DocumentElement(ResourceStrings.GetString(1875658317)).ChildNodes
                    If o.InnerText.Equals(node.InnerText) Then
                        exist = True
                    End If
                Next

                If exist = False Then
                    Dim classe As New DiaryEntry
                    classe.Name = node.InnerText
                    ' A missing or non-numeric attribute makes this conversion throw, which
                    ' abandons the whole refresh.
                    classe.Calories = CType(node.GetAttribute(ResourceStrings.GetString(1875658116)), Single)
                    _listClass.Add(classe)

                End If
            Next

            ' The list is filled on the window's thread.
            Me.Invoke(New Action(Of List(Of DiaryEntry))(AddressOf Me_Remplir_Liste), _listClass)
            Cursor.Current = Cursors.Arrow

        Catch ex As Exception
            Cursor.Current = Cursors.Arrow
            MessageBox.Show(ex.Message + ". Vérifier votre accès à internet.", ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


    Private Sub Me_Remplir_Liste(ByVal list As List(Of DiaryEntry))
        ListView1.Items.Clear()
        ListView1.BeginUpdate()

        ' When the unit matches, each value is multiplied by PoundsToKilograms(1) and rounded to
        ' one decimal, so the rows show converted values rather than stored ones.
        If MainForm2.CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875658525)) Then
            For Each l As DiaryEntry In list
                ListView1.Items.Add(New ListViewItem(New String() {StrConv(l.Name, VbStrConv.ProperCase), Math.Round(l.Calories * Utilities.PoundsToKilograms(1), 1)}))
                ' DoEvents after each row lets the window handle pending messages while a long
                ' list fills.
                System.Windows.Forms.Application.DoEvents()
            Next
        Else
            For Each l As DiaryEntry In list
                ListView1.Items.Add(New ListViewItem(New String() {StrConv(l.Name, VbStrConv.ProperCase), l.Calories}))
                System.Windows.Forms.Application.DoEvents()
            Next
        End If

        ListView1.EndUpdate()
    End Sub


    Public Sub OnSearchClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        If _listClass IsNot Nothing Then
            Dim newList As New List(Of DiaryEntry)
            For Each l As DiaryEntry In _listClass
                ' The match is a case-insensitive substring test, so an empty search box keeps
                ' every entry.
                If l.Name.ToLower().Contains(TextBoxBorder1.Text.ToLower()) Then
                    newList.Add(l)
                End If
            Next
            Me_Remplir_Liste(newList)
        End If
    End Sub

    Public Sub OnClearSearchClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        If _listClass IsNot Nothing Then
            Me_Remplir_Liste(_listClass)
        End If
    End Sub


    Public Sub OnAddClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' Only checked rows are added; highlighted rows are ignored.
        If ListView1.CheckedItems.Count > 0 Then
            Dim _XMLserveur As XmlDocument = New XmlDocument()
            _XMLserveur.Load(MainForm2.DataFolder + System.IO.Path.DirectorySeparatorChar + ResourceStrings.GetString(1875658333))

            For Each k As ListViewItem In ListView1.CheckedItems
                Dim c_List As New DiaryEntry
                ' The name comes from the displayed text, so it is stored in its proper-case form.
                c_List.Name = k.SubItems.Item(0).Text
                If MainForm2.CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875658525)) Then
                    ' This reverses the display conversion. Both steps round to one decimal, so
                    ' the value saved can differ slightly from the downloaded one.
                    c_List.Calories = CSng(Math.Round(CSng(k.SubItems.Item(1).Text) * Utilities.KilogramsToPounds(1), 1))
                Else
                    c_List.Calories = CType(k.SubItems.Item(1).Text, Single)
                End If

                ' Every row is passed the same document, which is loaded once before the loop.
                FoodDataStore.AddDiaryEntry(c_List, _XMLserveur)
            Next
            MessageBox.Show("Intégration réussie.", ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Else
            MessageBox.Show("Veuillez sélectionner d'abord les aliments à ajouter.", ResourceStrings.GetString(1875662761), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If

    End Sub

    Public Sub OnOptionsClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Dim f As New MessageDialog(MessageDialog.DialogKind.Fermeable)
        f.ShowDialog()
    End Sub


End Class
