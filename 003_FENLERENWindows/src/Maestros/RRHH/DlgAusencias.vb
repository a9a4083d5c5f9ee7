' Collects an absence record: a type, a date range, and the year and day count derived from those
' dates. The date boxes report failures through ErrorProvider, and Accept closes with OK only once
' every child control validates.
Imports Pribeza.WinForms

Namespace Maestros.RRHH
Public Class DlgAusencias
    Public Sub New()
        Me.InitializeComponent()
        ' Starts with the first type selected so the combo never opens blank.
        CmbTipo.SelectedIndex = 0
    End Sub

    Private Sub CmdCancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCancelar.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdAceptar.Click
        ' If any child fails validation, the dialog stays open with its error icons showing.
        If Me.ValidateChildren Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Fecha_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtDesdeFecha.ValidationFails, TxtHastaFecha.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
        ' Other failure reasons leave the previous message unchanged.
        If e.FailReason = ValidationFailsReason.MinValue Then
            ErrorProvider.SetError(DirectCast(sender, Control), "Debe proporcionar una fecha")
        ElseIf e.FailReason = ValidationFailsReason.InvalidDate Then
            ErrorProvider.SetError(DirectCast(sender, Control), "El valor introducido no es una fecha válida")
        End If
    End Sub

    Private Sub Fecha_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles TxtDesdeFecha.Validated, TxtHastaFecha.Validated
        ' Passing Nothing clears the icon once a date validates.
        ErrorProvider.SetError(DirectCast(sender, Control), Nothing)
    End Sub

    Private Sub DateValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtDesdeFecha.DateValueChanged, TxtHastaFecha.DateValueChanged
        If TxtDesdeFecha.DateValue.HasValue Then
            TxtEjercicio.Value = TxtDesdeFecha.DateValue.Value.Year
            If TxtHastaFecha.DateValue.HasValue Then
                ' The count is inclusive: 1 to 3 March gives a DateDiff of 2, plus 1 is 3 days.
                TxtDias.Value = DateDiff(DateInterval.Day, TxtDesdeFecha.DateValue.Value, TxtHastaFecha.DateValue.Value) + 1
            End If
        End If
    End Sub
End Class
End Namespace
