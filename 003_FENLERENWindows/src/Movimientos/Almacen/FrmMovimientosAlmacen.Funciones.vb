' Helpers for the warehouse movements article grid: a confirmed pass that reads each row's
' article, and a dialog that edits the current row's name.
Namespace Movimientos.Almacen
Partial Public Class FrmMovimientosAlmacen
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub RecalculaPrecios(ByVal Message As String)
        ' Skipped while the form is loading, so no prompt appears then.
        If IsLoading Then Exit Sub
        If Not DgvArticulos.Rows.Count > 0 Then Exit Sub
        ' Button2 (No) is the default, so pressing Enter declines; any answer other than No goes
        ' ahead.
        If MessageBox.Show(Message, "¿Recalcular Precios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.No Then
            With DgvArticulos
                For Each row As Pribeza.WinForms.DGVRow In .Rows
                    'Leemos el artículo solo si ha cambiado
                    If TArticulos.ID <> row.Cells(ClArticulo).DataValue Then TArticulos.Read(CType(row.Cells(ClArticulo).Value, String))
                Next
            End With
        End If
    End Sub

    '--------------------------------------------
    'Edita el texto de la línea
    '--------------------------------------------
    Private Sub EditaTextoLinea()
        Dim DlgLinea As New CommonDialogs.DlgLineaVenta
        ' Needs a current row; the dialog opens with the cell's existing text.
        DlgLinea.TxtTexto.Text = CStr(DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value)
        If DlgLinea.ShowDialog(Owner) = DialogResult.OK Then
            DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value = DlgLinea.TxtTexto.Text
            Modified = True
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' whatever the answer.
        DlgLinea.Dispose()
    End Sub

End Class
End Namespace
