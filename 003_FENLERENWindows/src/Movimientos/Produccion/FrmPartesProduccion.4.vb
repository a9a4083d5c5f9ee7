Imports Pribeza.WinForms

Namespace Movimientos.Produccion
Partial Public Class FrmPartesProduccion

    ' Validation messages and line handlers of the production report, after FrmOrdenesProduccion
    ' (header) and FrmFormulasEscandallo (component and by-product grids).

#Region "Cabecera"

    Private Sub Field_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        TxtAlmacen.Validated, TxtArticulo.Validated, TxtCentro.Validated, TxtFecha.Validated, _
        TxtFechaFinMaq.Validated, TxtFechaFinOp.Validated, TxtFechaIniMaq.Validated, TxtFechaIniOp.Validated, _
        TxtMaquina.Validated, TxtOperario.Validated, TxtOrdenProduccion.Validated, TxtVariante.Validated
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    Private Sub Codigo_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles _
        TxtAlmacen.ValidationFails, TxtArticulo.ValidationFails, TxtCentro.ValidationFails, TxtMaquina.ValidationFails, _
        TxtOrdenProduccion.ValidationFails, TxtVariante.ValidationFails
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        If e.FailReason = ValidationFailsReason.IsRequired Then
            ErrorProvider.SetError(CType(sender, Control), "Este campo es obligatorio")
        Else
            ErrorProvider.SetError(CType(sender, Control), "El código proporcionado no existe en la base de datos")
        End If
    End Sub

    Private Sub FechaHora_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles _
        TxtFecha.ValidationFails, TxtFechaFinOp.ValidationFails, TxtFechaIniMaq.ValidationFails, TxtFechaIniOp.ValidationFails, _
        TxtHoraFinMaq.ValidationFails, TxtHoraFinOp.ValidationFails, TxtHoraIniMaq.ValidationFails, TxtHoraIniOp.ValidationFails
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        If e.FailReason = ValidationFailsReason.IsRequired Then
            ErrorProvider.SetError(CType(sender, Control), "Este campo es obligatorio")
        Else
            ErrorProvider.SetError(CType(sender, Control), "El valor indicado no es una fecha u hora válida")
        End If
    End Sub

    Private Sub TxtArticulo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtArticulo.Validating
        If TArticulos.Read(TxtArticulo.Text) AndAlso TArticulos.Found Then
            ' The unit of measure is reset only when the item code changes, so a unit chosen by
            ' hand survives revalidating the same code.
            If TxtArticulo.LastValue <> TArticulos.ID Then
                CmbUndMedida.DataBaseValue = TArticulos.UndMedida
            End If
        End If
    End Sub

#End Region

#Region "Consumos y subproductos"

    Private Sub DGVConsumos_CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVConsumos.CellValidated
        DGVConsumos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    Private Sub DGVSubProductos_CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVSubProductos.CellValidated
        DGVSubProductos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    Private Sub DGVConsumos_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DGVConsumos.CellValidationFails
        DGVConsumos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = LineaErrorText(e, ClCoArticulo, ClCoVariante, ClCoAlmacen, ClCoUndMedida)
    End Sub

    Private Sub DGVSubProductos_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DGVSubProductos.CellValidationFails
        DGVSubProductos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = LineaErrorText(e, ClSuArticulos, ClSuVariante, ClSuAlmacen, ClSuUndMedida)
    End Sub

    Private Function LineaErrorText(ByVal e As CellValidationFailsEventArgs, ByVal Articulo As DGVColumn, ByVal Variante As DGVColumn, ByVal Almacen As DGVColumn, ByVal UndMedida As DGVColumn) As String
        Select Case e.ColumnIndex
            Case Articulo.ColumnIndex
                If e.FailReason = ValidationFailsReason.IsRequired Then Return "El Código de Artículo es un campo obligatorio."
                Return "El Código Artículo que ha indicado no existe en la base de datos."
            Case Variante.ColumnIndex
                Return "El código de variante que ha indicado no existe en la base de datos"
            Case Almacen.ColumnIndex
                If e.FailReason = ValidationFailsReason.IsRequired Then Return "El Código de Almacén es un campo obligatorio."
                Return "El Código de Almacén que ha indicado no existe en la base de datos."
            Case UndMedida.ColumnIndex
                Return "La unidad de medida es un campo obligatorio"
        End Select
        Return "El valor indicado no es válido."
    End Function

    ''' <summary>
    ''' A line total is units by cost; any change to either refreshes the report's net cost
    ''' (RecalculaCosteNeto adds the components and subtracts the by-products).
    ''' </summary>
    Private Sub DGVConsumos_CellValueChanged(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVConsumos.CellValueChanged
        If e.ColumnIndex = ClCoUnidades.ColumnIndex OrElse e.ColumnIndex = ClCoCoste.ColumnIndex Then
            With DGVConsumos.Rows(e.RowIndex)
                .Cells(ClCoTotal).Value = CDec(.Cells(ClCoUnidades).Value) * CDec(.Cells(ClCoCoste).Value)
            End With
        ElseIf e.ColumnIndex = ClCoTotal.ColumnIndex Then
            RecalculaCosteNeto()
        End If
    End Sub

    Private Sub DGVSubProductos_CellValueChanged(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVSubProductos.CellValueChanged
        If e.ColumnIndex = ClSuUnidades.ColumnIndex OrElse e.ColumnIndex = ClSuCoste.ColumnIndex Then
            With DGVSubProductos.Rows(e.RowIndex)
                .Cells(ClSuTotal).Value = CDec(.Cells(ClSuUnidades).Value) * CDec(.Cells(ClSuCoste).Value)
            End With
        ElseIf e.ColumnIndex = ClSuTotal.ColumnIndex Then
            RecalculaCosteNeto()
        End If
    End Sub

    Private Sub DGVConsumos_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVConsumos.Enter
        ' Variant lookups of the components follow the current row's article.
        TCOVariantes.Articulo = CStr(DGVConsumos.Rows(DGVConsumos.Row).Cells(ClCoArticulo).Value)
    End Sub

    Private Sub DGVConsumos_RowEnter(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVConsumos.RowEnter
        TCOVariantes.Articulo = CStr(DGVConsumos.Rows(e.RowIndex).Cells(ClCoArticulo).Value)
    End Sub

    Private Sub DGVSubProductos_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVSubProductos.Enter
        TSUVariantes.Articulo = CStr(DGVSubProductos.Rows(DGVSubProductos.Row).Cells(ClSuArticulos).Value)
    End Sub

    Private Sub DGVSubProductos_RowEnter(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVSubProductos.RowEnter
        TSUVariantes.Articulo = CStr(DGVSubProductos.Rows(e.RowIndex).Cells(ClSuArticulos).Value)
    End Sub

    Private Sub DGVConsumos_UpdateSummaryCell(ByVal sender As Object, ByVal e As UpdateSummaryEventArgs) Handles DGVConsumos.UpdateSummaryCell
        If e.ColumnIndex = ClCoArticulo.ColumnIndex Then
            DGVConsumos.Columns(ClCoArticulo.ColumnIndex).SummaryCell.Value = (DGVConsumos.Rows.Count - 1).ToString & " Lineas"
        End If
    End Sub

    Private Sub DGVSubProductos_UpdateSummaryCell(ByVal sender As Object, ByVal e As UpdateSummaryEventArgs) Handles DGVSubProductos.UpdateSummaryCell
        If e.ColumnIndex = ClSuArticulos.ColumnIndex Then
            DGVSubProductos.Columns(ClSuArticulos.ColumnIndex).SummaryCell.Value = (DGVSubProductos.Rows.Count - 1).ToString & " Lineas"
        End If
    End Sub

#End Region

End Class
End Namespace
