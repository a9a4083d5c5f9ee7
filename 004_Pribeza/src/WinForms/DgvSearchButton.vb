' A picture box that stretches its image and draws a 3D border while the pointer is over it:
' raised normally, sunken while any mouse button is held. Mouse enter, leave, down and up each
' repaint it, so the border follows the pointer.
Imports System.Windows.Forms.PictureBoxSizeMode

Namespace WinForms

Class DgvSearchButton
    Inherits PictureBox

    Public Sub New()
        SizeMode = StretchImage
    End Sub

    Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
        MyBase.OnPaint(pevent)
        ' Reads the global pointer position and button state at paint time rather than the event
        ' arguments.
        Dim point = PointToClient(MousePosition)
        Dim btnDown As Boolean = (MouseButtons <> MouseButtons.None)
        If (ClientRectangle.Contains(point)) Then
            If (btnDown) Then
                ControlPaint.DrawBorder3D(pevent.Graphics, ClientRectangle, Border3DStyle.SunkenOuter)
            Else
                ControlPaint.DrawBorder3D(pevent.Graphics, ClientRectangle, Border3DStyle.RaisedOuter)
            End If
        End If
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        MyBase.Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.Invalidate()
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.Invalidate()
        MyBase.OnMouseUp(e)
    End Sub

End Class

End Namespace
