' Handles the payment, ticket-conversion, detail-grid validation and locking side of the
' reservations form. The payment buttons act only on a found reservation that has no ticket yet.
' After any change they re-read the current record and reload the form, so the payments list and
' the lock state are refreshed together. Typed article and variant codes are validated in the grid
' and resolved to stored IDs, and the rest of the line is filled from the article, tariff and
' client. Totals are recomputed through Bases, and EnableForm locks editing as soon as a payment
' or ticket exists.
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.DataBases.Filters
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Proveedores
Imports FENLEREN.Data.Movimientos.Comerciales
Imports FENLEREN.Data.Validations
Imports FENLEREN.Windows.General
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Movimientos.TPV
Partial Public Class FrmReservas
    Inherits BaseWindow

#Region "Tab Cobros"
#Region "Cobrar Albarán"
    ''' <summary>
    ''' Starts a payment only when a code is entered, the reservation is found and AskForSave
    ''' returns True. A reservation that already has a ticket is refused before anything else is
    ''' checked.
    ''' </summary>
    Private Sub CmdCobrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCobrar.Click
        If TxtCodigo.Text <> String.Empty AndAlso TReservas.Found() AndAlso AskForSave(SaveReasons.SubDialog) Then
            If Not String.IsNullOrEmpty(TReservas.Ticket) Then
                MessageBox.Show("No se pueden hacer cobros en reservas ya entregadas", "Imposible continuar", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            If FENLEREN.Data.Math.Math.RelativeBiggerOrEqual(TReservas.Total, TReservas.Pagado) Then
                MessageBox.Show("Esta Reserva ya se ha cobrado por completo." + vbCrLf +
                    "Si desea modificar un cobro primero elimine el cobro correspondiente en la pestaña de cobros.", "Albarán cobrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            Try
                ' A False result from CobraReserva ends the click without reloading the form. On
                ' success, the record is re-read and LoadDBRow redisplays it, so the new payment
                ' and the resulting lock state both show. Any exception from the payment or the
                ' reload is shown in a message and goes no further.
                If Not CobraReserva(TReservas.ID, True) Then Return
                DB.Read(DB.ID)
                LoadDBRow()
            Catch ex As Exception
                MessageBox.Show("Ha ocurrido un error al realizar la operación:" + vbCrLf + ex.Message, "Error!",
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Deletes the first selected payment. It is refused when the reservation has a ticket or when
    ''' the payment belongs to a cash closing.
    ''' </summary>
    Private Sub CmdBorrarPago_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdBorrarPago.Click
        ' The Integer count converts to Boolean, so any selection of one or more items passes this
        ' test.
        If lstPagos.SelectedIndices.Count Then
            If AskForSave(SaveReasons.SubDialog) Then
                If Not String.IsNullOrEmpty(TReservas.Ticket) Then
                    MessageBox.Show("No se pueden cancelar cobros en reservas ya entregadas", "Imposible continuar", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If

                ' A non-empty closing column means the payment is already part of a cash closing,
                ' and such payments can never be removed here.
                If lstPagos.SelectedItems(0).SubItems(ClCierrePago.Index).Text <> String.Empty Then
                    MessageBox.Show("La entrega a cuenta que ha seleccionado se encuentra en un cierre " &
                                    "de caja y no puede ser eliminado.",
                                    "Imposible eliminar", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

                ' The default button is No, so pressing Enter keeps the payment.
                If MessageBox.Show("¿Está seguro de querer borrar el pago seleccionado?", "¿Borrar Pago?",
                                MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Return

                ' The list item's Tag holds the key passed to TEntregas.Delete. On failure, the
                ' connection's last error message is shown and the form is not reloaded.
                If Not TEntregas.Delete(lstPagos.SelectedItems(0).Tag) Then
                    MessageBox.Show("ERROR: No se ha podido borrar la entrega a cuenta." + vbCrLf +
                        FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "ERROR Borrando el pago", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
                ' The record is re-read so the payments list and the paid amount reflect the
                ' deletion.
                DB.Read(DB.ID)
                LoadDBRow()
                MessageBox.Show("Pago borrado con éxito", "Pago borrado", MessageBoxButtons.OK)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies the same closing-column rule as the delete handler, but also requires exactly one
    ''' selected item.
    ''' </summary>
    Private Sub LstPagos_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstPagos.SelectedIndexChanged
        CmdBorrarPago.Enabled = ((lstPagos.SelectedItems.Count = 1) AndAlso
            (lstPagos.SelectedItems(0).SubItems(ClCierrePago.Index).Text = String.Empty))
    End Sub
#End Region
#Region "Generar Ticket"
    ''' <summary>
    ''' Opens the tickets form. If the reservation already has a ticket, that ticket is loaded.
    ''' Otherwise a new one is prefilled with the reservation's header, lines and amount paid.
    ''' </summary>
    Private Sub CmdGeneraTicket_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdGeneraTicket.Click
        If Not AskForSave(SaveReasons.SubDialog) Then Return
        If Not TReservas.Found() Then
            MessageBox.Show("Seleccione una reserva que convertir en albarán", "Seleccionar reserva",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Dim frm As FrmTickets = CType(ShowForm(GetType(FrmTickets)), FrmTickets)
        ' Only the ticket ID is passed in this branch, so nothing from the reservation is copied
        ' over an existing ticket.
        If Not String.IsNullOrEmpty(TReservas.Ticket) Then
            frm.IDTextBox.Text = TReservas.Ticket
            frm.IDTextBox.Validar()
        Else
            ' The header and lines are copied only after the ID box has been set to "." and
            ' validated.
            frm.IDTextBox.Text = "."
            frm.IDTextBox.Validar()

            frm.TxtCliente.DataBaseValue = TxtCliente.Text
            frm.TxtTarifa.Text = TxtTarifa.Text
            frm.TxtNombre.Text = TxtNombre.Text
            frm.TxtApellido1.Text = TxtApellido1.Text
            frm.TxtApellido2.Text = TxtApellido2.Text
            frm.TxtNombreComercial.Text = TxtNombreComercial.Text
            frm.TxtTelefonos.Text = TxtTelefonos.Text
            frm.TxtNif.Text = TxtNif.Text
            frm.CmbTipoNif.SelectedIndex = CmbTipoNif.SelectedIndex
            frm.CmbRegimenIVA.SelectedIndex = CmbRegimenIVA.SelectedIndex
            frm.TxtDomicilio.Text = TxtDomicilio.Text
            frm.TxtCodPostal.Text = TxtCodPostal.Text
            frm.CmbPoblacion.Text = CmbPoblacion.Text
            frm.CmbProvincia.Text = CmbProvincia.Text
            frm.CmbPais.IdValue = CmbPais.IdValue
            frm.TxtObservacionesPantalla.Text = TxtObservacionesPantalla.Text
            frm.TxtObservacionesImpresora.Text = TxtObservacionesImpresora.Text
            frm.TxtReserva.Text = TxtCodigo.Text
            ' The amount already paid on the reservation carries over to the ticket as its advance
            ' payment.
            frm.TxtAnticipo.Value = TReservas.Pagado

            ' The grid's placeholder new row is skipped, so only real lines are copied.
            For Each row As DGVRow In DgvArticulos.Rows
                If Not row.IsNewRow Then
                    Dim od As New DGVRow
                    ' The row is normalized against the ticket grid before its cells are addressed
                    ' through that form's columns.
                    frm.DgvArticulos.Rows.NormalizeRow(od)
                    od.Cells(frm.ClArticulo).Value = row.Cells(ClArticulo).Value
                    od.Cells(frm.ClAlmacen).Value = row.Cells(ClAlmacen).Value
                    od.Cells(frm.ClDescripcion).Value = row.Cells(ClDescripcion).Value
                    od.Cells(frm.ClVariante).Value = row.Cells(ClVariante).Value
                    od.Cells(frm.ClUndMedida).Value = row.Cells(ClUndMedida).Value
                    od.Cells(frm.ClUnidades).Value = row.Cells(ClUnidades).Value
                    od.Cells(frm.ClPrecio).Value = row.Cells(ClPrecio).Value
                    od.Cells(frm.ClDto).Value = row.Cells(ClDto).Value
                    od.Cells(frm.ClIVA).Value = row.Cells(ClIVA).Value
                    ' Cost is not copied from the reservation. It is looked up as the weighted
                    ' average cost for the same article, warehouse and variant.
                    od.Cells(frm.ClCoste).Value = TArticulos.GetPMP(row.Cells(ClArticulo).Value,
                        row.Cells(ClAlmacen).Value, row.Cells(ClVariante).Value)
                    od.Cells(frm.ClPrecio).Value = row.Cells(ClPrecio).Value
                    od.Cells(frm.ClTipoIVA).Value = row.Cells(ClTipoIVA).Value
                    od.Cells(frm.ClImporte).Value = row.Cells(ClImporte).Value
                    od.Cells(frm.ClNeto).Value = row.Cells(ClNeto).Value
                    frm.DgvArticulos.Rows.Add(od)
                End If
            Next

            ' The ticket totals are computed once, after every line has been added.
            frm.CalculaTotales()
        End If
    End Sub
#End Region
#End Region
#Region "Eliminar un artículo del detalle"
    ''' <summary>
    ''' Validates the article column. A value starting with "*" sets the unit count instead. Any
    ''' other value is resolved by barcode first and then by article code, and the line is filled
    ''' from the result.
    ''' </summary>
    Private Sub ValidateArticulo(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
        ' Read before any cells are changed, because units are only preset on a new row and the
        ' quick-line mode only applies to one.
        Dim isNewRow As Boolean = DgvArticulos.CurrentRow.IsNewRow
        Dim ac As Integer = ClArticulo.ColumnIndex

        If e.ColumnIndex = ac AndAlso e.NewValue <> String.Empty Then
            ' A "*n" entry updates the unit count, and the cell edit is cancelled and emptied.
            If UpdateUds(e.NewValue) Then
                e.Cancel = True
                e.NewValue = String.Empty
            Else
                Dim art As String = e.NewValue
                Dim Cantidad As Decimal = 0
                Dim UdMedidaVenta As String = String.Empty
                Dim varianteNueva As String = Nothing
                ' With fixed-length codes, the value is left-padded with zeros. For example, with
                ' 6 characters, "42" becomes "000042".
                If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed Then art = art.PadLeft(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "0")
                Validations.UnPackEan128(e.NewValue, String.Empty, Nothing)
                ' The barcode lookup uses the raw value and can also return a sale unit, a variant
                ' and a quantity. If neither read returns True, the value passes with no error
                ' set.
                If TArticulos.ReadByBarcode(e.NewValue, UdMedidaVenta, varianteNueva, Cantidad) OrElse TArticulos.Read(art) Then
                    If Not TArticulos.Found() Then
                        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
                        e.Cancel = True
                        e.Handled = True
                    Else
                        ' The typed or scanned value is replaced by the article ID, so the cell
                        ' always stores the article code.
                        e.NewValue = TArticulos.ID
                        e.Handled = True

                        ' Obsolete articles are rejected before any line data is written.
                        If TArticulos.Obsoleto = Obsolescencias.Obsoleto Then
                            DgvArticulos.Rows(e.RowIndex).Cells(ac).ErrorText = "El Artículo indicado está marcado como obsoleto y no puede ser vendido."
                            e.Cancel = True
                            Return
                        End If

                        Dim row As DGVRow = DgvArticulos.Rows(e.RowIndex)
                        UdMedidaVenta = If(String.IsNullOrEmpty(UdMedidaVenta), TArticulos.UndMedida, UdMedidaVenta)
                        ' Units are derived from the barcode's quantity, which starts at 0 when no
                        ' barcode matched.
                        Dim udsVenta As Decimal = GetUdsVenta(Cantidad, False)

                        ' The line is refilled only when the article changes, or when a barcode
                        ' gives a different variant. Re-validating the same code leaves manual
                        ' edits intact.
                        If DgvArticulos.Rows(e.RowIndex).Cells(ac).Value <> e.NewValue OrElse
                                ((varianteNueva IsNot Nothing) AndAlso (row.Cells(ClVariante).DataValue <> varianteNueva)) Then
                            If isNewRow Then
                                DgvArticulos.Rows(e.RowIndex).Cells(ClUnidades.ColumnIndex).Value = udsVenta
                            End If

                            DgvArticulos.Rows(e.RowIndex).Cells(ClDescripcion.ColumnIndex).Value = TArticulos.Nombre
                            DgvArticulos.Rows(e.RowIndex).Cells(ClIVA.ColumnIndex).Value = TArticulos.IVA
                            row.Cells(ClUndMedida).DataValue = If(String.IsNullOrEmpty(UdMedidaVenta),
                                                                  TArticulos.UndMedida, UdMedidaVenta)
                            ' This overwrites the Nombre written two lines above with
                            ' ComputedName.
                            row.Cells(ClDescripcion).Value = TArticulos.ComputedName

                            ' When variants are managed, the variant is read even if the barcode
                            ' returned none, and both the variant and its name cells take the
                            ' result.
                            If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes Then
                                TVariantes.Articulo = e.NewValue
                                TVariantes.Read(varianteNueva)
                                row.Cells(ClVariante).DataValue = varianteNueva
                                row.Cells(ClNombreVariante).DataValue = TVariantes.Nombre
                            End If

                            ' An empty warehouse defaults to the header warehouse.
                            If String.IsNullOrEmpty(row.Cells(ClAlmacen).DataValue) Then
                                row.Cells(ClAlmacen).DataValue = TxtAlmacen.Text
                            End If

                            ' With no tariff on the form, the client's computed tariff is read
                            ' into TTarifas for the price lookup below.
                            If TxtTarifa.Text = String.Empty Then TTarifas.Read(TClientes.ComputedTarifa)

                            If TArticulos.ID <> e.NewValue Then
                                TArticulos.Read(e.NewValue)
                            End If
                            ' Both discounts start at 0. Without a date no price lookup runs, and
                            ' the line's discount ends as 0.
                            Dim d1, d2 As Decimal
                            If TxtFecha.DateValue IsNot Nothing Then
                                FENLEREN.Data.Math.Math.GetPrecioCli(
                                    TxtFecha.DateValue, TArticulos, TTarifas, TxtCliente.Text, "", True,
                                    row.Cells(ClUndMedida).DataValue, row.Cells(ClVariante).DataValue,
                                    row.Cells(ClUnidades).Value, row.Cells(ClPrecio).Value, d1, d2, Nothing)
                            End If

                            ' When only the second discount is set, it is moved into the first.
                            If d1 = 0 Then
                                d1 = d2
                                d2 = 0
                            End If

                            ' Two discounts are chained, not added: 10 and 5 give 10 + 5 -
                            ' 5*10/100 = 14.5. Any nonzero d2 converts to True.
                            If d2 Then d1 = CDec(Math.Round(d1 + d2 - d2 * d1 / 100, 2, MidpointRounding.AwayFromZero))
                            row.Cells(ClDto.ColumnIndex).Value = d1

                            'now we test if the article has a text array that needs to be informed
                            If TArticulos.TextoVariable Then
                                ' Articles with variable text open the line text editor as soon as
                                ' they are entered.
                                EditaTextoLinea()
                            End If

                            ' In quick-line mode, a new row that already has a price and units is
                            ' committed at once. The article goes into the first cell, the cursor
                            ' moves to the last row with editing resumed, the amount and totals
                            ' are computed, and this validation is cancelled with an empty value.
                            If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.LineaRapida Then
                                If row.Cells(ClPrecio.ColumnIndex).Value <> 0 AndAlso
                                        row.Cells(ClUnidades.ColumnIndex).Value <> 0 AndAlso isNewRow Then

                                    DgvArticulos.CancelEdit()
                                    DgvArticulos.CurrentRow.Cells(0).Value = e.NewValue
                                    DgvArticulos.Row = DgvArticulos.Rows.Count - 1
                                    DgvArticulos.BeginEdit()
                                    row.Cells(ClImporte.ColumnIndex).Value =
                                        FENLEREN.Data.Math.Math.GetImporteLinea(row.Cells(ClUnidades.ColumnIndex).Value,
                                                                           row.Cells(ClPrecio.ColumnIndex).Value,
                                                                           row.Cells(ClDto.ColumnIndex).Value, 0, 0)
                                    CalculaTotales()
                                    e.NewValue = String.Empty
                                    e.Cancel = True
                                    Return
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Variant codes are left-padded to two digits, so "3" is read as "03". Missing or obsolete
    ''' variants set an error and cancel the edit. An empty value is accepted unchanged.
    ''' </summary>
    Private Sub ValidateVariante(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
        If e.NewValue <> String.Empty Then
            TVariantes.Read(e.NewValue.ToString.PadLeft(2, "0"))
            e.Handled = True
            If Not TVariantes.Found() Then
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el código de variante especificado."
                e.Cancel = True
            ElseIf TVariantes.Obsoleto = Obsolescencias.Obsoleto Then
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha proporcionado se encuentra obsoleto."
                e.Cancel = True
            Else
                DgvArticulos.Rows(e.RowIndex).Cells(ClNombreVariante).Value = TVariantes.Nombre
                ' The value is normalized to the ID that was read, and the name cell is filled
                ' alongside it.
                e.NewValue = TVariantes.ID
            End If
        End If
    End Sub
    ''' <summary>
    ''' Does nothing while auto-recalculation is disabled, while loading, or when there is no date.
    ''' Totals are always computed with VAT included.
    ''' </summary>
    Protected Overridable Sub CalculaTotales()
        If DisableAutoRecal OrElse IsLoading Then
            Return
        End If
        If TxtFecha.DateValue Is Nothing Then Return
        Bases.RequiredValues.Fecha = CDate(TxtFecha.DateValue)
        ' The combo's index is cast directly, so its item order must match the RegimenesDeIva
        ' values.
        Bases.RequiredValues.Regimen = CType(CmbRegimenIVA.SelectedIndex, RegimenesDeIva)
        Bases.RequiredValues.IvaIncluido = True
        Bases.ComputeTotals()
        TxtTotal.Value = Bases.TotalLiquido
    End Sub
    ''' <summary>
    ''' Returns True only for "*" followed by a numeric value. "* 3" sets Unidades from "3", while
    ''' "*abc" or "3" return False and go on to the normal article lookup.
    ''' </summary>
    Private Function UpdateUds(ByVal NewValue As String) As Boolean
        If Not NewValue.StartsWith("*") Then Return False
        NewValue = NewValue.Substring(1).Trim
        If Not IsNumeric(NewValue) Then Return False
        Unidades = NewValue
        Return True
    End Function
#End Region

#Region "Enable and Disable elements"
    Private Sub EnableForm()
        ' The reservation becomes read-only once anything has been paid or once it has a ticket.
        Dim Bloqueado As Boolean = (TReservas.Pagado > 0 OrElse Not String.IsNullOrEmpty(TReservas.Ticket))

        TxtFecha.ReadOnly = Bloqueado
        TxtVendedor.ReadOnly = Bloqueado
        TxtCliente.ReadOnly = Bloqueado
        TxtAlmacen.ReadOnly = Bloqueado
        TxtReferencia.ReadOnly = Bloqueado
        TxtTarifa.ReadOnly = Bloqueado
        TxtObservacionesImpresora.ReadOnly = Bloqueado
        TxtObservacionesPantalla.ReadOnly = Bloqueado
        TxtNombre.ReadOnly = Bloqueado
        TxtApellido1.ReadOnly = Bloqueado
        TxtApellido2.ReadOnly = Bloqueado
        TxtNombreComercial.ReadOnly = Bloqueado
        TxtDomicilio.ReadOnly = Bloqueado
        TxtCodPostal.ReadOnly = Bloqueado
        TxtNif.ReadOnly = Bloqueado
        TxtTelefonos.ReadOnly = Bloqueado
        CmbPoblacion.Enabled = Not Bloqueado
        CmbProvincia.Enabled = Not Bloqueado
        CmbPais.Enabled = Not Bloqueado
        CmbRegimenIVA.Enabled = Not Bloqueado
        ' Save and Delete are disabled along with the fields, so a locked reservation cannot be
        ' edited or removed here. Payments stay available through the payment tab.
        CmdSave.Enabled = Not Bloqueado
        CmdDelete.Enabled = Not Bloqueado

        ' The whole article grid follows the same lock.
        DgvArticulos.ReadOnly = Bloqueado
    End Sub
#End Region

    ''' <summary>
    ''' Returns when there is no current connection, and loads payments only while the payments tab
    ''' is selected.
    ''' </summary>
    Private Sub LoadDocuments()
        If FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection Is Nothing Then Return

        If TabTickets.SelectedTab.Equals(TbpCobros) Then LoadCobros()
    End Sub
End Class
End Namespace
