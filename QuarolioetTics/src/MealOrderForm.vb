' Lets the user reorder the top-level categories of an XML document and save that order as a new
' XML file, or choose the default order instead. The constructor stores the document, and
' LoadOrder then fills the list from it, so the constructor must run first. LoadOrder also
' restores the checkbox from a per-user INI setting. MoveItemUp and MoveItemDown swap the selected
' entry with a neighbour, and UseDefaultChanged toggles the controls and rewrites the INI setting.
' SaveOrder, also reached with the Enter key, rebuilds each category's children in list order.
Imports System.IO

'''<summary>
''' Formulaire de définition de l'ordre des catégories 
'''</summary>
Friend NotInheritable Class MealOrderForm
    Inherits System.Windows.Forms.Form
    Private categoriesDocument As System.Xml.XmlDocument
    ''' <summary>
    ''' Routes the Enter key to SaveOrder once LoadOrder has hooked it to the form.
    ''' </summary>
    Private enterKeyListener As New EnterKeyListener

    ''' <summary>
    ''' constructeur
    ''' </summary>
    Public Sub New(ByVal document As System.Xml.XmlDocument)
        MyBase.New()

        InitializeComponent()

        ' Kept for the life of the form: LoadOrder reads the category names from it and SaveOrder
        ' copies each category's children from it.
        categoriesDocument = document

    End Sub


    ''' <summary>
    ''' déplace un iteme de la liste vers le haut 
    ''' </summary>
    ''' <param name="sender">objet </param>
    ''' <param name="e">2em objet</param>
    Public Sub MoveItemUp(ByVal sender As Object, ByVal e As System.EventArgs) 'déplacer vers le haut
        ' Index 0 has nothing above it and -1 means no selection, so both leave the list
        ' unchanged.
        If Me.lstCategories.SelectedIndex = 0 OrElse Me.lstCategories.SelectedIndex = -1 Then Exit Sub
        Dim selectedItem As String = Me.lstCategories.SelectedItem.ToString
        Dim previousItem As String = Me.lstCategories.Items.Item(lstCategories.SelectedIndex - 1).ToString
        Dim index As Integer = Me.lstCategories.SelectedIndex
        ' Both removals use index - 1 because the first shifts the selected entry down into that
        ' slot; for [A, B, C] with C selected (index 2), this leaves [A], the inserts give [A, C,
        ' B] and the selection follows C to index 1.
        Me.lstCategories.Items.RemoveAt(index - 1)
        Me.lstCategories.Items.RemoveAt(index - 1)

        Me.lstCategories.Items.Insert(index - 1, selectedItem)
        Me.lstCategories.Items.Insert(index, previousItem)
        Me.lstCategories.SelectedIndex = index - 1

    End Sub


    ''' <summary>
    ''' déplace un iteme de la liste vers le bas 
    ''' </summary>
    ''' <param name="sender">objet </param>
    ''' <param name="e">2em objet</param>
    Public Sub MoveItemDown(ByVal sender As Object, ByVal e As System.EventArgs) 'déplacer vers le bas
        ' The last entry has nothing below it and -1 means no selection; on an empty list both
        ' sides equal -1.
        If Me.lstCategories.SelectedIndex = Me.lstCategories.Items.Count - 1 OrElse Me.lstCategories.SelectedIndex = -1 Then Exit Sub

        Dim selectedItem As String = Me.lstCategories.SelectedItem.ToString
        Dim nextItem As String = Me.lstCategories.Items.Item(lstCategories.SelectedIndex + 1).ToString
        Dim index As Integer = Me.lstCategories.SelectedIndex
        ' For [A, B, C] with A selected (index 0), removing twice at index 0 leaves [C], the
        ' inserts give [B, A, C] and the selection follows A to index 1.
        Me.lstCategories.Items.RemoveAt(index)
        Me.lstCategories.Items.RemoveAt(index)

        Me.lstCategories.Items.Insert(index, nextItem)
        Me.lstCategories.Items.Insert(index + 1, selectedItem)
        Me.lstCategories.SelectedIndex = index + 1

    End Sub

    ''' <summary>
    ''' lorsque la valeu de conofiguration est sauvegardé
    ''' </summary>
    ''' <param name="sender">objet </param>
    ''' <param name="e">2em objet</param>
    Public Sub SaveOrder(ByVal sender As Object, ByVal e As System.EventArgs)
        ' With the default order chosen, no order file is written; the user only sees a message
        ' before OpenWebsiteAndExit is called.
        If Me.chkUseDefault.Checked Then ' si on dois charger la config par defaut
            MessageBox.Show(ResourceStrings.GetString(1875680896), ResourceStrings.GetString(1875668932), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Call Utilities.OpenWebsiteAndExit()

        Else
            Dim orderDocument As Xml.XmlDocument = New Xml.XmlDocument
            ' The new document starts from a template string, and its root receives one element
            ' per list entry.
            orderDocument.LoadXml(ResourceStrings.GetString(1875680840))

            Dim categoryElement As System.Xml.XmlElement

            Dim itemElement As System.Xml.XmlElement
            Dim groupElement As System.Xml.XmlElement

            ' Iterating the list rather than the source document makes the output follow the order
            ' set with the move buttons.
            For i As Integer = 0 To Me.lstCategories.Items.Count - 1

                categoryElement = orderDocument.CreateElement(ResourceStrings.GetString(1875658488))

                ' The category name goes in the same attribute key that LoadOrder reads names
                ' from.
                categoryElement.SetAttribute(ResourceStrings.GetString(1875658226), Me.lstCategories.Items.Item(i).ToString)
                orderDocument.DocumentElement.AppendChild(categoryElement)
                ' One category name, compared exactly, is treated as holding groups with nested
                ' sub-items; every other category holds flat items whose four shared attributes, a
                ' fifth attribute and inner text are copied.
                If Not Me.lstCategories.Items.Item(i).ToString.Equals(ResourceStrings.GetString(1875664127)) Then
                    ' The path expression is built from two resource fragments around the category
                    ' name and must match a child of the source root; with duplicate names
                    ' SelectSingleNode returns the first match.
                    For Each sourceItem As System.Xml.XmlElement In categoriesDocument.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & Me.lstCategories.Items.Item(i).ToString & ResourceStrings.GetString(1875658483)).ChildNodes()
                        itemElement = orderDocument.CreateElement(ResourceStrings.GetString(1875658401))
                        itemElement.SetAttribute(ResourceStrings.GetString(1875658116), sourceItem.GetAttribute(ResourceStrings.GetString(1875658116)))
                        itemElement.SetAttribute(ResourceStrings.GetString(1875658735), sourceItem.GetAttribute(ResourceStrings.GetString(1875658735)))
                        itemElement.SetAttribute(ResourceStrings.GetString(1875658745), sourceItem.GetAttribute(ResourceStrings.GetString(1875658745)))
                        itemElement.SetAttribute(ResourceStrings.GetString(1875658635), sourceItem.GetAttribute(ResourceStrings.GetString(1875658635)))
                        itemElement.SetAttribute(ResourceStrings.GetString(1875658412), sourceItem.GetAttribute(ResourceStrings.GetString(1875658412)))
                        itemElement.InnerText = sourceItem.InnerText()

                        ' The same expression is run on the new document to reach the category
                        ' element appended above.
                        orderDocument.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & Me.lstCategories.Items.Item(i).ToString & ResourceStrings.GetString(1875658483)).AppendChild(itemElement)

                    Next
                Else
                    For Each sourceGroup As System.Xml.XmlElement In categoriesDocument.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & Me.lstCategories.Items.Item(i).ToString & ResourceStrings.GetString(1875658483)).ChildNodes()
                        ' Group elements use the same element name as plain items but copy the
                        ' name attribute in place of the fifth attribute, and carry children
                        ' instead of inner text.
                        groupElement = orderDocument.CreateElement(ResourceStrings.GetString(1875658401))
                        groupElement.SetAttribute(ResourceStrings.GetString(1875658116), sourceGroup.GetAttribute(ResourceStrings.GetString(1875658116)))
                        groupElement.SetAttribute(ResourceStrings.GetString(1875658735), sourceGroup.GetAttribute(ResourceStrings.GetString(1875658735)))
                        groupElement.SetAttribute(ResourceStrings.GetString(1875658745), sourceGroup.GetAttribute(ResourceStrings.GetString(1875658745)))
                        groupElement.SetAttribute(ResourceStrings.GetString(1875658635), sourceGroup.GetAttribute(ResourceStrings.GetString(1875658635)))
                        groupElement.SetAttribute(ResourceStrings.GetString(1875658226), sourceGroup.GetAttribute(ResourceStrings.GetString(1875658226)))
                        ' Sub-items copy the same five attributes and inner text as plain items
                        ' under their own element name, and are attached to the group before the
                        ' group joins the category.
                        For Each sourceSubItem As System.Xml.XmlElement In sourceGroup.ChildNodes()
                            Dim subItemElement As System.Xml.XmlElement = orderDocument.CreateElement(ResourceStrings.GetString(1875658311))
                            subItemElement.SetAttribute(ResourceStrings.GetString(1875658116), sourceSubItem.GetAttribute(ResourceStrings.GetString(1875658116)))
                            subItemElement.SetAttribute(ResourceStrings.GetString(1875658735), sourceSubItem.GetAttribute(ResourceStrings.GetString(1875658735)))
                            subItemElement.SetAttribute(ResourceStrings.GetString(1875658745), sourceSubItem.GetAttribute(ResourceStrings.GetString(1875658745)))
                            subItemElement.SetAttribute(ResourceStrings.GetString(1875658635), sourceSubItem.GetAttribute(ResourceStrings.GetString(1875658635)))
                            subItemElement.SetAttribute(ResourceStrings.GetString(1875658412), sourceSubItem.GetAttribute(ResourceStrings.GetString(1875658412)))
                            subItemElement.InnerText = sourceSubItem.InnerText()
                            groupElement.AppendChild(subItemElement)
                        Next
                        orderDocument.DocumentElement.SelectSingleNode(ResourceStrings.GetString(1875658463) & Me.lstCategories.Items.Item(i).ToString & ResourceStrings.GetString(1875658483)).AppendChild(groupElement)


                    Next
                End If
            Next


            ' The file goes under MainForm2.DataFolder with a resource file name; XmlDocument.Save
            ' replaces any existing file there.
            orderDocument.Save(MainForm2.DataFolder & Path.DirectorySeparatorChar & ResourceStrings.GetString(1875658445))
            MessageBox.Show(ResourceStrings.GetString(1875680775), ResourceStrings.GetString(1875668932), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Call Utilities.OpenWebsiteAndExit()
        End If


    End Sub

    Public Sub LoadOrder(ByVal sender As Object, ByVal e As System.EventArgs) 'initialisation du formulaire
        Dim defaultSetting As String = Nothing
        ' The setting lives in a per-user INI file named from the current user's nom plus a
        ' suffix, under the same section and key that UseDefaultChanged writes.
        IniFile.ReadIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message06, String.Empty, defaultSetting, AppPaths.ApplicationFolder & Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838))
        ' Only two stored values are recognised; any other leaves the checkbox and controls as the
        ' designer set them.
        If defaultSetting.Equals(ResourceStrings.GetString(1875657140)) Then

            Me.chkUseDefault.Checked = True
            Me.lstCategories.Enabled = False
            Me.picMoveUp.Enabled = False
            Me.picMoveDown.Enabled = False
        ElseIf defaultSetting.Equals(ResourceStrings.GetString(1875671044)) Then

            Me.chkUseDefault.Checked = False
            Me.lstCategories.Enabled = True
            Me.picMoveUp.Enabled = True
            Me.picMoveDown.Enabled = True
        End If

        ' Each top-level child supplies one list entry, in document order, from the attribute also
        ' used as the category name when saving.
        Dim count As Integer = Me.categoriesDocument.DocumentElement.ChildNodes.Count
        Dim names() As String = New String(count - 1) {}
        For i As Integer = 0 To count - 1
            names(i) = Me.categoriesDocument.DocumentElement.ChildNodes.Item(i).Attributes(ResourceStrings.GetString(1875658226)).Value
        Next
        Me.lstCategories.Items.AddRange(names)

        Erase names
        ' The listener is hooked to the form, pointed at the save picture box, then given
        ' SaveOrder as its Enter handler.
        enterKeyListener.HookKeyDown(Me)

        enterKeyListener.SetKeyTarget(Me.picSave)

        enterKeyListener.AddEnterHandler(New EnterKeyListener.EnterKeyHandler(AddressOf Me.SaveOrder))

    End Sub

    ''' <summary>
    ''' Each toggle writes the choice to the INI file at once, so it persists even if the order is
    ''' never saved, and enables the reordering controls only when the default is off.
    ''' </summary>
    Public Sub UseDefaultChanged(ByVal sender As Object, ByVal e As System.EventArgs) 'si selectionner la config par defaut
        If Me.chkUseDefault.Checked Then

            Me.lstCategories.Enabled = False
            Me.picMoveUp.Enabled = False
            Me.picMoveDown.Enabled = False
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message06, ResourceStrings.GetString(1875657140), AppPaths.ApplicationFolder & Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838))

        Else

            Me.lstCategories.Enabled = True
            Me.picMoveUp.Enabled = True
            Me.picMoveDown.Enabled = True
            IniFile.WriteIniValue(ResourceStrings.GetString(1875662820), StringResources.MessageStrings.Message06, ResourceStrings.GetString(1875671044), AppPaths.ApplicationFolder & Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838))
        End If
    End Sub
End Class
