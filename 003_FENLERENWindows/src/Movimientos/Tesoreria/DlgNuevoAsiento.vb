' Collects an entry number and a date. Accept closes the dialog with OK only once every child
' control validates, and Cancel closes it with Cancel. The number field is zero-padded on
' validation. The date field shows an error when it is required but empty, and clears it once
' valid.
Option Explicit On

Imports Pribeza.WinForms
Imports FENLEREN.Windows.Components


Namespace Movimientos.Tesoreria
Public Class DlgNuevoAsiento
    Inherits BaseDialog


    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        ' ValidateChildren runs each child's Validating handler, including the padding below, so a
        ' failing control keeps the dialog open.
        If Me.ValidateChildren Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub TxtAsiento_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtAsiento.Validating
        Dim Num As String = Me.TxtAsiento.Text.Trim
        ' For example, "42" becomes "000042". Empty text, text ending in a period, or six or more
        ' characters stay unchanged, and input is never rejected here.
        If Not String.IsNullOrEmpty(Num) AndAlso Not Num.EndsWith(".") AndAlso Num.Length < 6 Then
            Me.TxtAsiento.Text = Num.PadLeft(6, "0"c)
        End If
    End Sub


    Private Sub TxtFecha_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFecha.Validated
        ' This clears the message set below once the date passes validation.
        Me.ErrorProvider.SetError(CType(sender, System.Windows.Forms.Control), Nothing)
    End Sub

    Private Sub TxtFecha_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
        If e.FailReason = ValidationFailsReason.RequiredEmpty Then
            ' A negative padding moves the icon toward the control rather than outside it.
            Me.ErrorProvider.SetIconPadding(CType(sender, System.Windows.Forms.Control), -40)
            Me.ErrorProvider.SetError(CType(sender, System.Windows.Forms.Control), "Debe indicar una fecha para el nuevo asiento")

        End If
    End Sub
End Class
End Namespace
