Public Class CultureSetupTests
	''' <summary>Day-node names are the short date without its separator: day, month, four-digit year.</summary>
	<Fact>
	Public Sub ShortDateWithoutSeparatorIsDayMonthYear()
		Dim before = Threading.Thread.CurrentThread.CurrentCulture
		Try
			Assert.True(CultureSetup.ApplyInvariantCulture())
			Dim text = New Date(2026, 3, 7).ToShortDateString().Replace(ResourceStrings.GetString(1875657775), "")
			Assert.Equal("07032026", text)
		Finally
			Threading.Thread.CurrentThread.CurrentCulture = before
		End Try
	End Sub
End Class
