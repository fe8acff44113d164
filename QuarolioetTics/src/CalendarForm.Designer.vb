Partial NotInheritable Class CalendarForm
    Inherits System.Windows.Forms.Form

    Dim components As System.ComponentModel.IContainer
    Private infobulle_bu As System.Windows.Forms.ToolTip
    Private ImpressionDialogue_bu As System.Windows.Forms.PrintDialog
    Private ImprimerBoutton_bu As System.Windows.Forms.PictureBox
    Private ImpressionDocument_bu As System.Drawing.Printing.PrintDocument
    Private LayoutPrincipal_bu As System.Windows.Forms.TableLayoutPanel
    Private CalendarMoisAnnee_bu As System.Windows.Forms.DateTimePicker
    Private PanelBasDeBoutons_bu As System.Windows.Forms.Panel
    Private bu_tableau_calendrier As Composants.Calendar

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim datagridviewcellstyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalendarForm))
        Me.bu_tableau_calendrier = New Composants.Calendar()
        Me.PanelBasDeBoutons_bu = New System.Windows.Forms.Panel()
        Me.LayoutPrincipal_bu = New System.Windows.Forms.TableLayoutPanel()
        Me.CalendarMoisAnnee_bu = New System.Windows.Forms.DateTimePicker()
        Me.ImprimerBoutton_bu = New System.Windows.Forms.PictureBox()
        Me.ImpressionDocument_bu = New System.Drawing.Printing.PrintDocument()
        Me.ImpressionDialogue_bu = New System.Windows.Forms.PrintDialog()
        Me.infobulle_bu = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.bu_tableau_calendrier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBasDeBoutons_bu.SuspendLayout()
        Me.LayoutPrincipal_bu.SuspendLayout()
        CType(Me.ImprimerBoutton_bu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bu_tableau_calendrier
        '
        Me.bu_tableau_calendrier.AllowUserToAddRows = False
        Me.bu_tableau_calendrier.AllowUserToResizeColumns = False
        Me.bu_tableau_calendrier.AllowUserToResizeRows = False
        Me.bu_tableau_calendrier.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.bu_tableau_calendrier.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.bu_tableau_calendrier.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.bu_tableau_calendrier.CurrentDate = New Date(2014, 3, 19, 0, 0, 0, 0)
        Me.bu_tableau_calendrier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bu_tableau_calendrier.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.bu_tableau_calendrier.Location = New System.Drawing.Point(0, 36)
        Me.bu_tableau_calendrier.MultiSelect = False
        Me.bu_tableau_calendrier.Name = "bu_tableau_calendrier"
        Me.bu_tableau_calendrier.ReadOnly = True
        datagridviewcellstyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        datagridviewcellstyle1.BackColor = System.Drawing.SystemColors.Control
        datagridviewcellstyle1.Font = New System.Drawing.Font("Lucida Sans Typewriter", 14.0!)
        datagridviewcellstyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(111, Byte), Integer))
        datagridviewcellstyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        datagridviewcellstyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        datagridviewcellstyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.bu_tableau_calendrier.RowHeadersDefaultCellStyle = datagridviewcellstyle1
        Me.bu_tableau_calendrier.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.bu_tableau_calendrier.SelectedAppointment = Nothing
        Me.bu_tableau_calendrier.Size = New System.Drawing.Size(781, 509)
        Me.bu_tableau_calendrier.TabIndex = 0
        Me.bu_tableau_calendrier.WeekNumberRule = System.Globalization.CalendarWeekRule.FirstFullWeek
        '
        'PanelBasDeBoutons_bu
        '
        Me.PanelBasDeBoutons_bu.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.PanelBasDeBoutons_bu.Controls.Add(Me.LayoutPrincipal_bu)
        Me.PanelBasDeBoutons_bu.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBasDeBoutons_bu.Location = New System.Drawing.Point(0, 0)
        Me.PanelBasDeBoutons_bu.Name = "PanelBasDeBoutons_bu"
        Me.PanelBasDeBoutons_bu.Size = New System.Drawing.Size(781, 36)
        Me.PanelBasDeBoutons_bu.TabIndex = 1
        '
        'LayoutPrincipal_bu
        '
        Me.LayoutPrincipal_bu.ColumnCount = 4
        Me.LayoutPrincipal_bu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LayoutPrincipal_bu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.LayoutPrincipal_bu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.LayoutPrincipal_bu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LayoutPrincipal_bu.Controls.Add(Me.CalendarMoisAnnee_bu, 1, 0)
        Me.LayoutPrincipal_bu.Controls.Add(Me.ImprimerBoutton_bu, 2, 0)
        Me.LayoutPrincipal_bu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPrincipal_bu.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPrincipal_bu.Name = "LayoutPrincipal_bu"
        Me.LayoutPrincipal_bu.RowCount = 1
        Me.LayoutPrincipal_bu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutPrincipal_bu.Size = New System.Drawing.Size(781, 36)
        Me.LayoutPrincipal_bu.TabIndex = 2
        '
        'CalendarMoisAnnee_bu
        '
        Me.CalendarMoisAnnee_bu.CalendarForeColor = System.Drawing.Color.Black
        Me.CalendarMoisAnnee_bu.CustomFormat = "dd/MM/yyyy"
        Me.CalendarMoisAnnee_bu.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CalendarMoisAnnee_bu.Location = New System.Drawing.Point(311, 8)
        Me.CalendarMoisAnnee_bu.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.CalendarMoisAnnee_bu.Name = "CalendarMoisAnnee_bu"
        Me.CalendarMoisAnnee_bu.Size = New System.Drawing.Size(123, 20)
        Me.CalendarMoisAnnee_bu.TabIndex = 0
        AddHandler Me.CalendarMoisAnnee_bu.ValueChanged, AddressOf Me.OnDateChanged
        '
        'ImprimerBoutton_bu
        '
        Me.ImprimerBoutton_bu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ImprimerBoutton_bu.Image = CType(resources.GetObject("ImprimerBoutton_bu.Image"), System.Drawing.Image)
        Me.ImprimerBoutton_bu.Location = New System.Drawing.Point(440, 3)
        Me.ImprimerBoutton_bu.Name = "ImprimerBoutton_bu"
        Me.ImprimerBoutton_bu.Size = New System.Drawing.Size(29, 30)
        Me.ImprimerBoutton_bu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImprimerBoutton_bu.TabIndex = 1
        Me.ImprimerBoutton_bu.TabStop = False
        Me.infobulle_bu.SetToolTip(Me.ImprimerBoutton_bu, "Imprimer")
        AddHandler Me.ImprimerBoutton_bu.Click, AddressOf Me.PrintCalendar
        '
        'ImpressionDocument_bu
        '
        AddHandler Me.ImpressionDocument_bu.PrintPage, AddressOf Me.DrawPrintPage
        '
        'ImpressionDialogue_bu
        '
        Me.ImpressionDialogue_bu.UseEXDialog = True
        '
        'CalendarForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(781, 545)
        Me.Controls.Add(Me.bu_tableau_calendrier)
        Me.Controls.Add(Me.PanelBasDeBoutons_bu)
        Me.ForeColor = System.Drawing.Color.Black
        Me.MinimumSize = New System.Drawing.Size(320, 240)
        Me.Name = "bu"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Vue mensuelle"
        AddHandler Me.FormClosing, AddressOf Me.SaveWindowState
        AddHandler Me.Load, AddressOf Me.LoadWindowState
        CType(Me.bu_tableau_calendrier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBasDeBoutons_bu.ResumeLayout(False)
        Me.LayoutPrincipal_bu.ResumeLayout(False)
        CType(Me.ImprimerBoutton_bu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
