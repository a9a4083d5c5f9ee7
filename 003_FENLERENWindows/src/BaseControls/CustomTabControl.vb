' Draws each tab header itself: the selected tab gets the caption colour, an unselected tab whose
' page Tag holds a Color gets that colour, and any other tab gets the control colour, with the
' page text centred on top in black. The constructor switches the base control to fixed owner
' drawing, and the shadowed DrawMode keeps it there.
Imports System.Windows.Forms
Imports System.Drawing

Namespace BaseControls
Public Class CustomTabControl
    Inherits TabControl

    Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)
        Dim R As Rectangle = Me.GetTabRect(e.Index)
        Dim SF As StringFormat

        If Me.SelectedIndex = e.Index Then
            ' The selected fill starts 2 pixels further left and is 2 pixels wider, so a tab at X
            ' 10 with width 80 is filled from 8 while its right edge stays at 90.
            Dim RSel As New Rectangle(R.X - 2, R.Y, R.Width + 2, R.Height)
            e.Graphics.FillRectangle(SystemBrushes.ActiveCaption, RSel)
        ElseIf Me.TabPages(e.Index).Tag IsNot Nothing AndAlso TypeOf Me.TabPages(e.Index).Tag Is Color Then
            Using LS As New SolidBrush(CType(Me.TabPages(e.Index).Tag, Color))
                e.Graphics.FillRectangle(LS, Me.GetTabRect(e.Index))
            End Using
        Else
            e.Graphics.FillRectangle(SystemBrushes.Control, Me.GetTabRect(e.Index))
        End If


        SF = New StringFormat
        SF.Alignment = StringAlignment.Center
        SF.LineAlignment = StringAlignment.Center
        SF.Trimming = StringTrimming.EllipsisWord
        e.Graphics.DrawString(Me.TabPages(e.Index).Text, Me.Font, Brushes.Black, R, SF)
        SF.Dispose()
        MyBase.OnDrawItem(e)
    End Sub

    Public Sub New()
        MyBase.DrawMode = TabDrawMode.OwnerDrawFixed
    End Sub

    ''' <summary>
    ''' Reads always report OwnerDrawFixed and assignments are ignored, so the custom drawing cannot
    ''' be switched off through this property.
    ''' </summary>
    Public Shadows Property DrawMode() As TabDrawMode
        Get
            Return TabDrawMode.OwnerDrawFixed
        End Get
        Set(ByVal Value As TabDrawMode)

        End Set
    End Property

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        MyBase.WndProc(m)
    End Sub
End Class
End Namespace
