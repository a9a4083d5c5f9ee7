' Drives the order-lines grid and related fields of the customer order form. When a line's
' article, variant, unit, quantity, price, discount or warehouse changes, the value-changed
' handler re-reads the article, fills price, discounts and cost, and recomputes the line amount,
' totals, margins and stock info. It also derives the order state in CmbEstado from every line's
' pending units. Article and variant checks run through ValidateArticulo and ValidateVariante
' under the shared AvoidCallStack flag, and failure reasons become cell error texts that are
' cleared once a cell validates. Postal code search uses one TPoblaciones search, with
' CmdSearchPobla.Tag telling the result handler which address block to fill.
Imports Pribeza
Imports Pribeza.Injection
Imports Pribeza.Security
Imports FENLEREN.Data
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Movimientos.Ventas
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components

Namespace Movimientos.Ventas
Partial Public Class FrmPedidosClientes
    Inherits BaseWindow

#Region "Recalculo-Totales"

    ''' <summary>
    ''' Marks the observations tab orange while either observation box holds non-blank text, and
    ''' clears the mark when both are blank; Invalidate runs only when the mark changes, so the tab
    ''' control is redrawn just then.
    ''' </summary>
    Private Sub Observaciones_TextChanged(sender As Object, e As EventArgs) Handles TxtObservacionesPantalla.TextChanged, TxtObservacionesImpresora.TextChanged
        If Not String.IsNullOrEmpty(TxtObservacionesImpresora.Text.Trim()) OrElse Not String.IsNullOrEmpty(TxtObservacionesPantalla.Text.Trim()) Then
            If TbpObservaciones.Tag Is Nothing Then
                TbpObservaciones.Tag = Color.Orange 'Marcamos la pestaña como que tiene contenido
                MoreDataTabControl.Invalidate()
            End If
        ElseIf TbpObservaciones.Tag IsNot Nothing Then
            TbpObservaciones.Tag = Nothing
            MoreDataTabControl.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Exactly one of the link and unlink buttons is enabled: linking while the linked invoice box
    ''' is empty, unlinking once it holds any text, whitespace included.
    ''' </summary>
    Private Sub TxtFacturaVinculada_TextChanged(sender As Object, e As EventArgs) Handles TxtFacturaVinculada.TextChanged

        If String.IsNullOrEmpty(TxtFacturaVinculada.Text) Then
            CmdVincular.Enabled = True
            CmdDesvincular.Enabled = False
        Else
            CmdDesvincular.Enabled = True
            CmdVincular.Enabled = False
        End If


    End Sub
#End Region

#Region "Artículos"

#Region "Buscador histórico de cliente"

    Private Sub DgvArticulos_CellKeyDown(sender As Object, e As KeyEventArgs) Handles DgvArticulos.CellKeyDown
        ' The new-row placeholder has no order line yet, so neither shortcut applies to it.
        If DgvArticulos.CurrentRow.IsNewRow Then Exit Sub
        If e.Alt And e.KeyCode = Keys.Enter Then
            ' Alt+Enter on a line without an article code is not marked handled, so the grid
            ' processes the key normally.
            If DgvArticulos.CurrentRow.Cells(clArticulo.ColumnIndex).Value <> String.Empty Then
                e.Handled = True
                e.SuppressKeyPress = True
                'El Alt+Enter es el acceso directo para añadir una descripción libre a una línea de pedido.
                EditaTextoLinea()
                Exit Sub
            End If
        ElseIf e.Alt And e.KeyCode = Keys.F3 Then
            'Alt + F3 Muestra el Histórico de Ventas del cliente para el artículo seleccionado en la línea actual.
            'Para mostrar las ventas a ese cliente el artículo no tiene que estar vacio, y solo mostrará
            'las ventas del artículo a ese cliente.
            If TxtCliente.Text = String.Empty Then Exit Sub
            If DgvArticulos.CurrentRow.Cells(clArticulo.ColumnIndex).Value = String.Empty Then Exit Sub
            Using dlg = Injection.Resolve(Of DlgHistoricoClienteArticulo)(TxtCliente.Text, DgvArticulos.CurrentRow.Cells(clArticulo.ColumnIndex).Value)
                ' If Resolve yields Nothing the key is left unhandled.
                If dlg Is Nothing Then Exit Sub
                If dlg.ShowDialog = DialogResult.Cancel Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    Exit Sub
                End If
            End Using
            ' The key is consumed however the dialog closes; the cancel branch only leaves
            ' earlier.
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub
#End Region

    Protected Overridable Sub DgvArticulos_CellValidated(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvArticulos.CellValidated
        ' Clears any message written by DgvArticulos_CellValidationFails once the cell passes
        ' validation.
        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    Private Sub DgvArticulos_CellValidating(sender As Object, e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DgvArticulos.CellValidating

        Select Case e.ColumnIndex
            Case clArticulo.ColumnIndex
                ' The flag is raised around article validation so that any cell changes made
                ' during ValidateArticulo are skipped by DgvArticulos_CellValueChanged, which
                ' exits while it is set; variant validation runs without it.
                AvoidCallStack = True
                ValidateArticulo(e)
                AvoidCallStack = False
            Case clVariante.ColumnIndex
                ValidateVariante(e)
        End Select

    End Sub

    ''' <summary>
    ''' Turns the failure reason into an error text on the failing cell; article and warehouse tell
    ''' an empty code from an unknown one, while variant and unit give one message for any reason,
    ''' and other columns are left untouched.
    ''' </summary>
    Private Sub DgvArticulos_CellValidationFails(sender As Object, e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvArticulos.CellValidationFails
        Select Case e.ColumnIndex
            Case clArticulo.ColumnIndex
                Select Case e.FailReason
                    Case Pribeza.WinForms.ValidationFailsReason.IsRequiredButEmpty
                        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
                    Case Pribeza.WinForms.ValidationFailsReason.DataNotFoundOnDataBase
                        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código Artículo que ha indicado no existe en la base de datos."

                End Select
            Case clAlmacen.ColumnIndex
                Select Case e.FailReason
                    Case Pribeza.WinForms.ValidationFailsReason.IsRequiredButEmpty
                        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Almacén es un campo obligatorio."

                    Case Pribeza.WinForms.ValidationFailsReason.DataNotFoundOnDataBase
                        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código Almacén que ha indicado no existe en la base de datos."
                End Select
            Case clVariante.ColumnIndex
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha indicado no existe en la base de datos"
            Case clUndMedida.ColumnIndex
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La unidad de medida es un campo obligatorio"
        End Select
    End Sub

    Private Sub DgvArticulos_CellValueChanged(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvArticulos.CellValueChanged
        ' Re-entrancy guard: this handler writes price, cost, amount and pending-unit cells, which
        ' raise this event again, so those nested calls return at once.
        If AvoidCallStack Then Exit Sub
        AvoidCallStack = True

        Dim celdas = DgvArticulos.Rows(e.RowIndex).Cells
        With celdas
            ' Prices are looked up for the document date, or for today when it is empty.
            Dim fecha = If(TxtFecha.DateValue, Today)

            'Cambios en los artículos (Tarifas de Precios)
            If e.ColumnIndex.IsOneOf({clArticulo.ColumnIndex, clVariante.ColumnIndex, clUndMedida.ColumnIndex}) OrElse
               (Preferences.CurrentEmpresa.PrecioPorCantidad AndAlso e.ColumnIndex = clUds.ColumnIndex) Then

                ' Price tariffs are applied on article, variant or unit changes, and on unit
                ' changes only when the company prices by quantity; TArticulos holds one loaded
                ' article and is re-read only when the line's article differs.
                If TArticulos.ID <> .Item(clArticulo).DataValue Then
                    TArticulos.Read(.Item(clArticulo).Value)
                End If

                Math.GetPrecioCli(fecha, TArticulos, TTarifas, TxtCliente.Text, TxtDelegacion.Text, False, .Item(clUndMedida).DataValue, .Item(clVariante).DataValue, .Item(clUds).Value, .Item(clPrecio).Value, .Item(clDto1).Value, .Item(clDto2).Value, Nothing)
                ' Cost comes from GetPMP for the line's article, warehouse and variant.
                .Item(clCoste).Value = TArticulos.GetPMP(.Item(clArticulo).Value, .Item(clAlmacen).Value, .Item(clVariante).Value)
            End If
            'Cambios de Almacén
            If e.ColumnIndex = clAlmacen.ColumnIndex Then
                ' A warehouse change alters only the cost, so the amount is not recomputed, but
                ' line costs and totals are.
                .Item(clCoste).Value = TArticulos.GetPMP(.Item(clArticulo).Value, .Item(clAlmacen).Value, .Item(clVariante).Value)
                UpdateCostesLinea(e.RowIndex)
                CalculaTotales()
            End If



            ' Every change that can move the amount recomputes it, then refreshes line costs and
            ' document totals.
            If e.ColumnIndex.IsOneOf({clArticulo.ColumnIndex, clUds.ColumnIndex, clVariante.ColumnIndex, clUndMedida.ColumnIndex,
                                      clPrecio.ColumnIndex, clDto1.ColumnIndex, clDto2.ColumnIndex, clDto3.ColumnIndex}) Then
                .Item(clImporte.ColumnIndex).Value = CalculaImporteLinea(celdas)
                UpdateCostesLinea(e.RowIndex)
                CalculaTotales()
                If Preferences.CurrentEmpresa.MostrarMargenesMovimientos Then
                    ' Zero units give a net unit price of 0. Example: net 90 over 3 units is 30;
                    ' with cost 24 the net margin is (30-24)*100/30 = 20.00 and the margin over
                    ' cost is (30-24)*100/24 = 25.00, both rounded to 2 places away from zero.
                    Dim precioNeto = If(.Item(clUds).Value = 0, 0, .Item(clNeto).Value / .Item(clUds).Value)
                    .Item(clMrgNeto).Value = If(precioNeto = 0, 0, System.Math.Round((precioNeto - .Item(clCoste).Value) * 100 / precioNeto, 2, MidpointRounding.AwayFromZero))
                    .Item(clMrgPmp).Value = If(.Item(clCoste).Value = 0, 0, System.Math.Round((precioNeto - .Item(clCoste).Value) * 100 / .Item(clCoste).Value, 2, MidpointRounding.AwayFromZero))
                End If
            End If
            ' The stock info depends only on article, warehouse and variant.
            If e.ColumnIndex.IsOneOf({clArticulo.ColumnIndex, clAlmacen.ColumnIndex, clVariante.ColumnIndex}) Then
                UdpateStockInfo(e.RowIndex)
            End If

            If e.ColumnIndex.IsOneOf({clUds.ColumnIndex, clCancelado.ColumnIndex}) Then
                ' A cancelled line has nothing pending.
                If .Item(clCancelado).Value = True Then
                    .Item(clUdsPdtes).Value = 0
                Else
                    ' Pending units never cross zero: ordered 10 with 4 served gives 6, with 12
                    ' served gives 0; a return of -5 with -2 served gives -3, capped at 0 from
                    ' above.
                    If .Item(clUds).Value >= 0 Then
                        .Item(clUdsPdtes).Value = System.Math.Max(0, .Item(clUds).Value - .Item(clUdsServidas).Value)
                    Else
                        .Item(clUdsPdtes).Value = System.Math.Min(0, .Item(clUds).Value - .Item(clUdsServidas).Value)
                    End If
                End If
                ' Scans all non-new rows: all with zero pending gives Total, all with pending
                ' equal to ordered gives Pendiente, and any mix or any partly served line gives
                ' Parcial and ends the scan. Example: pending 0 of 4 then 5 of 5 gives Total, then
                ' Parcial.
                Dim estado As EstadoPedidos?
                For Each fila As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                    If Not fila.IsNewRow Then
                        If fila.Cells(clUdsPdtes).Value = 0 Then
                            If estado Is Nothing OrElse estado = EstadoPedidos.Total Then
                                estado = EstadoPedidos.Total
                            Else
                                estado = EstadoPedidos.Parcial
                                Exit For
                            End If
                        ElseIf fila.Cells(clUdsPdtes).Value = fila.Cells(clUds).Value Then
                            If estado Is Nothing OrElse estado = EstadoPedidos.Pendiente Then
                                estado = EstadoPedidos.Pendiente
                            Else
                                estado = EstadoPedidos.Parcial
                                Exit For
                            End If
                        Else
                            estado = EstadoPedidos.Parcial
                            Exit For
                        End If
                    End If
                Next
                ' An order with no lines counts as Pendiente.
                If estado Is Nothing Then estado = EstadoPedidos.Pendiente
                ' The enum value is used directly as the combo index, so CmbEstado's item order
                ' has to match the EstadoPedidos values.
                CmbEstado.SelectedIndex = estado
            End If

            'Cambia el color al campo de precio si es manual (o distinto al predefinido)
            If Preferences.CurrentEmpresa.ColoreaPreciosManuales Then
                If e.ColumnIndex.IsOneOf({clArticulo.ColumnIndex, clVariante.ColumnIndex, clUndMedida.ColumnIndex, clPrecio.ColumnIndex}) _
                OrElse (Preferences.CurrentEmpresa.PrecioPorCantidad AndAlso e.ColumnIndex = clUds.ColumnIndex) Then
                    ' The price is shown in red whenever it differs from the article's base price
                    ' and in the default color when equal.
                    Dim precioDefecto As Decimal = TArticulos.GetPreciosBase(.Item(clArticulo).DataValue)
                    .Item(clPrecio).Style.ForeColor = If(precioDefecto = .Item(clPrecio).DataValue, Color.Empty, Color.Red)

                End If
            End If
        End With

        ' Released only after every dependent cell has been written.
        AvoidCallStack = False
    End Sub

    Private Sub DgvArticulos_Enter(sender As Object, e As EventArgs) Handles DgvArticulos.Enter
        ' Entering the grid points TVariantes at the current row's article and refreshes stock and
        ' cost info, so the side panels follow the selected line.
        TVariantes.Articulo = DgvArticulos.Rows(DgvArticulos.Row).Cells(clArticulo).Value
        UdpateStockInfo(DgvArticulos.Row)
        UpdateCostesLinea(DgvArticulos.Row)
    End Sub

    Private Sub DgvArticulos_RowEnter(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvArticulos.RowEnter
        ' Same refresh as on entering the grid, for each row the user moves to.
        TVariantes.Articulo = DgvArticulos.Rows(e.RowIndex).Cells(clArticulo).Value
        UdpateStockInfo(e.RowIndex)
        UpdateCostesLinea(e.RowIndex)
    End Sub

    Private Sub DgvArticulos_RowRemoved(sender As Object, e As Pribeza.WinForms.DgvRowRemovedEventArgs) Handles DgvArticulos.RowRemoved
        ' Totals drop a removed line at once.
        CalculaTotales()
    End Sub

    Private Sub DgvArticulos_RowValidating(sender As Object, e As Pribeza.WinForms.DGVRowValidatingEventArgs) Handles DgvArticulos.RowValidating
        Dim row = DgvArticulos.Rows(e.RowIndex)
        ' Only existing rows with positive units are checked; returns, zero-unit lines and
        ' articles without a minimum margin always pass.
        If row.IsNewRow OrElse row.Cells(clUds.ColumnIndex).Value <= 0 Then Exit Sub
        Dim margen = FENLEREN.Data.Cache.Cache.Articulos.MargenMinimo(row.Cells(clArticulo.ColumnIndex).Value)
        If Not margen.HasValue Then Exit Sub
        Dim factorConversion = FENLEREN.Data.Cache.Cache.Articulos.FactorConversion(row.Cells(clArticulo.ColumnIndex).Value, row.Cells(clUndMedida.ColumnIndex).DataValue)
        Dim importe = row.Cells(clImporte.ColumnIndex).Value
        ' Line cost scales unit cost by units and the article's conversion factor for the chosen
        ' unit, e.g. cost 2 × 10 units × factor 12 = 240.
        Dim costeLinea = row.Cells(clCoste.ColumnIndex).Value * row.Cells(clUds.ColumnIndex).Value * factorConversion
        Dim margenLinea As Decimal
        ' GetCostesLinea derives the line margin from cost and amount, taking the header discounts
        ' TxtDtoGral, TxtDtoPp and TxtRappel into account.
        Math.GetCostesLinea(costeLinea, importe, 0, 0, margenLinea, New Decimal() {TxtDtoGral.Value, TxtDtoPp.Value, TxtRappel.Value})
        If margenLinea < margen Then
            MessageBox.Show(String.Format("No se respeta el margen mínimo de venta para el artículo {0}: {1}" & vbNewLine & "Por favor, revise los importes del documento e inténtelo de nuevo.", row.Cells(clArticulo.ColumnIndex).Value, row.Cells(clNombreArticulo.ColumnIndex).Value), "No se cumple el margen mínimo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Cancelling keeps the user on the row until the amounts are corrected.
            e.Cancel = True
        End If

    End Sub

    Private Sub DgvArticulos_UpdateSummaryCell(sender As Object, e As Pribeza.WinForms.UpdateSummaryEventArgs) Handles DgvArticulos.UpdateSummaryCell

        If e.ColumnIndex = clArticulo.ColumnIndex Then
            ' Subtracts one for the new-row placeholder the grid keeps at the bottom.
            DgvArticulos.Columns(clArticulo.ColumnIndex).SummaryCell.Value = (DgvArticulos.Rows.Count - 1).ToString & " Lineas"
        End If
    End Sub

#End Region

#Region "CP-Población"
    Private Sub CmdSearchPobla_Click(sender As Object, e As EventArgs) Handles CmdSearchPobla.Click
        ' The focused control must validate before a search starts.
        If Validate() = False Then Exit Sub
        ' The Tag tells SearchPoblacion which address block receives the result; the shipping
        ' button sets the Tag of this same button.
        CmdSearchPobla.Tag = "Normal"
        TxtCodPostal.Select()
        TPoblaciones.Search()
    End Sub

    ''' <summary>
    ''' SubItems 1 to 3 of the chosen item fill postal code, town and province; when no item is
    ''' chosen nothing changes.
    ''' </summary>
    Private Sub SearchPoblacion(sender As Object, e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
        e.Handled = True
        If e.Item Is Nothing Then Exit Sub
        ' Any Tag other than "Normal" fills the shipping address.
        If CmdSearchPobla.Tag = "Normal" Then
            TxtCodPostal.Text = e.Item.SubItems(1).Text
            CmbPoblacion.Text = e.Item.SubItems(2).Text
            CmbProvincia.Text = e.Item.SubItems(3).Text
        Else
            TxtCodPostalEnvio.Text = e.Item.SubItems(1).Text
            CmbPoblacionEnvio.Text = e.Item.SubItems(2).Text
            CmbProvinciaEnvio.Text = e.Item.SubItems(3).Text
        End If
    End Sub

    Private Sub TxtCodPostal_TextChanged(sender As Object, e As EventArgs) Handles TxtCodPostal.TextChanged
        ' Values set while the form loads trigger no lookup or copying.
        If IsLoading Then Exit Sub
        ' Only edits made while the box has focus query TPoblaciones for town and province.
        If TxtCodPostal.Focused Then
            TPoblaciones.GetPoblacion(TxtCodPostal.Text, CmbPoblacion.Text, CmbProvincia.Text, CmbPais.IdValue)
        End If
        ' While CopiarDireccion is set, the shipping postal code mirrors the main one.
        If CopiarDireccion Then
            TxtCodPostalEnvio.Text = TxtCodPostal.Text
        End If
        ' The Tag keeps the last code seen by this handler.
        TxtCodPostal.Tag = TxtCodPostal.Text
    End Sub

    Private Sub CmbPoblacion_Enter(sender As Object, e As EventArgs) Handles CmbPoblacion.Enter
        ' Fills the town list for the current postal code each time the combo is entered.
        TPoblaciones.LoadPoblaciones(TxtCodPostal.Text, CmbPoblacion)
    End Sub

    Private Sub CmdSearchPoblacionEnvio_Click(sender As Object, e As EventArgs) Handles CmdSearchPoblacionEnvio.Click
        If Validate() = False Then Exit Sub
        CmdSearchPobla.Tag = "Envío"
        TxtCodPostalEnvio.Select()
        TPoblaciones.Search()
    End Sub

#End Region


End Class
End Namespace
