' Collects an entry date, a value date, a cost center and a document number, pre-filled from
' Preferences. TAsientos.Ejercicio follows the entry date's year. Changing the entry date copies
' it into the value date. The date checks refuse two dates from different years. Accept closes the
' dialog only when every child control validates.
Imports FENLEREN.Data.GlobalCompoments

Namespace Movimientos.Tesoreria

    Public Class DlgContaCompensacionRec
        Inherits Pribeza.Language.LanguageForm


        Public Sub New()
            InitializeComponent()

            TAsientos.Ejercicio = Preferences.CurrentEjercicio
            txtFecha.DateValue = Preferences.WorkDate
            txtFValor.DateValue = Preferences.WorkDate

        End Sub

#Region "Gestión del ErrorProvider"

        ''' <summary>
        ''' Validated fires only when Validating was not cancelled, so a passing control loses its
        ''' earlier error.
        ''' </summary>
        Private Sub Field_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFecha.Validated, txtFValor.Validated, txtCCoste.Validated
            'Quito el error del control validado
            Me.ErrorProvider.SetError(DirectCast(sender, System.Windows.Forms.Control), Nothing)
        End Sub

        Private Sub Date_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles txtFecha.ValidationFails, txtFValor.ValidationFails
            ' The negative padding draws the icon inside the control.
            Me.ErrorProvider.SetIconPadding(DirectCast(sender, System.Windows.Forms.Control), -40)
            Me.ErrorProvider.SetError(DirectCast(sender, System.Windows.Forms.Control), "Este campo es obligatorio. Debe indicar una fecha.")
        End Sub

        Private Sub TxtFecha_DateValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFecha.DateValueChanged
            If txtFecha.DateValue.HasValue Then
                TAsientos.Ejercicio = CType(txtFecha.DateValue.Value.Year, Short)
                ' Copying the entry date keeps both dates in one year, so editing only txtFecha
                ' never trips the same-year check in Date_Validating.
                txtFValor.DateValue = txtFecha.DateValue
            End If

        End Sub

        Private Sub txtNumDoc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNumDoc.Validating
            ' Whatever was typed is replaced by what TAsientos.NextDocumento returns for that
            ' text.
            txtNumDoc.Text = TAsientos.NextDocumento(txtNumDoc.Text)
        End Sub

#End Region

        Private Sub Date_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFecha.Validating, txtFValor.Validating
            If txtFValor.DateValue.HasValue Then
                If txtFecha.DateValue.HasValue Then
                    ' The check applies only when both dates have values; cancelling keeps focus
                    ' on the control and makes ValidateChildren return False.
                    If txtFecha.DateValue.Value.Year <> txtFValor.DateValue.Value.Year Then
                        Me.ErrorProvider.SetIconPadding(DirectCast(sender, System.Windows.Forms.Control), -40)
                        e.Cancel = True
                        Me.ErrorProvider.SetError(DirectCast(sender, System.Windows.Forms.Control), "Ambas fechas deben pertenecer al mismo ejercicio")
                    End If
                End If
            End If

        End Sub

        Private Sub BtnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
            Me.Close()
        End Sub

        Private Sub BtnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
            ' ValidateChildren reruns every Validating handler, so any failed check leaves the
            ' dialog open.
            If Me.ValidateChildren Then
                Me.Close()
            End If
        End Sub

    End Class
End Namespace
