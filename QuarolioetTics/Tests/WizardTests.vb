Imports System.Reflection

''' <summary>The new-profile wizard (MainForm): the daily needs it computes.</summary>
Public Class WizardTests

	Friend Shared Function Field(Of T)(ByVal form As Object, ByVal name As String) As T
		Return CType(form.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), T)
	End Function

	''' <summary>Fills the profile and goal pages as a user would, then runs the calculation.</summary>
	Friend Shared Sub Calculate(ByVal wizard As MainForm, ByVal sex As Integer, ByVal age As Integer, ByVal weight As Decimal, ByVal height As Decimal,
	                            ByVal activity As Integer, ByVal goal As Integer, ByVal target As Decimal, ByVal months As Decimal)
		Field(Of ComboBox)(wizard, "cboSex").SelectedIndex = sex
		Field(Of DateTimePicker)(wizard, "dtpBirthDate").Value = Date.Today.AddYears(-age)
		Field(Of NumericUpDown)(wizard, "numWeight").Value = weight
		Field(Of NumericUpDown)(wizard, "numHeight").Value = height
		Field(Of TrackBar)(wizard, "trkActivity").Value = activity
		Field(Of ComboBox)(wizard, "cboGoal").SelectedIndex = goal
		Field(Of NumericUpDown)(wizard, "numTargetWeight").Value = target
		Field(Of NumericUpDown)(wizard, "numMonths").Value = months
		wizard.OnCalculateClick(Nothing, EventArgs.Empty)
	End Sub

	''' <summary>
	''' A woman of 30, 60 kg, 160 cm, little activity, keeping her weight: basal 1335, needs 1335 × 1.22.
	''' A man of 40, 90 kg, 180 cm, active, losing 10 kg in 6 months: 1863 × 1.55 less 10 × 7700 / 183 a day.
	''' </summary>
	<Fact>
	Public Sub ComputesTheDailyNeedsOfTwoProfiles()
		Using wizard As New MainForm()
			wizard.OnFormLoad(Nothing, EventArgs.Empty)
			Calculate(wizard, 1, 30, 60, 160, 0, 1, 60, 1)
			Assert.Equal("1335", Field(Of Label)(wizard, "lblBasalValue").Text)
			Assert.Equal("1629", Field(Of Label)(wizard, "lblTargetValue").Text)
			Calculate(wizard, 0, 40, 90, 180, 2, 0, 80, 6)
			Assert.Equal("1863", Field(Of Label)(wizard, "lblBasalValue").Text)
			Assert.Equal("2467", Field(Of Label)(wizard, "lblTargetValue").Text)
		End Using
	End Sub

	''' <summary>Born 31 years ago tomorrow, the woman above is still 30: the same basal 1335.</summary>
	<Fact>
	Public Sub CountsAYearOfAgeOnlyOnceTheBirthdayHasCome()
		Using wizard As New MainForm()
			wizard.OnFormLoad(Nothing, EventArgs.Empty)
			Calculate(wizard, 1, 30, 60, 160, 0, 1, 60, 1)
			Field(Of DateTimePicker)(wizard, "dtpBirthDate").Value = Date.Today.AddYears(-31).AddDays(1)
			wizard.OnCalculateClick(Nothing, EventArgs.Empty)
			Assert.Equal("1335", Field(Of Label)(wizard, "lblBasalValue").Text)
		End Using
	End Sub

	''' <summary>
	''' In pounds, 400 lb passes the profile page, where the target takes the weight; clicking pounds
	''' again converts nothing.
	''' </summary>
	<Fact>
	Public Sub APoundsWeightAbove300PassesTheProfilePage()
		Using wizard As New MainForm()
			wizard.OnFormLoad(Nothing, EventArgs.Empty)
			Field(Of ComboBox)(wizard, "cboSex").SelectedIndex = 0
			Field(Of RichTextBox)(wizard, "txtName").Text = "Bob"
			Field(Of RadioButton)(wizard, "rbPounds").PerformClick()
			Field(Of NumericUpDown)(wizard, "numWeight").Value = 400
			Field(Of RadioButton)(wizard, "rbPounds").PerformClick()
			Assert.Equal(400D, Field(Of NumericUpDown)(wizard, "numWeight").Value)
			wizard.OnValidateAndNext(Nothing, EventArgs.Empty)
			Assert.Equal(400D, Field(Of NumericUpDown)(wizard, "numTargetWeight").Value)
		End Using
	End Sub
End Class
