''' <summary>
''' Builds line and column charts on a Windows Forms DataVisualization chart from activity items,
''' XML day nodes, weight entries and body measurements, with one public Sub per plotted quantity.
''' Each Plot method follows the same path: it restyles the passed area's axes, creates one or two
''' series with DateTime X values, and turns the period code into a date window (codes 0 to 4 are
''' fixed spans ending now, code 5 asks for a range through a modal DateRangeForm2). It then copies
''' the records inside that window into points, adds the series to the chart, and shows an
''' information box when the first series has no points. None of these methods removes series
''' already in the chart. The weight plot also places goal lines as annotations, pins the Y range
''' around them, and can overlay a least-squares trend segment from the private ComputeTrendLine.
''' Several methods act on chart.ChartAreas(1) directly, so the chart needs at least two areas.
''' </summary>
Public Module ChartBuilder
    ''' <summary>
    ''' Draws two series for the same days, one from CalorieConso and one from CalorieAuto, for each
    ''' ActivityItem whose DateC falls in the chosen window.
    ''' </summary>
    Public Sub PlotCalories(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal area As System.Windows.Forms.DataVisualization.Charting.ChartArea, ByVal items As List(Of ActivityItem), ByVal period As Integer)

        ' Axis and grid colours are written to the passed area on every call, so repeated calls
        ' just reapply the same values.
        area.AxisX.LineColor = Color.FromArgb(100, 100, 100)
        area.AxisY.LineColor = Color.FromArgb(100, 100, 100)

        area.AxisX.MajorGrid.LineColor = Color.DarkGray
        area.AxisY.MajorGrid.LineColor = Color.DarkGray

        Dim startDate As DateTime
        Dim endDate As DateTime

        ' Only the X value type is set on ser1, so it keeps the chart's default chart type and
        ' colours, while ser2 below gets an explicit style.
        Dim ser1 As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875644966))
        With (ser1)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        End With

        ' ser2 takes its name from a resource string, just as ser1 does.
        Dim ser2 As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875679423))
        With (ser2)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        End With

        ' This gives ser2 a goldenrod line with white circle markers and a goldenrod border, so it
        ' reads apart from ser1 on the same area.
        With (ser2)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
            .MarkerBorderWidth = 3
            .MarkerColor = Color.White
            .MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .MarkerBorderColor = Color.Goldenrod
            .MarkerSize = 10
            .ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Color = Color.Goldenrod
            .BorderWidth = 3
        End With

        ' Codes 0 to 4 reach back 7, 15, 30, 60 and 90 days from now. Any code outside 0 to 5
        ' matches no case, so both dates stay at the DateTime default, no item can be both later
        ' than and not later than that value, and the result is empty series plus the information
        ' box.
        Select Case (period)
            Case 0
                ' Date.Now keeps the time of day, so the window runs to this moment. For example,
                ' at noon on the 20th, code 0 gives a start of noon on the 13th, and an item
                ' stamped 13th 00:00 then fails the strict test below.
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(7, 0, 0, 0))
            Case 1
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(15, 0, 0, 0))
            Case 2
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(30, 0, 0, 0))
            Case 3
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(60, 0, 0, 0))
            Case 4
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(90, 0, 0, 0))
            Case 5
                ' The dialog gets this DateRange instance and the method reads StartDate and
                ' EndDate from it after the dialog closes, so the choice must be written into this
                ' object rather than kept only on the form.
                Dim range As New DateRangeForm2.DateRange
                Dim dateForm As New DateRangeForm2(range)
                dateForm.ShowDialog()
                ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' here by hand. The dates are read afterwards from range, which lives on.
                dateForm.Dispose()

                ' Both dates are copied out before testing, and the same two locals feed the
                ' window below.
                Dim chosenStart As DateTime = range.StartDate
                Dim chosenEnd As DateTime = range.EndDate

                ' In VB, comparing a DateTime with Nothing compares it with the default value (1
                ' January of year 1, midnight), so this branch runs when either date was left
                ' unset.
                If (chosenStart = Nothing OrElse chosenEnd = Nothing) Then
                    ' On this path the chart still receives one empty series under ser1's name,
                    ' but no styled series and no information box.
                    chart.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875644966)))
                    Return
                Else
                    ' The start moves back one day because the item test below is a strict
                    ' greater-than. For example, a chosen start of the 1st at 00:00 becomes the
                    ' previous day at 00:00, so an item stamped the 1st at 00:00 passes.
                    startDate = chosenStart.Subtract(New TimeSpan(1, 0, 0, 0))
                    endDate = chosenEnd
                End If
        End Select

        ' Items are scanned in list order, and points are appended in that same order; nothing
        ' here sorts them.
        For Each item As ActivityItem In items
            If (item.DateC > startDate AndAlso item.DateC <= endDate) Then
                ' Every kept item adds exactly one point to each series, so ser1 and ser2 always
                ' hold the same number of points and the same X values, and testing ser1 alone
                ' below shows whether both are empty.
                ser1.Points.AddXY(item.DateC, item.CalorieConso)
                ser2.Points.AddXY(item.DateC, item.CalorieAuto)
            End If
        Next

        ' A series is bound to an area by name, so the area passed in must belong to this chart
        ' under that Name.
        ser1.ChartArea = area.Name
        ser2.ChartArea = area.Name

        ' The series are added only after they are filled, ser1 first, and that order sets their
        ' drawing and legend order.
        chart.Series.Add(ser1)
        chart.Series.Add(ser2)

        ' Each series gets a fixed tooltip string from the resources.
        ser1.ToolTip = ResourceStrings.GetString(1875679334)
        ser2.ToolTip = ResourceStrings.GetString(1875679241)

        ' The series are already on the chart when this check runs, so an empty window still
        ' leaves two empty series behind the modal message box.
        If (ser1.Points.Count() = 0) Then
            MessageBox.Show(ResourceStrings.GetString(1875679280), _
                            ResourceStrings.GetString(1875651262), _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Works like PlotCalories, but draws ProtideConso (rounded) and ProtideAuto with their own
    ''' series names.
    ''' </summary>
    Public Sub PlotProteins(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal area As System.Windows.Forms.DataVisualization.Charting.ChartArea, ByVal items As List(Of ActivityItem), ByVal period As Integer)

        area.AxisX.LineColor = Color.FromArgb(100, 100, 100)
        area.AxisY.LineColor = Color.FromArgb(100, 100, 100)

        area.AxisX.MajorGrid.LineColor = Color.DarkGray
        area.AxisY.MajorGrid.LineColor = Color.DarkGray

        Dim startDate As DateTime
        Dim endDate As DateTime

        ' The series name here is also the name of the empty placeholder series added when the
        ' custom range is incomplete.
        Dim ser1 As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875699722))
        With (ser1)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        End With

        Dim ser2 As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875680214))
        With (ser2)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        End With

        With (ser2)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
            .MarkerBorderWidth = 3
            .MarkerColor = Color.White
            .MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .MarkerBorderColor = Color.Goldenrod
            .MarkerSize = 10
            .ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Color = Color.Goldenrod
            .BorderWidth = 3
        End With

        ' The window codes are the same as in PlotCalories: 0 to 4 step back 7, 15, 30, 60 and 90
        ' days, and 5 opens the range dialog.
        Select Case (period)
            Case 0
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(7, 0, 0, 0))
            Case 1
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(15, 0, 0, 0))
            Case 2
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(30, 0, 0, 0))
            Case 3
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(60, 0, 0, 0))
            Case 4
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(90, 0, 0, 0))
            Case 5
                Dim range As New DateRangeForm2.DateRange
                Dim dateForm As New DateRangeForm2(range)
                dateForm.ShowDialog()
                dateForm.Dispose()

                Dim chosenStart As DateTime = range.StartDate
                Dim chosenEnd As DateTime = range.EndDate

                ' Returns after adding one unstyled series with ser1's name, and shows no message
                ' box.
                If (chosenStart = Nothing OrElse chosenEnd = Nothing) Then
                    chart.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875699722)))
                    Return
                Else
                    ' A one-day step back before the exclusive start test, as in PlotCalories.
                    startDate = chosenStart.Subtract(New TimeSpan(1, 0, 0, 0))
                    endDate = chosenEnd
                End If
        End Select

        ' The window test is strict at the start and inclusive at the end: DateC > startDate and
        ' DateC <= endDate.
        For Each item As ActivityItem In items
            If (item.DateC > startDate AndAlso item.DateC <= endDate) Then
                ' The consumed value goes through Utilities.RoundTo with 2, then to text with
                ' ToString, then back to Double with CDbl. ToString and CDbl both use the current
                ' culture, so the value survives the round trip.
                ser1.Points.AddXY(item.DateC, CDbl((Utilities.RoundTo(item.ProtideConso, 2)).ToString))
                ' The second value is added as stored, without rounding.
                ser2.Points.AddXY(item.DateC, item.ProtideAuto)
            End If
        Next

        ser1.ChartArea = area.Name
        ser2.ChartArea = area.Name

        ' The add order is ser1 then ser2, as in the other two-series plots.
        chart.Series.Add(ser1)
        chart.Series.Add(ser2)

        ' PlotProteins, PlotCarbohydrates and PlotLipids all use these same two tooltip strings.
        ser1.ToolTip = ResourceStrings.GetString(1875680254)
        ser2.ToolTip = ResourceStrings.GetString(1875680157)

        ' The message box is shown only when the window held no items, and it waits for the user
        ' before the method returns.
        If (ser1.Points.Count() = 0) Then
            MessageBox.Show(ResourceStrings.GetString(1875679280), _
                            ResourceStrings.GetString(1875651262), _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' The same two-series plot as PlotProteins, fed from GlucideConso (rounded) and GlucideAuto.
    ''' </summary>
    Public Sub PlotCarbohydrates(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal area As System.Windows.Forms.DataVisualization.Charting.ChartArea, ByVal items As List(Of ActivityItem), ByVal period As Integer)

        area.AxisX.LineColor = Color.FromArgb(100, 100, 100)
        area.AxisY.LineColor = Color.FromArgb(100, 100, 100)

        area.AxisX.MajorGrid.LineColor = Color.DarkGray
        area.AxisY.MajorGrid.LineColor = Color.DarkGray

        Dim startDate As DateTime
        Dim endDate As DateTime

        ' This resource string names both ser1 and the placeholder series used when the custom
        ' range is incomplete.
        Dim ser1 As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875699748))
        With (ser1)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        End With

        Dim ser2 As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875680064))
        With (ser2)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        End With

        With (ser2)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
            .MarkerBorderWidth = 3
            .MarkerColor = Color.White
            .MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .MarkerBorderColor = Color.Goldenrod
            .MarkerSize = 10
            .ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Color = Color.Goldenrod
            .BorderWidth = 3
        End With

        Select Case (period)
            Case 0
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(7, 0, 0, 0))
            Case 1
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(15, 0, 0, 0))
            Case 2
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(30, 0, 0, 0))
            Case 3
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(60, 0, 0, 0))
            Case 4
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(90, 0, 0, 0))
            Case 5
                Dim range As New DateRangeForm2.DateRange
                Dim dateForm As New DateRangeForm2(range)
                dateForm.ShowDialog()
                dateForm.Dispose()

                Dim chosenStart As DateTime = range.StartDate
                Dim chosenEnd As DateTime = range.EndDate

                ' Either custom date left at its default ends the method here with one empty
                ' placeholder series.
                If (chosenStart = Nothing OrElse chosenEnd = Nothing) Then
                    chart.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875699748)))
                    Return
                Else
                    startDate = chosenStart.Subtract(New TimeSpan(1, 0, 0, 0))
                    endDate = chosenEnd
                End If
        End Select

        For Each item As ActivityItem In items
            If (item.DateC > startDate AndAlso item.DateC <= endDate) Then
                ' Rounding through RoundTo, text and CDbl applies only to the consumed value, as
                ' in PlotProteins.
                ser1.Points.AddXY(item.DateC, CDbl((Utilities.RoundTo(item.GlucideConso, 2)).ToString))
                ser2.Points.AddXY(item.DateC, item.GlucideAuto)
            End If
        Next

        ser1.ChartArea = area.Name
        ser2.ChartArea = area.Name

        chart.Series.Add(ser1)
        chart.Series.Add(ser2)

        ' These tooltip strings are the same as in PlotProteins.
        ser1.ToolTip = ResourceStrings.GetString(1875680254)
        ser2.ToolTip = ResourceStrings.GetString(1875680157)

        If (ser1.Points.Count() = 0) Then
            MessageBox.Show(ResourceStrings.GetString(1875679280), _
                            ResourceStrings.GetString(1875651262), _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' The same two-series plot as PlotProteins, fed from LipideConso (rounded) and LipideAuto.
    ''' </summary>
    Public Sub PlotLipids(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal area As System.Windows.Forms.DataVisualization.Charting.ChartArea, ByVal items As List(Of ActivityItem), ByVal period As Integer)

        area.AxisX.LineColor = Color.FromArgb(100, 100, 100)
        area.AxisY.LineColor = Color.FromArgb(100, 100, 100)

        area.AxisX.MajorGrid.LineColor = Color.DarkGray
        area.AxisY.MajorGrid.LineColor = Color.DarkGray

        Dim startDate As DateTime
        Dim endDate As DateTime

        ' ser1 keeps the default chart type, and only ser2 below gets the goldenrod line style.
        Dim ser1 As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875700678))
        With (ser1)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        End With

        Dim ser2 As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875680104))
        With (ser2)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        End With

        With (ser2)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
            .MarkerBorderWidth = 3
            .MarkerColor = Color.White
            .MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .MarkerBorderColor = Color.Goldenrod
            .MarkerSize = 10
            .ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Color = Color.Goldenrod
            .BorderWidth = 3
        End With

        Select Case (period)
            Case 0
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(7, 0, 0, 0))
            Case 1
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(15, 0, 0, 0))
            Case 2
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(30, 0, 0, 0))
            Case 3
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(60, 0, 0, 0))
            Case 4
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(90, 0, 0, 0))
            Case 5
                Dim range As New DateRangeForm2.DateRange
                Dim dateForm As New DateRangeForm2(range)
                dateForm.ShowDialog()
                dateForm.Dispose()

                Dim chosenStart As DateTime = range.StartDate
                Dim chosenEnd As DateTime = range.EndDate

                ' Same early exit as in the other list plots: one empty placeholder series and no
                ' message.
                If (chosenStart = Nothing OrElse chosenEnd = Nothing) Then
                    chart.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875700678)))
                    Return
                Else
                    startDate = chosenStart.Subtract(New TimeSpan(1, 0, 0, 0))
                    endDate = chosenEnd
                End If
        End Select

        For Each item As ActivityItem In items
            If (item.DateC > startDate AndAlso item.DateC <= endDate) Then
                ' Each kept item still adds one point to each series, so the two point counts stay
                ' equal.
                ser1.Points.AddXY(item.DateC, CDbl((Utilities.RoundTo(item.LipideConso, 2)).ToString))
                ser2.Points.AddXY(item.DateC, item.LipideAuto)
            End If
        Next

        ser1.ChartArea = area.Name
        ser2.ChartArea = area.Name

        chart.Series.Add(ser1)
        chart.Series.Add(ser2)

        ser1.ToolTip = ResourceStrings.GetString(1875680254)
        ser2.ToolTip = ResourceStrings.GetString(1875680157)

        If (ser1.Points.Count() = 0) Then
            MessageBox.Show(ResourceStrings.GetString(1875679280), _
                            ResourceStrings.GetString(1875651262), _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Plots one series of per-day totals read from XML nodes. Each node's name carries its date,
    ''' and one named child of the node holds the elements whose texts are passed to
    ''' ActivityRecord.ew and summed.
    ''' </summary>
    Public Sub PlotXmlCalories(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal area As System.Windows.Forms.DataVisualization.Charting.ChartArea, ByVal nodes As Xml.XmlNodeList, ByVal period As Integer)

        area.AxisX.LineColor = Color.FromArgb(100, 100, 100)
        area.AxisY.LineColor = Color.FromArgb(100, 100, 100)

        area.AxisX.MajorGrid.LineColor = Color.DarkGray
        area.AxisY.MajorGrid.LineColor = Color.DarkGray

        Dim startDate As DateTime
        Dim endDate As DateTime
        ' pointDate is reassigned for every node and holds the date parsed from that node's name.
        Dim pointDate As DateTime

        ' There is only one series here, and none of the ser2 styling used by the list plots.
        Dim ser1 As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875680019))
        With (ser1)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        End With

        ' The date codes match the list plots, but the end of the window is tested differently
        ' below: node dates are compared inclusively at both ends.
        Select Case (period)
            Case 0
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(7, 0, 0, 0))
            Case 1
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(15, 0, 0, 0))
            Case 2
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(30, 0, 0, 0))
            Case 3
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(60, 0, 0, 0))
            Case 4
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(90, 0, 0, 0))
            Case 5
                Dim range As New DateRangeForm2.DateRange
                Dim dateForm As New DateRangeForm2(range)
                dateForm.ShowDialog()
                dateForm.Dispose()

                Dim chosenStart As DateTime = range.StartDate
                Dim chosenEnd As DateTime = range.EndDate

                ' Unlike the list plots, an unset start or end date returns without adding any
                ' series and without a message.
                If (chosenStart = Nothing) Then
                    Return
                Else
                    ' The end date is checked only after the start date has passed its check;
                    ' either one left at its default ends the method.
                    If (chosenEnd = Nothing) Then
                        Return
                    Else
                        startDate = chosenStart.Subtract(New TimeSpan(1, 0, 0, 0))
                        endDate = chosenEnd
                    End If
                End If
        End Select

        ' Each node name is cut into characters 2-3, 4-5 and 6-9, joined with a resource
        ' separator, and the text is converted to DateTime by VB using the current culture. For
        ' example, a nine-character name "x15032024" yields "15", "03" and "2024"; the culture
        ' decides which part is the day and which the month, and a name the culture cannot parse
        ' throws.
        For Each node As Xml.XmlNode In nodes
            ' Récupération de l'année, du mois et du jour
            pointDate = (Mid(node.Name, 2, 2) + ResourceStrings.GetString(1875657775) + _
                                        Mid(node.Name, 4, 2) + ResourceStrings.GetString(1875657775) + _
                                        Mid(node.Name, 6, 4))

            ' Parsed node dates sit at midnight, while the fixed periods carry the time of day. At
            ' noon on the 20th, code 0 keeps a node dated the 20th (midnight is at or before now)
            ' but drops one dated the 13th (midnight is before noon on the 13th).
            If (pointDate >= startDate AndAlso pointDate <= endDate) Then
                ' The total starts at zero for each node inside the window and holds the sum for
                ' that one day.
                Dim total As Integer = 0

                ' node.Item returns the first child element with the resource-given name, or
                ' Nothing if there is none, and then reading ChildNodes throws. Each child under
                ' it must be an element, or the cast in the For Each fails.
                For Each _eltRepas As Xml.XmlElement In node.Item(ResourceStrings.GetString(1875658716)).ChildNodes
                    ' Each child's inner text is passed to ActivityRecord.ew, and the results are
                    ' accumulated in the Integer total.
                    total += ActivityRecord.ew(_eltRepas.InnerText.ToString)
                Next
                ' Days whose sum is 0 get no point at all, so the line joins the days on either
                ' side instead of dipping to zero.
                If (total <> 0) Then
                    ser1.Points.AddXY(pointDate, total)
                End If
            End If
        Next


        ' The series is bound to the passed area and added only after the scan.
        ser1.ChartArea = area.Name
        chart.Series.Add(ser1)
        ser1.ToolTip = ResourceStrings.GetString(1875680059)

        ' The message box appears when no node both fell in the window and had a non-zero total.
        If (ser1.Points.Count() = 0) Then
            MessageBox.Show(ResourceStrings.GetString(1875679280), _
                            ResourceStrings.GetString(1875651262), _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' The same per-day XML total plot as PlotXmlCalories, with each child's text passed to
    ''' ActivityRecord.cgy instead.
    ''' </summary>
    Public Sub PlotXmlValues(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal area As System.Windows.Forms.DataVisualization.Charting.ChartArea, ByVal nodes As Xml.XmlNodeList, ByVal period As Integer)

        area.AxisX.LineColor = Color.FromArgb(100, 100, 100)
        area.AxisY.LineColor = Color.FromArgb(100, 100, 100)

        area.AxisX.MajorGrid.LineColor = Color.DarkGray
        area.AxisY.MajorGrid.LineColor = Color.DarkGray

        Dim startDate As DateTime
        Dim endDate As DateTime
        Dim pointDate As DateTime

        ' This series has its own resource name and a tooltip string different from
        ' PlotXmlCalories.
        Dim ser1 As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875679965))
        With (ser1)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        End With

        Select Case (period)
            Case 0
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(7, 0, 0, 0))
            Case 1
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(15, 0, 0, 0))
            Case 2
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(30, 0, 0, 0))
            Case 3
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(60, 0, 0, 0))
            Case 4
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(90, 0, 0, 0))
            Case 5
                Dim range As New DateRangeForm2.DateRange
                Dim dateForm As New DateRangeForm2(range)
                dateForm.ShowDialog()
                dateForm.Dispose()

                Dim chosenStart As DateTime = range.StartDate
                Dim chosenEnd As DateTime = range.EndDate

                ' As in PlotXmlCalories, an incomplete custom range returns before any series is
                ' added.
                If (chosenStart = Nothing) Then
                    Return
                Else
                    If (chosenEnd = Nothing) Then
                        Return
                    Else
                        startDate = chosenStart.Subtract(New TimeSpan(1, 0, 0, 0))
                        endDate = chosenEnd
                    End If
                End If
        End Select

        For Each node As Xml.XmlNode In nodes
            ' Récupération de l'année, du mois et du jour
            pointDate = (Mid(node.Name, 2, 2) + ResourceStrings.GetString(1875657775) + _
                                        Mid(node.Name, 4, 2) + ResourceStrings.GetString(1875657775) + _
                                        Mid(node.Name, 6, 4))

            ' Both ends of the window are inclusive here, unlike the strict start test in the list
            ' plots.
            If (pointDate >= startDate AndAlso pointDate <= endDate) Then
                Dim total As Integer = 0

                For Each _eltRepas As Xml.XmlElement In node.Item(ResourceStrings.GetString(1875658716)).ChildNodes
                    ' Each element's inner text is passed to ActivityRecord.cgy, and the results
                    ' are summed into the Integer total.
                    total += ActivityRecord.cgy(_eltRepas.InnerText.ToString)
                Next
                ' A zero total skips the day, so days with nothing recorded produce no point.
                If (total <> 0) Then
                    ser1.Points.AddXY(pointDate, total)
                End If
            End If
        Next

        ser1.ChartArea = area.Name
        chart.Series.Add(ser1)
        ser1.ToolTip = ResourceStrings.GetString(1875679872)

        If (ser1.Points.Count() = 0) Then
            MessageBox.Show(ResourceStrings.GetString(1875679280), _
                            ResourceStrings.GetString(1875651262), _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Fits a least-squares line to the points and returns two points on that line, at the X of the
    ''' first and the last input point in list order. The slope is (mean of XY minus meanX times
    ''' meanY) divided by (mean of X squared minus meanX squared), and the intercept is meanY minus
    ''' slope times meanX. An empty list makes Average throw, and if every X is equal the divisor is
    ''' 0, which makes the coefficients NaN or infinite.
    ''' </summary>
    Private Function ComputeTrendLine(ByVal points As List(Of PointF)) As List(Of PointF)
        ' n is used to turn the two sums into means for the slope formula.
        Dim n As Integer = points.Count
        ' Both averages come from Single coordinates and are widened to Double for the coefficient
        ' arithmetic.
        Dim avgX As Double = points.Average(Function(pt) pt.X)
        Dim avgY As Double = points.Average(Function(pt) pt.Y)
        Dim sumXY As Double = points.Sum(Function(pt) pt.X * pt.Y)
        Dim sumXX As Double = points.Sum(Function(pt) pt.X * pt.X)

        ' Estimate the coefficients.
        Dim coeff1 As Double = (sumXY / n - avgY * avgX) / (sumXX / n - avgX * avgX)
        ' Worked example with points (-9, 80), (-4, 79) and (0, 78): the means are -4.333 and 79,
        ' the slope is -3.0 / 13.556 = -0.2213, and the intercept is 79 - 0.959 = 78.041, so the
        ' returned ends are (-9, 80.03) and (0, 78.04).
        Dim coeff0 As Double = avgY - coeff1 * avgX

        ' Create the line.
        Return New List(Of PointF) From {
            New PointF(points.First.X, points.First.X * coeff1 + coeff0),
            New PointF(points.Last.X, points.Last.X * coeff1 + coeff0)}
    End Function

    ''' <summary>
    ''' Plots the weight entries in the window as a blue line. It can add dotted goal and start
    ''' lines with a Y range fitted around them, and can overlay a trend segment when more than two
    ''' entries are kept.
    ''' </summary>
    Public Sub PlotWeightWithGoals(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal area As System.Windows.Forms.DataVisualization.Charting.ChartArea, ByVal entries As List(Of WeightEntry), ByVal period As Integer, ByVal showGoals As Boolean, ByVal showTrend As Boolean, ByVal user As Quarolio_et_Tics.Utilisateur)

        area.AxisX.LineColor = Color.FromArgb(100, 100, 100)
        area.AxisY.LineColor = Color.FromArgb(100, 100, 100)

        area.AxisX.MajorGrid.LineColor = Color.DarkGray
        area.AxisY.MajorGrid.LineColor = Color.DarkGray

        Dim startDate As DateTime
        Dim endDate As DateTime

        ' ser1 is styled as a blue line with white circle markers, and its name is reused by the
        ' placeholder series on the incomplete-range path.
        Dim ser1 As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875644898))
        With (ser1)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
            .MarkerBorderWidth = 3
            .MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .MarkerColor = Color.White
            .MarkerSize = 10
            .MarkerBorderColor = Color.FromArgb(31, 180, 228)
            .ChartType = DataVisualization.Charting.SeriesChartType.Line
            .BorderWidth = 3
            .Color = Color.FromArgb(31, 180, 228)
        End With

        Select Case (period)
            Case 0
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(7, 0, 0, 0))
            Case 1
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(15, 0, 0, 0))
            Case 2
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(30, 0, 0, 0))
            Case 3
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(60, 0, 0, 0))
            Case 4
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(90, 0, 0, 0))
            Case 5
                Dim range As New DateRangeForm2.DateRange
                Dim dateForm As New DateRangeForm2(range)
                dateForm.ShowDialog()
                dateForm.Dispose()

                Dim chosenStart As DateTime = range.StartDate
                Dim chosenEnd As DateTime = range.EndDate

                ' An incomplete custom range returns before Annotations.Clear and before any axis
                ' change, so the goal lines and Y limits from an earlier call stay as they were.
                If (chosenStart = Nothing OrElse chosenEnd = Nothing) Then
                    chart.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875644898)))
                    Return
                Else
                    startDate = chosenStart.Subtract(New TimeSpan(1, 0, 0, 0))
                    endDate = chosenEnd
                End If
        End Select

        ' _maxPoids and _minPoids track the largest and smallest kept weights, which are used
        ' later for the padded Y range.
        Dim _maxPoids, _minPoids As Single
        _maxPoids = 0
        _minPoids = 0

        ' _lesMesures keeps the entries inside the window in list order; it feeds both ser1 and
        ' the trend fit.
        Dim _lesMesures As New List(Of WeightEntry)

        ' Rajout des mesures
        For Each entry As WeightEntry In entries
            ' Same window rule as the list plots: DateP must be after startDate and no later than
            ' endDate.
            If (entry.DateP > startDate AndAlso entry.DateP <= endDate) Then
                _lesMesures.Add(entry)
                ' While _minPoids is still 0, the current weight seeds both bounds; after that,
                ' only a larger weight moves _maxPoids. For example, kept weights 82, 80 and 83
                ' end as maximum 83 and minimum 80.
                If (_minPoids = 0 AndAlso _minPoids = 0) Then
                    _maxPoids = entry.Poids
                    _minPoids = entry.Poids
                Else
                    If (entry.Poids > _maxPoids) Then
                        _maxPoids = entry.Poids
                    End If
                End If
                ' This runs for every kept entry, including the one that seeded the bounds, so
                ' later smaller weights lower _minPoids.
                If (entry.Poids < _minPoids) Then
                    _minPoids = entry.Poids
                End If
            End If
        Next

        ' Points are added after the scan, in the order of _lesMesures.
        For Each measure As WeightEntry In _lesMesures
            ' Poids goes to text and back through CDbl to become the point's Y value.
            ser1.Points.AddXY(measure.DateP, CDbl((measure.Poids).ToString))
        Next

        ' horLineAnn1 marks poidsSouhaite. Its tooltip text is built from the user argument, while
        ' its height comes from MainForm2.CurrentUser.
        Dim horLineAnn1 As New DataVisualization.Charting.HorizontalLineAnnotation
        With (horLineAnn1)
            ' Both annotations take their axes from chart.ChartAreas(1), the second area by index,
            ' not from the area argument.
            .AxisX = chart.ChartAreas(1).AxisX
            .AxisY = chart.ChartAreas(1).AxisY
            .ToolTip = ResourceStrings.GetString(1875679903) + CStr(user.poidsSouhaite) + ResourceStrings.GetString(1875668626) + user.unitePoids
            ' AnchorY is the Y value at which the horizontal line is drawn.
            .AnchorY = MainForm2.CurrentUser.poidsSouhaite
            .LineWidth = 3
            ' With IsInfinitive set, the line runs across the whole plot width instead of between
            ' two anchor points.
            .IsInfinitive = True
            ' Green is used when objectif equals CaptionOne or CaptionTwo, and red otherwise.
            If (user.objectif = StringResources.ButtonCaptions.CaptionOne OrElse user.objectif = StringResources.ButtonCaptions.CaptionTwo) Then
                .LineColor = Color.FromArgb(31, 206, 111)
            Else
                .LineColor = Color.FromArgb(244, 94, 77)
            End If
            .LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
        End With

        ' horLineAnn2 marks poidsDepart, built the same way as horLineAnn1.
        Dim horLineAnn2 As New DataVisualization.Charting.HorizontalLineAnnotation
        With (horLineAnn2)
            .AxisX = chart.ChartAreas(1).AxisX
            .AxisY = chart.ChartAreas(1).AxisY
            ' This tooltip joins a resource label, poidsDepart, a resource separator and
            ' unitePoids.
            .ToolTip = ResourceStrings.GetString(1875679927) + CStr(user.poidsDepart) + ResourceStrings.GetString(1875668626) + user.unitePoids
            .AnchorY = MainForm2.CurrentUser.poidsDepart
            .LineWidth = 3
            .IsInfinitive = True
            ' For this line, green goes with CaptionThree or CaptionTwo and red with anything
            ' else.
            If (user.objectif = StringResources.ButtonCaptions.CaptionThree OrElse user.objectif = StringResources.ButtonCaptions.CaptionTwo) Then
                .LineColor = Color.FromArgb(31, 206, 111)
            Else
                .LineColor = Color.FromArgb(244, 94, 77)
            End If
            .LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
        End With

        ' All chart annotations are removed on every call that gets this far, so the goal lines
        ' only come back when the branch below adds them.
        chart.Annotations.Clear()
        ' Both lines are added only when goals were asked for, at least one point exists, the
        ' target and start weights differ, and objectif is not CaptionTwo.
        If (showGoals AndAlso ser1.Points.Count > 0 AndAlso (user.poidsSouhaite <> user.poidsDepart) AndAlso user.objectif <> StringResources.ButtonCaptions.CaptionTwo) Then
            chart.Annotations.Add(horLineAnn1)
            chart.Annotations.Add(horLineAnn2)

            ' The Y range is pinned to cover both goal lines and every measured weight, with 0.5
            ' of padding. For example, a target of 70, a start of 80 and weights from 75 to 78
            ' give a minimum of 69.5 and a maximum of 80.5.
            If (user.poidsSouhaite < user.poidsDepart) Then
                chart.ChartAreas(1).AxisY.Minimum = Math.Min(user.poidsSouhaite, _minPoids) - 0.5
                chart.ChartAreas(1).AxisY.Maximum = Math.Max(user.poidsDepart, _maxPoids) + 0.5
            Else
                chart.ChartAreas(1).AxisY.Minimum = Math.Min(user.poidsDepart, _minPoids) - 0.5
                chart.ChartAreas(1).AxisY.Maximum = Math.Max(user.poidsSouhaite, _maxPoids) + 0.5
            End If
        Else
            ' When goals were asked for and points exist but the branch above was skipped, the Y
            ' limits keep whatever values an earlier call left; in every other case they are
            ' reset.
            If Not (showGoals AndAlso ser1.Points.Count > 0) Then
                ' Setting Minimum and Maximum to NaN returns the axis to automatic scaling, and
                ' RecalculateAxesScale applies this right away.
                chart.ChartAreas(1).AxisY.Minimum = Double.NaN
                chart.ChartAreas(1).AxisY.Maximum = Double.NaN
                chart.ChartAreas(1).RecalculateAxesScale()
            End If
        End If
        ' With IsStartedFromZero set to False, automatic scaling can fit the weights tightly
        ' instead of starting the axis at 0.
        chart.ChartAreas(1).AxisY.IsStartedFromZero = False

        ser1.ChartArea = area.Name
        ' ser1 goes on the chart before the trend series, so the trend line is drawn above it.
        chart.Series.Add(ser1)
        ser1.ToolTip = ResourceStrings.GetString(1875679820) + user.unitePoids

        ' The information box comes before the trend check, and with no points the trend test
        ' below fails anyway.
        If (ser1.Points.Count() = 0) Then
            MessageBox.Show(ResourceStrings.GetString(1875679280), _
                            ResourceStrings.GetString(1875651262), _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' The trend needs at least three kept entries; with two or fewer, or with showTrend off,
        ' no trend series is added.
        If (showTrend AndAlso _lesMesures.Count > 2) Then
            ' _pRegr holds one (day offset, weight) pair per kept entry, in the same order as
            ' _lesMesures.
            Dim _pRegr As New List(Of PointF)
            For Each dP As WeightEntry In _lesMesures
                ' X is the whole number of days (TimeSpan.Days truncates) from this entry to the
                ' last kept entry in list order, so the last entry sits at 0. Example: the weight
                ' list, newest first, with measures on the 10th, 5th and 1st gives X = -9, -4 and 0.
                _pRegr.Add(New PointF((_lesMesures.Last().DateP.Subtract(dP.DateP)).Days, CDbl(dP.Poids.ToString)))
            Next

            ' pSeg holds exactly two points, the ends of the fitted line returned by
            ' ComputeTrendLine.
            Dim pSeg As List(Of PointF)
            pSeg = ComputeTrendLine(_pRegr)

            ' The trend series is a FastLine with DateTime X values, because its points are placed
            ' back on calendar dates below.
            Dim _regrI As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875679847))
            With (_regrI)
                .XValueType = DataVisualization.Charting.ChartValueType.DateTime
                .MarkerSize = 10
                .ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                .BorderWidth = 3
                .Color = Color.FromArgb(245, 105, 69)
            End With

            For Each dPR As PointF In pSeg
                ' This turns the day offset back into a date, the last measure's date less X days,
                ' the reverse of the mapping used to build _pRegr.
                _regrI.Points.AddXY(_lesMesures.Last().DateP.AddDays(-dPR.X), CDbl(dPR.Y.ToString))
            Next

            ' The trend series is bound to the same area as ser1, and only its tooltip is set from
            ' the resources.
            _regrI.ChartArea = area.Name
            _regrI.ToolTip = ResourceStrings.GetString(1875679860)

            ' The trend series is added last, so it sits above the weight line in drawing order.
            chart.Series.Add(_regrI)
        End If
    End Sub

    ''' <summary>
    ''' Plots the Mensurations.Poitrine value of each weight entry in the window as a blue line,
    ''' skipping entries where that value is 0. The Y axis of chart.ChartAreas(1) is reset to
    ''' automatic scaling before filling.
    ''' </summary>
    Public Sub PlotMeasurementOne(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal area As System.Windows.Forms.DataVisualization.Charting.ChartArea, ByVal entries As List(Of WeightEntry), ByVal period As Integer, ByVal user As Quarolio_et_Tics.Utilisateur)

        area.AxisX.LineColor = Color.FromArgb(100, 100, 100)
        area.AxisY.LineColor = Color.FromArgb(100, 100, 100)

        area.AxisX.MajorGrid.LineColor = Color.DarkGray
        area.AxisY.MajorGrid.LineColor = Color.DarkGray

        Dim startDate As DateTime
        Dim endDate As DateTime

        ' The resource name given to ser1 is reused for the placeholder series on the
        ' incomplete-range path.
        Dim ser1 As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875693918))
        With (ser1)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
            .MarkerBorderWidth = 3
            .MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .MarkerColor = Color.White
            .MarkerSize = 10
            .MarkerBorderColor = Color.FromArgb(31, 180, 228)
            .ChartType = DataVisualization.Charting.SeriesChartType.Line
            .BorderWidth = 3
            .Color = Color.FromArgb(31, 180, 228)
        End With

        Select Case (period)
            Case 0
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(7, 0, 0, 0))
            Case 1
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(15, 0, 0, 0))
            Case 2
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(30, 0, 0, 0))
            Case 3
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(60, 0, 0, 0))
            Case 4
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(90, 0, 0, 0))
            Case 5
                Dim range As New DateRangeForm2.DateRange
                Dim dateForm As New DateRangeForm2(range)
                dateForm.ShowDialog()
                dateForm.Dispose()

                Dim chosenStart As DateTime = range.StartDate
                Dim chosenEnd As DateTime = range.EndDate

                ' This early return comes before Annotations.Clear and the axis reset, so
                ' annotations and Y limits left by an earlier plot remain.
                If (chosenStart = Nothing OrElse chosenEnd = Nothing) Then
                    chart.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875693918)))
                    Return
                Else
                    startDate = chosenStart.Subtract(New TimeSpan(1, 0, 0, 0))
                    endDate = chosenEnd
                End If
        End Select

        ' Clearing here removes any goal lines that PlotWeightWithGoals left on the chart.
        chart.Annotations.Clear()

        ' NaN limits undo any Minimum and Maximum pinned by the weight plot, and
        ' RecalculateAxesScale applies the automatic range at once.
        chart.ChartAreas(1).AxisY.Minimum = Double.NaN
        chart.ChartAreas(1).AxisY.Maximum = Double.NaN
        chart.ChartAreas(1).RecalculateAxesScale()

        ' Rajout des mesures
        For Each entry As WeightEntry In entries
            ' Besides the window test, a Poitrine value of 0 excludes the entry, so no point is
            ' drawn at zero.
            If (entry.DateP > startDate AndAlso entry.DateP <= endDate AndAlso entry.Mensurations.Poitrine <> 0) Then
                ' The measurement goes through text and CDbl to become a Double Y value.
                ser1.Points.AddXY(entry.DateP, CDbl(entry.Mensurations.Poitrine.ToString))
            End If
        Next

        ' Turning off IsStartedFromZero lets automatic scaling fit the measured range instead of
        ' reaching down to 0.
        chart.ChartAreas(1).AxisY.IsStartedFromZero = False

        ser1.ChartArea = area.Name
        chart.Series.Add(ser1)
        ' The tooltip is chosen by an exact, case-sensitive comparison of
        ' MainForm2.CurrentUser.uniteTaille with a resource string.
        If (MainForm2.CurrentUser.uniteTaille.Equals(ResourceStrings.GetString(1875657040))) Then
            ser1.ToolTip = ResourceStrings.GetString(1875679756)
        Else
            ser1.ToolTip = ResourceStrings.GetString(1875679790)
        End If

        ' The check counts only the points that survived both the window test and the non-zero
        ' test.
        If (ser1.Points.Count() = 0) Then
            MessageBox.Show(ResourceStrings.GetString(1875679280), _
                            ResourceStrings.GetString(1875651262), _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' This is the same as PlotMeasurementOne, for Mensurations.Ventre.
    ''' </summary>
    Public Sub PlotMeasurementTwo(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal area As System.Windows.Forms.DataVisualization.Charting.ChartArea, ByVal entries As List(Of WeightEntry), ByVal period As Integer, ByVal user As Quarolio_et_Tics.Utilisateur)

        ' Same steps as PlotMeasurementOne; only the series name and the Ventre field differ.
        area.AxisX.LineColor = Color.FromArgb(100, 100, 100)
        area.AxisY.LineColor = Color.FromArgb(100, 100, 100)

        area.AxisX.MajorGrid.LineColor = Color.DarkGray
        area.AxisY.MajorGrid.LineColor = Color.DarkGray

        Dim startDate As DateTime
        Dim endDate As DateTime

        Dim ser1 As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875693932))
        With (ser1)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
            .MarkerBorderWidth = 3
            .MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .MarkerColor = Color.White
            .MarkerSize = 10
            .MarkerBorderColor = Color.FromArgb(31, 180, 228)
            .ChartType = DataVisualization.Charting.SeriesChartType.Line
            .BorderWidth = 3
            .Color = Color.FromArgb(31, 180, 228)
        End With

        Select Case (period)
            Case 0
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(7, 0, 0, 0))
            Case 1
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(15, 0, 0, 0))
            Case 2
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(30, 0, 0, 0))
            Case 3
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(60, 0, 0, 0))
            Case 4
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(90, 0, 0, 0))
            Case 5
                Dim range As New DateRangeForm2.DateRange
                Dim dateForm As New DateRangeForm2(range)
                dateForm.ShowDialog()
                dateForm.Dispose()

                Dim chosenStart As DateTime = range.StartDate
                Dim chosenEnd As DateTime = range.EndDate

                ' An incomplete range returns with only an empty placeholder series under this
                ' method's own series name.
                If (chosenStart = Nothing OrElse chosenEnd = Nothing) Then
                    chart.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875693932)))
                    Return
                Else
                    startDate = chosenStart.Subtract(New TimeSpan(1, 0, 0, 0))
                    endDate = chosenEnd
                End If
        End Select

        ' Annotations are cleared and the axis is reset only after a usable window is known.
        chart.Annotations.Clear()

        chart.ChartAreas(1).AxisY.Minimum = Double.NaN
        chart.ChartAreas(1).AxisY.Maximum = Double.NaN
        chart.ChartAreas(1).RecalculateAxesScale()

        ' Rajout des mesures
        For Each entry As WeightEntry In entries
            ' Entries with a Ventre value of 0 are left out, as with Poitrine in
            ' PlotMeasurementOne.
            If (entry.DateP > startDate AndAlso entry.DateP <= endDate AndAlso entry.Mensurations.Ventre <> 0) Then
                ser1.Points.AddXY(entry.DateP, CDbl(entry.Mensurations.Ventre.ToString))
            End If
        Next

        chart.ChartAreas(1).AxisY.IsStartedFromZero = False

        ser1.ChartArea = area.Name
        chart.Series.Add(ser1)
        ' The tooltip choice depends on CurrentUser's height unit, as in PlotMeasurementOne.
        If (MainForm2.CurrentUser.uniteTaille.Equals(ResourceStrings.GetString(1875657040))) Then
            ser1.ToolTip = ResourceStrings.GetString(1875679756)
        Else
            ser1.ToolTip = ResourceStrings.GetString(1875679790)
        End If

        If (ser1.Points.Count() = 0) Then
            MessageBox.Show(ResourceStrings.GetString(1875679280), _
                            ResourceStrings.GetString(1875651262), _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' This is the same as PlotMeasurementOne, for Mensurations.Cuisse.
    ''' </summary>
    Public Sub PlotMeasurementThree(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal area As System.Windows.Forms.DataVisualization.Charting.ChartArea, ByVal entries As List(Of WeightEntry), ByVal period As Integer, ByVal user As Quarolio_et_Tics.Utilisateur)

        ' Same steps as PlotMeasurementOne, reading Cuisse under its own series name.
        area.AxisX.LineColor = Color.FromArgb(100, 100, 100)
        area.AxisY.LineColor = Color.FromArgb(100, 100, 100)

        area.AxisX.MajorGrid.LineColor = Color.DarkGray
        area.AxisY.MajorGrid.LineColor = Color.DarkGray

        Dim startDate As DateTime
        Dim endDate As DateTime

        Dim ser1 As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875693831))
        With (ser1)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
            .MarkerBorderWidth = 3
            .MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .MarkerColor = Color.White
            .MarkerSize = 10
            .MarkerBorderColor = Color.FromArgb(31, 180, 228)
            .ChartType = DataVisualization.Charting.SeriesChartType.Line
            .BorderWidth = 3
            .Color = Color.FromArgb(31, 180, 228)
        End With

        Select Case (period)
            Case 0
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(7, 0, 0, 0))
            Case 1
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(15, 0, 0, 0))
            Case 2
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(30, 0, 0, 0))
            Case 3
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(60, 0, 0, 0))
            Case 4
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(90, 0, 0, 0))
            Case 5
                Dim range As New DateRangeForm2.DateRange
                Dim dateForm As New DateRangeForm2(range)
                dateForm.ShowDialog()
                dateForm.Dispose()

                Dim chosenStart As DateTime = range.StartDate
                Dim chosenEnd As DateTime = range.EndDate

                ' If either custom date is unset, the method adds an empty series and stops before
                ' touching annotations or axes.
                If (chosenStart = Nothing OrElse chosenEnd = Nothing) Then
                    chart.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875693831)))
                    Return
                Else
                    startDate = chosenStart.Subtract(New TimeSpan(1, 0, 0, 0))
                    endDate = chosenEnd
                End If
        End Select

        chart.Annotations.Clear()

        chart.ChartAreas(1).AxisY.Minimum = Double.NaN
        chart.ChartAreas(1).AxisY.Maximum = Double.NaN
        chart.ChartAreas(1).RecalculateAxesScale()

        ' Rajout des mesures
        For Each entry As WeightEntry In entries
            ' Entries are kept only when DateP is inside the window and Cuisse is not 0.
            If (entry.DateP > startDate AndAlso entry.DateP <= endDate AndAlso entry.Mensurations.Cuisse <> 0) Then
                ser1.Points.AddXY(entry.DateP, CDbl(entry.Mensurations.Cuisse.ToString))
            End If
        Next

        chart.ChartAreas(1).AxisY.IsStartedFromZero = False

        ser1.ChartArea = area.Name
        chart.Series.Add(ser1)
        ' The same two tooltip strings are chosen between as in the other measurement plots.
        If (MainForm2.CurrentUser.uniteTaille.Equals(ResourceStrings.GetString(1875657040))) Then
            ser1.ToolTip = ResourceStrings.GetString(1875679756)
        Else
            ser1.ToolTip = ResourceStrings.GetString(1875679790)
        End If

        If (ser1.Points.Count() = 0) Then
            MessageBox.Show(ResourceStrings.GetString(1875679280), _
                            ResourceStrings.GetString(1875651262), _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' This is the same as PlotMeasurementOne, for Mensurations.Bras.
    ''' </summary>
    Public Sub PlotMeasurementFour(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal area As System.Windows.Forms.DataVisualization.Charting.ChartArea, ByVal entries As List(Of WeightEntry), ByVal period As Integer, ByVal user As Quarolio_et_Tics.Utilisateur)

        ' Same steps as PlotMeasurementOne, reading Bras under its own series name.
        area.AxisX.LineColor = Color.FromArgb(100, 100, 100)
        area.AxisY.LineColor = Color.FromArgb(100, 100, 100)

        area.AxisX.MajorGrid.LineColor = Color.DarkGray
        area.AxisY.MajorGrid.LineColor = Color.DarkGray

        Dim startDate As DateTime
        Dim endDate As DateTime

        Dim ser1 As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875693848))
        With (ser1)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
            .MarkerBorderWidth = 3
            .MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .MarkerColor = Color.White
            .MarkerSize = 10
            .MarkerBorderColor = Color.FromArgb(31, 180, 228)
            .ChartType = DataVisualization.Charting.SeriesChartType.Line
            .BorderWidth = 3
            .Color = Color.FromArgb(31, 180, 228)
        End With

        Select Case (period)
            Case 0
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(7, 0, 0, 0))
            Case 1
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(15, 0, 0, 0))
            Case 2
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(30, 0, 0, 0))
            Case 3
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(60, 0, 0, 0))
            Case 4
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(90, 0, 0, 0))
            Case 5
                Dim range As New DateRangeForm2.DateRange
                Dim dateForm As New DateRangeForm2(range)
                dateForm.ShowDialog()
                dateForm.Dispose()

                Dim chosenStart As DateTime = range.StartDate
                Dim chosenEnd As DateTime = range.EndDate

                ' Same early exit as the other measurement plots, with a placeholder series named
                ' for Bras.
                If (chosenStart = Nothing OrElse chosenEnd = Nothing) Then
                    chart.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875693848)))
                    Return
                Else
                    startDate = chosenStart.Subtract(New TimeSpan(1, 0, 0, 0))
                    endDate = chosenEnd
                End If
        End Select

        chart.Annotations.Clear()

        chart.ChartAreas(1).AxisY.Minimum = Double.NaN
        chart.ChartAreas(1).AxisY.Maximum = Double.NaN
        chart.ChartAreas(1).RecalculateAxesScale()

        ' Rajout des mesures
        For Each entry As WeightEntry In entries
            ' A Bras value of 0 excludes the entry, together with the usual window bounds.
            If (entry.DateP > startDate AndAlso entry.DateP <= endDate AndAlso entry.Mensurations.Bras <> 0) Then
                ser1.Points.AddXY(entry.DateP, CDbl(entry.Mensurations.Bras.ToString))
            End If
        Next

        chart.ChartAreas(1).AxisY.IsStartedFromZero = False

        ser1.ChartArea = area.Name
        chart.Series.Add(ser1)
        ' The unit test reads MainForm2.CurrentUser, not the user parameter passed in.
        If (MainForm2.CurrentUser.uniteTaille.Equals(ResourceStrings.GetString(1875657040))) Then
            ser1.ToolTip = ResourceStrings.GetString(1875679756)
        Else
            ser1.ToolTip = ResourceStrings.GetString(1875679790)
        End If

        If (ser1.Points.Count() = 0) Then
            MessageBox.Show(ResourceStrings.GetString(1875679280), _
                            ResourceStrings.GetString(1875651262), _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' This is the same as PlotMeasurementOne, for Mensurations.TourTaille, with one fixed tooltip
    ''' whatever the height unit.
    ''' </summary>
    Public Sub PlotMeasurementFive(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal area As System.Windows.Forms.DataVisualization.Charting.ChartArea, ByVal entries As List(Of WeightEntry), ByVal period As Integer, ByVal user As Quarolio_et_Tics.Utilisateur)

        ' Same steps as PlotMeasurementOne, reading TourTaille under its own series name.
        area.AxisX.LineColor = Color.FromArgb(100, 100, 100)
        area.AxisY.LineColor = Color.FromArgb(100, 100, 100)

        area.AxisX.MajorGrid.LineColor = Color.DarkGray
        area.AxisY.MajorGrid.LineColor = Color.DarkGray

        Dim startDate As DateTime
        Dim endDate As DateTime

        Dim ser1 As New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875693869))
        With (ser1)
            .XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
            .MarkerBorderWidth = 3
            .MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            .MarkerColor = Color.White
            .MarkerSize = 10
            .MarkerBorderColor = Color.FromArgb(31, 180, 228)
            .ChartType = DataVisualization.Charting.SeriesChartType.Line
            .BorderWidth = 3
            .Color = Color.FromArgb(31, 180, 228)
        End With

        Select Case (period)
            Case 0
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(7, 0, 0, 0))
            Case 1
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(15, 0, 0, 0))
            Case 2
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(30, 0, 0, 0))
            Case 3
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(60, 0, 0, 0))
            Case 4
                endDate = Date.Now
                startDate = Date.Now.Subtract(New TimeSpan(90, 0, 0, 0))
            Case 5
                Dim range As New DateRangeForm2.DateRange
                Dim dateForm As New DateRangeForm2(range)
                dateForm.ShowDialog()
                dateForm.Dispose()

                Dim chosenStart As DateTime = range.StartDate
                Dim chosenEnd As DateTime = range.EndDate

                ' An incomplete custom range adds an empty placeholder series and returns before
                ' the axis reset.
                If (chosenStart = Nothing OrElse chosenEnd = Nothing) Then
                    chart.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series(ResourceStrings.GetString(1875693869)))
                    Return
                Else
                    startDate = chosenStart.Subtract(New TimeSpan(1, 0, 0, 0))
                    endDate = chosenEnd
                End If
        End Select

        chart.Annotations.Clear()

        chart.ChartAreas(1).AxisY.Minimum = Double.NaN
        chart.ChartAreas(1).AxisY.Maximum = Double.NaN
        chart.ChartAreas(1).RecalculateAxesScale()

        ' Rajout des mesures
        For Each entry As WeightEntry In entries
            ' TourTaille values of 0 are skipped, along with entries outside the window.
            If (entry.DateP > startDate AndAlso entry.DateP <= endDate AndAlso entry.Mensurations.TourTaille <> 0) Then
                ser1.Points.AddXY(entry.DateP, CDbl(entry.Mensurations.TourTaille.ToString))
            End If
        Next

        chart.ChartAreas(1).AxisY.IsStartedFromZero = False

        ser1.ChartArea = area.Name
        chart.Series.Add(ser1)
        ' This plot sets one tooltip string without checking the height unit.
        ser1.ToolTip = ResourceStrings.GetString(1875682756)

        ' As in every plot here, the box only informs the user; the empty series stays on the
        ' chart.
        If (ser1.Points.Count() = 0) Then
            MessageBox.Show(ResourceStrings.GetString(1875679280), _
                            ResourceStrings.GetString(1875651262), _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Module
