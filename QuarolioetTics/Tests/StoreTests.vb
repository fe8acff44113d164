Imports System.Xml

''' <summary>
''' The tests that go through the stores share MainForm2's shared state, so they run one after
''' the other.
''' </summary>
<CollectionDefinition("MainForm2", DisableParallelization:=True)>
Public Class MainForm2Collection
End Class

''' <summary>
''' Base of the store tests: a profile whose files are in the temporary folder, and the main
''' window's shared controls the stores fill, with the six meal groups in the journal tree.
''' </summary>
<Collection("MainForm2")>
Public MustInherit Class StoreTest
	Inherits DataFileTest

	Protected ReadOnly Labels As String() = {StringResources.LabelStrings.LabelOne, StringResources.LabelStrings.LabelTwo, StringResources.LabelStrings.LabelThree,
	                                         StringResources.LabelStrings.LabelFour, StringResources.LabelStrings.LabelFive, StringResources.LabelStrings.LabelSix}

	Protected Sub New()
		MainForm2.DataFolder = Dossier
		MainForm2.CurrentUser = New Utilisateur("Test") With {
			.cheminBolXml = Path.Combine(Dossier, "journal.xml"),
			.cheminActiviteXml = Path.Combine(Dossier, "activites.xml"),
			.cheminPoids = Path.Combine(Dossier, "poids.xml"),
			.calorieAutorise = 2000, .protideAutorise = 100, .glucideAutorise = 250, .lipideAutorise = 70,
			.objectif = StringResources.ButtonCaptions.CaptionOne, .unitePoids = R(1875665817), .depenseEnergetique = 2200}
		MainForm2.NoteTree = New Composants.MyTreeView()
		For Each label In Labels
			MainForm2.NoteTree.Nodes.Add(label)
		Next
		MainForm2.SummaryLabel = New Label()
		MainForm2.HistoryListBox = New ListBox()
		MainForm2.PictureStatus = New PictureBox()
		MainForm2.PictureSpinner = New PictureBox()
		MainForm2.PictureBanner = New PictureBox()
		MainForm2.StatusTitle = New ToolStripLabel()
		MainForm2.StatusClock = New ToolStripLabel()
		MainForm2.StatusValue = New ToolStripLabel()
		MainForm2.StatusTotal = New ToolStripLabel()
		MainForm2.PglPanelToolbar = New Composants.PGLPanelToopStrip()
		MainForm2.BalanceToolbar = New Composants.BalanceToopStrip(96)
		MainForm2.ActivityController.clearActivitePratiquee()
	End Sub

	''' <summary>A new diary with one day and its goals, as the new-profile wizard writes it.</summary>
	Protected Function NouveauJournal(ByVal jour As String) As XmlDocument
		DietXmlStore.creerFichierXml(MainForm2.CurrentUser.cheminBolXml, True)
		DietXmlStore.xmlRecreerElementJourly(jour, 2000, 100, 250, 70, MainForm2.CurrentUser.cheminBolXml)
		Return Relu(MainForm2.CurrentUser.cheminBolXml)
	End Function

	Protected Shared Function Relu(ByVal chemin As String) As XmlDocument
		Dim doc As New XmlDocument
		doc.Load(chemin)
		Return doc
	End Function
End Class
