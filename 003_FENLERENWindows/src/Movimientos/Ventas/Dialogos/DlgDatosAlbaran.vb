' Modal dialog for entering a document number and date: OK closes with DialogResult.OK only once
' every child control passes validation, while Cancel closes with Cancel.
Imports Pribeza
Imports Pribeza.Data

Namespace Movimientos.Ventas.Dialogos
Public Class DlgDatosAlbaran
    Inherits Form

#Region "Event Handlers"

    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
        If Me.ValidateChildren() Then
            ' This runs after validation, so an empty number becomes "." and is not padded.
            If TxtNumero.Text.Trim = String.Empty Then TxtNumero.Text = "."
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub TxtNumero_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtNumero.Validating
        Dim Texto As String = TxtNumero.Text.Trim.Replace(" ", "")
        ' Spaces are stripped, and text not ending in "." is left-padded with zeros to ten
        ' characters, e.g. "12 34" becomes "0000001234"; longer text is left as is.
        If Texto <> String.Empty AndAlso Not (Texto.EndsWith(".")) Then Texto = Texto.PadLeft(10, "0"c)
        TxtNumero.Text = Texto
    End Sub

    Private Sub TxtFecha_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFecha.Validated
        ' Clears the message set when validation failed.
        ErrorProvider.SetError(TxtFecha, String.Empty)
    End Sub

    Private Sub TxtFecha_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
        ' The negative padding moves the error icon 40 pixels back toward the date box.
        ErrorProvider.SetIconPadding(TxtFecha, -40)
        ErrorProvider.SetError(TxtFecha, "Debe indicar la fecha del documento")
    End Sub

#End Region

End Class
End Namespace
