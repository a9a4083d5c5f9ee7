' Shows a required-name error beside the sub-family name box when its validation fails, and clears
' it once validation passes.
Imports Pribeza.WinForms
Namespace Maestros.Articulos
<FENLEREN.Windows.Components.BlockableForm("Articulos", "Gestión de Sub-Familias")>
Public Class FrmSubFamilias

    ''' <summary>
    ''' Passing Nothing removes the icon set in the failure handler once the name validates.
    ''' </summary>
    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated
        Me.ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ' Only missing-value failures set a message; other reasons leave the error unchanged.
        If (e.FailReason = ValidationFailsReason.RequiredField) Then
            ' Negative padding moves the icon inside the box's right edge; a 16-pixel icon gives
            ' -18.
            Me.ErrorProvider.SetIconPadding(Me.TxtNombre, (Me.ErrorProvider.Icon.Width * -1) - 2)
            Me.ErrorProvider.SetError(Me.TxtNombre, "Debe indicar un Nombre de Sub Familia.")
        End If
    End Sub

End Class
End Namespace
