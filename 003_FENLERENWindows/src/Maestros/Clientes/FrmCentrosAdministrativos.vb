' Runs the administrative-centres form: when validation of the name or postal code box fails for
' invalid content, ErrorProvider shows a required-field error, and passing validation clears it.
' The postal code search fills the postal code, población and provincia from the chosen result,
' and entering either location combo reloads cboPoblacion for the current postal code.
Imports FENLEREN.Windows.Components
Imports Pribeza.WinForms

Namespace Maestros.Clientes
<BlockableForm("Otros Maestros", "Centros administrativos")> _
Public Class FrmCentrosAdministrativos

   ''' <summary>
   ''' Shared by both boxes, so passing validation on either removes the error its fail handler set.
   ''' </summary>
   Private Sub TxtNombre_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCP.Validated, txtNombre.Validated
      ErrorProvider.SetError(sender, Nothing)
   End Sub

   Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles txtNombre.ValidationFails
      If e.FailReason = ValidationFailsReason.InvalidContent Then
         ErrorProvider.SetIconPadding(sender, -20)
         ErrorProvider.SetError(sender, "Este campo es obligatorio")
      End If
   End Sub

   Private Sub txtCP_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles txtCP.ValidationFails
      If e.FailReason = Pribeza.WinForms.ValidationFailsReason.InvalidContent Then
         ErrorProvider.SetIconPadding(sender, -20)
         ErrorProvider.SetError(sender, "Este campo es obligatorio")
      End If
   End Sub

   Private Sub CmdSearchPobla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBuscaCP.Click
      ' Validate first runs pending validation on the focused control, and no search starts if
      ' that fails.
      If Validate() Then
         txtCP.Select()
         TPoblaciones.Search()
      End If
   End Sub

   Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
      ' A null Item leaves all three fields untouched; SubItems 1, 2 and 3 are read by position as
      ' postal code, población and provincia.
      e.Handled = True
      If e.Item IsNot Nothing Then
         txtCP.Text = e.Item.SubItems(1).Text
         cboPoblacion.Text = e.Item.SubItems(2).Text
         cboProvincia.Text = e.Item.SubItems(3).Text
      End If
   End Sub

   Private Sub cboPoblacion_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPoblacion.Enter
      TPoblaciones.LoadPoblaciones(txtCP.Text, cboPoblacion)
   End Sub
   Private Sub cboProvincia_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProvincia.Enter
      TPoblaciones.LoadPoblaciones(txtCP.Text, cboPoblacion)
   End Sub
End Class
End Namespace
