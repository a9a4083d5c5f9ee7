' Event handlers for the ticket point-of-sale form: they show validation errors and warnings,
' react to changes of client, tariff and card discount, hide payment fields that hold zero, and
' move focus on Enter according to the user's preferences. TClientes, TTarifas, TArticulos and
' TTjDto act as shared current-record readers, so each handler reads the record it needs before
' using its fields. Changes of client or tariff can rewrite the discount of every grid line
' through GetPrecioCli. Totals are recomputed through CalculaTotales, which is skipped while
' IsLoading is set and is run once after a batch of line edits made under DisableAutoRecal.
Imports Pribeza.WinForms
Imports Pribeza.Data

Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components

Namespace Movimientos.TPV
	
	Partial Public Class FrmTickets
    Inherits BaseWindow
		
		#Region " Event Handlers "
        Private Sub TxtVendedor_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtVendedor.ValidationFails
            ' A negative padding of the icon width plus two pixels draws the error icon over the
            ' right end of the text box instead of beside it. The Cliente and blocked-Vendedor
            ' messages use the same offset.
            ErrorProvider.SetIconPadding(TxtVendedor, (ErrorProvider.Icon.Width * -1) - 2)
            ' Only the empty and not-found reasons get a message here; any other reason sets no
            ' error text.
            If e.FailReason = ValidationFailsReason.IsEmpttyOrZero Then
                ErrorProvider.SetError(TxtVendedor, "El Código de Vendedor es un campo obligatorio.")
            ElseIf e.FailReason = ValidationFailsReason.NotExists Then
                ErrorProvider.SetError(TxtVendedor, "El Código de Vendedor que ha indicado no existe en la base de datos.")
            End If

        End Sub
		
		Private Sub TxtCliente_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtCliente.ValidationFails
            ErrorProvider.SetIconPadding(TxtCliente, (ErrorProvider.Icon.Width * -1) - 2)
            If e.FailReason = ValidationFailsReason.IsEmpttyOrZero Then
                ErrorProvider.SetError(TxtCliente, "El Código de Cliente es un campo obligatorio.")
            ElseIf e.FailReason = ValidationFailsReason.NotExists Then
                ErrorProvider.SetError(TxtCliente, "El Código de Cliente que ha indicado no existe en la base de datos.")
            End If
        End Sub

        Private Sub TxtTarifa_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtTarifa.ValidationFails
            ' Every failure reason gets the same not-found message, and no padding is set, so the
            ' icon sits in the provider's default place.
            ErrorProvider.SetError(sender, "El código de tarifa indicado no existe en la base de datos.")
        End Sub
        Private Sub TxtAlmacen_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtAlmacen.ValidationFails
            ' A fixed padding of -20 is used here; any reason other than empty or zero falls to
            ' the invalid-code message.
            ErrorProvider.SetIconPadding(sender, -20)
            If e.FailReason = ValidationFailsReason.IsEmpttyOrZero Then
                ErrorProvider.SetError(sender, "Debe indicar un código de almacén")
            Else
                ErrorProvider.SetError(sender, "El código de almacén proporcionado no es válido")
            End If
        End Sub
        Private Sub TxtCaja_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtCaja.ValidationFails
            ErrorProvider.SetIconPadding(sender, -20)
            If e.FailReason = ValidationFailsReason.IsEmpttyOrZero Then
                ErrorProvider.SetError(sender, "Debe indicar un código de caja")
            Else
                ErrorProvider.SetError(sender, "El código de caja proporcionado no es válido")
            End If
        End Sub


        Private Sub TxtVendedor_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtVendedor.Validating
            ' This handler reads no record itself; it uses the blocked flag of whatever record
            ' TVendedores holds at that moment. An empty field is never reported as blocked.
            If Me.TxtVendedor.Text <> String.Empty AndAlso TVendedores.Bloqueado = True Then
                ErrorProvider.SetIconPadding(TxtVendedor, (ErrorProvider.Icon.Width * -1) - 2)
                ErrorProvider.SetError(sender, "El Vendedor está bloqueado." )
                TxtVendedor.SelectAll()
                ' Cancelling keeps focus in the field, and SelectAll lets the user type a new code
                ' straight over the blocked one.
                e.Cancel = True
            End If
        End Sub

        Private Sub CmbRegimenIVA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbRegimenIVA.SelectedIndexChanged
            ' Only the Recargo regime shows the warning. Any other choice clears it.
            If CmbRegimenIVA.SelectedIndex = RegimenesDeIva.Recargo Then
                WarningProvider.SetIconPadding(sender, -40)
                WarningProvider.SetError(sender, "OJO!! Los precios del Ticket son IVA Incluido, por lo que se restará el recargo de equivalencia sobre el total!")
            Else
                WarningProvider.SetError(sender, Nothing)
            End If
        End Sub

        Private Sub TxtCodigo_Validating(ByVal sender As Object, ByVal e As Pribeza.WinForms.Componentes.ValidatingEventArgs) Handles TxtCodigo.Validating
            ' A code ending in a period skips the prompt, as does a code the DB lookup found.
            If Not Me.TxtCodigo.Text.EndsWith(".") AndAlso Not Me.DB.Found Then
                Dim dr As DialogResult = MessageBox.Show(
                    "Esta introduciendo un Código de Ticket que no existe. ¿Seguro qe desea crearlo manualmente?",
                    "Crear ticket manual?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' Parsed as e.Cancel = (dr = No): answering No cancels validation and keeps focus
                ' on the code. No is the default button, so pressing Enter at the prompt also
                ' cancels.
                e.Cancel = dr = DialogResult.No
            End If
        End Sub


        Private Sub TxtCliente_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtCliente.Validating
            ' The client is read on every validation, not only when the text changed, so the lock
            ' checks below run every time the field is left.
            Me.TClientes.Read(TxtCliente.Text)
            If Me.TClientes.Found Then
                Select Case TClientes.TipoBloqueo
                    ' A soft lock only warns: it shows the lock text as a warning, clears any
                    ' earlier error and lets validation go on.
                    Case LockTypes.SoftLock
                        WarningProvider.SetIconPadding(TxtCliente, (ErrorProvider.Icon.Width * -1) - 2)
                        WarningProvider.SetError(sender, "Advertencia de cliente:" & vbCrLf & TClientes.TextoBloqueo)
                        ErrorProvider.SetError(sender, Nothing)
                    ' A hard lock shows the lock text as an error, cancels validation and returns,
                    ' so no price recalculation happens for a blocked client.
                    Case LockTypes.HardLock
                        ErrorProvider.SetIconPadding(TxtCliente, (ErrorProvider.Icon.Width * -1) - 2)
                        ErrorProvider.SetError(sender, "Bloqueo de cliente:" & vbCrLf & TClientes.TextoBloqueo)
                        WarningProvider.SetError(sender, Nothing)
                        TxtCliente.SelectAll()
                        e.Cancel = True
                        Return
                    Case Else
                        WarningProvider.SetError(sender, Nothing)
                End Select
                ' The recalculation is offered only when a previous client existed and differs
                ' from the one just read. A first entry, with an empty LastValue, changes no
                ' prices.
                If Me.TxtCliente.LastValue <> Me.TClientes.ID AndAlso Me.TxtCliente.LastValue <> String.Empty Then
                    ' A tariff typed on the ticket takes priority; the client's computed tariff is
                    ' used only when the field is empty.
                    If Me.TxtTarifa.Text = String.Empty Then
                        Me.TTarifas.Read(Me.TClientes.ComputedTarifa)
                    Else
                        Me.TTarifas.Read(Me.TxtTarifa.Text)
                    End If

                    ' The grid's new-row placeholder counts as a row, so more than one row means
                    ' at least one real line.
                    If Me.DgvArticulos.Rows.Count > 1 Then
                        If MessageBox.Show("Ha cambiado el Código de Cliente." & vbCrLf & "¿Desea recalcular los Precios y Descuentos del Ticket?",
                                        "Recalcular Condiciones?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                            For Each Dr As DGVRow In Me.DgvArticulos.Rows
                                If Dr.IsNewRow = False Then
                                    ' The article of the line is read first, because GetPrecioCli
                                    ' takes the TArticulos reader as input.
                                    Me.TArticulos.Read(CType(Dr.Cells(ClArticulo.ColumnIndex).Value, String))
                                    Dim DtoPor As Decimal = 0
                                    Dim DtoImp As Decimal = 0
                                    ' Without a date GetPrecioCli is not called, both discounts
                                    ' stay 0, and the line's discount is then overwritten with 0.
                                    If Not Me.TxtFecha.DateValue Is Nothing Then

                                        ' The two discount variables go in at 0 and are read back
                                        ' afterwards as the call's results; the price cell's value
                                        ' is passed in as well.
                                        FENLEREN.Data.Math.Math.GetPrecioCli(Me.TxtFecha.DateValue.Value,
                                                          Me.TArticulos,
                                                          Me.TTarifas,
                                                          Me.TxtCliente.Text,
                                                          "",
                                                          True,
                                                          Dr.Cells(ClUndMedida.ColumnIndex).DataValue,
                                                          Dr.Cells(ClVariante.ColumnIndex).Value,
                                                          Dr.Cells(ClUnidades.ColumnIndex).Value,
                                                          Dr.Cells(ClPrecio.ColumnIndex).Value,
                                                          DtoPor,
                                                          DtoImp,
                                                          Nothing)
                                    End If
                                    'Comprobamos el Descuentos de Cliente y del Articulo
                                    If DtoPor = 0 Then
                                        ' When only one discount came back, it is moved into
                                        ' DtoPor and DtoImp becomes 0, so the compounding below is
                                        ' skipped. For example DtoPor 0 and DtoImp 8 store 8.
                                        DtoPor = DtoImp
                                        DtoImp = 0
                                    End If
                                    If DtoImp <> 0 Then 'es que tiene descuentos
                                        ' Two percentages are compounded rather than added: DtoPor
                                        ' 10 and DtoImp 5 give (5 + 10) - (50 / 100) = 14.5, the
                                        ' same as 1 - 0.90 * 0.95.
                                        DtoPor = ((DtoImp + DtoPor) - ((DtoImp * DtoPor) / 100))
                                        ' Two decimals with midpoints away from zero: 12.5 and 7.5
                                        ' compound to 19.0625, which is stored as 19.06.
                                        DtoPor = System.Math.Round(DtoPor, 2, MidpointRounding.AwayFromZero)
                                    End If
                                    Dr.Cells(ClDto.ColumnIndex).Value = DtoPor
                                End If
                            Next
                        End If
                    End If
                End If
            End If

        End Sub

        Private Sub TxtTarifa_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtTarifa.Validating
            ' Runs only when the code changed; an unknown tariff changes nothing here, and its
            ' message comes from the ValidationFails handler.
            If Me.TxtTarifa.LastValue <> Me.TxtTarifa.Text Then
                Me.TTarifas.Read(Me.TxtTarifa.Text)
                If Me.TTarifas.Found Then
                    If Me.DgvArticulos.Rows.Count > 1 Then
                        If MessageBox.Show("Ha cambiado el Código de Tarifa." & vbCrLf & "¿Desea recalcular los Precios y Descuentos del Ticket?",
                                        "Recalcular Condiciones?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                            ' Same per-line recalculation as for a change of client, now priced
                            ' with the newly read tariff and the client code currently in the
                            ' field.
                            For Each Dr As DGVRow In Me.DgvArticulos.Rows
                                If Dr.IsNewRow = False Then
                                    Me.TArticulos.Read(CType(Dr.Cells(ClArticulo.ColumnIndex).Value, String))
                                    Dim DtoPor As Decimal
                                    Dim DtoImp As Decimal
                                    ' With no date set, both discounts stay 0, so every real line
                                    ' ends with a discount of 0.
                                    If Not Me.TxtFecha.DateValue Is Nothing Then
                                        FENLEREN.Data.Math.Math.GetPrecioCli(Me.TxtFecha.DateValue.Value,
                                                          Me.TArticulos,
                                                          Me.TTarifas,
                                                          Me.TxtCliente.Text,
                                                          "",
                                                          True,
                                                          Dr.Cells(ClUndMedida.ColumnIndex).DataValue,
                                                          Dr.Cells(ClVariante.ColumnIndex).Value,
                                                          Dr.Cells(ClUnidades.ColumnIndex).Value,
                                                          Dr.Cells(ClPrecio.ColumnIndex).Value,
                                                          DtoPor,
                                                          DtoImp,
                                                          Nothing)
                                    End If
                                    'Comprobamos el Descuentos de Cliente y del Articulo
                                    If DtoPor = 0 Then
                                        DtoPor = DtoImp
                                        DtoImp = 0
                                    End If
                                    If DtoImp <> 0 Then 'es que tiene descuentos
                                        ' Same compounding as for the client: 20 and 10 give 30 -
                                        ' 2 = 28.
                                        DtoPor = ((DtoImp + DtoPor) - ((DtoImp * DtoPor) / 100))
                                        DtoPor = System.Math.Round(DtoPor, 2, MidpointRounding.AwayFromZero)
                                    End If
                                    Dr.Cells(ClDto).Value = DtoPor
                                End If
                            Next
                        End If
                    End If
                End If
            End If
        End Sub


#Region "Pendiente y Anticipo"

        Private Sub TxtPendiente_ValueChanged(sender As Object, e As EventArgs) Handles TxtPendiente.ValueChanged
            ' The panel is visible only while the amount is not zero; CBool of 0 is False.
            Me.PnPendiente.Visible = CBool(Me.TxtPendiente.Value)
        End Sub
        Private Sub TxtAnticipo_ValueChanged(sender As Object, e As EventArgs) Handles TxtAnticipo.ValueChanged
            Me.PnAnticipo.Visible = CBool(Me.TxtAnticipo.Value)
        End Sub

#End Region

#Region "TArticulos Complex SQL"

        Private Sub TArticulos_SearchBegin(ByVal Sender As Object, ByVal e As SearchEventArgs) Handles TArticulos.SearchBegin
        End Sub

        Private Sub TArticulos_SearchReady(sender As Object, e As SearchReadyEventArgs) Handles TArticulos.SearchReady
            ' The client's own tariff wins; when it is empty the company's default tariff is used.
            Dim Tarifa As String = CStr(IIf(Me.TClientes.Tarifa = String.Empty, Preferences.CurrentEmpresa.Tarifa, Me.TClientes.Tarifa))
            ' An empty warehouse field falls back to the fixed code "01".
            Dim Almacen As String = CStr(IIf(Me.TxtAlmacen.Text = String.Empty, "01", Me.TxtAlmacen.Text))

            ' Both values are quoted as SQL text literals before going into the search's variables
            ' 0 and 1, and the SQL is rebuilt from them.
            e.Variables(0) = DbFieldText.ToSqlString(Tarifa)
            e.Variables(1) = DbFieldText.ToSqlString(Almacen)
            e.RegenerateSQL()
        End Sub

#End Region


        ''' <summary>
        ''' Both the main tab and the tickets tab reload the document lists whenever their selected
        ''' page changes.
        ''' </summary>
        Private Sub MainTab_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MainTab.SelectedIndexChanged, TabTickets.SelectedIndexChanged
            LoadDocuments()
        End Sub
        Private Sub LstParking_DoubleClick(sender As Object, e As EventArgs) Handles LstParking.DoubleClick
            ReadParkingTicket()
        End Sub

        Private Sub LstParking_KeyDown(sender As Object, e As KeyEventArgs) Handles LstParking.KeyDown
            If e.KeyCode = Keys.Enter Then
                ' Marking the key as handled and suppressed stops Enter from reaching the list or
                ' the form, so only the parked ticket is opened.
                e.Handled = True
                e.SuppressKeyPress = True
                ReadParkingTicket()
            End If
        End Sub


        ''' <summary>
        ''' One handler serves the rounding, card and points discounts. It does nothing while a
        ''' record is loading, so loading a ticket does not recompute its totals.
        ''' </summary>
        Private Sub TxtDtoRedondeo_ValueChanged(sender As Object, e As EventArgs) Handles TxtDtoRedondeo.ValueChanged, TxtDtoTarjeta.ValueChanged, TxtDtoPuntos.ValueChanged
            If Not IsLoading Then
                CalculaTotales()
            End If
        End Sub

		Private Sub TTickets_LoadRow(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TTickets.LoadRow
			' The limit is the ticket total with its rounding discount added back.
			Dim ValorMaximo As Decimal = Me.TTickets.Total + Me.TTickets.DtoRedondeo
			' The range always runs between 0 and that value: a total of 49.50 with 0.50 rounding
			' gives 0 to 50, and a total of -20 with no rounding gives -20 to 0.
			Me.TxtDtoRedondeo.Maxvalue = If(ValorMaximo > 0, ValorMaximo, 0)
			Me.TxtDtoRedondeo.MinValue = If(ValorMaximo > 0, 0, ValorMaximo)
		End Sub

		Private Sub TxtTjDto_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtTjDto.Validating
			If Me.TxtTjDto.LastValue <> Me.TxtTjDto.Text Then
				' An empty card code clears the reader, so the values used below come from the
				' cleared record and not from the previous card.
				If Me.TxtTjDto.Text = String.Empty Then
					Me.TTjDto.Clear()
				End If
				' Automatic recalculation stays off while the lines are rewritten, and totals are
				' computed once after the loop.
				Me.DisableAutoRecal = True
				Dim ColDtoIndex As Integer = Me.ClDto.ColumnIndex

				' The card's net discount replaces the rounding discount; its ValueChanged handler
				' also recomputes totals unless a record is loading.
				Me.TxtDtoRedondeo.Value = Me.TTjDto.DtoNeto

				For Each Dr As DGVRow In Me.DgvArticulos.Rows
					If Dr.IsNewRow = False Then
						' Every real line gets the card's percentage, replacing any discount it
						' had, and its amount again (the recalculation is off here).
						Dr.Cells(ColDtoIndex).Value = Me.TTjDto.DtoPorcentaje
						' The amount is rebuilt from units, price and the new discount, because
						' automatic recalculation is off while this loop runs.
						Dr.Cells(ClImporte.ColumnIndex).Value = FENLEREN.Data.Math.Math.GetImporteLinea(Dr.Cells(ClUnidades.ColumnIndex).Value, Dr.Cells(ClPrecio.ColumnIndex).Value, Dr.Cells(ColDtoIndex).Value)
					End If
				Next
				' The flag must be set back before CalculaTotales, or later edits of the lines
				' would not be recalculated.
				Me.DisableAutoRecal = False
				CalculaTotales()
			End If
		End Sub

        Private Sub TxtEntrega_ValueChanged(sender As Object, e As EventArgs) Handles TxtEntrega.ValueChanged
            ' Each payment field and its label stay visible only while the amount is not zero; the
            ' same rule is repeated for card, cheque, vouchers, other and paid.
            Me.TxtEntrega.Visible = CBool(Me.TxtEntrega.Value)
            Me.LblEntrega.Visible = CBool(Me.TxtEntrega.Value)
        End Sub
        Private Sub Txttarjeta_ValueChanged(sender As Object, e As EventArgs) Handles TxtTarjeta.ValueChanged
            Me.TxtTarjeta.Visible = CBool(Me.TxtTarjeta.Value)
            Me.LblTarjeta.Visible = CBool(Me.TxtTarjeta.Value)
        End Sub
        Private Sub TxtTalon_ValueChanged(sender As Object, e As EventArgs) Handles TxtTalon.ValueChanged
            Me.TxtTalon.Visible = CBool(Me.TxtTalon.Value)
            Me.LblTalon.Visible = CBool(Me.TxtTalon.Value)
        End Sub
        Private Sub TxtVales_ValueChanged(sender As Object, e As EventArgs) Handles TxtVales.ValueChanged
            Me.TxtVales.Visible = CBool(Me.TxtVales.Value)
            Me.LblVales.Visible = CBool(Me.TxtVales.Value)
        End Sub
        Private Sub TxtOtros_ValueChanged(sender As Object, e As EventArgs) Handles TxtOtros.ValueChanged
            Me.TxtOtros.Visible = CBool(Me.TxtOtros.Value)
            Me.LblOtros.Visible = CBool(Me.TxtOtros.Value)
        End Sub
        Private Sub Txtpagado_ValueChanged(sender As Object, e As EventArgs) Handles TxtPagado.ValueChanged
            Me.TxtPagado.Visible = CBool(Me.TxtPagado.Value)
            Me.LblPagado.Visible = CBool(Me.TxtPagado.Value)
        End Sub

        Private Sub TxtCodigo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtCodigo.KeyDown
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                e.SuppressKeyPress = True
                ' Each preference that holds a value moves the target one step further, but only
                ' if the previous one also holds a value. SelectNextControl focuses the control
                ' after the target in tab order, not the target itself.
                Dim NextControl As Control = Me.TxtFecha
                ' With a default customer set but no current seller, the target is TxtCliente and
                ' focus lands on the control after it. With all four preferences set, focus lands
                ' after TxtCaja.
                If Not String.IsNullOrEmpty(Preferences.CurrentEmpresa.DefaultCustomer) Then
                    NextControl = Me.TxtCliente
                    If Not String.IsNullOrEmpty(Preferences.CurrentVendedor) Then
                        NextControl = Me.TxtVendedor
                        If Not String.IsNullOrEmpty(Preferences.CurrentAlmacen) Then
                            NextControl = Me.TxtDtoRedondeo
                            If Not String.IsNullOrEmpty(Preferences.CurrentCaja) Then
                                NextControl = Me.TxtCaja
                            End If
                        End If
                    End If
                End If
                Me.SelectNextControl(NextControl, True, True, True, False)
            End If
        End Sub
        Private Sub TxtCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtCliente.KeyDown
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                e.SuppressKeyPress = True
                ' Same chain as for the ticket code, starting at the current seller; with no
                ' seller set, focus goes to the control after the client field.
                Dim NextControl As Control = Me.TxtCliente
                If Not String.IsNullOrEmpty(Preferences.CurrentVendedor) Then
                    NextControl = Me.TxtVendedor
                    If Not String.IsNullOrEmpty(Preferences.CurrentAlmacen) Then
                        NextControl = Me.TxtDtoRedondeo
                        If Not String.IsNullOrEmpty(Preferences.CurrentCaja) Then
                            NextControl = Me.TxtCaja
                        End If
                    End If
                End If
                Me.SelectNextControl(NextControl, True, True, True, False)
            End If
        End Sub
        Private Sub TxtVendedor_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtVendedor.KeyDown
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                e.SuppressKeyPress = True
                ' With no current warehouse, focus simply goes to the control after the seller
                ' field.
                Dim NextControl As Control = Me.TxtVendedor
                If Not String.IsNullOrEmpty(Preferences.CurrentAlmacen) Then
                    NextControl = Me.TxtDtoRedondeo
                    If Not String.IsNullOrEmpty(Preferences.CurrentCaja) Then
                        NextControl = Me.TxtCaja
                    End If
                End If
                Me.SelectNextControl(NextControl, True, True, True, False)
            End If
        End Sub
        Private Sub TxtAlmacen_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtAlmacen.KeyDown
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                e.SuppressKeyPress = True
                ' A current cash box moves the target on to TxtCaja; otherwise focus goes to the
                ' control after TxtDtoRedondeo.
                Dim NextControl As Control = Me.TxtDtoRedondeo
                If Not String.IsNullOrEmpty(Preferences.CurrentCaja) Then
                    NextControl = Me.TxtCaja
                End If
                Me.SelectNextControl(NextControl, True, True, True, False)
            End If
        End Sub

        Private Sub UpdateNombreFiscal(sender As Object, e As EventArgs) Handles TxtNombre.TextChanged, TxtApellido1.TextChanged, TxtApellido2.TextChanged
            ' Any change to the first name or either surname rebuilds the full name from all three
            ' parts.
            Me.TxtNombreCliente.Text = FENLEREN.Data.Validations.Validations.CreateName(Me.TxtNombre.Text, Me.TxtApellido1.Text, Me.TxtApellido2.Text)
        End Sub

        Private Sub TxtPuntosObtenidos_ValueChanged(sender As Object, e As EventArgs) Handles TxtPuntosObtenidos.ValueChanged
            ' The Nothing and zero checks avoid dividing by a missing or zero rate; in those cases
            ' the euro value is left as it was. For example 250 points at a rate of 100 give 2.5.
            If Preferences.CurrentEmpresa.CambioEuroPuntos IsNot Nothing AndAlso Preferences.CurrentEmpresa.CambioEuroPuntos <> 0 Then
                Me.TxtEurosObtenidos.Value = Me.TxtPuntosObtenidos.Value / Preferences.CurrentEmpresa.CambioEuroPuntos
            End If
        End Sub

        Private Sub TxtPuntosManuales_ValueChanged(sender As Object, e As EventArgs) Handles TxtPuntosManuales.ValueChanged
            ' Manual points affect the totals, but they are not recomputed while a record is
            ' loading.
            If Not IsLoading Then
                CalculaTotales()
            End If
        End Sub


        Private Sub TClientes_LoadRow(sender As Object, e As Pribeza.Data.DbCancelEventArgs) Handles TClientes.LoadRow
            ' The balance is accumulated minus consumed points, for any client that is loaded.
            Dim PtosDisponibles As Decimal = (TClientes.PuntosAcumulados - TClientes.PuntosConsumidos)
            ' When the loaded ticket belongs to this client, its own effect is taken out: 500
            ' accumulated and 100 consumed, on a ticket that earned 20 and spent 50, show 400 - 20
            ' + 50 = 430.
            If Me.TTickets.Cliente = TClientes.ID Then
                PtosDisponibles -= TTickets.PuntosObtenidos
                PtosDisponibles += TTickets.PuntosConsumidos
            End If
            Me.TxtPuntosDisponibles.Value = PtosDisponibles
            ' The euro figure uses the same guarded division as the points obtained; with no rate
            ' it keeps its previous value.
            If Preferences.CurrentEmpresa.CambioEuroPuntos IsNot Nothing AndAlso Preferences.CurrentEmpresa.CambioEuroPuntos <> 0 Then
                Me.TxtEurosDisponibles.Value = PtosDisponibles / Preferences.CurrentEmpresa.CambioEuroPuntos
            End If
        End Sub


#End Region

	End Class
End Namespace
