Imports System.Windows.Forms

Friend NotInheritable Class MouseMessageFilter
    Implements IMessageFilter

    Event MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)

    Const WM_MOUSEMOVE = 512
    ''' <summary>
    ''' LastPoint starts at (-1,-1), so the first WM_MOUSEMOVE raises the event unless the
    ''' cursor is already at that point.
    ''' </summary>
    Dim LastPoint As New Point(-1, -1)

    Public Function PreFilterMessage(ByRef m As System.Windows.Forms.Message) As Boolean Implements IMessageFilter.PreFilterMessage
        ' Es un mensaje de movimiento del mouse en el ultimo punto donde ocurrio ?. Si es asi, no lo dispare generando el evento
        If (m.Msg = WM_MOUSEMOVE) Then
            ' Obtiene la posicion del mouse
            Dim CurrentPoint As Point = Control.MousePosition
            ' Verifica si el Mouse ya estaba posicionado donde dice estar?
            If LastPoint = CurrentPoint Then
                ' A repeated WM_MOUSEMOVE at the same screen point raises nothing.
                Return False
            Else
                LastPoint = CurrentPoint

                ' The coordinates are screen positions from Control.MousePosition, not client
                ' coordinates of the target control. Buttons are always None.
                RaiseEvent MouseMove(Me, New MouseEventArgs(MouseButtons.None, 0, CurrentPoint.X, CurrentPoint.Y, 0))
            End If
        End If
        ' Always returning False lets every message reach its control; the filter only
        ' observes.
        Return False
    End Function
End Class
