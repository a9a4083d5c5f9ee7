' Modal dialog that gathers report properties and hands back OK or Cancel through DialogResult. On
' accept it runs child validation first, then needs a non-blank title or the user's explicit
' confirmation before it closes with OK.
Option Strict On

Imports FENLEREN.Windows.BaseControls
Imports Pribeza.WinForms

Namespace CommonDialogs
Friend Class DlgReportProperties

    Private Sub CmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CmdAccept_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdAccept.Click

        ' If any child control fails validation, the dialog stays open and no result is set.
        If Not Me.ValidateChildren() Then Exit Sub
        If Me.TxtTitulo.Text.Trim <> String.Empty Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            ' No is the default button, so pressing Enter keeps the dialog open; only Yes closes
            ' it with OK.
            If MessageBox.Show("No ha indicado un título para el informe. ¿Desea continuar de todos modos?", _
                                "Informe sin Título", _
                                MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Question, _
                                MessageBoxDefaultButton.Button2) <> DialogResult.No Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If

    End Sub

    Private Sub TxtFecha_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
        ' Only an empty date shows a message; other failure reasons show nothing here.
        If e.FailReason = ValidationFailsReason.NullValueNotAllowed Then
            MessageBox.Show("Debe indicar una fecha válida para el informe!", "Falta fecha", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
End Namespace
