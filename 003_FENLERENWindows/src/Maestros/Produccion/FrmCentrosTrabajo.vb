' Shows and clears ErrorProvider messages for the work-center form's description and five
' warehouse text boxes: a ValidationFails event puts a Spanish error message beside the failing
' control, and that control's next Validated event removes it.
Namespace Maestros.Produccion
<FENLEREN.Windows.Components.BlockableForm("Producción", "Centros de Trabajo")>
Public Class FrmCentrosTrabajo

    ''' <summary>
    ''' One handler serves all six boxes, and it acts only on the sender, so clearing one box never
    ''' hides another box's message; passing Nothing removes the error icon.
    ''' </summary>
    Private Sub Field_Validated(sender As Object, e As EventArgs) Handles TxtAlmResultado.Validated,
                                                                    TxtAlmMatPrinma.Validated,
                                                                    TxtAlmReciclaje.Validated,
                                                                    TxtAlmSubProducto.Validated,
                                                                    TxtAlmConsumibles.Validated,
                                                                    TxtDescripcion.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtDescripcion_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtDescripcion.ValidationFails
        ' A negative padding of -20 moves the icon 20 pixels toward the control, so it overlaps
        ' the control's edge instead of sitting beside it.
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "Debe indicar una descripción para el centro de trabajo")
    End Sub

    ''' <summary>
    ''' Only the Mandatory and RelationFailed reasons set a message; any other FailReason leaves the
    ''' control's current error as it was.
    ''' </summary>
    Private Sub Almacen_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtAlmResultado.ValidationFails,
                                                                                                            TxtAlmMatPrinma.ValidationFails,
                                                                                                            TxtAlmReciclaje.ValidationFails,
                                                                                                            TxtAlmSubProducto.ValidationFails,
                                                                                                            TxtAlmConsumibles.ValidationFails
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Mandatory Then
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(sender, "El código de almacén es Obligatorio.")
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.RelationFailed Then
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(sender, "El código de almacén indicado no existe.")
        End If
    End Sub
End Class
End Namespace
