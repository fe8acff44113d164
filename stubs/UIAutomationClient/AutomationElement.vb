' Stand-in for Microsoft's UIAutomationClient assembly (UI Automation of Windows), which Mono does
' not ship. It holds the one member the program calls: AutomationElement.FromHandle
' (QuarolioetTics/src/AppPaths.vb, AppPaths_Load).
Namespace System.Windows.Automation

    ''' <summary>
    ''' A window seen through UI Automation, known by its native handle.
    ''' </summary>
    Public NotInheritable Class AutomationElement

        Private ReadOnly _handle As IntPtr

        Private Sub New(ByVal hwnd As IntPtr)
            _handle = hwnd
        End Sub

        ''' <summary>
        ''' The element of the window whose handle is given. A zero handle names no window and is
        ''' refused, as UI Automation refuses it.
        ''' </summary>
        Public Shared Function FromHandle(ByVal hwnd As IntPtr) As AutomationElement
            If hwnd = IntPtr.Zero Then Throw New ArgumentException("hwnd")
            Return New AutomationElement(hwnd)
        End Function
    End Class
End Namespace
