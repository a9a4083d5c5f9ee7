' Shows an error icon with a message when the name box fails validation, and clears the icon once
' validation passes.
#Region " Imports "

Option Explicit On
Option Strict On

#End Region

Namespace Maestros.Clientes
Public Class FrmSectores

#Region " Control de cabecera "

    Private Sub TxtNombre_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated
        Me.ErrorProvider.SetError(Me.TxtNombre, Nothing)
    End Sub


    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ' Negative padding of the icon width plus 2 pulls the icon inside the box's right edge;
        ' for example, a 16-pixel icon gives -18.
        Me.ErrorProvider.SetIconPadding(Me.TxtNombre, (Me.ErrorProvider.Icon.Width * -1 - 2))
        Me.ErrorProvider.SetError(Me.TxtNombre, "Debe indicar un Nombre.")
    End Sub

#End Region

End Class
End Namespace
