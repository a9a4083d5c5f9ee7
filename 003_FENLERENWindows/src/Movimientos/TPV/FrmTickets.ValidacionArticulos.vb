' Checks the article and variant cells of the ticket line grid as they are committed, and fills in
' the rest of the line. ValidateArticulo resolves the typed value first as a barcode and then as
' an article code. It refuses obsolete articles and blocked article changes. Otherwise it copies
' description, VAT, unit, variant, warehouse, location, cost, price and discount onto the row. The
' steps share form-level readers (TArticulos, TVariantes, TTarifas, TClientes, TTjDto), and later
' steps read whatever record an earlier step loaded, so the order of reads matters.
' ValidateVariante looks up a variant code with whatever article TVariantes currently holds, which
' ValidateArticulo sets.
Imports System.Data.SqlClient
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments

Namespace Movimientos.TPV
Partial Public Class FrmTickets
    Inherits FENLEREN.Windows.Components.BaseWindow

    ''' <summary>
    ''' Acts only on the article column with a non-empty value, and only when both UpdateUds and
    ''' UpdateCliente return False. Because e is passed ByRef, any change to Cancel, Handled or
    ''' NewValue goes back to the grid.
    ''' </summary>
    Private Sub ValidateArticulo(ByRef e As DGVCellValidatingEventArgs)
        Dim bIsNew As Boolean = False
        ' Taken before any edit is cancelled, because the blocked-change check, the unit prefill
        ' and the quick-line branch all depend on whether this row was the grid's new row.
        bIsNew = DgvArticulos.CurrentRow.IsNewRow

        Dim lColArticulo As Integer = ClArticulo.ColumnIndex

        If e.ColumnIndex = lColArticulo _
            AndAlso Not e.NewValue = String.Empty Then

            If Not UpdateUds(e) AndAlso Not UpdateCliente(e) Then

                Dim sCodigoArticulo As String = e.NewValue

                Dim dCantidad As Decimal = 0
                Dim sUDVenta As String = String.Empty
                Dim sVariante As String = Nothing
                Dim sLote As String = String.Empty
                Dim dCaducidad As Date? = Nothing

                If Preferences.CurrentEmpresa.CdArFixed Then
                    ' For example, with CdArChars set to 6, "123" becomes "000123". Only the
                    ' lookup by code uses the padded value; the barcode lookup uses the raw input.
                    sCodigoArticulo = sCodigoArticulo.PadLeft(Preferences.CurrentEmpresa.CdArChars, "0"c)
                End If

                ' Fills sLote and dCaducidad from the raw input when it carries them; both are
                ' copied onto the row further down.
                Data.Validations.Validations.UnPackEan128(e.NewValue, sLote, dCaducidad)

                ' OrElse short-circuits, so the code lookup runs only when the barcode lookup
                ' fails. A barcode hit can also supply the sale unit, the variant and the
                ' quantity.
                If TArticulos.ReadByBarcode(e.NewValue, sUDVenta, sVariante, dCantidad) OrElse TArticulos.Read(sCodigoArticulo) Then
                    If Not TArticulos.Found Then
                        ' An unknown code is left to the column's own lookup, which refuses it with
                        ' RelatedFieldNotFound: DgvArticulos_CellValidationFails opens DlgCodigoErroneo.
                    Else
                        ' From here on the cell holds the article ID, not the text that was typed.
                        e.NewValue = TArticulos.ID
                        e.Handled = True

                        ' With change-blocking enabled, replacing the article on an existing line
                        ' shows the dialog, puts the old value back and cancels.
                        If Preferences.CurrentEmpresa.BloqueCambioArticuloTickets AndAlso Not bIsNew AndAlso e.NewValue <> DgvArticulos.CurrentCell.Value Then
                            Using DlgBloqueoArticulo As New DlgBloqueoArticulo
                                DlgBloqueoArticulo.ShowDialog()
                            End Using

                            e.Handled = True
                            e.Cancel = True
                            e.NewValue = DgvArticulos.CurrentCell.Value

                            Exit Sub
                        End If

                        ' An obsolete article marks the cell with an error and cancels; no other
                        ' field on the line is filled.
                        If TArticulos.Obsoleto = Data.Maestros.Articulos.Obsolescencias.Obsoleto Then
                            DgvArticulos.Rows(e.RowIndex).Cells(lColArticulo).ErrorText = "El Artículo indicado está marcado como obsoleto y no puede ser vendido."
                            e.Cancel = True
                        Else
                            Dim dgvr As DGVRow = DgvArticulos.Rows(e.RowIndex)

                            ' Lot and expiry are overwritten when the article changes or when the
                            ' scan carried a lot. Validating the same article again without a lot
                            ' keeps the stored values.
                            If dgvr.Cells(ClArticulo).Value <> e.NewValue OrElse Not sLote = String.Empty Then
                                dgvr.Cells(ClLote).Value = sLote
                                dgvr.Cells(ClCaducidad).Value = dCaducidad
                            End If

                            ' A sale unit that came with the barcode takes priority over the
                            ' article's default unit.
                            sUDVenta = If(String.IsNullOrEmpty(sUDVenta), TArticulos.UndMedida, sUDVenta)
                            Dim bUnirLineas As Boolean = Preferences.CurrentEmpresa.UnirLineas

                            Dim dUds As Decimal = GetUdsVenta(dCantidad, bUnirLineas)

                            ' When AddOnPreviousLine returns True, the quantity has gone onto an
                            ' earlier matching line, so this edit is dropped.
                            If bUnirLineas AndAlso AddOnPreviousLine(e.NewValue, sUDVenta, sVariante, dUds) Then
                                e.Cancel = True
                                Exit Sub
                            End If


                            ' The line is reloaded only when the article, or a variant supplied by
                            ' the barcode, differs from what the row already holds. Validating an
                            ' unchanged value again leaves price and discount as they are.
                            If Not DgvArticulos.Rows(e.RowIndex).Cells(lColArticulo).Value = e.NewValue OrElse (Not sVariante Is Nothing AndAlso Not dgvr.Cells(ClVariante).DataValue = sVariante) Then


                                If bIsNew Then
                                    ' Units are prefilled only on a new row, so the quantity of an
                                    ' existing line is never reset.
                                    DgvArticulos.Rows(e.RowIndex).Cells(ClUnidades.ColumnIndex).Value = dUds
                                End If

                                DgvArticulos.Rows(e.RowIndex).Cells(ClDescripcion.ColumnIndex).Value = TArticulos.Nombre
                                DgvArticulos.Rows(e.RowIndex).Cells(ClIVA.ColumnIndex).Value = TArticulos.IVA

                                dgvr.Cells(ClUndMedida).DataValue = If(String.IsNullOrEmpty(sUDVenta), TArticulos.UndMedida, sUDVenta)
                                ' Replaces the Nombre written a few lines above with ComputedName.
                                dgvr.Cells(ClDescripcion).Value = TArticulos.ComputedName
                                If Preferences.CurrentEmpresa.GestionaVariantes Then
                                    TVariantes.Articulo = e.NewValue
                                    TVariantes.Read(sVariante)
                                    dgvr.Cells(ClVariante).DataValue = sVariante
                                    dgvr.Cells(ClNombreVariante).DataValue = TVariantes.Nombre
                                End If

                                If String.IsNullOrEmpty(dgvr.Cells(ClAlmacen).DataValue) Then
                                    dgvr.Cells(ClAlmacen).DataValue = TxtAlmacen.Text
                                End If

                                'El almacén no puede ejecutarse automáticamente porque no se ha establecido nunca un valor...
                                If ClUbicacion.Visible Then dgvr.Cells(ClUbicacion).Value = FENLEREN.Data.Cache.Cache.Articulos.Ubicacion(CStr(e.NewValue), CStr(dgvr.Cells(ClAlmacen).DataValue))

                                ' The cost lookup uses the warehouse, variant, location and lot
                                ' cells, so those cells have to be set before this line.
                                dgvr.Cells(ClCoste).Value = TArticulos.GetPMP(TArticulos.ID, dgvr.Cells(ClAlmacen).Value, dgvr.Cells(ClVariante).Value, dgvr.Cells(ClUbicacion).Value, dgvr.Cells(ClLote).Value, Nothing, Nothing)

                                ' The customer's tariff is read only when no tariff has been typed
                                ' on the ticket.
                                If TxtTarifa.Text = String.Empty Then TTarifas.Read(TClientes.ComputedTarifa)
                                ' Makes sure TArticulos holds the line's article again before
                                ' pricing.
                                If TArticulos.ID <> e.NewValue Then TArticulos.Read(CStr(e.NewValue))

                                Dim dDto As Decimal = Nothing
                                Dim dDto1 As Decimal = Nothing

                                ' GetPrecioCli returns the discounts through dDto and dDto1.
                                ' Without a date nothing is priced, and both discounts stay at 0.
                                If Not TxtFecha.DateValue Is Nothing Then Data.Math.Math.GetPrecioCli(TxtFecha.DateValue, TArticulos, TTarifas, TxtCliente.Text, "", True, dgvr.Cells(ClUndMedida).DataValue, dgvr.Cells(ClVariante).DataValue, dgvr.Cells(ClUnidades).Value, dgvr.Cells(ClPrecio).Value, dDto, dDto1, Nothing)
                                ' dDto holds the first discount percentage. When it is 0, the
                                ' second discount takes its place, so a single discount passes
                                ' through unchanged.
                                If dDto = 0 Then
                                    dDto = dDto1
                                    dDto1 = 0
                                End If

                                ' Two discounts are chained rather than added: 10 and 5 give 10 +
                                ' 5 − (5·10/100) = 14.5.
                                If Not dDto1 = 0 Then
                                    dDto = System.Math.Round(dDto + dDto1 - ((dDto1 * dDto) / 100), 2, MidpointRounding.AwayFromZero)
                                End If

                                dgvr.Cells(ClDto.ColumnIndex).Value = dDto
                                Dim dDtoTj As Decimal = If(Not TxtTjDto.Text = String.Empty, TTjDto.DtoPorcentaje, 0)
                                ' The discount-card percentage works as a minimum: the line keeps
                                ' whichever discount is larger, the computed one or the card's.
                                dgvr.Cells(ClDto.ColumnIndex).Value = System.Math.Max(dgvr.Cells(ClDto.ColumnIndex).Value, dDtoTj)

                                If TArticulos.TextoVariable Then EditaTextoLinea()

                                ' In quick-line mode, a new row with a nonzero price and nonzero
                                ' units is committed at once instead of waiting for the user to
                                ' tab through it.
                                If Preferences.CurrentEmpresa.LineaRapida AndAlso Not dgvr.Cells(ClPrecio.ColumnIndex).Value = 0 AndAlso Not dgvr.Cells(ClUnidades.ColumnIndex).Value = 0 Then

                                    If bIsNew Then
                                        ' The pending edit is cancelled, the article ID is written
                                        ' directly into the first cell, and editing starts again
                                        ' on the last row.
                                        DgvArticulos.CancelEdit()
                                        DgvArticulos.CurrentRow.Cells(0).Value = e.NewValue
                                        DgvArticulos.Row = DgvArticulos.Rows.Count - 1
                                        DgvArticulos.BeginEdit()

                                        'Calculamos el último campo y disparamos el Importe_Validating
                                        dgvr.Cells(ClImporte.ColumnIndex).Value = Data.Math.Math.GetImporteLinea(dgvr.Cells(ClUnidades.ColumnIndex).Value, dgvr.Cells(ClPrecio.ColumnIndex).Value, dgvr.Cells(ClDto.ColumnIndex).Value, 0, 0)

                                        If Preferences.CurrentEmpresa.MostrarMargenesMovimientos AndAlso TxtFecha.DateValue IsNot Nothing Then
                                            ' Gives the unit price without VAT: an amount of 121
                                            ' for 1 unit at 21% VAT gives 121·100/121 = 100. Zero
                                            ' units give 0.
                                            Dim dPrecioFinal As Object = If(dgvr.Cells(ClUnidades).Value = 0, 0, dgvr.Cells(ClImporte).Value / dgvr.Cells(ClUnidades).Value) * 100 / (100 + FENLEREN.Data.Cache.Cache.IVA.GetIva(CStr(dgvr.Cells(ClIVA).DataValue), TxtFecha.DateValue))
                                            ' Margin measured on the sale price: with a price of
                                            ' 100 and a cost of 80, (100−80)·100/100 = 20.
                                            dgvr.Cells(ClMrgNeto).Value = If(dPrecioFinal = 0, 0, System.Math.Round((dPrecioFinal - dgvr.Cells(ClCoste).Value) * 100 / dPrecioFinal, 2, MidpointRounding.AwayFromZero))
                                            ' Margin measured on cost, using the same figures:
                                            ' 20·100/80 = 25. A cost of 0 gives 0 instead of
                                            ' dividing by zero.
                                            dgvr.Cells(ClMrgPmp).Value = If(dgvr.Cells(ClCoste).Value = 0, 0, System.Math.Round((dPrecioFinal - dgvr.Cells(ClCoste).Value) * 100 / dgvr.Cells(ClCoste).Value, 2, MidpointRounding.AwayFromZero))
                                        End If

                                        DisableAutoRecal = False

                                        CalculaTotales()
                                        ' The line has already been committed above, so the typed
                                        ' value is cleared and this validation is cancelled.
                                        e.NewValue = String.Empty
                                        e.Cancel = True
                                    End If
                                End If

                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only for a non-empty value, and sets Handled before the lookup, so the grid's own
    ''' validation does not run for this cell.
    ''' </summary>
    Private Sub ValidateVariante(ByRef e As DGVCellValidatingEventArgs)
        If Not e.NewValue = String.Empty Then

            ' Codes are padded to two digits, so "5" is looked up as "05".
            TVariantes.Read(e.NewValue.ToString.PadLeft(2, "0"c))
            e.Handled = True

            If Not TVariantes.Found Then

                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el código de variante especificado."
                e.Cancel = True

            Else

                If TVariantes.Obsoleto = Data.Maestros.Articulos.Obsolescencias.Obsoleto Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha proporcionado se encuentra obsoleto."
                    e.Cancel = True
                    Exit Sub
                End If

                DgvArticulos.Rows(e.RowIndex).Cells(ClNombreVariante).Value = TVariantes.Nombre
                ' The cell stores the variant ID, and the name column is filled to match it.
                e.NewValue = TVariantes.ID

            End If
        End If
    End Sub
End Class
End Namespace
