' Validation and save-time rules for a sales quotation form, as one part of a partial form class
' built on BaseWindow. Before a save, the quotation is checked for detail lines and, under the
' Canary Islands VAT regime, for mixing goods with services or with service-type carriage; totals
' are then recomputed and the base save runs, after which Bases.Save writes within the same
' transaction. Field Validating handlers block locked customers, blocked sales reps and finished
' delegations. When a customer, delegation or warehouse changes, they copy defaults into dependent
' fields and may offer to reprice lines. ValidationFails handlers turn failure reasons into
' ErrorProvider messages, which ClearErrorText removes once a field validates, while value-change
' handlers keep totals, carriage, fiscal name and validity date in step.
Imports System.ComponentModel
Imports Pribeza.Data
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Cache
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Validations

Namespace Movimientos.Ventas
    Partial Public Class FrmPresupuestos
        Inherits Components.BaseWindow
        ''' <summary>
        ''' Runs before the base save; every branch that sets e.Cancel returns without calling
        ''' MyBase, so the base save path is reached only when all checks pass.
        ''' </summary>
        Protected Overrides Sub OnDBBeforeSave(ByVal e As Pribeza.Data.DBSaveEventArgs)
            ' A non-empty TxtPedido cancels the save without any message.
            If TxtPedido.Text <> String.Empty Then
                e.Cancel = True
            ElseIf DgvArticulos.Rows.Count <= 1 Then
                ' The grid counts its new-entry row, so a count of one or less means no real
                ' detail line was entered.
                MessageBox.Show("El Presupuesto debe contener alguna línea de detalle antes de ser grabado.")
                e.Cancel = True
            Else
                ' Under the Canary regime all lines must be of one kind: an article that does not
                ' control stock is treated as a service, one that does as goods.
                If CmbRegimenIva.SelectedIndex = Data.Maestros.Clientes.RegimenesDeIva.Canarias Then ' Régimen especial canario
                    ' Bienes y servicios no pueden mezclarse en un mismo documento
                    Dim CanariasServicio As Boolean?

                    ' The first non-new row fixes the kind in CanariasServicio, and each row is
                    ' compared against it; the first mismatch warns, cancels and leaves. Example:
                    ' a stocked article followed by a non-stocked one gives False then True, so
                    ' the second row fails.
                    For Each row As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                        If Not row.IsNewRow Then
                            If CanariasServicio Is Nothing Then
                                CanariasServicio = Not FENLEREN.Data.Cache.Cache.Articulos.ControlaStock(row.Cells(ClArticulo.ColumnIndex).Value) ' Fijamos 
                            End If

                            ' Comprobamos: Si estamos comprando bienes todas las lineas serán bienes, en caso de servicio todas seran servicios
                            If CanariasServicio.Value <> Not FENLEREN.Data.Cache.Cache.Articulos.ControlaStock(row.Cells(ClArticulo.ColumnIndex).Value) Then
                                MessageBox.Show("Está mezclando bienes y servicios en una venta a las islas canarias desde la península. Esto no está permitido con la legislación fiscal actual. Por favor revise y corrija el documento de venta.", "Datos no válidos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                e.Cancel = True
                                Exit Sub
                            End If

                        End If
                    Next

                    ' HasValue guards the case where no non-new row was seen; False means every
                    ' line is goods, and then carriage counts as a service when its amount is
                    ' non-zero and its type is Porte_Servicio or Porte_SujetoIVA.
                    If CanariasServicio.HasValue AndAlso Not CanariasServicio Then ' Detectado como bienes
                        ' The combo's SelectedIndex is taken directly as the TiposDePortes value,
                        ' so the combo items must follow the enumeration's order.
                        Dim TiposDePortes As Data.Movimientos.Almacen.TiposDePortes = CmbTipoPortes.SelectedIndex

                        If TxtPortes.Value <> 0 Then
                            If TiposDePortes = Data.Movimientos.Almacen.TiposDePortes.Porte_Servicio OrElse TiposDePortes = Data.Movimientos.Almacen.TiposDePortes.Porte_SujetoIVA Then
                                MessageBox.Show("Está mezclando bienes con portes (que son servicios) en una venta a las islas canarias desde la península. Esto no está permitido con la legislación fiscal actual. Por favor revise y corrija el documento de venta.", "Datos no válidos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                e.Cancel = True
                                Exit Sub
                            End If
                        End If
                    End If

                End If

                ' Totals are recalculated right before the base save so the stored totals match
                ' the grid as it stands.
                CalculaTotales()
                MyBase.OnDBBeforeSave(e)
            End If
        End Sub
        ''' <summary>
        ''' Runs after the main record is written; Bases.Save writes TPresupuestos through the same
        ''' e.Transaction, and a False result sets e.Cancel.
        ''' </summary>
        Protected Overrides Sub OnDBAfterSave(ByRef e As Pribeza.Data.DBSaveEventArgs)
            e.Cancel = Not Bases.Save(TPresupuestos, e.Transaction)

            If e.Cancel Then
                ' The message text comes from the connection's last recorded error.
                MessageBox.Show(String.Format("Se ha producido un error almacenando en la base de datos:" & vbCrLf & "{0}", Preferences.CurrentConection.LastErrorMsg.Message), "Error de escritura en DDBB", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' MyBase runs on both success and failure, so it receives e.Cancel as set here.
            MyBase.OnDBAfterSave(e)
        End Sub
        ''' <summary>
        ''' Supplies the article search's two SQL variables, the price tariff and the warehouse. The
        ''' tariff falls back from TxtTarifa to the delegation's tariff (only when a delegation code
        ''' is entered) and then to the customer's; e.g. an empty tariff with a delegation filled
        ''' uses TDelegaciones.Tarifa, and if that is empty too, TClientes.Tarifa.
        ''' </summary>
        Private Sub TArticulos_SearchReady(ByVal sender As Object, ByVal e As Pribeza.Data.SearchReadyEventArgs) Handles TArticulos.SearchReady
            Dim IDTarifa As String = TxtTarifa.Text

            If IDTarifa = String.Empty And TxtDelegacion.Text <> String.Empty Then
                IDTarifa = TDelegaciones.Tarifa
            End If

            If IDTarifa = String.Empty Then
                IDTarifa = TClientes.Tarifa
            End If

            ' Both values are turned into SQL string literals before RegenerateSQL rebuilds the
            ' query with them.
            e.Variables(0) = DbFieldText.ToSqlString(IDTarifa)
            e.Variables(1) = DbFieldText.ToSqlString(TxtAlmacen.Text)
            e.RegenerateSQL()

        End Sub
        ''' <summary>
        ''' Keyboard shortcuts for the form. KeyEventArgs is built only to split keyData into
        ''' KeyCode and modifier flags; a handled key makes the method return True, consuming it,
        ''' while any other key goes to the base.
        ''' </summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
            Dim Arg As New KeyEventArgs(keyData)

            ' F3 opens the lookup tied to the focused field: the population search for either
            ' postal code, or the IBAN editor for the IBAN combo; F3 anywhere else falls through
            ' to the base.
            If Arg.KeyCode = Keys.F3 AndAlso (ActiveControl Is TxtCodPostal) Then
                Arg.Handled = True
                Arg.SuppressKeyPress = True
                CmdSearchPobla_Click(CmdSearchPobla, EventArgs.Empty)
            ElseIf Arg.KeyCode = Keys.F3 AndAlso (ActiveControl Is TxtCodPostalEnvio) Then
                Arg.Handled = True
                Arg.SuppressKeyPress = True
                CmdSearchPoblacionEnvio_Click(CmdSearchPoblacionEnvio, EventArgs.Empty)
            ElseIf Arg.KeyCode = Keys.F3 AndAlso (ActiveControl Is CmbIBAN) Then
                Arg.Handled = True
                Arg.SuppressKeyPress = True
                CmdEditaIBAN_Click(CmdEditaIBAN, EventArgs.Empty)
            ElseIf Arg.KeyCode = Keys.F7 Then
                Arg.Handled = True
                Arg.SuppressKeyPress = True
                CmdPrintPreview.PerformButtonClick()
            ElseIf Arg.KeyCode = Keys.F8 Then
                Arg.Handled = True
                Arg.SuppressKeyPress = True
                CmdPrint.PerformButtonClick()
            ElseIf Arg.Control AndAlso Arg.KeyCode = Keys.F9 Then
                Arg.Handled = True
                Arg.SuppressKeyPress = True
                CmdSendMail.PerformButtonClick()
            ElseIf Arg.KeyCode = Keys.F9 Then
                Arg.Handled = True
                Arg.SuppressKeyPress = True
                CmdExportPDF.PerformButtonClick()
            End If

            If Arg.Handled Then
                Return True
            Else
                Return MyBase.ProcessCmdKey(msg, keyData)
            End If

        End Function
        ''' <summary>
        ''' When a postal code field has focus, the Tag on CmdSearchPobla records which address,
        ''' main ("Normal") or shipping ("Envío"), the population search serves before
        ''' TPoblaciones.Search runs; e.Handled is set and the base handler is still called with it.
        ''' </summary>
        Protected Overrides Sub OnDBSearch(ByVal e As System.ComponentModel.HandledEventArgs)
            If TxtCodPostal.Focused Then
                e.Handled = True
                CmdSearchPobla.Tag = "Normal"
                TPoblaciones.Search()
            ElseIf TxtCodPostalEnvio.Focused Then
                e.Handled = True
                CmdSearchPobla.Tag = "Envío"
                TPoblaciones.Search()
            End If

            MyBase.OnDBSearch(e)
        End Sub

#Region " Validations events "

        ''' <summary>
        ''' Shared Validated handler: once any of these fields passes validation, its ErrorProvider
        ''' mark is cleared.
        ''' </summary>
        Private Sub ClearErrorText(sender As Object, e As System.EventArgs) Handles TxtCliente.Validated, TxtFPago.Validated, TxtNombre.Validated, TxtTarifa.Validated, TxtVendedor.Validated, TxtAlmacen.Validated, TxtFecha.Validated, TxtDelegacion.Validated, TxtTransportista.Validated
            ErrorProvider.SetError(sender, Nothing)
        End Sub

        ''' <summary>
        ''' Only the Empty reason is reported for the date; other reasons set no message here.
        ''' </summary>
        Private Sub TxtFecha_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFecha.ValidationFails

            If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Empty Then
                ' A negative icon padding draws the error icon inside the control's right edge
                ' instead of beside it.
                ErrorProvider.SetIconPadding(sender, -20)
                ErrorProvider.SetError(TxtFecha, "La Fecha es un campo obligatorio.")
            End If

        End Sub

        ''' <summary>
        ''' Empty and NotExists each get their own message; any other reason leaves the previous
        ''' error text in place.
        ''' </summary>
        Private Sub TxtDelegacion_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtDelegacion.ValidationFails
            ErrorProvider.SetIconPadding(sender, -20)

            If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Empty Then
                ErrorProvider.SetError(TxtDelegacion, "El Código de Delegación es un campo obligatorio.")
            ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotExists Then
                ErrorProvider.SetError(TxtDelegacion, "El Código de Delegación que ha indicado no existe en la base de datos.")
            End If

        End Sub

        Private Sub TxtAlmacen_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtAlmacen.ValidationFails
            ' Padding of minus the icon width minus 2 places the icon just inside the field; with
            ' a 16-pixel icon that is -18.
            ErrorProvider.SetIconPadding(TxtAlmacen, -ErrorProvider.Icon.Width - 2)
            If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Empty Then
                ErrorProvider.SetError(TxtAlmacen, "El Código de Almacén es un campo obligatorio.")
            ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotExists Then
                ErrorProvider.SetError(TxtAlmacen, "El Código de Almacén que ha indicado no existe en la base de datos.")
            End If
        End Sub

        ''' <summary>
        ''' Same pattern as the warehouse: separate messages for Empty and NotExists.
        ''' </summary>
        Private Sub TxtCliente_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtCliente.ValidationFails
            ErrorProvider.SetIconPadding(TxtCliente, -ErrorProvider.Icon.Width - 2)

            If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Empty Then
                ErrorProvider.SetError(TxtCliente, "El Código de Cliente es un campo obligatorio.")
            ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotExists Then
                ErrorProvider.SetError(TxtCliente, "El Código de Cliente que ha indicado no existe en la base de datos.")
            End If

        End Sub

        Private Sub TxtFPago_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFPago.ValidationFails
            ErrorProvider.SetIconPadding(sender, -20)
            If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Empty Then
                ErrorProvider.SetError(TxtFPago, "El Código de la Forma de Pago es un campo obligatorio.")
            ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotExists Then
                ErrorProvider.SetError(TxtFPago, "El Código de la Forma de Pago que ha indicado no existe en la base de datos.")
            End If
        End Sub

        ''' <summary>
        ''' The name field reports one message whatever the failure reason.
        ''' </summary>
        Private Sub TxtNombre_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(sender, "Debe indicar un nombre de cliente.")
        End Sub

        Private Sub TxtTarifa_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtTarifa.ValidationFails
            ErrorProvider.SetIconPadding(TxtTarifa, -ErrorProvider.Icon.Width - 2)
            If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Empty Then
                ErrorProvider.SetError(TxtTarifa, "El Código de Tarifa es un campo obligatorio.")
            ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotExists Then
                ErrorProvider.SetError(TxtTarifa, "El Código de Tarifa que ha indicado no existe en la base de datos.")
            End If
        End Sub

        Private Sub TxtVendedor_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtVendedor.ValidationFails
            ErrorProvider.SetIconPadding(TxtVendedor, -ErrorProvider.Icon.Width - 2)
            If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Empty Then
                ErrorProvider.SetError(TxtVendedor, "El Código de Vendedor es un campo obligatorio.")
            ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotExists Then
                ErrorProvider.SetError(TxtVendedor, "El Código de Vendedor que ha indicado no existe en la base de datos.")
            End If

        End Sub

        ''' <summary>
        ''' Any failure reason for the carrier code is reported with the not-found message.
        ''' </summary>
        Private Sub TxtTransportista_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtTransportista.ValidationFails
            ErrorProvider.SetIconPadding(sender, -ErrorProvider.Icon.Width - 2)
            ErrorProvider.SetError(sender, "El Código de transportista que ha indicado no existe en la base de datos.")
        End Sub

        ''' <summary>
        ''' Only a warning: a validity date at or before the issue date marks the field through
        ''' WarningProvider but never cancels validation; a later date clears the warning, and an
        ''' empty validity date leaves any existing warning unchanged.
        ''' </summary>
        Private Sub TxtFechaValidez_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtFechaValidez.Validating
            If TxtFechaValidez.DateValue IsNot Nothing Then
                If TxtFechaValidez.DateValue <= TxtFecha.DateValue Then
                    WarningProvider.SetIconPadding(sender, -40)
                    WarningProvider.SetError(sender, "La fecha de validez es igual o inferior a la fecha de emisión" & vbCrLf & "Por favor, revise las fechas.")
                Else
                    WarningProvider.SetError(sender, Nothing)
                End If
            End If
        End Sub

        ''' <summary>
        ''' A blocked sales rep cancels validation, keeping focus on the field with its text
        ''' selected; an empty code is not checked here.
        ''' </summary>
        Private Sub TxtVendedor_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtVendedor.Validating
            If TxtVendedor.Text <> String.Empty AndAlso TVendedores.Bloqueado Then
                ErrorProvider.SetIconPadding(TxtVendedor, -ErrorProvider.Icon.Width - 2)
                ErrorProvider.SetError(sender, "El Vendedor está bloqueado.")
                TxtVendedor.SelectAll()
                e.Cancel = True
            End If
        End Sub

        ''' <summary>
        ''' Customer lock types: Warning shows the lock text as a warning, clears any error and lets
        ''' validation pass; Locked shows it as an error, selects the text and cancels before any
        ''' defaults are copied; other types only clear the warning.
        ''' </summary>
        Private Sub TxtCliente_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtCliente.Validating
            Select Case TClientes.TipoBloqueo
                Case Data.Maestros.Clientes.LockTypes.Warning 'Warning
                    ' The warning provider's padding is taken from ErrorProvider's icon width.
                    WarningProvider.SetIconPadding(TxtCliente, -ErrorProvider.Icon.Width - 2)
                    WarningProvider.SetError(sender, "Advertencia de cliente:" & vbCrLf & TClientes.TextoBloqueo)
                    ErrorProvider.SetError(sender, Nothing)
                Case Data.Maestros.Clientes.LockTypes.Locked 'Locked
                    ErrorProvider.SetIconPadding(TxtCliente, -ErrorProvider.Icon.Width - 2)
                    ErrorProvider.SetError(sender, "Bloqueo de cliente:" & vbCrLf & TClientes.TextoBloqueo)
                    WarningProvider.SetError(sender, Nothing)
                    TxtCliente.SelectAll()
                    e.Cancel = True
                    Exit Sub
                Case Else
                    WarningProvider.SetError(sender, Nothing)
            End Select

            ' Defaults are copied only when the code differs from LastValue, so re-validating an
            ' unchanged customer leaves edits to these fields intact.
            If TxtCliente.LastValue <> TxtCliente.Text Then
                ' El valor fue modificado...
                TClientes.GetDefaultBank(CmbIBAN.Text, CmbBanco.IdValue, Nothing)

                ' Payment method, sales rep and tariff take the customer's computed values; the
                ' delegation is emptied because TDelegaciones is filtered by customer, and due
                ' days, carrier and carriage type follow the customer.
                TxtFPago.Text = TClientes.ComputedFPago
                TxtVendedor.Text = TClientes.ComputedVendedor
                TxtTarifa.Text = TClientes.ComputedTarifa

                TxtDelegacion.Text = String.Empty
                TxtVto1.Value = TClientes.DiaPago1
                TxtVto2.Value = TClientes.DiaPago2
                TxtVto3.Value = TClientes.DiaPago3
                TxtTransportista.Text = TClientes.Transporte
                ' A changed index raises SelectedIndexChanged, which both ValueChanged and
                ' PonePortes handle.
                CmbTipoPortes.SelectedIndex = TClientes.TipoPortes

                ' Si se ha cambiado el código de cliente, preguntamos para recalcular los precios (si hay detalle)
                If DgvArticulos.Rows.Count > 1 AndAlso TxtCliente.Focused Then
                    ' Repricing is offered only when there is at least one detail line and
                    ' TxtCliente still reports focus.
                    RecalculaPrecios("Ha cambiado el Código de Cliente. ¿Desea recalcular los precios y descuentos del pedido?")
                End If

            End If

        End Sub

        ''' <summary>
        ''' Keeps the delegation lookup filtered to the customer code as it is typed; the delegation
        ''' field is cleared only while IsLoading is set.
        ''' </summary>
        Private Sub TxtCliente_TextChanged(sender As Object, e As System.EventArgs) Handles TxtCliente.TextChanged
            TDelegaciones.Cliente = TxtCliente.Text
            If IsLoading Then
                TxtDelegacion.Clear()
            End If
        End Sub

        ''' <summary>
        ''' A delegation flagged ObraFinalizada cancels validation with the text selected, before
        ''' any defaults are touched.
        ''' </summary>
        Private Sub TxtDelegacion_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtDelegacion.Validating
            If TxtDelegacion.Text <> String.Empty AndAlso TDelegaciones.ObraFinalizada Then
                ErrorProvider.SetIconPadding(TxtDelegacion, -ErrorProvider.Icon.Width - 2)
                ErrorProvider.SetError(sender, "La delegación ha sido marcada como ""Finalizada""")
                TxtDelegacion.SelectAll()
                e.Cancel = True
                Exit Sub
            End If

            ' On a changed delegation, an empty code clears TDelegaciones first; each Computed
            ' member then takes TClientes and yields the discounts, payment method, due days,
            ' sales rep, tariff and carrier for the document.
            If TxtDelegacion.LastValue <> TxtDelegacion.Text Then
                If TxtDelegacion.Text = String.Empty Then TDelegaciones.Clear()

                TxtDtoGral.Value = TDelegaciones.ComputedDtoGral(TClientes)
                TxtDtoPp.Value = TDelegaciones.ComputedDtoPPag(TClientes)
                TxtFPago.Text = TDelegaciones.ComputedFPago(TClientes)
                TxtVto1.Value = TDelegaciones.ComputedDiaVcto1(TClientes)
                TxtVto2.Value = TDelegaciones.ComputedDiaVcto2(TClientes)
                TxtVto3.Value = TDelegaciones.ComputedDiaVcto3(TClientes)

                TxtVendedor.Text = TDelegaciones.ComputedVededor(TClientes)
                TxtTarifa.Text = TDelegaciones.ComputedTarifa(TClientes)
                TxtTransportista.Text = TDelegaciones.ComputedTransportista(TClientes)
                ' Carriage type and the shipping address, including country, come from the
                ' customer when no delegation is set, otherwise from the delegation.
                CmbTipoPortes.SelectedIndex = If(TxtDelegacion.Text = String.Empty, TClientes.TipoPortes, TDelegaciones.TipoPortes)

                If TxtDelegacion.Text = String.Empty Then
                    TxtDomicilioEnvio.Text = TClientes.Domicilio
                    TxtCodPostalEnvio.Text = TClientes.CP
                    CmbPoblacionEnvio.Text = TClientes.Poblacion
                    CmbProvinciaEnvio.Text = TClientes.Provincia
                    CmbPaisEnvio.IdValue = TClientes.Pais
                Else
                    TxtDomicilioEnvio.Text = TDelegaciones.Domicilio
                    TxtCodPostalEnvio.Text = TDelegaciones.CP
                    CmbPoblacionEnvio.Text = TDelegaciones.Poblacion
                    CmbProvinciaEnvio.Text = TDelegaciones.Provincia
                    CmbPaisEnvio.IdValue = TDelegaciones.Pais
                End If

                ' A delegation IBAN is appended to the combo's items and selected by the index Add
                ' returns; an empty IBAN keeps the current bank details.
                If TDelegaciones.IBAN <> String.Empty Then
                    CmbIBAN.SelectedIndex = CmbIBAN.Items.Add(TDelegaciones.IBAN)
                    CmbBanco.SelectedText = TDelegaciones.Banco
                End If

                ' Si se ha cambiado el código de delegación, preguntamos para recalcular los precios (si hay detalle)
                If DgvArticulos.Rows.Count > 1 AndAlso TxtDelegacion.Focused Then
                    ' Same repricing rule as for the customer: detail lines present and the
                    ' delegation field focused.
                    RecalculaPrecios("Ha cambiado el Código de Delegación. ¿Desea recalcular los precios y descuentos del Albarán de Venta?")
                End If

            End If
        End Sub

        ''' <summary>
        ''' Runs only when the warehouse code changed and the grid has detail lines. When the
        ''' company assigns a warehouse per line, the user may answer No (the default button) and
        ''' leave the lines unchanged; otherwise every line moves to the new warehouse and its cost
        ''' is refreshed with that warehouse's PMP.
        ''' </summary>
        Private Sub TxtAlmacen_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtAlmacen.Validating
            If TxtAlmacen.LastValue <> TxtAlmacen.Text AndAlso DgvArticulos.Rows.Count > 1 Then

                If Preferences.CurrentEmpresa.AlmacenPorLinea Then
                    If MessageBox.Show("¿Desea actualizar el nuevo almacén en todas las lineas del documento?", "¿Actualizar almacén?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If
                ' Lineas con almacén distinto, actualización de valores:
                Using LinesForPMP As New Data.SqlDataTypes.LinesOnScreen
                    ' Column indexes are read once before the loop instead of per row.
                    Dim AlmacenColumnIndex As Integer = ClAlmacen.ColumnIndex
                    Dim NombreAlmacenColumnIndex As Integer = ClNombreAlmacen.ColumnIndex
                    Dim UndMedidaColumnIndex As Integer = ClUndMedida.ColumnIndex
                    Dim ArticuloColumnIndex As Integer = ClArticulo.ColumnIndex
                    Dim VarianteColumnIndex As Integer = ClVariante.ColumnIndex
                    Dim CosteColumnIndex As Integer = ClCoste.ColumnIndex

                    ' AvoidCallStack is raised while cells are written in bulk and lowered before
                    ' the PMP query.
                    AvoidCallStack = True
                    For nLinea As Integer = 0 To DgvArticulos.Rows.Count - 1
                        Dim row As Pribeza.WinForms.DGVRow = DgvArticulos.Rows(nLinea)
                        If Not row.IsNewRow Then
                            row.Cells(AlmacenColumnIndex).Value = TAlmacenes.ID
                            row.Cells(NombreAlmacenColumnIndex).Value = TAlmacenes.Nombre

                            ' Each line is queued with its article, the new warehouse, unit,
                            ' variant and grid index; the index comes back as SortIndex so each
                            ' PMP is written to the row it came from.
                            LinesForPMP.AddRow(row.Cells(ArticuloColumnIndex).Value, TAlmacenes.ID, row.Cells(UndMedidaColumnIndex).DataValue, row.Cells(VarianteColumnIndex).Value, nLinea)
                        End If
                    Next

                    AvoidCallStack = False

                    ' Se comprueban los PMPs y se colocan
                    Using DrResult As SqlClient.SqlDataReader = TArticulos.GetPmpDataGrid(LinesForPMP, False)
                        ' A Nothing reader leaves the costs unchanged and also skips the totals
                        ' and stock refresh below, after showing the error.
                        If DrResult Is Nothing Then Tools.ShowDbErrorMessage() : Exit Sub
                        ' Example: a row queued at index 3 returns with SortIndex 3 and its cost
                        ' cell receives that PMP; lines absent from the result keep their previous
                        ' cost.
                        While DrResult.Read
                            DgvArticulos.Rows(DrResult("SortIndex")).Cells(CosteColumnIndex).Value = DrResult("PMP")
                        End While
                    End Using
                End Using

                ' Totals are recomputed from the new costs, and stock info is refreshed for the
                ' current grid row.
                CalculaTotales()
                UdpateStockInfo(DgvArticulos.Row)
            End If
        End Sub

        ''' <summary>
        ''' Mirrors the phone text into TxtTelfCliente on every change.
        ''' </summary>
        Private Sub TxtTelefonos_TextChanged(sender As Object, e As System.EventArgs) Handles TxtTelefonos.TextChanged
            TxtTelfCliente.Text = TxtTelefonos.Text
        End Sub

        ''' <summary>
        ''' Rebuilds the fiscal name from the name and both surnames whenever any of the three
        ''' changes.
        ''' </summary>
        Private Sub UpdateNombreFiscal(sender As Object, e As EventArgs) Handles TxtNombre.TextChanged, TxtApellido1.TextChanged, TxtApellido2.TextChanged
            TxtNombreFiscal.Text = Validations.CreateName(TxtNombre.Text, TxtApellido1.Text, TxtApellido2.Text)
        End Sub

        ''' <summary>
        ''' When the company sets a validity period, a new issue date moves the validity date that
        ''' many days later; e.g. with 15 days it becomes the issue date plus 15. An empty issue
        ''' date or no configured period leaves it as is.
        ''' </summary>
        Private Sub TxtFecha_DateValueChanged(sender As Object, e As System.EventArgs) Handles TxtFecha.DateValueChanged
            If Preferences.CurrentEmpresa.DiasValidezPresupuestos IsNot Nothing Then
                If TxtFecha.DateValue IsNot Nothing Then
                    TxtFechaValidez.DateValue = DateAdd(DateInterval.Day, Preferences.CurrentEmpresa.DiasValidezPresupuestos.Value, TxtFecha.DateValue.Value)
                End If
            End If
        End Sub

        ''' <summary>
        ''' The NIF text is replaced by what CalculaNIF returns each time the field validates.
        ''' </summary>
        Private Sub TxtNif_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtNif.Validating
            TxtNif.Text = Validations.CalculaNIF(TxtNif.Text)
        End Sub

        ''' <summary>
        ''' Shared handler for every field that affects the totals; nothing is recomputed while
        ''' IsLoading is set, so loading a record does not recalculate once per field.
        ''' </summary>
        Private Sub ValueChanged(sender As Object, e As EventArgs) Handles TxtDtoGral.ValueChanged, TxtDtoPp.ValueChanged, TxtGasFinan.ValueChanged, TxtRappel.ValueChanged, TxtIRPF.ValueChanged, CmdCentimo.ValueChanged, CmbTipoPortes.SelectedIndexChanged, TxtPortes.ValueChanged, CmbRegimenIva.SelectedIndexChanged, CmbIvaPortes.SelectedIndexChanged
            If IsLoading Then Exit Sub
            CalculaTotales()
        End Sub

        ''' <summary>
        ''' Derives the carriage amount used in totals from the carriage type: Debidos negates the
        ''' amount, Porte_Servicio keeps it, any other type gives zero; e.g. 12.50 becomes -12.50,
        ''' 12.50 or 0. With no type selected TxtTotalPortes keeps its value.
        ''' </summary>
        Private Sub PonePortes(sender As Object, e As EventArgs) Handles CmbTipoPortes.SelectedIndexChanged, TxtPortes.ValueChanged
            With CmbTipoPortes
                If .SelectedIndex >= 0 Then
                    Select Case CType(.SelectedIndex, Data.Movimientos.Almacen.TiposDePortes)
                        Case Data.Movimientos.Almacen.TiposDePortes.Debidos
                            TxtTotalPortes.Value = TxtPortes.Value * -1
                        Case Data.Movimientos.Almacen.TiposDePortes.Porte_Servicio
                            TxtTotalPortes.Value = TxtPortes.Value
                        Case Else
                            TxtTotalPortes.Value = 0
                    End Select
                End If
            End With
        End Sub

        ''' <summary>
        ''' Offers repricing when the focused tariff field loads a tariff that exists and differs
        ''' from LastValue, and the grid has detail lines.
        ''' </summary>
        Private Sub TTarifas_LoadRow(sender As Object, e As CancelEventArgs) Handles TTarifas.LoadRow
            If TxtTarifa.Focused AndAlso TTarifas.ID <> TxtTarifa.LastValue AndAlso TTarifas.Found AndAlso DgvArticulos.Rows.Count > 1 Then
                ' Cambiar tarifa
                RecalculaPrecios("Ha cambiado la Tarifa. ¿Desea recalcular los precios y descuentos del presupuesto?")
            End If
        End Sub

#End Region

    End Class

End Namespace
