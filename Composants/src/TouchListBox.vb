Imports System.Drawing
Imports System.Windows.Forms
Imports System

''' <summary>
''' Turns a touch press held at least 1100 ms into a right-button down and up pair, so context
''' menus open on touch.
''' </summary>
Public Class TouchListBox
    Inherits ListBox

    '   Activation du mode tactile
    Private m_touchmode As Boolean = True

#Region "Propriétés"

    Public Property TouchMode() As Boolean
        Get
            Return m_touchmode
        End Get
        Set(ByVal value As Boolean)
            m_touchmode = value
        End Set
    End Property

#End Region

    '   Appui maintenu en cours
    Private maintient As Boolean = False
    Private LastMouseDown As DateTime
    ''' <summary>
    ''' Last left-button-down message; its window handle and parameters, including the press
    ''' position, are copied into the simulated right click.
    ''' </summary>
    Dim m As Message

    'Simulation d'un clic droit
    Private Sub DoDoubleCliqLeft()
        Dim msgl As New Message()
        msgl.Msg = &H204 ' WM_RBUTTONDOWN
        msgl.HWnd = m.HWnd
        msgl.LParam = m.LParam
        msgl.WParam = m.WParam

        ' Goes through this override, so the synthetic messages reach the base handler too.
        WndProc(msgl)

        Dim msgl2 As New Message()
        msgl2.Msg = &H205 ' WM_RBUTTONUP
        msgl2.HWnd = m.HWnd
        msgl2.LParam = m.LParam
        msgl2.WParam = m.WParam
        WndProc(msgl2)

    End Sub

    Private Function GetMillisecondsDiff(ByVal one As DateTime, ByVal two As DateTime) As Long
        ' Function to get the difference between 2 dates in milliseconds

        Dim ts As TimeSpan = one - two
        ' Get the difference between the two dates (as a TimeSpan)

        Return CLng(ts.TotalMilliseconds)
        ' Convert to milliseconds, and return

    End Function

    '   WndProc de la Liste
    Protected Overrides Sub WndProc(ByRef m As Message)

        If Me.TouchMode = True Then

            Select Case m.Msg

                ' The press time is recorded only here, so a mouse press alone never starts
                ' the hold.
                Case &H246 ' WM_POINTERDOWN

                    LastMouseDown = DateTime.Now
                    maintient = True

                Case &H201 ' WM_LBUTTONDOWN
                    ' Me is needed because the parameter hides the field of the same name.
                    Me.m = m

                Case &H202 ' WM_LBUTTONUP

                    If maintient = True Then
                        ' Cleared first, so one held press gives a single right click.
                        maintient = False
                        Dim diff As Long = GetMillisecondsDiff(DateTime.Now, LastMouseDown)
                        ' Example: a release 1500 ms after the press gives diff 1500 and opens
                        ' the menu.
                        If diff >= 1100 Then
                            Me.DoDoubleCliqLeft()
                        End If
                    End If

            End Select

        End If

        ' Always reached, so normal left-click handling still runs after a simulated right
        ' click.
        MyBase.WndProc(m)

    End Sub

End Class
