Option Strict On
Option Explicit On

Namespace Movimientos.TPV
Public Class DlgBloqueoArticulo

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        ' Hacemos que suene un tono de advertencia
        System.Media.SystemSounds.Hand.Play()
        ' Continuamos procesando el evento por si la clase base tiene algo que hacer
        MyBase.OnShown(e)
    End Sub

    ''' <summary>
    ''' With ControlBox off, Escape is the only shown way to close; KeyPreview lets the form see it
    ''' first.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            ' Keeps Escape from reaching KeyPress handlers.
            e.SuppressKeyPress = True
            Me.Close()
        End If
        MyBase.OnKeyDown(e)
    End Sub
End Class
End Namespace
