' Shows and clears the error message for the group name box: a failed required check sets a
' message, and passing validation removes it.
Namespace Maestros.Contabilidad.Inmovilizado
Public Class FrmGruposInmovilizado

#Region "Eventos"

#Region "Validacion"

  Private Sub ClearErrorText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated
    ErrorProvider.SetError(sender, vbNullString)
  End Sub

  Private Sub TxtNombre_ValidationFails(ByVal sender As System.Object, ByVal e As Global.Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails

    Select Case e.FailReason

      Case Global.Pribeza.WinForms.ValidationFailsReason.RequiredControl
        ' Negative padding draws the icon over the box's right edge; a 16-pixel icon gives -18.
        ErrorProvider.SetIconPadding(TxtNombre, (ErrorProvider.Icon.Width * (-1)) - 2)
        ErrorProvider.SetError(TxtNombre, "Debe indicar un Nombre de Grupo de inmovilizado")

    End Select

  End Sub

#End Region

#End Region

End Class
End Namespace
