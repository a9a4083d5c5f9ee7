' Gives validation feedback on a form for client routes and their sub-route grid. An empty name
' shows an ErrorProvider message, and grid failures write text onto the failing row's first cell;
' both are cleared once validation passes.
Imports Pribeza.WinForms

Namespace Maestros.Clientes
<Components.BlockableForm("Otros Maestros", "Gestión de Rutas de Clientes")> _
Public Class FrmRutas

  Public Sub New()

    ' Llamada necesaria para el diseñador.
    InitializeComponent()

    ' This must run after InitializeComponent, which creates the grid.
    DgvSubRutas.RowsEditingCellStyle.BorderStyle = FENLEREN.Data.GlobalCompoments.Preferences.CurrentUser.EditRowBorderStyle

  End Sub

  Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated
    Me.ErrorProvider.SetError(CType(sender, System.Windows.Forms.Control), Nothing)
  End Sub

  Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
    If e.FailReason = ValidationFailsReason.EmptyValue Then
      ' A negative padding of the icon width minus 2 (a 16-pixel icon gives -18) draws the icon
      ' inside the box's right edge.
      ErrorProvider.SetIconPadding(TxtNombre, ErrorProvider.Icon.Width * -1 - 2)
      ErrorProvider.SetError(TxtNombre, "Debe indicar un Nombre de Ruta.")
    End If
  End Sub

  Private Sub DGSubRutas_CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvSubRutas.CellValidated
    ' Column 0 is cleared whichever cell validated, because failures always write there.
    DgvSubRutas.Rows(e.RowIndex).Cells(0).ErrorText = String.Empty
  End Sub

  Private Sub DGSubRutas_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DgvSubRutas.CellValidationFails
    ' Fail reasons other than these two leave any earlier message in place.
    If e.FailReason = ValidationFailsReason.EmptyValue Then
      DgvSubRutas.Rows(e.RowIndex).Cells(0).ErrorText = "Debe indicar un Cliente."
    ElseIf e.FailReason = ValidationFailsReason.NonExistentValue Then
      DgvSubRutas.Rows(e.RowIndex).Cells(0).ErrorText = "El Código de Cliente que ha indicado no existe en la base de datos."
    End If
  End Sub

End Class
End Namespace
