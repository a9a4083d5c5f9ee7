' Checks the concept description box: when the box reports itself empty, an error icon is shown,
' and on Validating the text is tried as a composite format string so that placeholders with no
' supplied argument block leaving the field.
Namespace Maestros.Contabilidad
Public Class FrmConceptos
    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As EventArgs) Handles TxtDescripcion.Validated
    End Sub

    Private Sub TxtDescripcion_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtDescripcion.ValidationFails
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Empty Then
            ' Negative padding pulls the icon back over the box's right edge; with a 16-pixel icon
            ' the padding is -18.
            ErrorProvider.SetIconPadding(TxtDescripcion, (ErrorProvider.Icon.Width * -1) - 2)
            ErrorProvider.SetError(TxtDescripcion, "Debe indicar una Descripción del Concepto.")
        End If
    End Sub

    Private Sub TxtDescripcion_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtDescripcion.Validating
        ' One hundred empty arguments cover placeholders {0} through {99}, so text like "{100}" or
        ' an unclosed "{" makes String.Format throw.
        Dim l As New List(Of String)(100)
        While l.Count < 100
            l.Add(String.Empty)
        End While
        Try
            String.Format(TxtDescripcion.Text, l.ToArray)
        Catch ex As Exception
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(sender, "El comentario contiene variables que no han sido proporcionadas. Por favor, revise el comentario e introduzca todos los parámetros.")
            ' Cancelling keeps focus in the box until its text formats without error.
            e.Cancel() = True
        End Try
    End Sub

End Class
End Namespace
