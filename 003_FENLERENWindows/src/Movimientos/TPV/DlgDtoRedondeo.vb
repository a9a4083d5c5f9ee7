' Runs a modal till dialog that splits a ticket's base amount into a discount or rounding part,
' the discounted result, an amount paid with loyalty points, and the final total. The fields drive
' one another through their ValueChanged handlers. The discount percentage fills the rounding
' amount, and rounding and result are kept summing to the base. The result and the points
' available then bound the euros and points to consume. Points limits are only applied when the
' current company's euro-to-points rate is above zero. OK and Cancel set DialogResult and close
' the form, and F5 acts as OK.
Namespace Movimientos.TPV
Public Class DlgDtoRedondeo
    Public Sub New()

        InitializeComponent()
        ' The points group keeps its designer state unless the rate has a value above zero.
        If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos.HasValue AndAlso FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos > 0 Then
            GbPuntos.Enabled = True
        End If
    End Sub
    Private Sub TxtBase_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBase.ValueChanged
        ' A negative base, such as a refund, mirrors the ranges. With base -20, rounding and
        ' result may range from -20 to 0 instead of 0 to 20.
        If TxtBase.Value > 0 Then
            TxtRedondeo.Maxvalue = TxtBase.Value
            TxtResultadoDtos.Maxvalue = TxtBase.Value
            TxtRedondeo.MinValue = 0
            TxtResultadoDtos.MinValue = 0
        Else
            TxtRedondeo.Maxvalue = 0
            TxtResultadoDtos.Maxvalue = 0
            TxtRedondeo.MinValue = TxtBase.Value
            TxtResultadoDtos.MinValue = TxtBase.Value
        End If
        ' Keeps the invariant result = base - rounding after the bounds change.
        TxtResultadoDtos.Value = TxtBase.Value - TxtRedondeo.Value

    End Sub
    Private Sub TxtDto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDto.ValueChanged
        ' The percentage is applied to the base and rounded to two decimals. For example, base
        ' 45.50 with 10 gives rounding 4.55 and result 40.95.
        TxtRedondeo.Value = System.Math.Round(CDec(TxtBase.Value * TxtDto.Value / 100), 2)
        TxtResultadoDtos.Value = TxtBase.Value - TxtRedondeo.Value
    End Sub
    Private Sub TxtRedondeo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRedondeo.ValueChanged
        ' Result and rounding each recompute the other. Skipping the write while the user edits
        ' the result stops their own input from being overwritten by the round trip.
        If Not TxtResultadoDtos.Focused Then
            TxtResultadoDtos.Value = TxtBase.Value - TxtRedondeo.Value
        End If
    End Sub
    Private Sub TxtResultadoDtos_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtResultadoDtos.ValueChanged
        If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos.GetValueOrDefault() > 0 Then
            If GbPuntos.Enabled Then
                ' For a negative base the euro range is [max(-available euros, result), 0]. With
                ' rate 100, 500 points and result -3, this gives min(-5 → -3), and the points
                ' minimum becomes -300.
                If TxtBase.Value < 0 Then
                    TxtEurosAConsumir.Maxvalue = 0
                    TxtEurosAConsumir.MinValue = System.Math.Max(-CDec(TxtPuntosDisponibles.Value / FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos), CDec(TxtResultadoDtos.Value))
                    TxtPuntosAConsumir.Maxvalue = 0
                    TxtPuntosAConsumir.MinValue = CInt(TxtEurosAConsumir.MinValue * CDec(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos))
                Else
                    If GbPuntos.Enabled Then
                        TxtEurosAConsumir.MinValue = 0
                        ' For a positive base the euro maximum is the smaller of available euros
                        ' and result. With 500 points at rate 100 and result 40.95, the maximum is
                        ' 5 euros or 500 points.
                        TxtEurosAConsumir.Maxvalue = System.Math.Min(CDec(TxtPuntosDisponibles.Value / FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos), CDec(TxtResultadoDtos.Value))
                        TxtPuntosAConsumir.MinValue = 0
                        TxtPuntosAConsumir.Maxvalue = CInt(TxtEurosAConsumir.Maxvalue * CDec(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos))
                    End If
                End If
            End If
        End If
        ' The ticket total is the discounted result minus the euros covered by points.
        TxtTotalTicket.Value = TxtResultadoDtos.Value - TxtEurosAConsumir.Value
        ' Same guard as in the rounding handler, mirrored: the rounding field is left alone while
        ' it has focus.
        If Not TxtRedondeo.Focused Then
            TxtRedondeo.Value = TxtBase.Value - TxtResultadoDtos.Value
        End If
    End Sub
    Private Sub TxtPuntosDisponibles_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtPuntosDisponibles.ValueChanged
        If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos.GetValueOrDefault() > 0 Then
            ' Shows the points balance in euros. The following bounds repeat the result handler,
            ' so a new balance also re-limits consumption.
            TxtEurosDisponibles.Value = TxtPuntosDisponibles.Value / CDec(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos.Value)
            If GbPuntos.Enabled Then
                If TxtBase.Value < 0 Then
                    TxtEurosAConsumir.Maxvalue = 0
                    TxtEurosAConsumir.MinValue = System.Math.Max(-CDec(TxtPuntosDisponibles.Value / FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos), CDec(TxtResultadoDtos.Value))
                    TxtPuntosAConsumir.Maxvalue = 0
                    TxtPuntosAConsumir.MinValue = CInt(TxtEurosAConsumir.MinValue * CDec(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos))
                Else
                    If GbPuntos.Enabled Then
                        TxtEurosAConsumir.MinValue = 0
                        TxtEurosAConsumir.Maxvalue = System.Math.Min(CDec(TxtPuntosDisponibles.Value / FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos), CDec(TxtResultadoDtos.Value))
                        TxtPuntosAConsumir.MinValue = 0
                        TxtPuntosAConsumir.Maxvalue = CInt(TxtEurosAConsumir.Maxvalue * CDec(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos))
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub TxtEurosAConsumir_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtEurosAConsumir.ValueChanged
        ' Euros and points to consume convert into each other through the rate, and each change
        ' refreshes the total.
        TxtPuntosAConsumir.Value = TxtEurosAConsumir.Value * FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos
        TxtTotalTicket.Value = TxtResultadoDtos.Value - TxtEurosAConsumir.Value
    End Sub
    Private Sub TxtPuntosAConsumir_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtPuntosAConsumir.ValueChanged
        ' Converting back divides by the rate, so it is done only when the rate is above zero.
        If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos.GetValueOrDefault() > 0 Then TxtEurosAConsumir.Value = TxtPuntosAConsumir.Value / FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos
        TxtTotalTicket.Value = TxtResultadoDtos.Value - TxtEurosAConsumir.Value
    End Sub
    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub CmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOk.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' ProcessCmdKey sees keys before the focused control, so F5 confirms from any field. Returning
    ''' True marks the key as handled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim e As New PreviewKeyDownEventArgs(keyData)
        If e.KeyCode = Keys.F5 Then
            Me.CmdOk.PerformClick()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
End Namespace
