Imports System.Data.SqlClient
Imports Pribeza.WinForms

Namespace Movimientos.Contabilidad
Partial Public Class FrmConciliacionBancaria

    ''' <summary>
    ''' Reloads the ledger lines of the account from RP, as FrmExtracto does: the filters take the
    ''' account, the reviewed state (0 any, 1 not reviewed, 2 reviewed) and the date range.
    ''' </summary>
    Private Sub RefreshDataGrid()
        ' Nothing is loaded until the search fields exist.
        If Cuenta Is Nothing Then Exit Sub

        ' A blank account gives an empty list instead of every account.
        If String.IsNullOrEmpty(TxtCuenta.Text) Then
            DgvDetalles.Rows.Clear()
            Exit Sub
        End If

        Cuenta.Result = TxtCuenta.Text
        DesdeFecha.Result = txtFechaD.DateValue
        HastaFecha.Result = TxtFechaH.DateValue
        If CmbRevisados.SelectedIndex <= 0 Then
            Revisados.Result = Nothing
        Else
            Revisados.Result = CDec(CmbRevisados.SelectedIndex - 1)
        End If

        Using DR As SqlDataReader = CType(RP.CreateReader(False, Me), SqlDataReader)
            If DR Is Nothing Then Return
            DgvDetalles.LoadData(DR)
            ' Row indices from the previous load no longer hold.
            LastRowDetalle = -1
            HighlightedCellsDetalle.Clear()
        End Using
    End Sub

End Class
End Namespace
