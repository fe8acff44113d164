''' <summary>
''' Relays Enter presses from a form's controls to subscribers. HookKeyDown attaches OnKeyDown to
''' the controls, and OnKeyDown raises the private KeyPressed event only for Keys.Enter. Callers
''' subscribe through AddEnterHandler and RemoveEnterHandler rather than through the event itself.
''' </summary>
Friend NotInheritable Class EnterKeyListener

    Public Delegate Sub EnterKeyHandler(ByVal sender As Object, ByVal e As KeyEventArgs)

    Private _target As System.Windows.Forms.Control

    Private Event KeyPressed As EnterKeyHandler

    Public Sub AddEnterHandler(ByVal handler As EnterKeyHandler)
        AddHandler KeyPressed, handler
    End Sub

    Public Sub RemoveEnterHandler(ByVal handler As EnterKeyHandler)
        RemoveHandler KeyPressed, handler
    End Sub

    Public Sub HookKeyDown(ByVal targetForm As Form)
        Dim ctl As System.Windows.Forms.Control
        ' Only the form's direct children are walked, so controls inside containers are not
        ' hooked; calling this twice makes each Enter raise KeyPressed twice.
        For Each ctl In targetForm.Controls
            AddHandler ctl.KeyDown, AddressOf OnKeyDown
        Next
    End Sub
    Public Sub SetKeyTarget(ByVal target As System.Windows.Forms.Control)
        _target = target
    End Sub
    Public Sub OnKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            RaiseEvent KeyPressed(Me, e)
        End If
    End Sub

End Class
