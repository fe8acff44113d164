' A PictureBox that paints an animated image itself, frame by frame. setImage must come before
' AnimateImage, which registers OnFrameChanged with ImageAnimator. Each frame change then
' invalidates the control, and OnPaint advances and draws the current frame at the top-left while
' animation is on. StopImage unregisters the handler and turns that drawing off.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms

Public Class ImageAnimated
    Inherits PictureBox

    Private animatedImage As Image
    Private IsAnimated As Boolean = False

    Public Sub setImage(image As Image)
        Me.animatedImage = image
    End Sub

    Public Sub AnimateImage()
        If Not animatedImage Is Nothing Then
            ImageAnimator.Animate(animatedImage, AddressOf Me.OnFrameChanged)
            IsAnimated = True
        End If

    End Sub

    Private Sub OnFrameChanged(o As Object, e As EventArgs)
        ' Force a call to the Paint event handler.
        Me.Invalidate()

    End Sub


    Public Sub StopImage()
        IsAnimated = False
        ' Stop the animation.
        ImageAnimator.StopAnimate(animatedImage, AddressOf Me.OnFrameChanged)
    End Sub


    ''' <summary>
    ''' MyBase.OnPaint is not called, so Paint event handlers do not run, and no image is drawn
    ''' while IsAnimated is False.
    ''' </summary>
    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
        If IsAnimated Then
            ' Advance the frame in the animation if necessary.
            ImageAnimator.UpdateFrames()
            e.Graphics.DrawImage(animatedImage, New Point(0, 0))
        End If
    End Sub
End Class
