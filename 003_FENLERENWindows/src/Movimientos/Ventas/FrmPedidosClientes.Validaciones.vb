' Handles validation and field propagation for the customer-order form header. The ValidationFails
' handlers turn an Empty or Invalid reason into an error-provider message. The Validating handlers
' block a locked seller, a blocked customer or a finished delegation by cancelling the focus
' change. When the customer or delegation code really differs from its LastValue, its payment,
' seller, rate, carrier, due-day, shipping-address and bank defaults are copied in, and
' RecalculaPrecios may reprice the lines. Value-change handlers keep totals, freight, margins, the
' advance difference and the shipping address in step, using IsLoading to skip work while the form
' is being filled.
Imports Pribeza.Environment
Imports FENLEREN.Data
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Windows.BaseControls
Imports Pribeza.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Environment
Imports Pribeza.WinForms
Imports FENLEREN.Data.SqlDataTypes
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports Pribeza.Math

Namespace Movimientos.Ventas
Partial Public Class FrmPedidosClientes
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region "Validando los datos obligatorios de la cabecera"

    Private Sub TxtAlmacen_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
        Handles TxtAlmacen.ValidationFails

        ' A negative padding of the icon width plus 2 pixels draws the icon inside the right edge
        ' of the box instead of beside it; with a 16-pixel icon the padding is -18.
        ErrorProvider.SetIconPadding(TxtAlmacen, ErrorProvider.Icon.Width * -1 - 2)

        ' Only the Empty and Invalid reasons set a message; any other reason leaves the previous
        ' error text in place.
        If e.FailReason = ValidationFailsReason.Empty Then
            ErrorProvider.SetError(TxtAlmacen, _
                "El Código de Almacén es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.Invalid Then
            ErrorProvider.SetError(TxtAlmacen, _
                "El Código de Almacén que ha indicado no existe en la base de datos.")
        End If

    End Sub

    Private Sub TxtCliente_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
        Handles TxtCliente.ValidationFails

        ErrorProvider.SetIconPadding(TxtCliente, ErrorProvider.Icon.Width * -1 - 2)

        If e.FailReason = ValidationFailsReason.Empty Then
            ErrorProvider.SetError(TxtCliente, _
                "El Código de Cliente es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.Invalid Then
            ErrorProvider.SetError(TxtCliente, _
                "El Código de Cliente que ha indicado no existe en la base de datos.")
        End If

    End Sub

    Private Sub TxtFPago_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
        Handles TxtFPago.ValidationFails

        ' Uses a fixed 20-pixel overlap instead of one derived from the icon width, so the icon
        ' position does not follow the icon size here.
        ErrorProvider.SetIconPadding(sender, -20)

        If e.FailReason = ValidationFailsReason.Empty Then
            ErrorProvider.SetError(TxtFPago, _
                "El Código de la Forma de Pago es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.Invalid Then
            ErrorProvider.SetError(TxtFPago, _
                "El Código de la Forma de Pago que ha indicado no existe en la base de datos.")
        End If

    End Sub

    Private Sub TxtNombre_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
        Handles TxtNombre.ValidationFails

        ErrorProvider.SetIconPadding(sender, -20)
        ' The same message is set whatever the fail reason, including an empty name.
        ErrorProvider.SetError(sender, "Debe indicar un nombre de cliente.")

    End Sub

    Private Sub TxtTarifa_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
        Handles TxtTarifa.ValidationFails

        ErrorProvider.SetIconPadding(TxtTarifa, ErrorProvider.Icon.Width * -1 - 2)

        If e.FailReason = ValidationFailsReason.Empty Then
            ErrorProvider.SetError(TxtTarifa, _
                "El Código de Tarifa es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.Invalid Then
            ErrorProvider.SetError(TxtTarifa, _
                "El Código de Tarifa que ha indicado no existe en la base de datos.")
        End If

    End Sub

    Private Sub TxtVendedor_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
        Handles TxtVendedor.ValidationFails

        ErrorProvider.SetIconPadding(TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)

        If e.FailReason = ValidationFailsReason.Empty Then
            ErrorProvider.SetError(TxtVendedor, _
                "El Código de Vendedor es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.Invalid Then
            ErrorProvider.SetError(TxtVendedor, _
                "El Código de Vendedor que ha indicado no existe en la base de datos.")
        End If

    End Sub

    Private Sub TxtTransportista_ValidationFails(sender As Object, e As ValidationFailsEventArgs) _
        Handles TxtTransportista.ValidationFails

        ErrorProvider.SetIconPadding(sender, ErrorProvider.Icon.Width * -1 - 2)
        ' No reason is checked, so even an empty carrier code reports that the code does not
        ' exist.
        ErrorProvider.SetError(sender, "El Código de transportista que ha indicado no existe en la base de datos.")

    End Sub

    ''' <summary>
    ''' Only warns, never cancels. The check uses WarningProvider and leaves e.Cancel alone, so a
    ''' delivery date on or before the issue date can be kept. For example, issue day 10 and
    ''' delivery day 10 trigger the warning, and delivery day 11 clears it.
    ''' </summary>
    Private Sub TxtFechaValidez_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) _
        Handles TxtFechaEntrega.Validating
        ' With no delivery date the check is skipped, and any earlier warning stays on the box.
        If TxtFechaEntrega.DateValue IsNot Nothing Then
            ' If the issue date is Nothing, the nullable comparison yields Nothing, which VB
            ' treats as False, so the Else branch clears the warning.
            If TxtFechaEntrega.DateValue <= TxtFecha.DateValue Then

                ' Overlaps 40 pixels, further in than the error icons, which use the icon width
                ' plus 2.
                WarningProvider.SetIconPadding(sender, -40)
                WarningProvider.SetError(sender, "La fecha de entrega es igual o inferior a la fecha de emisión" & vbNewLine &
                                                 "Por favor, revise las fechas.")
            Else
                WarningProvider.SetError(sender, Nothing)
            End If
        End If
    End Sub

#End Region

#Region "Validaciones de la cabecera"

    Private Sub TxtVendedor_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) _
        Handles TxtVendedor.Validating
        'Si el Vendedor esta bloqueado, salimos con un mensaje de error.
        If TxtVendedor.Text <> String.Empty AndAlso TVendedores.Bloqueado Then
            ' An empty code skips the lock check. Cancelling keeps focus in the box with the text
            ' selected until a seller that is not locked is entered.
            ErrorProvider.SetIconPadding(TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(sender, "El Vendedor está bloqueado.")
            TxtVendedor.SelectAll()
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Completamos los datos de pago del cliente si cambia su codigo.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TxtCliente_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) _
        Handles TxtCliente.Validating

        ' The lock type decides the outcome. Aviso shows a warning but lets validation continue.
        ' Bloqueo shows an error and cancels. Any other type only clears the warning, so an error
        ' from another source is not removed here.
        Select Case TClientes.TipoBloqueo
            Case Data.Maestros.Clientes.LockTypes.Aviso
                ' The warning icon is placed using the ErrorProvider icon width, so both providers
                ' line up in the same spot.
                WarningProvider.SetIconPadding(TxtCliente, ErrorProvider.Icon.Width * -1 - 2)

                WarningProvider.SetError(sender, "Advertencia de cliente:" & vbNewLine &
                                                 TClientes.TextoBloqueo)
                ' Removes a blocking error left from a previous customer, so only the warning
                ' shows.
                ErrorProvider.SetError(sender, Nothing)
            Case Data.Maestros.Clientes.LockTypes.Bloqueo
                ErrorProvider.SetIconPadding(TxtCliente, ErrorProvider.Icon.Width * -1 - 2)

                ErrorProvider.SetError(sender, "Bloqueo de cliente:" & vbNewLine &
                                               TClientes.TextoBloqueo)
                ' Clears a warning from a previous customer, so only the blocking error shows.
                WarningProvider.SetError(sender, Nothing)
                'Solo en el caso de bloqueo marcamos un error  y no permitimos darlo de alta.
                TxtCliente.SelectAll()
                e.Cancel = True
                ' Leaving here means a blocked customer's defaults are never copied into the
                ' header.
                Exit Sub
            Case Else
                WarningProvider.SetError(sender, Nothing)
        End Select

        'Si ha cambiado el cliente cargamos los datos.
        If TxtCliente.LastValue <> TxtCliente.Text Then
            ' Defaults are copied only when the text differs from LastValue. Revalidating the same
            ' customer therefore keeps any manual edits to payment, seller, rate, carrier or due
            ' days.
            TClientes.GetDefaultBank(CmbIBAN.Text, CmbBanco.IdValue, Nothing)
            TxtFPago.Text = CStr(TClientes.ComputedFPago)
            TxtVendedor.Text = TClientes.ComputedVendedor
            TxtTarifa.Text = TClientes.ComputedTarifa
            'Carga la delegación por defecto.
            TxtDelegacion.Text = String.Empty

            ' The customer's three payment days fill the three due-day boxes one to one.
            TxtVto1.Value = TClientes.DiaPago1
            TxtVto2.Value = TClientes.DiaPago2
            TxtVto3.Value = TClientes.DiaPago3
            TxtTransportista.Text = TClientes.Transporte
            ' The customer's freight type is used directly as the combo index, so the combo items
            ' must stay in the same order as the freight type values that PonePortes casts back.
            CmbTipoPortes.SelectedIndex = TClientes.TipoPortes

            ' Rows.Count > 1 because the grid's new-row placeholder counts as one row. The Focused
            ' test limits the repricing question to changes the user typed in this box.
            If DgvArticulos.Rows.Count > 1 AndAlso TxtCliente.Focused Then _
                RecalculaPrecios("Ha cambiado el Código de Cliente. ¿Desea recalcular los precios y descuentos del pedido?")

        End If
    End Sub

    ''' <summary>
    ''' Runs on every keystroke, so TDelegaciones is always filtered by the customer code currently
    ''' in the box.
    ''' </summary>
    Private Sub TxtCliente_TextChanged(sender As Object, e As System.EventArgs) _
        Handles TxtCliente.TextChanged

        'Buscamos las delegaciones de cada cliente
        TDelegaciones.Cliente = TxtCliente.Text

        'Si ha cambiado el cliente borramos la delegación antes de hacer ninguna comprobación.
        If IsLoading Then
            ' The delegation box is cleared only while IsLoading is set.
            TxtDelegacion.Clear()
        End If

    End Sub

    ''' <summary>
    ''' A finished delegation is rejected like a blocked customer. The defaults below are applied
    ''' only when the code differs from LastValue.
    ''' </summary>
    Private Sub TxtDelegacion_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) _
        Handles TxtDelegacion.Validating
        'Si el Delegacion está bloqueado, salimos con un mensaje de error.
        If TxtDelegacion.Text <> String.Empty AndAlso TDelegaciones.ObraFinalizada Then
            ErrorProvider.SetIconPadding(TxtDelegacion, ErrorProvider.Icon.Width * -1 - 2)

            ErrorProvider.SetError(sender, "La delegación ha sido marcada como ""Finalizada""")
            TxtDelegacion.SelectAll()
            e.Cancel = True
        ElseIf TxtDelegacion.LastValue <> TxtDelegacion.Text Then

            ' Emptying the code also clears the delegation record, so the Computed calls below
            ' work from an empty delegation and the customer record they receive.
            If TxtDelegacion.Text = String.Empty Then TDelegaciones.Clear()

            ' Each Computed call is passed TClientes, so the value it returns can come from the
            ' customer when the delegation supplies none.
            TxtDtoGral.Value = TDelegaciones.ComputedDtoGral(TClientes)
            TxtDtoPp.Value = TDelegaciones.ComputedDtoPPag(TClientes)
            TxtFPago.Text = TDelegaciones.ComputedFPago(TClientes)
            TxtVto1.Value = TDelegaciones.ComputedDiaVcto1(TClientes)
            TxtVto2.Value = TDelegaciones.ComputedDiaVcto2(TClientes)
            TxtVto3.Value = TDelegaciones.ComputedDiaVcto3(TClientes)
            TxtVendedor.Text = TDelegaciones.ComputedVededor(TClientes)
            TxtTarifa.Text = TDelegaciones.ComputedTarifa(TClientes)
            TxtTransportista.Text = TDelegaciones.ComputedTransportista(TClientes)
            ' Chooses the freight type explicitly: the customer's when there is no delegation,
            ' otherwise the delegation's.
            CmbTipoPortes.SelectedIndex = If(TxtDelegacion.Text = String.Empty, TClientes.TipoPortes, TDelegaciones.TipoPortes)

            'Solo si coincide con el Código de Cliente copiamos la dirección, modificar
            'si se hace la dirección de envio independiente.
            If TxtDelegacion.Text = String.Empty Then
                ' With no delegation, the shipping address is reset to the customer's main
                ' address.
                TxtDomicilioEnvio.Text = TClientes.Domicilio
                TxtCodPostalEnvio.Text = TClientes.CP
                CmbPoblacionEnvio.Text = TClientes.Poblacion
                CmbProvinciaEnvio.Text = TClientes.Provincia
                CmbPaisEnvio.IdValue = TClientes.Pais
            Else
                ' With a delegation, the shipping address comes from the delegation record.
                TxtDomicilioEnvio.Text = TDelegaciones.Domicilio
                TxtCodPostalEnvio.Text = TDelegaciones.CP
                CmbPoblacionEnvio.Text = TDelegaciones.Poblacion
                CmbProvinciaEnvio.Text = TDelegaciones.Provincia
                CmbPaisEnvio.IdValue = TDelegaciones.Pais
            End If

            If TDelegaciones.IBAN <> String.Empty Then
                ' Items.Add returns the index of the new item, so the delegation's IBAN is added
                ' and selected in one step.
                CmbIBAN.SelectedIndex = CmbIBAN.Items.Add(TDelegaciones.IBAN)
                ' Runs only when the delegation has an IBAN; otherwise the IBAN and bank already
                ' shown are kept.
                CmbBanco.SelectedText = TDelegaciones.Banco
            End If


            ' Uses the same guards as the customer change: real lines exist and the change was
            ' typed in this box.
            If DgvArticulos.Rows.Count > 1 AndAlso TxtDelegacion.Focused Then _
                RecalculaPrecios("Ha cambiado el Código de Delegación. ¿Desea recalcular los precios y descuentos del Albarán de Venta?")
        End If
    End Sub

    Private Sub TxtAlmacen_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) _
        Handles TxtAlmacen.Validating
        'Si ha cambiado el almacén actualizamos las lineas.
        If TxtAlmacen.LastValue <> TxtAlmacen.Text AndAlso DgvArticulos.Rows.Count > 1 Then

            ' When the company does not allow a warehouse per line, every line is updated without
            ' asking. Otherwise the user is asked, with No as the default button, and any answer
            ' except No updates the lines.
            If Not Preferences.CurrentEmpresa.AlmacenPorLinea OrElse _
                MessageBox.Show("¿Desea actualizar el nuevo almacén en todas las lineas del documento?", _
                             "¿Actualizar almacén?", _
                             MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.No Then

                ' LinesOnScreen gathers one cost request per line: article, new warehouse, unit,
                ' variant and row index. Using disposes it after the reader is done.
                Using vPmpReqs As New LinesOnScreen
                    ' Column indexes are read once, outside the loop.
                    Dim nAlmacen As Integer = ClAlmacen.ColumnIndex
                    Dim nNombreAlmacen As Integer = ClNombreAlmacen.ColumnIndex
                    Dim nUnidad As Integer = ClUndMedida.ColumnIndex
                    Dim nArticulo As Integer = ClArticulo.ColumnIndex
                    Dim nVariante As Integer = ClVariante.ColumnIndex
                    Dim nCoste As Integer = ClCoste.ColumnIndex

                    ' The flag is raised only while the loop writes cells and is lowered before
                    ' the database call.
                    AvoidCallStack = True
                    For nLinea As Integer = 0 To DgvArticulos.Rows.Count - 1
                        With DgvArticulos.Rows(nLinea)
                            ' The new-row placeholder is skipped, so it gets neither a warehouse
                            ' nor a cost request.
                            If Not .IsNewRow Then
                                .Cells(nAlmacen).Value = TAlmacenes.ID
                                .Cells(nNombreAlmacen).Value = TAlmacenes.Nombre
                                ' The row index nLinea is sent with each request, so the returned
                                ' costs can be matched back to their rows.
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
                            ' SortIndex maps each result back to the grid row it was requested
                            ' for. For example, a request sent from row 3 writes its PMP into the
                            ' cost cell of row 3.
                            DgvArticulos.Rows(CType(vReader("SortIndex"), Integer)).Cells(nCoste).Value = vReader("PMP")
                        End While
                    End Using
                End Using
                ' Totals and stock info are refreshed only after the new costs are written; the
                ' early exit on a missing reader skips both.
                CalculaTotales()
                'Carga la información del artículo.
                UdpateStockInfo(DgvArticulos.Row)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the header phone box feeds the customer phone field; the shipping phones are never
    ''' copied.
    ''' </summary>
    Private Sub TxtTelefonos_TextChanged(sender As System.Object, e As System.EventArgs) _
        Handles TxtTelefonos.TextChanged
        'Copiamos los telefonos de la cabecera, no los de envio.
        TxtTelfCliente.Text = TxtTelefonos.Text
    End Sub

    Private Sub UpdateNombreFiscal(sender As System.Object, e As System.EventArgs) _
        Handles TxtApellido1.TextChanged, TxtNombre.TextChanged, TxtApellido2.TextChanged
        ' A change to any of the three name parts rebuilds the fiscal name from all three.
        TxtNombreFiscal.Text = Data.Validations.Validations.CreateName(TxtNombre.Text, TxtApellido1.Text, TxtApellido2.Text)
    End Sub

    Private Sub TxtNif_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) _
        Handles TxtNif.Validating
        ' The box text is replaced by the CalculaNIF result when the box is left. Validation is
        ' never cancelled here.
        TxtNif.Text = Data.Validations.Validations.CalculaNIF(TxtNif.Text)
    End Sub

    Private Sub ValueChanged(sender As System.Object, e As System.EventArgs) _
        Handles CmbTipoPortes.SelectedIndexChanged, _
            TxtDtoPp.ValueChanged, TxtDtoGral.ValueChanged, _
            TxtRappel.ValueChanged, TxtGasFinan.ValueChanged, _
            CmdCentimo.ValueChanged, CmbRegimenIva.SelectedIndexChanged, _
            TxtPortes.ValueChanged, TxtIRPF.ValueChanged, CmbIvaPortes.SelectedIndexChanged

        ' One handler serves many totals inputs. The IsLoading guard stops a separate
        ' recalculation for each field as a document is loaded.
        If Not IsLoading Then CalculaTotales()

    End Sub

    ''' <summary>
    ''' Pone el importe de los portes en función del tipo seleccionado.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PonePortes(sender As System.Object, e As System.EventArgs) _
            Handles CmbTipoPortes.SelectedIndexChanged, TxtPortes.ValueChanged
        ' With no selection (index -1), the freight total keeps its last value.
        If CmbTipoPortes.SelectedIndex >= 0 Then
            ' The combo index is cast through Byte to TiposDePortes, so the combo item order must
            ' match the enum values.
            Select Case CType(CByte(CmbTipoPortes.SelectedIndex), Data.Movimientos.Almacen.TiposDePortes)
                Case Data.Movimientos.Almacen.TiposDePortes.Debidos
                    ' Owed freight is stored as a negative amount. For example, freight of 12.50
                    ' gives a total of -12.50, and Pagados gives +12.50.
                    TxtTotalPortes.Value = TxtPortes.Value * -1
                Case Data.Movimientos.Almacen.TiposDePortes.Pagados
                    TxtTotalPortes.Value = TxtPortes.Value
                Case Else
                    ' Any other freight type contributes nothing to the total.
                    TxtTotalPortes.Value = 0D
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Si cambia la tarifa, reclacula los precios.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TTarifas_LoadRow(ByVal sender As Object, _
                                ByVal e As System.ComponentModel.CancelEventArgs) _
            Handles TTarifas.LoadRow
        'Si ha cambiado la tarifa,recalculamos los precios.
        If TxtTarifa.Focused AndAlso TTarifas.ID <> TxtTarifa.LastValue AndAlso TTarifas.Found() AndAlso DgvArticulos.Rows.Count > 1 Then
            ' Repricing is offered only when the user is in the rate box, the loaded rate exists
            ' and differs from LastValue, and the grid has real lines.
            RecalculaPrecios("Ha cambiado la Tarifa. ¿Desea recalcular los precios y descuentos del pedido?")
        End If
    End Sub

    ''' <summary>
    ''' Actualiza el beneficio.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UpdateBeneficio(sender As System.Object, e As System.EventArgs) _
            Handles TxtCosteTotal.ValueChanged, TxtNetoVenta.ValueChanged
        ' Profit is net sales minus cost, and each margin is profit over its base. For example,
        ' net 150 and cost 100 give profit 50, a 50% margin on cost and 33.33% on price. A zero
        ' base gives 100 instead of dividing by zero.
        TxtBenefTotal.Value = TxtNetoVenta.Value - TxtCosteTotal.Value
        TxtMargenCoste.Value = If(TxtCosteTotal.Value = 0 _
            , 100D _
            , TxtBenefTotal.Value * 100 / TxtCosteTotal.Value)
        TxtMargenPvp.Value = If(TxtNetoVenta.Value = 0 _
            , 100D _
            , TxtBenefTotal.Value * 100 / TxtNetoVenta.Value)
    End Sub

#End Region

    ''' <summary>
    ''' Recarga los documentos si cambia la pestaña.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MoreDataTabControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles MoreDataTabControl.SelectedIndexChanged
        ' The documents are reloaded on every tab change, whichever tab is chosen.
        LoadDocuments()
    End Sub

    ''' <summary>
    ''' Impide que se pueda sacar un pago de la lista.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub LstAnticipos_ItemRemoving(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles LstAnticipos.ItemRemoving
        ' Direct removal is always cancelled. The delete button's click runs instead, and
        ' PerformClick does nothing while that button is disabled.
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
        ' With nothing selected, both buttons are disabled.
        If LstAnticipos.SelectedIndices.Count = 0 Then
            CmdBorrarPago.Enabled = False
            CmdPrintPayReceipt.Enabled = False
        Else
            ' Only the first selected item is checked. Delete requires a voucher that is an
            ' advance, while printing a receipt accepts any voucher.
            Dim vPayment As ItemEntrega = CType(LstAnticipos.SelectedItems(0), ItemEntrega)
            CmdBorrarPago.Enabled = vPayment.Tipo = ItemEntrega.TiposDePago.Vales AndAlso vPayment.Anticipo
            CmdPrintPayReceipt.Enabled = vPayment.Tipo = ItemEntrega.TiposDePago.Vales
        End If
    End Sub

    ''' <summary>
    ''' Iniciamos el mantenimiento paralelo.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub LstAnticipos_ItemActivate(sender As System.Object, e As System.EventArgs) Handles LstAnticipos.ItemActivate
        ' Activation with no selection does nothing; otherwise the first selected payment opens in
        ' the collections form.
        If LstAnticipos.SelectedItems.Count = 0 Then Exit Sub
        Tesoreria.FrmRCobros.MuestraItemEntrega(CType(LstAnticipos.SelectedItems(0), ItemEntrega))
    End Sub

#Region "Calculando la diferencia de los importes"

    ''' <summary>
    ''' Cuadra el anticipo.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TxtAnticipo_ValueChanged(sender As System.Object, e As System.EventArgs) _
            Handles TxtAnticipo.ValueChanged, TxtLiquido.ValueChanged
        ' Recomputed when either amount changes. For example, a net payable of 500 with an advance
        ' of 200 leaves 300.
        TxtDiferenciaAnticipo.Value = TxtLiquido.Value - TxtAnticipo.Value
    End Sub

#End Region

#Region "Bloqueando descuadres de direcciones."

    Private Sub TxtDomicilio_TextChanged(sender As System.Object, e As System.EventArgs) _
            Handles TxtDomicilio.TextChanged
        ' The shipping field follows the main address only while CopiarDireccion is set. The Tag
        ' always records the latest text.
        If CopiarDireccion Then TxtDomicilioEnvio.Text = TxtDomicilio.Text
        TxtDomicilio.Tag = TxtDomicilio.Text
    End Sub

    Private Sub CmbPoblacion_TextChanged(sender As System.Object, e As System.EventArgs) _
            Handles CmbPoblacion.TextChanged
        If CopiarDireccion Then CmbPoblacionEnvio.Text = CmbPoblacion.Text
        CmbPoblacion.Tag = CmbPoblacion.Text
    End Sub

    Private Sub CmbProvincia_TextChanged(sender As System.Object, e As System.EventArgs) _
            Handles CmbProvincia.TextChanged
        If CopiarDireccion Then CmbProvinciaEnvio.Text = CmbProvincia.Text
        CmbProvincia.Tag = CmbProvincia.Text
    End Sub

    Private Sub CmbPais_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) _
            Handles CmbPais.SelectedIndexChanged
        ' The country is copied by IdValue, not by text.
        If CopiarDireccion Then CmbPaisEnvio.IdValue = CmbPais.IdValue
        CmbPais.Tag = CmbPais.IdValue
    End Sub

#End Region

#Region "Moviendo el peso total del pedido"

    Private Sub TxtTransportista_TextChanged(sender As System.Object, e As System.EventArgs) _
            Handles TxtTransportista.TextChanged
        ' Changes to either the carrier or the weight recompute the freight through CalculaPortes.
        CalculaPortes()
    End Sub

    Private Sub TxtPeso_ValueChanged(sender As System.Object, e As System.EventArgs) _
            Handles TxtPeso.ValueChanged
        CalculaPortes()
    End Sub

#End Region

#Region "Introduciendo la información bancaria"

    Private Sub CmdEditaIBAN_Click(sender As System.Object, e As System.EventArgs) _
        Handles CmdEditaIBAN.Click
        'Edita las cuentas del cliente.
        Using vDlg As New Windows.CommonDialogs.DlgCuentaBanco(CmbIBAN.Text())
            ' Cancelling the dialog leaves the current IBAN unchanged.
            If vDlg.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            CmbIBAN.Text = vDlg.IbanResultado
        End Using
    End Sub

    ''' <summary>
    ''' The list is rebuilt each time the box gets focus, so it reflects the customer code current
    ''' at that moment.
    ''' </summary>
    Private Sub CmbIBAN_Enter(sender As System.Object, e As System.EventArgs) _
            Handles CmbIBAN.Enter
        'cargamos el IBAN del Cliente
        CmbIBAN.Items.Clear()

        ' Loads the IBAN column of BancosClientes, keeping only rows whose Cliente equals the
        ' customer code in the header.
        CmbIBAN.LoadColumn(Preferences.CurrentSchema, "BancosClientes", "IBAN", _
                                    New SearchTextField("Cliente", TxtCliente.Text, SearchCondition.Equal, New String() {"Cliente"}))

        ' The delegation's IBAN is added to the customer's accounts only when both a delegation
        ' code and an IBAN exist.
        If TxtDelegacion.Text <> String.Empty AndAlso _
            TDelegaciones.IBAN <> String.Empty Then
            CmbIBAN.Items.Add(TDelegaciones.IBAN)
        End If
    End Sub

    Private Sub CmbIBAN_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) _
            Handles CmbIBAN.SelectedIndexChanged

        ' Skipped while IsLoading is set, so loading a document does not overwrite the stored
        ' bank.
        If Not IsLoading Then 'Elimina la repetición del evento:)
            ' The bank is first taken from the customer's SWIFT for the chosen IBAN. It is then
            ' overridden by the delegation's bank when the IBAN is the delegation's.
            CmbBanco.IdValue = TClientes.GetSwift(CmbIBAN.Text)

            If TxtDelegacion.Text <> String.Empty AndAlso _
                TDelegaciones.IBAN = CmbIBAN.Text Then
                CmbBanco.IdValue = TDelegaciones.Banco
            End If
        End If

    End Sub

#End Region

    Private Sub TxtFecha_DateValueChanged(sender As System.Object, e As System.EventArgs) _
        Handles TxtFecha.DateValueChanged

        ' Applies only when the company defines a number of delivery days. Each change of the
        ' issue date overwrites the delivery date, including one typed by hand.
        If Preferences.CurrentEmpresa.DiasEntregaPedidos.HasValue Then
            ' Clearing the issue date leaves the delivery date as it was. Otherwise delivery is
            ' issue plus the company days, so day 1 plus 7 days gives day 8.
            If TxtFecha.DateValue.HasValue Then 'Si al quitar la fecha da error. 
                TxtFechaEntrega.DateValue = DateAdd(DateInterval.Day, _
                                                    Preferences.CurrentEmpresa.DiasEntregaPedidos.Value, _
                                                    TxtFecha.DateValue.Value)
            End If
        End If

    End Sub
End Class
End Namespace
