' Shows an error beside the name box when it is required but left blank, and clears it once the
' box validates.
Imports FENLEREN.Windows.Components, Pribeza.WinForms

Namespace Maestros.Articulos
<Components.BlockableForm("Articulos", "Gestión de Marcas Comerciales")> Public Class FrmMarcas

#Region " Validación de Datos "

    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As EventArgs) Handles TxtNombre.Validated
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ' Only a blank required name sets a message; other failure reasons leave no error shown.
        If e.FailReason = ValidationFailsReason.RequiredButBlank Then
            ' Negative padding draws the icon inside the box, e.g. a 16-pixel icon gives -18.
            ErrorProvider.SetIconPadding(TxtNombre, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(TxtNombre, "Debe indicar un Nombre para la Marca Comercial.")
        End If
    End Sub

#End Region

End Class
End Namespace
