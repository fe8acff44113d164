' Asks the user for a date range through a modal dialog, then, if both dates are set, resets the
' form's report fields and calls BuildReport once per day, queuing each day's short date string
' and putting a "|" marker between days in _foodNames; it then shows the print dialog and prints
' _printDocument only if the user confirms.
Partial Friend NotInheritable Class MainForm2
    Inherits System.Windows.Forms.Form

    Public Sub PrintDateRange(ByVal e As Object, ByVal [as] As EventArgs)
        Dim range As New DateRangeForm2.DateRange()
        Dim rangeForm As New DateRangeForm2(range)

        rangeForm.ShowDialog()
        rangeForm.Dispose()

        ' A Date equals Nothing only when it holds its default value, so a range the dialog left
        ' unset prints nothing.
        If range.StartDate <> Nothing AndAlso range.EndDate <> Nothing Then

            _foodNames = New List(Of String)
            _pageIndex = 0
            _copyCount = StringResources.StatusCodes.CodeSeven
            _dateQueue = New Queue(Of String)

            Dim cptAujDOMod As Long = DateDiff(DateInterval.Day, range.StartDate, range.EndDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

            ' The loop is inclusive: start the 1st and end the 3rd gives a DateDiff of 2 and three
            ' days, 0 to 2, while an end before the start gives a negative count and no days.
            For indexJour As Integer = 0 To CInt(cptAujDOMod)
                BuildReport(range.StartDate.AddDays(indexJour).ToShortDateString)

                _dateQueue.Enqueue(range.StartDate.AddDays(indexJour).ToShortDateString)

                ' The marker goes only between days, so three days add two markers.
                If indexJour <> cptAujDOMod Then _foodNames.Add("|")

            Next

            _printDialog.ShowHelp = True

            _printDialog.Document = _printDocument

            _printDocument.DocumentName = "Journal_1_Jour"

            Dim dialogResult As DialogResult = _printDialog.ShowDialog

            If dialogResult = System.Windows.Forms.DialogResult.OK Then
                _printDocument.Print()
            End If

        End If

    End Sub

End Class
