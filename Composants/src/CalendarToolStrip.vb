' Hosts a DateTimePicker in a ToolStrip so a date field can sit among toolbar items, showing
' day/month/year in a fixed 100×24 box. The picker's ValueChanged is attached and detached through
' the host's subscribe/unsubscribe overrides and forwarded as DateChanged.
Imports System.Windows.Forms.Design

<ToolStripItemDesignerAvailability(ToolStripItemDesignerAvailability.ToolStrip)> _
Public NotInheritable Class CalendarToolStrip
  Inherits ToolStripControlHost

  Public Delegate Sub ValueChangedEventHandler(sender As Object, e As EventArgs)

  Public Sub New()
    MyBase.New(New DateTimePicker())
    DirectCast(Control, DateTimePicker).Format = DateTimePickerFormat.Custom
    DirectCast(Control, DateTimePicker).CustomFormat = "dd/MM/yyyy"
    DirectCast(Control, DateTimePicker).Size = New Size(100, 24)
  End Sub

  Public Event ValueChanged As ValueChangedEventHandler

  Public ReadOnly Property DateTimePickerControl() As DateTimePicker
    Get
      Return DirectCast(Control, DateTimePicker)
    End Get
  End Property

  Protected Overrides Sub OnSubscribeControlEvents([control] As Control)
    MyBase.OnSubscribeControlEvents([control])
    AddHandler DirectCast([control], DateTimePicker).ValueChanged, AddressOf OnDateChanged
  End Sub

  Protected Overrides Sub OnUnsubscribeControlEvents([control] As Control)
    MyBase.OnUnsubscribeControlEvents([control])
    RemoveHandler DirectCast([control], DateTimePicker).ValueChanged, AddressOf OnDateChanged
  End Sub


  Public Event DateChanged As EventHandler

  Protected Sub OnDateChanged(sender As Object, e As EventArgs)
    ' Passes Me rather than the picker as sender, so subscribers get the tool strip item, not the
    ' inner control.
    RaiseEvent DateChanged(Me, e)
  End Sub

End Class
