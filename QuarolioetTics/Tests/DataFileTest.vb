''' <summary>
''' Base of the tests that work on data files: the program's culture (dates dd/MM/yyyy, decimal
''' comma) for the test, and a temporary folder that is deleted afterwards.
''' </summary>
Public MustInherit Class DataFileTest
	Implements IDisposable

	Private ReadOnly _culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
	Protected ReadOnly Dossier As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))

	Protected Sub New()
		CultureSetup.ApplyInvariantCulture()
		Directory.CreateDirectory(Dossier)
	End Sub

	Public Overridable Sub Dispose() Implements IDisposable.Dispose
		Threading.Thread.CurrentThread.CurrentCulture = _culture
		Directory.Delete(Dossier, True)
	End Sub

	Protected Shared Function R(ByVal id As Integer) As String
		Return ResourceStrings.GetString(id)
	End Function

	''' <summary>Raises a control's event as the user's gesture does (OnClick, OnMouseDoubleClick, OnKeyDown).</summary>
	Protected Shared Sub Declencher(ByVal controle As Control, ByVal methode As String, ByVal args As EventArgs)
		controle.GetType().GetMethod(methode, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, {args.GetType()}, Nothing).Invoke(controle, {args})
	End Sub

	Protected Shared Sub Cliquer(ByVal controle As Control)
		Declencher(controle, "OnClick", EventArgs.Empty)
	End Sub
End Class
