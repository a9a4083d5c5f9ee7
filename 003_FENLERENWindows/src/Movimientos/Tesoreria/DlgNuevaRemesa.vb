' Collects the code, bank and date for a new remittance in a modal dialog and checks each field
' before it can be accepted. Each field's validation handler sets an ErrorProvider message, and
' the shared Validated handler clears it once the field passes. The accept button re-runs every
' child's validation and closes with OK only when none fails.
Imports FENLEREN.Data.Movimientos.Tesoreria

Namespace Movimientos.Tesoreria
Public Class DlgNuevaRemesa

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' The date starts as today so the field never begins empty.
        TxtFecha.DateValue = Today
    End Sub


    Private Sub Any_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRemesa.Validated, TxtBanco.Validated, TxtFecha.Validated
        ErrorProvider.SetError(DirectCast(sender, Control), Nothing)
    End Sub

    Private Sub TxtRemesa_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtRemesa.Validating
        If Not String.IsNullOrEmpty(TxtRemesa.Text) Then
            ' Comprobar que sólo contiene caracteres válidos. Los válidos son alfanuméricos y el punto.
            Dim InvalidChars As String = System.Text.RegularExpressions.Regex.Replace(TxtRemesa.Text, "([A-ZÑ0-9+._/-]+)", String.Empty)

            If Not String.IsNullOrEmpty(InvalidChars) Then
                ErrorProvider.SetError(DirectCast(sender, Control), String.Format("El código de remesa contiene los siguientes caracteres inválidos:""{0}"".", _
                                                                                  InvalidChars))
                ' A negative padding draws the error icon over the right edge of the textbox.
                ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
                ' Cancelling keeps focus in the field until the code is corrected.
                e.Cancel = True
                Return
            End If

            ' Poner ceros por la izquierda hasta igualar el tamaño máximo de longitud del ID
            If TxtRemesa.Text.Length < 8 AndAlso Not TxtRemesa.Text.EndsWith(".") Then TxtRemesa.Text = TxtRemesa.Text.PadLeft(8, "0"c)

            ' The lookup uses the padded code, so "123" is checked as "00000123"; a code ending in
            ' "." is looked up unpadded.
            If TRemesas.Exists(TxtRemesa.Text) Then
                ErrorProvider.SetError(DirectCast(sender, Control), "El código de remesa seleccionado ya existe en la base de datos y no puede ser reemplazado.")
                ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
                e.Cancel = True
                Return
            End If
        End If
    End Sub

    Private Sub TxtBanco_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtBanco.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)

        ' Any failure other than missing data is reported as a bank code not found in the
        ' database.
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.NoData Then
            ErrorProvider.SetError(DirectCast(sender, Control), "Debe indicar un código de banco para la remesa.")
        Else
            ErrorProvider.SetError(DirectCast(sender, Control), "El código de banco proporcionado no existe en la base de datos")
        End If
    End Sub

    Private Sub TxtFecha_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)

        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.NoData Then
            ErrorProvider.SetError(DirectCast(sender, Control), "La fecha de remesa es obligatoria.")
        Else
            ErrorProvider.SetError(DirectCast(sender, Control), "La fecha no tiene un formato válido.")
        End If
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub CmdAccept_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdAccept.Click
        ' ValidateChildren raises Validating on every child, so a blank or invalid field keeps the
        ' dialog open with its error shown.
        If ValidateChildren() Then
            DialogResult = System.Windows.Forms.DialogResult.OK
            Close()
        End If
    End Sub
End Class
End Namespace
