Imports System.Xml

''' <summary>
''' Erases the entry named by nodeDate for each day of a range in man1, saves it, then brings
''' manager1 in step.
''' </summary>
Friend NotInheritable Class DateRangeForm3

    'Variable
    Private ste As EnterKeyListener = New EnterKeyListener
    Private nodeDate As TreeNode
    Private man1 As XmlDocument
    Private manager1 As XmlDocument

    ' Constructor
    Public Sub New(ByVal nodeDate As TreeNode, ByVal mana As XmlDocument, ByVal managerLT As XmlDocument)
        'Set Variable
        Me.nodeDate = nodeDate
        ' This call is required by the designer.
        InitializeComponent()


        ' This must follow InitializeComponent, which creates the label.
        Me.TimeStart_sym.Text = nodeDate.Text
        ' Add any initialization after the InitializeComponent() call.
        man1 = mana
        manager1 = managerLT
    End Sub

    ' Partial erase of the diary
    Public Sub ApplyDateRange(ByVal sender As Object, ByVal e As System.EventArgs)

        ' This counts days, not years. For example, a start and end three days apart gives 3, and
        ' the loop then covers 4 days, both ends included.
        Dim Year As Integer = CInt(DateDiff(DateInterval.[Day], Me.TimeStart.Value.Date, Me.TimeEnd.Value.Date, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))  ' Get the value
        Dim CountEDT As DisplayMetrics

        ' A one-day range gives 0, so it is rejected just like a reversed range.
        If (Year < 1) Then
            ' Displays a message that will be displayed if condition is not fulfilled.
            MessageBox.Show("Period is null, or the date of start greater than the date end.", "DeleteBackup", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Else
            'Select the entire period

            For nbdy As Integer = 0 To Year
                DietXmlStore.xmlChangerValAliment(nodeDate.Text, TimeStart.Value.AddDays(nbdy).ToShortDateString, man1)
            Next
            ' Save the document
            man1.Save(MainForm2.CurrentUser.cheminBolXml.ToString())

            'When the current date lies inside the period, remove it too.

            If (CDate(MainForm2.CurrentDate) >= Me.TimeStart.Value.Date) Then
                ' Both bounds include the current date.
                If (CDate(MainForm2.CurrentDate) <= Me.TimeEnd.Value.Date) Then

                    CountEDT = DietXmlStore.xmlTraverser(man1, MainForm2.CurrentDate)
                    DietXmlStore.xmlMettreLesValeurs(MainForm2.CurrentDate, man1)

                    nodeDate.Nodes.Clear()

                End If
            End If

            ' This runs only after man1 has been saved.
            DataSync.Synchronize(man1, manager1)

            MessageBox.Show("This period of EDT will be erased", "DeleteBackup", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            Close()
        End If

    End Sub


    ' Load Form
    Public Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Pressing Enter runs the same erase as clicking PictureBox1.
        ste.HookKeyDown(Me)
        ste.SetKeyTarget(Me.PictureBox1)

        'Run the erase when Enter is pressed
        ste.AddEnterHandler(New EnterKeyListener.EnterKeyHandler(AddressOf ApplyDateRange))

    End Sub




End Class
