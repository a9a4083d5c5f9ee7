' Shows and clears an error marker on the discount-card name box: a required-field failure puts a
' message beside it, and a later successful validation removes it.
Imports Pribeza.Data
Imports Pribeza.Language
Imports Pribeza.WinForms
Imports FENLEREN.Data.Maestros

Namespace Maestros.Clientes
''' <summary>
''' Formulario de mantenimiento de tarjetas de descuento clientes TPV.
''' </summary>
<FENLEREN.Windows.Components.BlockableForm("Otros Maestros", "Tarjetas de descuento")> _
Public Class FrmTarjetasDto

    Private Sub TxtNombre_Validated(sender As Object, e As System.EventArgs) Handles TxtNombre.Validated

        ' Passing Nothing clears any message left by an earlier failure.
        ErrorProvider.SetError(TxtNombre, Nothing)

    End Sub

    ''' <summary>
    ''' Only the RequiredField reason is handled, so other failure reasons set no error.
    ''' </summary>
    Private Sub TxtNombre_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
        Handles TxtNombre.ValidationFails
        'Nombre obligatorio.
        If e.FailReason = ValidationFailsReason.RequiredField Then

            ' A negative padding of icon width plus 2 pulls the icon inside the box's right edge;
            ' for example, a 16-pixel icon gives a padding of -18.
            ErrorProvider.SetIconPadding _
                (TxtNombre, (ErrorProvider.Icon.Width * -1) - 2)
            ErrorProvider.SetError _
                (TxtNombre, "El Nombre de la tarjeta descuento es obligatorio.")
        End If
    End Sub

End Class
End Namespace
