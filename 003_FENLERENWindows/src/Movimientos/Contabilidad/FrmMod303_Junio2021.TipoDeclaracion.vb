Imports FENLEREN.Data.Movimientos.Contabilidad

Namespace Movimientos.Contabilidad
Partial Public Class FrmMod303_Junio2021
    Inherits FENLEREN.Windows.Components.BaseWindow

    ''' <summary>
    ''' Picks the declaration type from box 71's sign and the period; UpdateTipoDeclaracion calls it
    ''' outside loading.
    ''' </summary>
    Public Sub SetTipoDeclaracion()
        ' Assumes the combo's item order matches the Periodos303 values; reordering either picks
        ' the wrong period.
        Dim Periodo As Periodos303 = CmbPeriodo.SelectedIndex

        If TxtCasilla71.Value = 0 Then
            CmbTipoDeclaracion.SelectedIndex = TiposDeclaracionMod303.N
        ElseIf TxtCasilla71.Value < 0 AndAlso (Periodo = Periodos303.Anual OrElse Periodo = Periodos303.CuartoTrimestre) Then
            ' A negative result in the annual or fourth-quarter period gives U. For example, −150
            ' in the first quarter gives Compensacion instead.
            CmbTipoDeclaracion.SelectedIndex = TiposDeclaracionMod303.U
        ElseIf TxtCasilla71.Value < 0 Then
            CmbTipoDeclaracion.SelectedIndex = TiposDeclaracionMod303.Compensacion
        Else
            ' Reached for a positive 71, and also for an empty one, since each comparison with
            ' Nothing counts as False.
            CmbTipoDeclaracion.SelectedIndex = TiposDeclaracionMod303.Ingreso

        End If

    End Sub

End Class
End Namespace
