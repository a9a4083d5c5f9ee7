Imports Pribeza.WinForms
Imports Pribeza.Language
Imports FENLEREN.Data.Maestros.Articulos

Namespace Maestros.Articulos
''' <summary>Form de introducción de Mantenimientos</summary>
<Components.BlockableForm("Articulos", "Gestión de Atributos")>
Public Class FrmAtributos : Inherits Components.BaseWindow

    ''' <summary>
    ''' Removes the error icon once TxtNombre passes validation, so a message left by the failure
    ''' handler below does not stay after the user corrects the name.
    ''' </summary>
    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated
        ErrorProvider.SetError(DirectCast(sender, Control), Nothing)
    End Sub


    Private Sub TxtNombre_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ' Only a missing value gets a message; any other failure reason leaves the error unset.
        If e.FailReason = ValidationFailsReason.ValueRequired Then
            ' A padding of minus the icon width minus 2 moves the icon back over the textbox's
            ' right edge, so a 16-pixel icon gets -18.
            ErrorProvider.SetIconPadding(TxtNombre, (ErrorProvider.Icon.Width * -1) - 2)
            ErrorProvider.SetError(TxtNombre, "Debe indicar un Nombre de Atributo.")
        End If
    End Sub
End Class
End Namespace
