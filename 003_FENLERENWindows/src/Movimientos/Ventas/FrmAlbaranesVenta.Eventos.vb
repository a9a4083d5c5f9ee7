Imports CrystalDecisions.Shared
Imports FENLEREN.Data
Imports FENLEREN.Data.Auxiliar
Imports FENLEREN.Data.Bases
Imports FENLEREN.Data.Cache
Imports FENLEREN.Data.Contabilidad
Imports FENLEREN.Data.Errors
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Mail
Imports FENLEREN.Data.MainTables
Imports FENLEREN.Data.Math
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Movimientos.Compras
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.Data.Movimientos.Ventas
Imports FENLEREN.Data.SqlDataTypes
Imports FENLEREN.Data.Validations
Imports FENLEREN.Data.Validations.Validations
Imports FENLEREN.Environment
Imports FENLEREN.SII
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.BaseControls.RawPrinter
Imports FENLEREN.Windows.Cache
Imports FENLEREN.Windows.Cache.Impresoras
Imports FENLEREN.Windows.Cache.Plantillas
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Forms
Imports FENLEREN.Windows.Forms.Maestros.Clientes
Imports FENLEREN.Windows.Maestros.Articulos
Imports FENLEREN.Windows.Movimientos.Almacen
Imports FENLEREN.Windows.Movimientos.Almacen.Management
Imports FENLEREN.Windows.Movimientos.Comercial
Imports FENLEREN.Windows.Movimientos.CommonDialogs
Imports FENLEREN.Windows.Movimientos.Compras
Imports FENLEREN.Windows.Movimientos.Contabilidad
Imports FENLEREN.Windows.Movimientos.TPV
Imports FENLEREN.Windows.Movimientos.Tesoreria
Imports FENLEREN.Windows.Movimientos.Ventas.Dialogos
Imports FENLEREN.Windows.ProcessWindows
Imports FENLEREN.Windows.Tools
Imports Pribeza
Imports Pribeza.Data
Imports Pribeza.Environment
Imports Pribeza.IO
Imports Pribeza.IO.MAPI
Imports Pribeza.Injection
Imports Pribeza.Math
Imports Pribeza.Security
Imports Pribeza.WinForms
Imports System
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Namespace Movimientos.Ventas
    Partial Public Class FrmAlbaranesVenta

        Private Sub CmbIBAN_Enter(sender As System.Object, e As System.EventArgs) Handles CmbIBAN.Enter
            'cargamos el IBAN del Cliente
            CmbIBAN.Items.Clear()

            ' The list is rebuilt on every entry, so it always shows the accounts of the customer
            ' currently typed.
            CmbIBAN.LoadColumn(Preferences.CurrentSchema, "BancosClientes", "IBAN", _
                                        New SearchTextField("Cliente", TxtCliente.Text, SearchCondition.Equal, New String() {"Cliente"}))

            If TxtDelegacion.Text <> String.Empty AndAlso _
                TDelegaciones.IBAN <> String.Empty Then
                CmbIBAN.Items.Add(TDelegaciones.IBAN)
            End If
        End Sub

        Private Sub CmbIBAN_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbIBAN.SelectedIndexChanged

            ' Skipped while loading, so loading the IBAN does not overwrite the stored bank.
            If Not IsLoading Then 'Elimina la repetición del evento:)
                CmbBanco.IdValue = TClientes.GetSwift(CmbIBAN.Text)

                If TxtDelegacion.Text <> String.Empty AndAlso _
                    TDelegaciones.IBAN = CmbIBAN.Text Then
                    ' When the selected IBAN is the delegation's, its bank replaces the one found for
                    ' the customer.
                    CmbBanco.IdValue = TDelegaciones.Banco
                End If
            End If

        End Sub

        Private Sub CmbPais_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbPais.SelectedIndexChanged
            If CopiarDireccion Then CmbPaisEnvio.IdValue = CmbPais.IdValue
            CmbPais.Tag = CmbPais.IdValue
        End Sub

        Private Sub CmbPoblacionEnvio_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPoblacionEnvio.Enter
            TPoblaciones.LoadPoblaciones(TxtCodPostalEnvio.Text, CmbPoblacionEnvio)
        End Sub

        Private Sub CmbPoblacion_Enter(sender As Object, e As EventArgs) Handles CmbPoblacion.Enter
            TPoblaciones.LoadPoblaciones(TxtCodPostal.Text, CmbPoblacion)
        End Sub

        Private Sub CmbPoblacion_TextChanged(sender As System.Object, e As System.EventArgs) Handles CmbPoblacion.TextChanged
            If CopiarDireccion Then CmbPoblacionEnvio.Text = CmbPoblacion.Text
            CmbPoblacion.Tag = CmbPoblacion.Text
        End Sub

        Private Sub CmbProvincia_TextChanged(sender As System.Object, e As System.EventArgs) Handles CmbProvincia.TextChanged
            If CopiarDireccion Then CmbProvinciaEnvio.Text = CmbProvincia.Text
            CmbProvincia.Tag = CmbProvincia.Text
        End Sub

        Private Sub CmdBorrarPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBorrarPago.Click
            ' Pending changes are saved before the delete, because the record is reread afterwards
            ' and unsaved edits would be lost.
            If LstAnticipos.SelectedIndices.Count <> 0 AndAlso AskForSave(SaveReasons.SubDialog) Then
                With CType(LstAnticipos.SelectedItems(0), ItemEntrega)
                    ' Only Documento advances can be deleted here; other types are left untouched.
                    If .Tipo = ItemEntrega.TiposDePago.Documento Then
                        If MessageBox.Show("¿Está seguro de querer borrar el anticipo seleccionado?", "¿Borar anticipo?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.No Then
                            If Not TEntregas.Delete(.ID) Then
                                ShowDbErrorMessage(TEntregas.ICONN.LastErrorMsg)
                            Else
                                ' Reread so the deleted advance and the changed totals disappear
                                ' from screen.
                                DB.Read(DB.Id)
                                LoadDBRow()
                                MessageBox.Show("Anticipo borrado con éxito", "Anticipo borrado", MessageBoxButtons.OK)
                            End If
                        End If
                    End If
                End With
            End If
        End Sub

        Private Sub CmdCobrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCobrar.Click
            If IdTxt.Text = String.Empty Then Exit Sub
            If Not TAlbaranesVenta.Found Then Exit Sub
            If Me.Modified AndAlso MessageBox.Show("El Albarán que pretende cobrar ha sido modificada. Debe guardar los cambios antes de continuar. ¿Desea guardarlos ahora?", "¿Guardar cambios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub
            If Not Me.Save Then Exit Sub

            If FENLEREN.Data.Math.Math.RelativeBiggerOrEqual(TAlbaranesVenta.Liquido, TAlbaranesVenta.Pagado) Then
                MessageBox.Show("Este Albarán ya se ha cobrado por completo." & vbCrLf & "Si desea modificar un cobro primero elimine el cobro correspondiente en la pestaña de cobros.", "Albarán cobrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Try
                ' True lets the user print a receipt after collecting.
                If Not CobraAlbaran(True) Then Exit Sub

                ' The delivery note is re-read so the new payments and pending amount show on screen.
                Me.DB.Read(Me.DB.ID)
                Me.LoadDBRow()
            Catch ex As Exception
                MessageBox.Show("Error al efectuar el proceso:" & vbCrLf & ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        ''' <summary>
        ''' Invoices the note (Ctrl+F5): an invoiced note opens its invoice; otherwise, once saved, DlgDatosFactura takes the
        ''' series, number, date and customer, and the company's Facturacion procedure makes the invoice, which then opens.
        ''' </summary>
        Private Sub TsFacturar_Click(sender As Object, e As EventArgs) Handles TsFacturar.Click
            If IdTxt.Text = String.Empty OrElse Not TAlbaranesVenta.Found Then Exit Sub

            Dim Factura As String = TxtFactura.Text
            If Factura = String.Empty Then
                If ChkNoFacturable.Checked Then
                    MessageBox.Show("El albarán está marcado como no facturable.", "Albarán no facturable", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                If Not AskForSave(SaveReasons.SubDialog) Then Exit Sub

                TAlmacenes.Read(TxtAlmacen.Text)
                Using Dlg As New DlgDatosFactura(TClientes.SerieFact, TAlmacenes.SerieFacturaVenta, TxtAlmacen.Text, String.Empty, Today, String.Empty)
                    If Dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                    Factura = Dlg.NumFactura
                    If Not TAlbaranesVenta.Facturar(Factura, Dlg.TxtFecha.DateValue.Value, Dlg.TxtCliente.Text, Dlg.ChkObservaciones.Checked) Then
                        ShowDbErrorMessage(TAlbaranesVenta.ICONN.LastErrorMsg)
                        Exit Sub
                    End If
                End Using

                ' The note is read again: it now shows its invoice.
                Me.DB.Read(Me.DB.ID)
                Me.LoadDBRow()
            End If

            Dim FrmFacturas As FrmFacturasVenta = Pribeza.Injection.Injection.Resolve(Of FrmFacturasVenta)()
            Tools.Tools.ShowForm(FrmFacturas)
            FrmFacturas.IDTextBox.Text = Factura
            FrmFacturas.IDTextBox.Validar()
        End Sub

        Private Sub DgvArticulos_CellKeyDown(sender As Object, e As KeyEventArgs) Handles DgvArticulos.CellKeyDown

            ' Alt+Enter opens the line text editor only on a saved row that has an article.
            If Not e.Alt OrElse e.KeyCode <> Keys.Enter OrElse
                DgvArticulos.CurrentRow.IsNewRow OrElse
                DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value = String.Empty Then Exit Sub

            ' Stops the Enter key from also moving to the next row.
            e.Handled = True
            e.SuppressKeyPress = True

            Call EditaTextoLinea()

        End Sub

        Private Sub DgvArticulos_CellValidated(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvArticulos.CellValidated

            DgvArticulos.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty

        End Sub

        Private Sub DgvArticulos_CellValidating(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DgvArticulos.CellValidating

            Select Case e.ColumnIndex
                Case ClArticulo.ColumnIndex

                    ' Cell changes made while the article is validated set the flag, so
                    ' CellValueChanged skips its recalculation for them.
                    AvoidCallStack = True
                    Call ValidateArticulo(e)
                    AvoidCallStack = False

                Case ClVariante.ColumnIndex

                    Call ValidateVariante(e)

            End Select

        End Sub

        Private Sub DgvArticulos_CellValidationFails(sender As Object, e As CellValidationFailsEventArgs) Handles DgvArticulos.CellValidationFails

            Select Case e.ColumnIndex
                Case ClArticulo.ColumnIndex

                    Select Case e.FailReason
                        Case ValidationFailsReason.EmptyValue

                            DgvArticulos.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                                "El Código de Artículo es un campo obligatorio."

                        Case ValidationFailsReason.NotFound

                            DgvArticulos.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                                "El Código Artículo que ha indicado no existe en la base de datos."

                    End Select

                Case ClVariante.ColumnIndex

                    DgvArticulos.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                        "El código de variante que ha indicado no existe en la base de datos"

                Case ClUndMedida.ColumnIndex

                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText =
                        "La unidad de medida es un campo obligatorio"

            End Select

        End Sub

        Private Sub DgvArticulos_CellValueChanged(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvArticulos.CellValueChanged

            ' Writing cells below raises CellValueChanged again; this flag stops the handler from
            ' re-entering itself, and it is cleared at the end.
            If AvoidCallStack Then Exit Sub

            AvoidCallStack = True

            Dim cells As DGVCellCollection = DgvArticulos.Rows(e.RowIndex).Cells

            With cells

                ' Price and cost are looked up again only when article, variant or unit change, or
                ' units when price depends on quantity.
                If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex) OrElse
                (Preferences.CurrentEmpresa.PrecioPorCantidad AndAlso
                e.ColumnIndex = ClUds.ColumnIndex) Then

                    ' Re-reads the article only when TArticulos is not already on this line's article.
                    If TArticulos.ID <> (.Item(ClArticulo)).DataValue Then
                        TArticulos.Read(.Item(ClArticulo).Value)
                    End If

                    ' Without a document date no customer price is looked up, but the cost below is
                    ' still refreshed.
                    If TxtFecha.DateValue IsNot Nothing Then
                        FENLEREN.Data.Math.Math.GetPrecioCli(TxtFecha.DateValue.Value, TArticulos, TTarifas, TxtCliente.Text, TxtDelegacion.Text,
                                      False, .Item(ClUndMedida).DataValue, .Item(ClVariante).DataValue,
                                      .Item(ClUds).Value, .Item(ClPrecio).Value, .Item(ClDto1).Value, .Item(ClDto2).Value)
                    End If

                    .Item(ClCoste).Value = TArticulos.GetPMP(.Item(ClArticulo).Value, Preferences.CurrentAlmacen, .Item(ClVariante).Value)
                End If

                If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClUds.ColumnIndex, ClVariante.ColumnIndex,
                                         ClUndMedida.ColumnIndex, ClPrecio.ColumnIndex, ClDto1.ColumnIndex,
                                         ClDto2.ColumnIndex, ClDto3.ColumnIndex) Then

                    ' The line amount must be updated before line costs and document totals, which
                    ' read it.
                    .Item(ClImporte.ColumnIndex).Value = CalculaImporteLinea(cells)

                    Call UpdateCostesLinea(e.RowIndex)
                    Call CalculaTotales()

                    If Preferences.CurrentEmpresa.MostrarMargenesMovimientos Then

                        ' Unit net price, with 0 units giving 0 instead of dividing by zero. Net 100
                        ' over 4 units is 25; with cost 20, net margin is 20 and margin on PMP is 25.
                        Dim precioNeto As Object = If(.Item(ClUds).Value = 0, 0, .Item(ClNeto).Value / .Item(ClUds).Value)

                        .Item(ClMrgNeto).Value = If(precioNeto = 0, 0, System.Math.Round((precioNeto - .Item(ClCoste).Value) * 100 / precioNeto, 2, MidpointRounding.AwayFromZero))
                        .Item(ClMrgPmp).Value = If(.Item(ClCoste).Value = 0, 0, System.Math.Round((precioNeto - .Item(ClCoste).Value) * 100 / .Item(ClCoste).Value, 2, MidpointRounding.AwayFromZero))

                    End If

                End If

                If Preferences.CurrentEmpresa.ColoreaPreciosManuales Then

                    If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClVariante.ColumnIndex,
                                             ClUndMedida.ColumnIndex, ClPrecio.ColumnIndex) OrElse
                        (Preferences.CurrentEmpresa.PrecioPorCantidad AndAlso
                         e.ColumnIndex = ClUds.ColumnIndex) Then

                        Dim precioUnit As Decimal = TArticulos.GetPreciosBase(.Item(ClArticulo).DataValue)
                        ' Red marks a price that differs from the article's base price.
                        .Item(ClPrecio).Style.ForeColor = If(precioUnit = .Item(ClPrecio).DataValue, Color.Empty, Color.Red)

                    End If

                End If

            End With

            AvoidCallStack = False

        End Sub

        Private Sub DgvArticulos_Enter(sender As Object, e As EventArgs) Handles DgvArticulos.Enter

            TVariantes.Articulo = CType(DgvArticulos.Rows(DgvArticulos.Row).Cells(ClArticulo).Value, String)
            Call UpdateCostesLinea(DgvArticulos.Row)

        End Sub

        Private Sub DgvArticulos_RowEnter(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvArticulos.RowEnter

            TVariantes.Articulo = CType(DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value, String)
            Call UpdateCostesLinea(e.RowIndex)

        End Sub

        Private Sub DgvArticulos_RowRemoved(ByVal sender As Object, ByVal e As Pribeza.WinForms.DgvRowRemovedEventArgs) Handles DgvArticulos.RowRemoved

            Call CalculaTotales()

        End Sub

        Private Sub DgvArticulos_RowValidating(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVRowValidatingEventArgs) Handles DgvArticulos.RowValidating

            With DgvArticulos.Rows(e.RowIndex)

                If .IsNewRow Then Exit Sub
                ' Lines with zero or negative units are not checked against the minimum margin.
                If .Cells(ClUds).Value <= 0 Then Exit Sub
                Dim margenMinimo As Decimal? = FENLEREN.Data.Cache.Cache.Articulos.MargenMinimo(CStr(.Cells(ClArticulo).Value))
                ' Articles with no minimum margin are not checked.
                If margenMinimo Is Nothing Then Exit Sub

                Dim importe As Decimal = .Cells(ClImporte).Value
                Dim beneficio As Decimal
                Dim margenCoste As Decimal
                Dim margenPvp As Decimal

                ' Line cost is unit cost times units, so 4 units at cost 20 gives 80. The general
                ' discount, prompt-payment discount and rappel are applied on top. Value.Value needs
                ' each of those three fields to hold a value.
                FENLEREN.Data.Math.Math.GetCostesLinea(.Cells(ClCoste).Value * .Cells(ClUds).Value, importe, beneficio, margenCoste, margenPvp, TxtDtoGral.Value.Value,
                                  TxtDtoPp.Value.Value,
                                  TxtRappel.Value.Value)

                If margenPvp < margenMinimo Then

                    Call MessageBox.Show(
                        String.Format(
                             "No se respeta el margen mínimo de venta para el artículo {0}: {1}" & vbNewLine &
                             "Por favor, revise los importes del documento e inténtelo de nuevo.",
                            .Cells(ClArticulo).Value,
                            .Cells(ClNombreArticulo).Value),
                        "No se cumple el margen mínimo",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Warning)
                    ' Cancelling keeps the user on the row until the amounts meet the minimum margin.
                    e.Cancel = True
                    Exit Sub

                End If

            End With

        End Sub

        Private Sub DgvArticulos_UpdateSummaryCell(sender As Object, e As UpdateSummaryEventArgs) Handles DgvArticulos.UpdateSummaryCell

            If e.ColumnIndex <> ClArticulo.ColumnIndex Then Exit Sub
            ' Subtracts the new-entry row, so 3 lines plus it show "3 Lineas".
            DgvArticulos.Columns(ClArticulo.ColumnIndex).SummaryCell.Value = _
                DgvArticulos.Rows.Count - 1 & " Lineas"

        End Sub

        Private Sub CmdDesvincular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDesvincular.Click
            If AskForSave(SaveReasons.SubDialog) Then
                ' Only invoices of type FacturaVinculada can be unlinked here. Any other related
                ' invoice must be deleted to undo the relation.
                If Not TFacturas.Read(TAlbaranesVenta.Factura) Then
                    ShowDbErrorMessage()
                ElseIf TFacturas.Tipo <> TiposFactura.FacturaVinculada Then
                    MessageBox.Show("La factura asociada con el albarán actual no es una factura vinculada. Borre la factura para deshacer la relación", "Factura no vinculada", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    If MessageBox.Show("Va a desvincular este albarán de su factura asociada. ¿Esta seguro de que quiere hacerlo?", "¿Desvincular Albarán?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.No Then
                        ' The link is written straight to the database, without going through
                        ' Save.
                        TAlbaranesVenta.Factura = Nothing
                        If Not TAlbaranesVenta.Update Then
                            MessageBox.Show("Se ha producido un error actualizando la base de datos:" & vbNewLine & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        Else
                            LoadDBRow()
                            ' Reset after reloading so the refreshed record counts as unchanged.
                            Modified = False
                        End If
                    End If
                End If
            End If
        End Sub

        Private Sub CmdPrintPayReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrintPayReceipt.Click
            If LstAnticipos.SelectedIndices.Count <> 0 Then
                ' Only the first selected advance is used, even when several are selected.
                With CType(LstAnticipos.SelectedItems(0), ItemEntrega)
                    ' Only advances of type Documento have a receipt; other types are ignored
                    ' without a message.
                    If .Tipo = ItemEntrega.TiposDePago.Documento Then
                        Movimientos.Tesoreria.FrmEntregas.PrintPayReceipt(Nothing, New String() {.ID})
                    End If
                End With
            End If
        End Sub

        Private Sub CmdVincular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVincular.Click
            ' A delivery note holds at most one linked invoice.
            If Not String.IsNullOrEmpty(TAlbaranesVenta.Factura) Then
                MessageBox.Show("El albarán de venta seleccionado ya tiene factura asociada!", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If AskForSave(SaveReasons.SubDialog) Then
                    ' The chosen invoice is applied in TFacturas_SearchEnded.
                    TFacturas.Search()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Impide que se pueda sacar un pago de la lista.
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Protected Overridable Sub LstAnticipos_ItemRemoving(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles LstAnticipos.ItemRemoving
            ' Removal is always cancelled and sent to the delete button instead. When that button is
            ' disabled, PerformClick raises no click, so the item stays.
            e.Cancel = True
            CmdBorrarPago.PerformClick()
        End Sub

        ''' <summary>
        ''' Deshabilitamos el botón de borrar si no está seleccionado ninguna entrega a cuenta.
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Protected Overridable Sub LstAnticipos_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles LstAnticipos.SelectedIndexChanged
            If LstAnticipos.SelectedIndices.Count = 0 Then
                CmdBorrarPago.Enabled = False
                CmdPrintPayReceipt.Enabled = False
            Else
                Dim vPayment As ItemEntrega = CType(LstAnticipos.SelectedItems(0), ItemEntrega)
                ' Only voucher payments that are advances can be deleted, while a receipt can be
                ' printed for any voucher.
                CmdBorrarPago.Enabled = vPayment.Tipo = ItemEntrega.TiposDePago.Vales AndAlso vPayment.Anticipo
                CmdPrintPayReceipt.Enabled = vPayment.Tipo = ItemEntrega.TiposDePago.Vales
            End If
        End Sub

        ''' <summary>
        ''' Recarga los documentos si cambia la pestaña.
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub MoreDataTabControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoreDataTabControl.SelectedIndexChanged
            ' Documents are reloaded on every tab change, not only when their tab is shown.
            LoadDocuments()
        End Sub

        Private Sub Observaciones_TextChanged(sender As Object, e As EventArgs) Handles TxtObservacionesPantalla.TextChanged
            If Not String.IsNullOrEmpty(TxtObservacionesImpresora.Text.Trim()) OrElse Not String.IsNullOrEmpty(TxtObservacionesPantalla.Text.Trim()) Then
                ' The tab is marked, and repainted, only when its state changes, not on every
                ' keystroke.
                If TbpObservaciones.Tag Is Nothing Then
                    TbpObservaciones.Tag = Color.Orange 'Marcamos la pestaña como que tiene contenido
                    MoreDataTabControl.Invalidate()
                End If
            ElseIf TbpObservaciones.Tag IsNot Nothing Then
                TbpObservaciones.Tag = Nothing
                MoreDataTabControl.Invalidate()
            End If
        End Sub

        Private Sub ValueChanged(sender As System.Object, e As System.EventArgs) Handles CmbTipoPortes.SelectedIndexChanged, TxtDtoPp.ValueChanged, TxtDtoGral.ValueChanged, TxtRappel.ValueChanged, TxtGasFinan.ValueChanged, CmdCentimo.ValueChanged, CmbRegimenIva.SelectedIndexChanged, TxtPortes.ValueChanged, TxtIRPF.ValueChanged, CmbIvaPortes.SelectedIndexChanged

            ' Totals are not recalculated while a record is being loaded.
            If Not IsLoading Then CalculaTotales()

        End Sub

        ''' <summary>
        ''' Pone el importe de los portes en función del tipo seleccionado.
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub PonePortes(sender As System.Object, e As System.EventArgs) Handles CmbTipoPortes.SelectedIndexChanged, TxtPortes.ValueChanged
            ' With no portes type selected the index is -1, and the previous total is left as it was.
            If CmbTipoPortes.SelectedIndex >= 0 Then
                ' The combo index is cast straight to TiposDePortes, so the items in CmbTipoPortes
                ' must stay in the same order as that enum's values. The same holds where
                ' SelectedIndex is set from TipoPortes.
                Select Case CType(CByte(CmbTipoPortes.SelectedIndex), Data.Movimientos.Almacen.TiposDePortes)
                    Case Data.Movimientos.Almacen.TiposDePortes.Debidos
                        ' Debidos portes are stored negative and Pagados positive. With Portes 12.50,
                        ' Debidos gives -12.50, Pagados gives 12.50, and any other type gives 0.
                        TxtTotalPortes.Value = TxtPortes.Value * -1
                    Case Data.Movimientos.Almacen.TiposDePortes.Pagados
                        TxtTotalPortes.Value = TxtPortes.Value
                    Case Else
                        TxtTotalPortes.Value = 0D
                End Select
            End If
        End Sub

        Private Sub TFacturas_SearchEnded(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TFacturas.SearchEnded
            ' Marked as handled even when the search was cancelled and no invoice was chosen.
            e.Handled = True
            If Not e.Item Is Nothing Then
                If Not TFacturas.Read(e.Item.Text) Then
                    ShowDbErrorMessage()
                Else
                    ' The link is stored at once through Update, separately from the form's normal
                    ' Save.
                    TAlbaranesVenta.Factura = TFacturas.ID
                    If Not TAlbaranesVenta.Update Then
                        MessageBox.Show("Se ha producido un error al actualizar la base de datos: " & vbNewLine & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "ERROR!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        LoadDBRow()
                        Modified = False
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Si cambia la tarifa, reclacula los precios.
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub TTarifas_LoadRow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TTarifas.LoadRow
            'Si ha cambiado la tarifa,recalculamos los precios.
            If TxtTarifa.Focused AndAlso TTarifas.ID <> TxtTarifa.LastValue AndAlso TTarifas.Found() AndAlso DgvArticulos.Rows.Count > 1 Then
                RecalculaPrecios("Ha cambiado la Tarifa. ¿Desea recalcular los precios y descuentos del albarán?")
            End If
        End Sub

        Private Sub TsbExtracto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbExtracto.Click
            ' An extract needs a loaded customer.
            If TClientes.ID <> String.Empty Then
                Dim f As FrmExtracto = ShowForm(GetType(FrmExtracto))
                If Not f Is Nothing Then
                    ' When the customer has no own account, one is built from "430" plus the ID
                    ' left-padded with zeros to PgcChars - 3 digits (PgcChars 10, ID "25" gives
                    ' "4300000025"); PadLeft never shortens an ID that is already longer.
                    f.TxtCuenta.Text = If(String.IsNullOrEmpty(TClientes.CuentaCliente), "430" & TClientes.ID.PadLeft(Preferences.CurrentEmpresa.PgcChars - 3, "0"c), TClientes.CuentaCliente)
                    f.TxtCuenta.Validar()
                    f.TxtDesdeFecha.Focus()
                End If
            End If
        End Sub

        Private Sub TxtAlmacen_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles TxtAlmacen.Validating
            'Si ha cambiado el almacén actualizamos las lineas.
            If TxtAlmacen.LastValue <> TxtAlmacen.Text AndAlso DgvArticulos.Rows.Count > 1 Then

                ' When the company does not keep a warehouse per line, every line takes the new
                ' warehouse without asking. Otherwise the question defaults to No, and any answer
                ' other than No updates the lines.
                If Not Preferences.CurrentEmpresa.AlmacenPorLinea OrElse _
                    MessageBox.Show("¿Desea actualizar el nuevo almacén en todas las lineas del documento?", _
                                 "¿Actualizar almacén?", _
                                 MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.No Then

                    Using vPmpReqs As New LinesOnScreen
                        Dim nAlmacen As Integer = ClAlmacen.ColumnIndex
                        Dim nNombreAlmacen As Integer = ClNombreAlmacen.ColumnIndex
                        Dim nUnidad As Integer = ClUndMedida.ColumnIndex
                        Dim nArticulo As Integer = ClArticulo.ColumnIndex
                        Dim nVariante As Integer = ClVariante.ColumnIndex
                        Dim nCoste As Integer = ClCoste.ColumnIndex

                        ' Raised only while the loop writes the warehouse cells, and lowered before
                        ' the cost query.
                        AvoidCallStack = True
                        For nLinea As Integer = 0 To DgvArticulos.Rows.Count - 1
                            With DgvArticulos.Rows(nLinea)
                                If Not .IsNewRow Then
                                    .Cells(nAlmacen).Value = TAlmacenes.ID
                                    .Cells(nNombreAlmacen).Value = TAlmacenes.Nombre
                                    ' The grid row index is sent as the sort index, and the reader's
                                    ' SortIndex is later used to write each cost back. Rows must not
                                    ' be added, removed or reordered between building this list and
                                    ' reading the results.
                                    vPmpReqs.AddRow(CType(.Cells(nArticulo).Value, String), _
                                                    TAlmacenes.ID, _
                                                    CType(.Cells(nUnidad).DataValue, String), _
                                                    CType(.Cells(nVariante).Value, String), nLinea)
                                End If
                            End With
                        Next
                        AvoidCallStack = False
                        Using vReader As SqlClient.SqlDataReader = TArticulos.GetPmpDataGrid(vPmpReqs, False)
                            ' With no reader, the warehouse cells have already been changed, but
                            ' costs, totals and stock info are not refreshed: the error is shown.
                            If vReader Is Nothing Then Tools.ShowDbErrorMessage() : Exit Sub

                            While vReader.Read
                                ' SortIndex is the nLinea sent with each request, so every PMP
                                ' returned lands on the line that asked for it.
                                DgvArticulos.Rows(CType(vReader("SortIndex"), Integer)).Cells(nCoste).Value = vReader("PMP")
                            End While
                        End Using
                    End Using
                    ' Totals are recalculated after the costs are written, because the new costs
                    ' change the margins.
                    CalculaTotales()
                    'Carga la información del artículo.
                    UdpateStockInfo(DgvArticulos.Row)
                End If
            End If
        End Sub

        Private Sub TxtCodPostalEnvio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCodPostalEnvio.TextChanged
            ' Only reacts to typing in this box. Changes made while a record loads must not
            ' overwrite the stored city, province and country.
            If Not IsLoading AndAlso TxtCodPostalEnvio.Focused Then
                TPoblaciones.GetPoblacion(TxtCodPostalEnvio.Text, CmbPoblacionEnvio.Text, CmbProvinciaEnvio.Text, CmbPaisEnvio.IdValue)
            End If
        End Sub

        Private Sub TxtCodPostal_TextChanged(sender As Object, e As EventArgs) Handles TxtCodPostal.TextChanged
            ' No lookup or copy runs while the record is loading, so stored values are not
            ' overwritten.
            If IsLoading Then Exit Sub
            ' The town lookup runs only while the user is typing in the box. Values set from code,
            ' such as a search result, do not start a second lookup.
            If TxtCodPostal.Focused Then
                TPoblaciones.GetPoblacion(TxtCodPostal.Text, CmbPoblacion.Text, CmbProvincia.Text, CmbPais.IdValue)
            End If
            ' With CopiarDireccion on, the shipping postal code follows the billing one.
            If CopiarDireccion Then
                TxtCodPostalEnvio.Text = TxtCodPostal.Text
            End If
            TxtCodPostal.Tag = TxtCodPostal.Text
        End Sub

        Private Sub TxtDomicilio_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtDomicilio.TextChanged
            ' While CopiarDireccion is set, the header address is mirrored into the shipping address.
            If CopiarDireccion Then TxtDomicilioEnvio.Text = TxtDomicilio.Text
            TxtDomicilio.Tag = TxtDomicilio.Text
        End Sub

        Private Sub TxtNif_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles TxtNif.Validating
            TxtNif.Text = Data.Validations.Validations.CalculaNIF(TxtNif.Text)
        End Sub

        Private Sub TxtPeso_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtPeso.ValueChanged
            CalculaPortes()
        End Sub

        Private Sub TxtTelefonos_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtTelefonos.TextChanged
            'Copiamos los telefonos de la cabecera, no los de envio.
            TxtTelfCliente.Text = TxtTelefonos.Text
        End Sub

        Private Sub TxtTransportista_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtTransportista.TextChanged
            ' Shipping depends on both the carrier and the weight, so either change recalculates it.
            CalculaPortes()
        End Sub

        ''' <summary>
        ''' Actualiza el beneficio.
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub UpdateBeneficio(sender As System.Object, e As System.EventArgs) Handles TxtCosteTotal.ValueChanged, TxtNetoVenta.ValueChanged
            TxtBenefTotal.Value = TxtNetoVenta.Value - TxtCosteTotal.Value
            ' With zero cost or zero net sales the margin is shown as 100 rather than dividing by
            ' zero. For example, net 150 and cost 100 give a benefit of 50, a 50% margin on cost and a
            ' 33.33% margin on price.
            TxtMargenCoste.Value = If(TxtCosteTotal.Value = 0 _
                , 100D _
                , TxtBenefTotal.Value * 100 / TxtCosteTotal.Value)
            TxtMargenPvp.Value = If(TxtNetoVenta.Value = 0 _
                , 100D _
                , TxtBenefTotal.Value * 100 / TxtNetoVenta.Value)
        End Sub

        Private Sub UpdateNombreFiscal(sender As System.Object, e As System.EventArgs) Handles TxtApellido1.TextChanged, TxtNombre.TextChanged, TxtApellido2.TextChanged
            ' The fiscal name is rebuilt whenever any of the three name parts changes.
            TxtNombreFiscal.Text = Data.Validations.Validations.CreateName(TxtNombre.Text, TxtApellido1.Text, TxtApellido2.Text)
        End Sub

        Private Sub UpdatePendiente(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtLiquido.ValueChanged, TxtPagado.ValueChanged
            Me.TxtPendiente.Value = Me.TxtLiquido.Value - Me.TxtPagado.Value
        End Sub

        Private Sub CmdOpenCashDrawer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdOpenCashDrawer.Click
            FENLEREN.Windows.BaseControls.RawPrinter.RawPrinter.OpenCashDrawer()
        End Sub

        Private Sub TsClonaAlbaran_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsClonaAlbaran.Click
            Dim NewID As String = String.Empty
            ' Duplication needs a saved record. Answering No cancels, and a failed save also stops the
            ' copy.
            If Me.Modified AndAlso MessageBox.Show("Debe guardar los cambios pendientes antes de duplicar el Albarán de Venta. ¿Desea guardarlos ahora?", "¿Guardar cambios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub
            If Not Me.Save() Then Exit Sub

            If Not DB.Found Then
                MessageBox.Show("Debe seleccionar el Albarán de Venta que desea copiar.", "Seleccione un Albarán de Venta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Input is limited to 10 characters, matching the padding width below.
            If InputBox.ShowDialog("Copiar Albarán de Venta", "Indique el Código o Serie que desea para el nuevo Albarán de Venta.", NewID, 10) = DialogResult.Cancel Then Exit Sub

            ' The new ID is upper-cased and trimmed. Empty input becomes ".". Anything not ending in
            ' "." is zero-padded to 10 chars, e.g. "123" becomes "0000000123", while "A." stays as
            ' typed.
            NewID = NewID.ToUpper.Trim
            If NewID = String.Empty Then NewID = "."
            If Not NewID.EndsWith(".") Then NewID = NewID.PadLeft(10, "0"c)

            If CopyTo(NewID) Then MessageBox.Show("Proceso de copia completado. El nuevo registro cargado en pantalla.", "Copia completada", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Private Sub UpdateRiesgoDisponible(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRiesgoAcumulado.ValueChanged, TxtRiesgoCliente.ValueChanged
            ' Goes negative when accumulated risk exceeds the customer's limit.
            TxtRiesgoDisponible.Value = TxtRiesgoCliente.Value - TxtRiesgoAcumulado.Value
        End Sub

        Private Sub TsVerPedido_Click(sender As Object, e As EventArgs) Handles TsVerPedido.Click

          If DgvArticulos.CurrentRow Is Nothing Then Return

          ' Only lines copied from a customer order carry an origin order to open.
          If String.IsNullOrEmpty(DgvArticulos.CurrentRow.Cells(ClNumPedido).Value) Then

            MessageBox.Show( _
              "La linea seleccionada no proviene de ningún pedido", _
              "Linea no válida", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return

          End If

          Dim F As FrmPedidosClientes = ShowForm(GetType(FrmPedidosClientes))
          If F Is Nothing = False Then

            ' Validar on the ID field makes the order form load that order.
            F.IDTextBox.Text = DgvArticulos.CurrentRow.Cells(ClNumPedido).Value
            F.IDTextBox.Validar()

          End If
        End Sub

        Private Sub DgvArticulos_CellButtonClick(sender As Object, e As CellButtonClickEventArgs) Handles DgvArticulos.CellButtonClick
            Select Case e.ColumnIndex
                Case ClUbicacion.ColumnIndex
                    Bases.ShowUbicaciones(Me, DB.ID, e.RowIndex, 0, Nothing)

                Case ClLote.ColumnIndex
                    Bases.ShowLotes(Me, DB.ID, e.RowIndex, 0, Nothing)
            End Select
        End Sub

        Private Sub ChkIvaIncluido_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkIvaIncluido.CheckedChanged
            ' With VAT included the lines are priced on the VAT-inclusive columns (CalculaTotales
            ' reads them in that mode), so those columns are shown and the totals recomputed.
            ClPrecioConIVA.Visible = ChkIvaIncluido.Checked
            ClImporteConIVA.Visible = ChkIvaIncluido.Checked
            If Not IsLoading Then CalculaTotales()
        End Sub

        Private Sub ChkNoFacturable_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNoFacturable.CheckedChanged
            ' A note marked not invoiceable is kept from an invoice: it can't be linked to one (TsFacturar tells why it
            ' won't invoice it).
            CmdVincular.Enabled = Not ChkNoFacturable.Checked
        End Sub

        Protected Overridable Sub CalculaPortes()
            ' Carriage is recalculated only when a carrier is set, as in FrmPedidosClientes.
            If TxtTransportista.Text <> String.Empty Then
                TxtPortes.Value = FENLEREN.Data.Cache.Cache.Portes.GetImporte(TxtTransportista.Text, TxtPeso.Value, TxtPortes.Value)
            End If
        End Sub

        Private Function CobraAlbaran(ByVal AskForPrint As Boolean)
            Using Dlg As DlgCobroAlbaran = Injection.Resolve(Of DlgCobroAlbaran)()
                Dlg.Text = "Cobrar albarán"
                ' Cancelling either dialog returns False before any transaction is opened.
                If Dlg.ShowDialog <> DialogResult.OK Then Return False

                ' The payment dialog starts from the delivery note's pending amount.
                Using dlgEntrega As DlgCobroTicket = Injection.Resolve(Of DlgCobroTicket)(TAlbaranesVenta.ID, True, TAlbaranesVenta.Pendiente, TAlbaranesVenta.Cliente)
                    If dlgEntrega.ShowDialog <> DialogResult.OK Then Return False

                    'Insertamos.
                    Using DbT As DbTransaction = Preferences.CurrentConection.NewTransaction
                        'Leemos el albarán para asegurarnos que no ha sido modificado.
                        Using Albaran As New AlbaranesVenta
                            ' A read error is thrown rather than returned. CmdCobrar_Click catches it
                            ' and shows the message.
                            If Not Albaran.Read(TAlbaranesVenta.ID, DbT) Then Throw Albaran.ICONN.LastErrorMsg

                            'Comprobaciones.
                            If Not Albaran.Found Then
                                DbT.Rollback()
                                MessageBox.Show("No se ha podido leer el albarán solicitado", "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Return False
                            End If
                            ' Optimistic concurrency check: the payment is refused if the delivery note row
                            ' changed since this screen loaded it. The transaction is rolled back and
                            ' the user must reload.
                            If Not Albaran.VersionEqual(TAlbaranesVenta.RowVersion) Then
                                DbT.Rollback()
                                MessageBox.Show("El Albarán ha sido modificado mientras rellenaba los datos del cobro." & vbCrLf & "Vuelva a cargar el albarán e intente la operación de nuevo.", "Error al procesar el cobro", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Return False
                            End If

                            'Insertamos las entregas
                            Dim EntregaIDs As New System.Collections.Generic.List(Of String)
                            For Each Item As DlgCobroTicket.InformacionPago In dlgEntrega

                                ' TEntregas is reused for every payment line. Clear resets it so each
                                ' line becomes its own record. Comment, date, till and seller come
                                ' from the first dialog and repeat on every line.
                                TEntregas.Clear()

                                '--- Datos entrega ---
                                TEntregas.Comentario = Dlg.TxtComentario.Text
                                TEntregas.Fecha = Dlg.TxtFecha.DateValue.Value
                                TEntregas.Caja = Dlg.TxtCaja.Text
                                TEntregas.Vendedor = Dlg.TxtVendedor.Text
                                TEntregas.Cliente = Albaran.Cliente

                                '--- Datos pago ---
                                TEntregas.Importe = Item.Importe
                                TEntregas.TipoPago = Item.TipoPago

                                'Actualizamos:
                                If Not TEntregas.UpdateWithAlbaran(Albaran.ID, Albaran.Factura, DbT) Then
                                    Tools.Tools.ShowDbErrorMessage(TEntregas.ICONN.LastErrorMsg)
                                    Return False
                                End If
                                EntregaIDs.Add(TEntregas.ID)
                            Next

                            DbT.Commit()

                            ' The drawer opens only after the commit, once per collection, whatever
                            ' the payment types were.
                            FENLEREN.Windows.BaseControls.RawPrinter.RawPrinter.OpenCashDrawer()

                            If AskForPrint AndAlso MessageBox.Show("¿Desea imprimir un resguardo?", "¿Imprimir Resguardo?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                                ' With no printer configured for payment templates, no receipt is
                                ' printed and no message is shown.
                                Dim DefPrinter As PrinterSettings = CachePlantillas.GetPrinter(TAlbaranesVenta.ID, FENLEREN.Data.Maestros.Otros.TipoPlantillas.AlbaranDeVenta)
                                ' The receipt covers every payment written in the loop.
                                If DefPrinter IsNot Nothing Then FrmEntregas.PrintPayReceipt(DefPrinter, EntregaIDs.ToArray())
                            End If

                            'Avisamos al usuario.
                            MessageBox.Show("Pago de Albarán insertado correctamente.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return True
                        End Using
                    End Using
                End Using
            End Using
        End Function

        Private Sub UpdateCostesLinea(ByVal RowIndex As Integer)
            Dim Fila As DGVRow = DgvArticulos.Rows(RowIndex)

            TxtNetoLinea.Value = CType(Fila.Cells(ClImporte).Value, Decimal?)
            ' Line cost is units × unit cost, e.g. 3 × 2.50 = 7.50.
            TxtCosteLinea.Value = CType(Fila.Cells(ClUds).Value * Fila.Cells(ClCoste).Value, Decimal?)

            ' The cost, general discount, prompt-payment discount and rappel boxes must hold values,
            ' because .Value on an empty Decimal? throws.
            FENLEREN.Data.Math.Math.GetCostesLinea(TxtCosteLinea.Value.Value, TxtNetoLinea.Value, TxtBenefLinea.Value, TxtMargenLineaCoste.Value, TxtMargenLineaPvp.Value, TxtDtoGral.Value.Value, TxtDtoPp.Value.Value, TxtRappel.Value.Value)
        End Sub

        Private Sub CmbMatricula_Enter(sender As Object, e As EventArgs) Handles CmbMatricula.Enter
            ' The plates offered are the carrier's (Matriculas), rebuilt as the customer's IBANs in CmbIBAN.
            CmbMatricula.Items.Clear()
            CmbMatricula.LoadColumn(Preferences.CurrentSchema, "Matriculas", "Matricula",
                                    New SearchTextField("Transporte", TxtTransportista.Text, SearchCondition.Equal, New String() {"Transporte"}))
        End Sub

        Private Sub CmbRetiradoPor_Enter(sender As Object, e As EventArgs) Handles CmbRetiradoPor.Enter
            ' The carrier's drivers are offered; any other name can still be typed.
            CmbRetiradoPor.Items.Clear()
            CmbRetiradoPor.LoadColumn(Preferences.CurrentSchema, "Matriculas", "Conductor",
                                      New SearchTextField("Transporte", TxtTransportista.Text, SearchCondition.Equal, New String() {"Transporte"}))
        End Sub

        Private Sub CmdPrintEtiquetas_Click(sender As Object, e As EventArgs) Handles CmdPrintEtiquetas.Click
            ' One article label row per line, as in FrmAlbaranesCompra.
            If Not AskForSave(SaveReasons.PrintPreview) Then Exit Sub
            Using Dlg As FENLEREN.Windows.Maestros.Articulos.Dialogos.DlgImprimirEtiquetasArt = Injection.Resolve(Of FENLEREN.Windows.Maestros.Articulos.Dialogos.DlgImprimirEtiquetasArt)()
                For Each Row As DGVRow In DgvArticulos.Rows
                    If Not Row.IsNewRow Then Dlg.AddRow(Row.Cells(ClArticulo).DataValue, Row.Cells(ClNombreArticulo).DataValue, Row.Cells(ClVariante).DataValue, Row.Cells(ClNombreVariante).DataValue,
                                                        Row.Cells(ClUndMedida).DataValue, Row.Cells(ClLote).DataValue, Row.Cells(ClCaducidad).DataValue, Row.Cells(ClUds).DataValue)
                Next
                Dlg.ShowDialog(Me)
            End Using
        End Sub

        Private Sub TsbFirma_Click(sender As Object, e As EventArgs) Handles TsbFirma.Click
            ' The signature (FirmaDigital) belongs to a saved note.
            If Not AskForSave(SaveReasons.SubDialog) OrElse Not TAlbaranesVenta.Found Then Exit Sub
            Using Frm As New FrmSignForm("Albaran", TAlbaranesVenta.ID)
                Frm.ShowDialog(Me)
            End Using
        End Sub

        Private Sub TxtFechaEnvio_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtFechaEnvio.Validating, TxtHoraEnvio.Validating
            ' Only warns, as the delivery date of FrmPedidosClientes: a shipment before the note's date.
            If TxtFechaEnvio.DateValue IsNot Nothing AndAlso TxtFechaEnvio.DateValue < TxtFecha.DateValue Then
                WarningProvider.SetIconPadding(TxtFechaEnvio, -40)
                WarningProvider.SetError(TxtFechaEnvio, "La fecha de envío es anterior a la fecha del albarán" & vbNewLine & "Por favor, revise las fechas.")
            Else
                WarningProvider.SetError(TxtFechaEnvio, Nothing)
            End If
        End Sub

        Private Sub tsbPrintLabel_Click(sender As Object, e As EventArgs) Handles tsbPrintLabel.Click
            ' DlgImprimirEtiquetaEnvio answers Yes with a shipping-label template, printer and paper size.
            If Not AskForSave(SaveReasons.Print) Then Exit Sub
            Using Dlg As New DlgImprimirEtiquetaEnvio
                If Dlg.ShowDialog(Me) <> DialogResult.Yes Then Exit Sub
                Config.Config.PlantillaEtiquetaEnvios = Dlg.CmbPlantilla.IdValue
                Config.Config.ImpresoraEtiquetaEnvio = Dlg.CmbImpresora.Text
                Config.Config.Save()
                Dim Printer As New PrinterSettings With {.PrinterName = Dlg.CmbImpresora.Text}
                Printer.DefaultPageSettings.PaperSize = CType(CType(Dlg.CmbTamañoPapel.SelectedItem, ExtendedComboItem).Tag, PaperSize)
                PrintHelper.Print(New String() {TAlbaranesVenta.ID}, CachePlantillas.GetPlantilla(Dlg.CmbPlantilla.IdValue), Printer)
            End Using
        End Sub

        Private Sub UdpateStockInfo(ByVal RowIndex As Integer)
            Dim Articulo As String = CStr(Me.DgvArticulos.Rows(RowIndex).Cells(ClArticulo).Value)
            Dim StockAlmacen As Decimal = TArticulos.GetStock(Articulo, _
                                                              CStr(Me.DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value), _
                                                              Data.Maestros.Articulos.StockKind.StockVirtual)
            ClNombreArticulo.SummaryCell.Value = FormatNumber(StockAlmacen, GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True) & " Unidades en Stock"
            ' The per-variant stock is queried only when the variant column is shown.
            If ClVariante.Visible Then
                StockAlmacen = TArticulos.GetStock(Articulo, _
                                                   CStr(Me.DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value), _
                                                   CStr(Me.DgvArticulos.Rows(RowIndex).Cells(ClVariante).Value), _
                                                   Nothing, Nothing, Nothing, Data.Maestros.Articulos.StockKind.StockVirtual)
                ClNombreVariante.SummaryCell.Value = FormatNumber(StockAlmacen, GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True) & " Uds en Stock"
            End If
        End Sub

    End Class
End Namespace
