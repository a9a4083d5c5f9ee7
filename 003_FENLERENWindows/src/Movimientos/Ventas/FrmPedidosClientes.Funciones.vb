' Code-behind for the customer-order form. It takes payments against an order inside a database
' transaction, shows cost and stock figures for the selected grid line, and validates article and
' variant codes typed or scanned into the grid. It also recomputes order totals, recalculates line
' prices and edits a line's free text, and reloads the order when it is reported as finished
' elsewhere. The shared records TPedCli, TArticulos, TVariantes and TEntregas are each reused as a
' single current row, so every step that uses one first reads or clears it before taking values
' from it.
#Region " Imports "

Imports Pribeza.Data
Imports Pribeza.Db
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.Bases.INavigableBase
Imports FENLEREN.Windows.Cache.Plantillas
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Movimientos.Almacen
Imports FENLEREN.Windows.Movimientos.CommonDialogs
Imports FENLEREN.Windows.Movimientos.TPV
Imports FENLEREN.Windows.Movimientos.Tesoreria

#End Region

Namespace Movimientos.Ventas

Partial Public Class FrmPedidosClientes
    Inherits BaseWindow

#Region " Declarations "


#End Region

#Region " Properties "


#End Region

#Region " Constructors "


#End Region

#Region " BaseWindow members "


#End Region

#Region " INavigable "


#End Region

#Region " CRUD Members "


#End Region

#Region " Cobro del Pedido "

    ''' <summary>
    ''' Procede al cobro del pedido.
    ''' </summary>
    Private Function CobraPedido(ByVal AskForPrint As Boolean)

        ' The first dialog supplies the comment, date, cash register and seller applied to every
        ' payment taken. Cancelling either dialog returns False, and nothing is written to the
        ' database.
        Using dlg As Dialogos.DlgCobroAlbaran = Pribeza.Injection.Injection.Resolve(Of Dialogos.DlgCobroAlbaran)(New Object() {})
            dlg.Text = "Cobrar pedido"
            If dlg.ShowDialog <> DialogResult.OK Then
                Return False
            End If

            ' The payment dialog receives the order ID, a True flag, the amount still owed and the
            ' customer. The amount owed is Liquido minus Anticipo, so an order with a total of 100
            ' and 30 already paid offers 70.
            Using dlgPagos As DlgCobroTicket = Pribeza.Injection.Injection.Resolve(Of DlgCobroTicket)(New Object() {TPedCli.ID, True, TPedCli.Liquido - TPedCli.Anticipo, TPedCli.Cliente})
                If dlgPagos.ShowDialog <> DialogResult.OK Then
                    Return False
                End If

                ' One transaction covers re-reading the order and inserting every payment, so the
                ' payments are stored all together or not at all.
                Using tranBE As System.Data.Common.DbTransaction = GlobalCompoments.Preferences.CurrentConection.NewTransaction
                    Using Pedido As New Data.Movimientos.Almacen.PedidosCliente
                        ' A failed read throws the connection's last error. An order that reads
                        ' correctly but is not found is a separate case: it rolls back and warns
                        ' the user instead.
                        If Not Pedido.Read(TPedCli.ID, tranBE) Then Throw Pedido.ICONN.LastErrorMsg
                        If Not Pedido.Found Then
                            tranBE.Rollback()
                            MessageBox.Show("No se ha podido leer el Pedido solicitado", "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return False
                        End If

                        ' The row version loaded in the form is compared with the one read inside
                        ' the transaction. If another session changed the order while the dialogs
                        ' were open, the payment is refused and the user must reload the order.
                        If Not Pedido.VersionEqual(TPedCli.RowVersion) Then
                            tranBE.Rollback()
                            MessageBox.Show("El pedido ha sido modificado mientras rellenaba los datos del cobro." & ControlChars.CrLf & _
                                            "Vuelva a cargar el pedido e intente la operación de nuevo.", _
                                            "Error al procesar el cobro", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return False
                        End If

                        ' This list collects the ID of each payment created, so the optional
                        ' receipt covers all of them in one print.
                        Dim EntregaIDs As New System.Collections.Generic.List(Of String)
                        For Each info As DlgCobroTicket.InformacionPago In dlgPagos
                            ' TEntregas is one shared record reused for each payment line, so
                            ' Clear stops values from the previous iteration carrying over. Only
                            ' the amount and the payment type differ between iterations.
                            TEntregas.Clear()
                            TEntregas.Anticipo = True ' Se marca e pago como anticipo.
                            TEntregas.Comentario = dlg.TxtComentario.Text
                            TEntregas.Fecha = dlg.TxtFecha.DateValue.Value
                            TEntregas.Caja = dlg.TxtCaja.Text
                            TEntregas.Vendedor = dlg.TxtVendedor.Text
                            TEntregas.Cliente = Pedido.Cliente
                            TEntregas.Importe = info.Importe
                            TEntregas.TipoPago = info.TipoPago

                            ' Se asocia el pago al pedido pasado como referencia
                            If Not TEntregas.UpdateWithPedido(Pedido.ID, tranBE) Then
                                ' When a payment fails to save, the error is shown and the
                                ' function returns False before Commit, so payments from earlier
                                ' iterations are never committed.
                                Tools.Tools.ShowDbErrorMessage(TEntregas.ICONN.LastErrorMsg)
                                Return False
                            End If
                            EntregaIDs.Add(TEntregas.ID)
                        Next

                        ' The commit happens before the cash drawer opens and before any printing,
                        ' so the payments stay stored even if those later steps fail.
                        tranBE.Commit()
                        ' The drawer opens after every successful commit, whether or not a receipt
                        ' is requested.
                        BaseControls.RawPrinter.RawPrinter.OpenCashDrawer()
                        If AskForPrint AndAlso _
                            MessageBox.Show("¿Desea imprimir un resguardo?", _
                                            "¿Imprimir Resguardo?", MessageBoxButtons.YesNo, _
                                            MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                            ' The printer is looked up through the order-template cache. When it
                            ' returns Nothing, no receipt is printed, but the operation still
                            ' reports success.
                            Dim imp As Printing.PrinterSettings = CachePlantillas.GetPrinter(TPedCli.ID, Data.Maestros.Otros.TipoPlantillas.PedidoDeCliente)
                            If imp IsNot Nothing Then _
                                FrmEntregas.PrintPayReceipt(imp, EntregaIDs.ToArray())

                        End If
                        MessageBox.Show("Pago de Pedido insertado correctamente.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return True
                    End Using
                End Using
            End Using
        End Using

    End Function

#End Region

#Region " Data Members "

    ''' <summary>
    ''' Both payment buttons are reset to disabled. The advance-payment list is filled only while
    ''' the advances tab is the selected tab, keyed by "Pedido" and the order ID shown in the form.
    ''' </summary>
    Protected Overridable Sub LoadDocuments()
        Me.CmdBorrarPago.Enabled = False
        Me.CmdPrintPayReceipt.Enabled = False
        If Me.MoreDataTabControl.SelectedTab Is Me.TbpAnticipos Then
            TEntregas.LoadEntregas("Pedido", Me.IDTextBox.Text, Me.LstAnticipos)
        End If
    End Sub

#End Region

#Region " DataGridView & Data Validation "

    ''' <summary>
    ''' The line's net value is its amount cell, and its cost is units times unit cost: 3 units at
    ''' 4.50 give 13.50. GetCostesLinea is handed the cost, the net, the benefit and margin values,
    ''' and the header's general discount, prompt-payment discount and rappel as an array.
    ''' </summary>
    Private Sub UpdateCostesLinea(ByVal RowIndex As Integer)
        With Me.DgvArticulos.Rows(RowIndex)
            TxtNetoLinea.Value = .Cells(ClImporte).Value
            TxtCosteLinea.Value = .Cells(ClUds).Value * .Cells(ClCoste).Value
            Math.Math.GetCostesLinea(TxtCosteLinea.Value.Value, TxtNetoLinea.Value, _
                                     TxtBenefLinea.Value, TxtMargenLineaCoste.Value, _
                                     TxtMargenLineaPvp.Value, New Decimal() {TxtDtoGral.Value.Value, _
                                     TxtDtoPp.Value.Value, TxtRappel.Value.Value})
        End With
    End Sub

    ''' <summary>
    ''' Virtual stock for the line's article in the line's warehouse is written into the summary
    ''' cell under the article-name column. It is formatted with the company's decimal places for
    ''' units.
    ''' </summary>
    Private Sub UdpateStockInfo(ByVal RowIndex As Integer)
        Dim Articulo As String = CStr(Me.DgvArticulos.Rows(RowIndex).Cells(ClArticulo).Value)
        Dim StockAlmacen As Decimal = TArticulos.GetStock(Articulo, _
                                                          CStr(Me.DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value), _
                                                          Data.Maestros.Articulos.StockKind.StockVirtual)
        ClNombreArticulo.SummaryCell.Value = FormatNumber(StockAlmacen, GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True) & " Unidades en Stock"
        ' Only when the variant column is visible, a second query narrowed to the line's variant
        ' fills the summary under the variant-name column.
        If ClVariante.Visible Then
            StockAlmacen = TArticulos.GetStock(Articulo, _
                                               CStr(Me.DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value), _
                                               CStr(Me.DgvArticulos.Rows(RowIndex).Cells(ClVariante).Value), _
                                               Nothing, Nothing, Nothing, Data.Maestros.Articulos.StockKind.StockVirtual)
            ClNombreVariante.SummaryCell.Value = FormatNumber(StockAlmacen, GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True) & " Uds en Stock"
        End If
    End Sub

    ''' <summary>
    ''' Valida el contenido de la celda de Codigo de artículo.
    ''' </summary>
    Private Sub ValidateArticulo(ByRef e As DGVCellValidatingEventArgs)
        ' An empty cell value skips all checks and leaves the cell as entered.
        If e.NewValue <> String.Empty Then
            Dim Articulo As String = CStr(e.NewValue)
            ' With fixed-length codes enabled, the text is left-padded with zeros: a length of 6
            ' turns "42" into "000042". The padded form is used only for the lookup by code; the
            ' barcode lookup uses the raw input.
            If GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed Then Articulo = Articulo.PadLeft(GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "0"c)
            Dim Cantidad As Decimal = 0
            Dim UndMedidaVenta As String = String.Empty
            Dim Variante As String = Nothing
            Data.Validations.Validations.UnPackEan128(e.NewValue, String.Empty, Nothing)
            ' The barcode lookup runs first and can also supply a unit of measure, a variant and a
            ' quantity. The lookup by code runs only when the barcode call returns False. If both
            ' return False, the method exits without setting any error text.
            If Not TArticulos.ReadByBarcode(e.NewValue, UndMedidaVenta, Variante, Cantidad) AndAlso Not TArticulos.Read(Articulo) Then
                Exit Sub
            ElseIf Not TArticulos.Found Then
                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
                e.Cancel = True
                e.Handled = True
                Exit Sub
            End If
            ' The typed or scanned text is replaced by the article ID, so the cell always stores
            ' the canonical code.
            e.NewValue = TArticulos.ID
            e.Handled = True
            ' An obsolete article is rejected. Its ID has already replaced the entered value and
            ' Handled remains True.
            If TArticulos.Obsoleto = Data.Maestros.Articulos.Obsolescencias.Obsoleto Then
                Me.DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).ErrorText = "El artículo indicado está marcado como obsoleto y no puede ser vendido."
                e.Cancel = True
                Exit Sub
            End If

            With Me.DgvArticulos.Rows(e.RowIndex)
                ' The line is refilled only when the article differs from the cell's current
                ' value, or when the barcode supplied a variant other than the stored one.
                ' Re-entering the same article keeps the line's existing values.
                If Not .Cells(ClArticulo).Value = e.NewValue OrElse _
                    (Not Variante Is Nothing AndAlso Not .Cells(ClVariante).DataValue = Variante) Then
                    .Cells(ClNombreArticulo).Value = TArticulos.ComputedName
                    If GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes Then
                        TVariantes.Articulo = CStr(e.NewValue)
                        TVariantes.Read(Variante)
                        .Cells(ClVariante).DataValue = Variante
                        .Cells(ClNombreVariante).DataValue = TVariantes.Nombre
                    End If
                    ' The line takes the header warehouse only when it has no warehouse of its own
                    ' yet.
                    If String.IsNullOrEmpty(.Cells(ClAlmacen).DataValue) Then
                        .Cells(ClAlmacen).DataValue = TxtAlmacen.Text
                        .Cells(ClNombreAlmacen).DataValue = TxtAlmacenNombre.Text
                    End If
                    ' A unit of measure coming from the barcode takes precedence over the
                    ' article's default sales unit.
                    .Cells(ClUndMedida).DataValue = If(String.IsNullOrEmpty(UndMedidaVenta), TArticulos.UndMedidaVenta, UndMedidaVenta)
                    ' Units become the quantity decoded from the barcode. The quantity starts at
                    ' 0, so a plain code lookup that leaves it untouched sets 0 units.
                    .Cells(ClUds).Value = Cantidad
                    .Cells(ClIVA).Value = TArticulos.IVA
                    If TArticulos.Aviso <> String.Empty Then
                        MessageBox.Show(TArticulos.Aviso, "Aviso de artículo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    If TArticulos.TextoVariable Then
                        EditaTextoLinea()
                    End If
                    ' AvoidCallStack is cleared only around the direct call to the units-change
                    ' handler, then restored, so its value outside this block is unchanged.
                    Dim avoidStack As Boolean = Me.AvoidCallStack
                    Me.AvoidCallStack = False
                    DgvArticulos_CellValueChanged(Me.DgvArticulos, New DGVCellEventArgs(e.RowIndex, ClUds.ColumnIndex))
                    Me.AvoidCallStack = avoidStack
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' The variant is looked up by name within the row's article. When ReadByName returns False,
    ''' the connection's error message becomes the cell error.
    ''' </summary>
    Private Sub ValidateVariante(ByRef e As DGVCellValidatingEventArgs)
        If e.NewValue <> String.Empty Then
            Dim Articulo As String = CStr(Me.DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).DataValue)
            If Not TVariantes.ReadByName(Articulo, CStr(e.NewValue)) Then
                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                    TVariantes.ICONN.LastErrorMsg.Message
                e.Cancel = True
                Exit Sub

            ElseIf Not TVariantes.Found Then

                ' Si el codigo es mas largo que 4 caracteres,
                ' se trata de un código de barras. Le quitamos los 4
                ' caracteres que simbolizan la opción y buscaremos
                ' el código numerico de nuevo.
                Dim Variante As String = CStr(e.NewValue)
                ' A value longer than 4 characters keeps only the text after its first 4
                ' characters, so "ABCD0012" is retried as "0012". Shorter values are retried
                ' unchanged.
                If Variante.Length > 4 Then Variante = Variante.Substring(4)
                TVariantes.Read(Variante)

                ' Handled is set before the second lookup's result is checked, so it stays True
                ' even when that lookup fails.
                e.Handled = True
                If Not TVariantes.Found Then

                    Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                        "No se ha encontrado el código de variante especificado."
                    e.Cancel = True
                    Exit Sub
                End If

            End If

            ' An obsolete variant blocks the edit. Otherwise the name cell is filled and the
            ' entered value is replaced by the variant ID.
            If TVariantes.Obsoleto = Data.Maestros.Articulos.Obsolescencias.Obsoleto Then
                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = _
                    "El código de variante que ha proporcionado se encuentra obsoleto."
                e.Cancel = True
            Else
                Me.DgvArticulos.Rows(e.RowIndex).Cells(ClNombreVariante).Value = TVariantes.Nombre
                e.NewValue = TVariantes.ID
                e.Handled = True
            End If
        End If

    End Sub

#End Region

#Region " Totales y Otros Shared Members "

    ''' <summary>
    ''' Nothing is computed while the form is loading or while the order has no date. Header values
    ''' are copied into Bases.RequiredValues, ComputeTotals runs, and each total is copied back into
    ''' its text box.
    ''' </summary>
    Protected Overridable Sub CalculaTotales()
        If Not MyBase.IsLoading AndAlso TxtFecha.DateValue.HasValue Then
            With Bases.RequiredValues
                .Fecha = TxtFecha.DateValue.Value
                .DtoGral = TxtDtoGral.Value.Value
                .DtoPp = TxtDtoPp.Value.Value
                .Rappel = TxtRappel.Value.Value
                .GasFin = TxtGasFinan.Value.Value
                .IRPF = TxtIRPF.Value.Value
                .IvaPortes = CmbIvaPortes.IdValue
                .Portes = TxtPortes.Value.Value
                ' A combo with no selection has index -1, which maps to enum value 0. The same
                ' mapping applies to the freight type below.
                .Regimen = CType(If(Me.CmbRegimenIva.SelectedIndex < 0, 0, Me.CmbRegimenIva.SelectedIndex), FENLEREN.Data.Maestros.Clientes.RegimenesDeIva)
                .TipoPortes = CType(If(Me.CmbTipoPortes.SelectedIndex < 0, 0, Me.CmbTipoPortes.SelectedIndex), FENLEREN.Data.Movimientos.Almacen.TiposDePortes)
                .Centimo = Me.CmdCentimo.Value
            End With

            Bases.ComputeTotals()
            TxtBruto.Value = Bases.TotalBruto
            TxtImpDtoGen.Value = Bases.TotalDtoGral
            TxtImpDtoPp.Value = Bases.TotalDtoPp
            TxtImpRappel.Value = Bases.TotalRappel
            TxtImpGasFinan.Value = Bases.TotalGasFin
            TxtImpuestosEspeciales.Value = Bases.TotalImpEspecial
            TxtimporteNeto.Value = Bases.TotalNeto
            TxtImpuestos.Value = Bases.TotalImpuestos
            TxtImporteIRPF.Value = Bases.TotalIRPF
            TxtLiquido.Value = Bases.TotalLiquido
            TxtCosteTotal.Value = Bases.TotalCoste
            TxtNetoVenta.Value = Bases.TotalBrutoConDescuentos
            ' Weight goes through the overridable CalculaPeso, which here returns the weight
            ' computed by Bases.
            TxtPeso.Value = CalculaPeso()
        End If
    End Sub

    Protected Overridable Function CalculaPeso() As Decimal
        Return Bases.TotalPeso
    End Function

    ''' <summary>
    ''' The line amount is derived from the units, price and three discount columns of the given
    ''' row's cells.
    ''' </summary>
    Protected Overridable Function CalculaImporteLinea(ByVal Cells As DGVCellCollection) As Decimal
        Return Math.Math.GetImporteLinea(Cells(ClUds.ColumnIndex).Value, _
                                         Cells(ClPrecio.ColumnIndex).Value, _
                                         Cells(ClDto1.ColumnIndex).Value, _
                                         Cells(ClDto2.ColumnIndex).Value, _
                                         Cells(ClDto3.ColumnIndex).Value)
    End Function

    ''' <summary>
    ''' Procede al recallculo de precios
    ''' </summary>
    Protected Overridable Sub RecalculaPrecios(ByVal Message As String)
        ' The user is asked only when the grid has rows and the form is not loading.
        If Not MyBase.IsLoading AndAlso Me.DgvArticulos.Rows.Count > 0 Then
            ' Only a No answer cancels, and No is the default button, so pressing Enter leaves the
            ' prices unchanged.
            If MessageBox.Show(Message, "¿Recalcular Precios?", MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.No Then
                For Each Linea As DGVRow In Me.DgvArticulos.Rows
                    ' The article is re-read only when the loaded record's ID differs from the
                    ' line's article, which avoids repeated reads for consecutive lines with the
                    ' same article.
                    If TArticulos.ID <> Linea.Cells(ClArticulo).DataValue Then
                        TArticulos.Read(CStr(Linea.Cells(ClArticulo).Value))
                    End If

                    ' Lines are skipped when the order has no date. The price lookup receives the
                    ' date, customer, branch, unit, variant, units, and the line's price and first
                    ' two discount cells.
                    If TxtFecha.DateValue.HasValue Then
                        Math.Math.GetPrecioCli(TxtFecha.DateValue.Value, _
                                               TArticulos, _
                                               TTarifas, _
                                               TxtCliente.Text, _
                                               TxtDelegacion.Text, _
                                               False, _
                                               CStr(Linea.Cells(ClUndMedida).DataValue), _
                                               CStr(Linea.Cells(ClVariante).DataValue), _
                                               CDec(Linea.Cells(ClUds).Value), _
                                               Linea.Cells(ClPrecio).Value, _
                                               Linea.Cells(ClDto1).Value, _
                                               Linea.Cells(ClDto2).Value, _
                                               Nothing)
                    End If
                Next
            End If
        End If
    End Sub

#End Region

#Region " Menus & ContextMenus "

    ''' <summary>
    ''' The dialog edits the current row's description and VAT code. Only on OK are they written
    ''' back, the totals recomputed and the form marked modified. The dialog is disposed on both
    ''' paths.
    ''' </summary>
    Protected Overridable Sub EditaTextoLinea()
        Dim DlgLinea As New DlgLineaVenta
        DlgLinea.TxtTexto.Text = CStr(Me.DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value)
        DlgLinea.CmbIva.IdValue = CStr(Me.DgvArticulos.CurrentRow.Cells(ClIVA.ColumnIndex).Value)
        If DlgLinea.ShowDialog(Me.Owner) = DialogResult.OK Then
            Me.DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value = DlgLinea.TxtTexto.Text
            Me.DgvArticulos.CurrentRow.Cells(ClIVA.ColumnIndex).Value = DlgLinea.CmbIva.IdValue
            CalculaTotales()
            Me.Modified = True
        End If
        DlgLinea.Dispose()
    End Sub

#End Region

#Region " Control Events "

    ''' <summary>
    ''' The order is re-read and redisplayed only when the form is still alive, holds no unsaved
    ''' changes, and the sender's Tag matches the loaded order ID, so local edits are never
    ''' overwritten.
    ''' </summary>
    Private Sub PedidoFinalizado(ByVal sender As Object, ByVal e As EventArgs)
        If Not (Me.IsDisposed OrElse Me.Modified OrElse TPedCli.ID <> sender.tag) Then
            TPedCli.Read(TPedCli.ID)
            Me.LoadDBRow()
        End If
    End Sub

#End Region

End Class

End Namespace
