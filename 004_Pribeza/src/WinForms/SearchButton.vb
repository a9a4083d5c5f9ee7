' A fixed-size image label that acts as a button for an associated IDbSearch control. On click it
' validates the form, moves focus to the target, and then asks the target to search on a left
' click or to edit on any other button. Painting reads the live mouse position and button state to
' draw a raised or sunken border, and the mouse and enabled-state overrides invalidate the control
' so that border is redrawn.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace WinForms
Public Class SearchButton
Inherits Label

Public Sub New()
    AutoSize = False
    Image = My.Resources.search
    Size = New Size(24, 24)
    ' Not selectable, so clicking it does not pull focus away from the field it serves.
    SetStyle(ControlStyles.ContainerControl, False)
    SetStyle(ControlStyles.Selectable, False)
End Sub

''' <summary>
''' Pinned to False and hidden from the designer; the empty setter ignores assignments so the 24x24
''' size set in the constructor is kept.
''' </summary>
<Browsable(False), EditorBrowsable(EditorBrowsableState.Never), [ReadOnly](True)>
Public Overrides Property AutoSize() As Boolean
    Get
        Return False
    End Get
    Set
    End Set
End Property

Dim _TextBox As IDbSearch
<Description("Indica el campo de texto que se activará cuando se haga click en el control"), Category("Comportamiento"), DefaultValue("Nothing")>
Public Property TextBox As IDbSearch
    Get
        Return _TextBox
    End Get
    Set(ByVal value As IDbSearch)
        _TextBox = value
    End Set
End Property

Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
    If TextBox IsNot Nothing Then
        ' When the target is an unfocused control, the current control is validated first; a
        ' failed validation ends the click without searching or editing.
        If FindType(TextBox, GetType(Control)) AndAlso Not DirectCast(TextBox, Control).Focused Then
            Dim F = FindForm()
            If F IsNot Nothing Then
                If Not F.Validate Then
                    Return
                End If
            End If
            DirectCast(TextBox, Control).Select()
        End If

        ' A True result from Search or EditValue consumes the click, so the base MouseClick event
        ' is not raised.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If TextBox.Search Then
                Return
            End If
        Else
            If TextBox.EditValue Then
                Return
            End If
        End If
    End If
    MyBase.OnMouseClick(e)
End Sub

<DebuggerStepThrough>
Protected Overrides Sub OnPaint(ByVal pevent As PaintEventArgs)
    ' Paint has no mouse arguments, so the global cursor position and buttons decide the border;
    ' any held button counts as pressed.
    Dim Punto As Point = PointToClient(Control.MousePosition)
    Dim PresionadoSinSoltar As Boolean = Control.MouseButtons <> Windows.Forms.MouseButtons.None
    If ClientRectangle.Contains(Punto) Then
        If PresionadoSinSoltar Then
            ControlPaint.DrawBorder3D(pevent.Graphics, ClientRectangle, Border3DStyle.SunkenOuter)
        Else
            ControlPaint.DrawBorder3D(pevent.Graphics, ClientRectangle, Border3DStyle.RaisedOuter)
        End If
    End If
    If Image IsNot Nothing Then
        If Enabled Then
            pevent.Graphics.CompositingQuality = CompositingQuality.HighQuality
            pevent.Graphics.InterpolationMode = InterpolationMode.HighQualityBicubic
            ' Inset leaves room for the border: a 24x24 control draws the image as 21x21 at (1,1).
            pevent.Graphics.DrawImage(Image, 1, 1, Width - 3, Height - 3)
        Else
            ' The image is first scaled into a control-sized bitmap so the greyed copy drawn at
            ' (0,0) lands in the same place as the enabled one.
            Using bmp = New Bitmap(Width, Height)
                Using g = Graphics.FromImage(bmp)
                    g.CompositingQuality = CompositingQuality.HighQuality
                    g.InterpolationMode = InterpolationMode.HighQualityBicubic
                    g.DrawImage(Image, 1, 1, Width - 3, Height - 3)
                End Using
                ControlPaint.DrawImageDisabled(pevent.Graphics, bmp, 0, 0, Color.Transparent)
            End Using
        End If
    End If
End Sub

Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
    ' Forces a repaint so the hover border appears or disappears.
    Invalidate()
    MyBase.OnMouseEnter(e)
End Sub

Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
    Invalidate()
    MyBase.OnMouseLeave(e)
End Sub

Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
    Invalidate()
    MyBase.OnMouseDown(e)
End Sub

Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
    Invalidate()
    MyBase.OnMouseUp(e)
End Sub

Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
    Invalidate()
    MyBase.OnEnabledChanged(e)
End Sub
End Class
End Namespace
