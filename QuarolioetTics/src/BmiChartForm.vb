' Draws a colour-coded table of body-mass-index values around the current user's own weight and
' height, redrawn on every Paint of the form. The user's weight is read from a per-user INI file
' and the height from the current user record, with both converted to kilograms and centimetres
' when needed. Thirteen weights and thirteen heights are built in half-unit steps centred on the
' user. Headers and BMI cells are then painted on a 55 by 25 pixel grid, with the user's own cell
' highlighted.
#Region " Partial Class BmiChartForm "

Friend NotInheritable Class BmiChartForm

    Inherits System.Windows.Forms.Form

    Sub New()
        InitializeComponent()
    End Sub

    Public Sub DrawBmiChart(ByVal sender As Object, ByVal e As PaintEventArgs) Handles MyBase.Paint
        Dim cellBrush, textBrush As SolidBrush
        Dim g As Graphics = e.Graphics
        cellBrush = New SolidBrush(Color.FromArgb(0, 172, 236))
        textBrush = New SolidBrush(Color.Black)
        Dim weightIndex As Integer
        Dim bmi As Single
        Dim heightIndex, userHeight As Integer
        Dim userWeight As Single
        ' Section and key for the INI lookup; the file path joins the application folder and the
        ' current user's nom, so each user's saved weight comes from a separate file.
        Dim section As String = ResourceStrings.GetString(1875662820)
        Dim key As String = StringResources.MessageStrings.Message02
        Dim defaultValue As String = String.Empty
        Dim weights, heights As List(Of Single)
        Dim weightStep, heightStep, column, row, cellColumn, cellRow As Integer
        ' value starts as the text of userWeight, still 0 here; if the lookup leaves it empty,
        ' userWeight stays 0, and text that is not numeric makes CSng throw.
        Dim value As String = CStr(userWeight)
        IniFile.ReadIniValue(section, key, defaultValue, value, AppPaths.ApplicationFolder & IO.Path.DirectorySeparatorChar & MainForm2.CurrentUser.nom & ResourceStrings.GetString(1875662838))
        If Not String.IsNullOrEmpty(value) Then userWeight = CSng(value)
        ' The table is in kilograms and centimetres, so pounds and feet are converted first.
        If MainForm2.CurrentUser.unitePoids.Equals(ResourceStrings.GetString(1875658525)) Then
            userWeight = Utilities.PoundsToKilograms(userWeight)
        End If
        ' In the other branch CInt rounds taille to whole centimetres, so every height in the
        ' table falls on a whole or half centimetre.
        If MainForm2.CurrentUser.uniteTaille.Equals(ResourceStrings.GetString(1875657040)) Then
            userHeight = Utilities.FeetInchesToCentimeters(MainForm2.CurrentUser.taille)
        Else
            userHeight = CInt(MainForm2.CurrentUser.taille)
        End If

        weights = New List(Of Single)
        ' Weights run from 3 kg below to 3 kg above the user's in 0.5 steps; step 0 is reached
        ' after 6 entries, so weightIndex is always 6. Example: 70 gives 67.0, 67.5 … 73.0, with
        ' entry 6 being 70.
        For weightStep = -6 To 6
            If weightStep = 0 Then
                weightIndex = weights.Count
            End If
            weights.Add(CSng(weightStep * 0.5 + userWeight))
        Next

        heights = New List(Of Single)
        ' Same scheme for heights, so heightIndex is also 6; a user height of 0 puts 0 in the list
        ' and makes the BMI division below yield infinity or NaN.
        For heightStep = -6 To 6
            If heightStep = 0 Then
                heightIndex = heights.Count
            End If
            heights.Add(CSng(heightStep * 0.5 + userHeight))
        Next

        ' Column n is drawn at x = n*55, leaving x 0 to 55 for the height headers; the loop starts
        ' at 1, so list entry 0 gets no cell.
        For column = 1 To 12
            If column = weightIndex Then
                g.FillRectangle(New SolidBrush(Color.FromArgb(0, 172, 236)), column * 55, 0, 55, 25)
                g.DrawString(weights(column).ToString, Me.Font, textBrush, column * 55 + 27 - 10, 5)
            Else
                g.FillRectangle(cellBrush, column * 55, 0, 55, 25)
                g.DrawString(weights(column).ToString, Me.Font, textBrush, column * 55 + 27 - 10, 5)
            End If
        Next

        For row = 1 To 12
            If row = heightIndex Then
                g.FillRectangle(New SolidBrush(Color.FromArgb(0, 172, 236)), 0, row * 25, 55, 25)
                g.DrawString(heights(row).ToString, Me.Font, textBrush, 0, row * 25 + 12 - 7)
            Else
                g.FillRectangle(cellBrush, 0, row * 25, 55, 25)
                g.DrawString(heights(row).ToString, Me.Font, textBrush, 0, row * 25 + 12 - 7)
            End If
        Next

        For cellColumn = 1 To 12
            For cellRow = 1 To 12
                ' kg divided by metres squared, with the centimetre square scaled by 10000.
                ' Example: 70 kg at 175 cm gives 700000 / 30625 = 22.86, shown as 22.9.
                bmi = weights(cellColumn) * 10000.0F / (heights(cellRow) * heights(cellRow))
                ' The user's cell is tested before the bands, so it keeps the highlight colour
                ' whatever its BMI.
                If cellColumn = weightIndex AndAlso cellRow = heightIndex Then
                    g.FillRectangle(New SolidBrush(Color.FromArgb(0, 172, 236)), cellColumn * 55, cellRow * 25, 55, 25)
                    g.DrawString(Math.Round(bmi, 1).ToString, Me.Font, textBrush, cellColumn * 55 + 27 - 11, cellRow * 25 + 12 - 7)
                ElseIf bmi < 16.5 Then
                    g.FillRectangle(New SolidBrush(Color.FromArgb(255, 105, 47)), cellColumn * 55, cellRow * 25, 55, 25)
                    g.DrawString(Math.Round(bmi, 1).ToString, Me.Font, textBrush, cellColumn * 55 + 27 - 11, cellRow * 25 + 12 - 7)
                ElseIf bmi >= 16.5 AndAlso bmi < 18.5 Then
                    g.FillRectangle(New SolidBrush(Color.FromArgb(235, 211, 51)), cellColumn * 55, cellRow * 25, 55, 25)
                    g.DrawString(Math.Round(bmi, 1).ToString, Me.Font, textBrush, cellColumn * 55 + 27 - 11, cellRow * 25 + 12 - 7)
                ElseIf bmi >= 18.5 AndAlso bmi <= 24 Then
                    g.FillRectangle(New SolidBrush(Color.FromArgb(137, 207, 85)), cellColumn * 55, cellRow * 25, 55, 25)
                    g.DrawString(Math.Round(bmi, 1).ToString, Me.Font, textBrush, cellColumn * 55 + 27 - 11, cellRow * 25 + 12 - 7)
                ElseIf bmi > 24 AndAlso bmi < 30 Then
                    g.FillRectangle(New SolidBrush(Color.FromArgb(235, 211, 51)), cellColumn * 55, cellRow * 25, 55, 25)
                    g.DrawString(Math.Round(bmi, 1).ToString, Me.Font, textBrush, cellColumn * 55 + 27 - 11, cellRow * 25 + 12 - 7)
                ElseIf bmi >= 30 Then
                    g.FillRectangle(New SolidBrush(Color.FromArgb(255, 105, 47)), cellColumn * 55, cellRow * 25, 55, 25)
                    g.DrawString(Math.Round(bmi, 1).ToString, Me.Font, textBrush, cellColumn * 55 + 27 - 11, cellRow * 25 + 12 - 7)
                End If
            Next
        Next

        ' Drawn last, into the top-left corner that neither header loop fills.
        g.DrawString(ResourceStrings.GetString(1875665630), Me.Font, textBrush, 7, 10)
        g.DrawString(ResourceStrings.GetString(1875681240), Me.Font, textBrush, 35, 4)
    End Sub

End Class

#End Region
