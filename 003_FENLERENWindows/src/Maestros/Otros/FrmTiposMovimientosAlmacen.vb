' Shows a name-required error beside TxtNombre when its validation fails with a data error, and
' clears it once validation passes.
Imports Pribeza.WinForms

Namespace Maestros.Otros
<Components.BlockableForm("Otros Maestros", "Tipos de movimientos de almacén")>
Public Class FrmTiposMovimientosAlmacen

#Region "Validar/Limpiar Error de Texto"

    Private Sub ClearErrorText(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles TxtNombre.Validated
        ' Setting Nothing removes any message shown for the validated control.
        ErrorProvider.SetError(CType(sender, System.Windows.Forms.Control), Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) _
            Handles TxtNombre.ValidationFails
        ' Other fail reasons leave the error icon unchanged.
        If e.FailReason = ValidationFailsReason.DataError Then
            ' A negative padding draws the icon 20 pixels inside the box's right edge.
            ErrorProvider.SetIconPadding(Me.TxtNombre, -20)
            ErrorProvider.SetError(Me.TxtNombre, "Debe indicar un nombre para el tipo de movimiento.")
        End If
    End Sub

#End Region

End Class
End Namespace
