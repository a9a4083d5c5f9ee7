Namespace Movimientos.Produccion
Partial Public Class FrmPartesProduccion

    ''' <summary>
    ''' The net cost of the report is what the consumed components cost plus the operator's and the
    ''' machine's hours at their hourly cost, less the value of the by-products that go back to
    ''' stock. It is the cost of all the units made; the stock triggers divide it by them.
    ''' </summary>
    Private Sub RecalculaCosteNeto()
        Dim Coste As Decimal = 0
        For Each Row As Pribeza.WinForms.DGVRow In DGVConsumos.Rows
            If Not Row.IsNewRow Then Coste += CDec(Row.Cells(ClCoTotal).Value)
        Next
        Coste += TxtTiempoOp.Value.GetValueOrDefault() * TxtCosteHoraOp.Value.GetValueOrDefault()
        Coste += TxtTiempoMaq.Value.GetValueOrDefault() * TxtCosteHoraMaq.Value.GetValueOrDefault()
        For Each Row As Pribeza.WinForms.DGVRow In DGVSubProductos.Rows
            If Not Row.IsNewRow Then Coste -= CDec(Row.Cells(ClSuTotal).Value)
        Next
        TxtCosteNeto.Value = Coste
    End Sub

    ''' <summary>
    ''' Copies one by-product row of the formula into a by-product line, as LoadLineaConsumo does
    ''' for the components.
    ''' </summary>
    Private Sub LoadLineaSubProducto(ByVal Item As Pribeza.WinForms.DGVRow, ByVal DR As DataRow)
        Item.Cells(ClSuArticulos).Value = DR.Item("Articulo")
        Item.Cells(ClSuDescripcionArticulo).Value = DR.Item("NombreArticulo")
        If Not IsDBNull(DR.Item("Variante")) Then Item.Cells(ClSuVariante).Value = DR.Item("Variante")
        If Not IsDBNull(DR.Item("NombreVariante")) Then Item.Cells(ClSuDescripcionVariante).Value = DR.Item("NombreVariante")
        Item.Cells(ClSuAlmacen).Value = DR.Item("Almacen")
        If Not IsDBNull(DR.Item("NombreAlmacen")) Then Item.Cells(ClSuDescripcionAlmacen).Value = DR.Item("NombreAlmacen")
        Item.Cells(ClSuUndMedida).DataValue = DR.Item("UndMedida")
        Item.Cells(ClSuLote).Value = DR.Item("Lote")
        If Not IsDBNull(DR.Item("Caducidad")) Then Item.Cells(ClSuCaducidad).Value = DR.Item("Caducidad")
        Item.Cells(ClSuUbicacion).Value = DR.Item("Ubicacion")
        Item.Cells(ClSuUnidades).Value = DR.Item("Unidades")
        Item.Cells(ClSuCoste).Value = DR.Item("Coste")
        Item.Cells(ClSuTotal).Value = DR.Item("Unidades") * DR.Item("Coste")
    End Sub

End Class
End Namespace
