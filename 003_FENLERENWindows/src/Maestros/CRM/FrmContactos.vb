' Pairs error-provider messages with the name text box: a failed validation shows an icon and
' message beside it, and a later Validated event on the box removes them.
Namespace Maestros.CRM

<FENLEREN.Windows.Components.BlockableForm("CRM", "Tipos de contacto comercial")>
Public Class FrmContactos
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub ClearErrorText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.Validated
        Me.ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles txtNombre.ValidationFails
        ' Negative padding moves the icon back inside the box's right edge; with a 16-pixel icon
        ' the padding is -18.
        Me.ErrorProvider.SetIconPadding(Me.txtNombre, -Me.ErrorProvider.Icon.Width - 2)
        Me.ErrorProvider.SetError(Me.txtNombre, "Debe indicar una descripción del contacto.")
    End Sub

End Class
End Namespace
