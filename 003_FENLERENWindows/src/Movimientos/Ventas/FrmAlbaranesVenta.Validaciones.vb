' Validates and saves a sales delivery-note form, and cascades customer and branch defaults into
' it. OnDBBeforeSave runs the form-level checks: invoiced state, detail lines, totals against
' payments, the IVA10 goods/services and carriage mix, and warehouse minimums. OnDBSaveFields then
' validates lots and expiry inside the save transaction. OnDBAfterSave persists TAlbaranesVenta
' through Bases.Save in that same transaction. The field handlers share ErrorProvider and
' WarningProvider for per-control icons. The customer and branch Validating handlers read the
' TClientes and TDelegaciones lookups to refill dependent fields, and the customer handler clears
' the branch.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Data
Imports FENLEREN.Data.SqlDataTypes
Imports FENLEREN.Data.Cache
Imports FENLEREN.Data.Errors
Imports FENLEREN.Data.Math
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Auxiliar
Imports FENLEREN.Windows.Forms
Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Movimientos.Ventas
    Partial Public Class FrmAlbaranesVenta
        Inherits BaseWindow

#Region " Métodos de Acceso a Datos "

        ''' <summary>
        ''' Runs the pre-save checks in order and stops at the first failure by setting e.Cancel and
        ''' exiting, so the base handler is reached only when every check passes.
        ''' </summary>
        Protected Overrides Sub OnDBBeforeSave(ByVal e As Pribeza.Data.DBSaveEventArgs)

            ' A note that already carries an invoice number cannot be saved again, and it is
            ' rejected without any message.
            If TxtFactura.Text <> String.Empty Then
                e.Cancel = True
                Exit Sub
            End If

            ' The count includes the grid's new-row placeholder, which the loop below skips
            ' through IsNewRow. A count of 1 or less is therefore treated as having no real detail
            ' lines.
            If DgvArticulos.Rows.Count <= 1 Then
                MessageBox.Show("El Albarán de venta debe contener alguna línea de detalle antes de ser grabado.", "Datos insuficientes", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Cancel = True
                Exit Sub
            End If

            ' Totals are recomputed first so that the liquid, advance and paid amounts compared
            ' next reflect the current grid contents.
            CalculaTotales()
            ' The save is blocked if the liquid total and the advance differ in sign, or if
            ' Math.RelativeBigger holds for the liquid total against the paid amount. Both cases
            ' show the same message.
            If Not FENLEREN.Data.Math.Math.SameSign(TxtLiquido.Value, TxtAnticipo.Value) OrElse FENLEREN.Data.Math.Math.RelativeBigger(TxtLiquido.Value, TxtPagado.Value) Then
                MessageBox.Show("No puede guardar un albarán cuyos pagos realizados sean superiores al valor del albarán", "Imposible guardar", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Cancel = True
                Exit Sub
            End If

            ' Collects the article, warehouse, unit and quantity of each real line for the
            ' warehouse-minimum query below. The Using block disposes it on every exit path,
            ' including the early cancels.
            Using lineas As LinesOnScreen = New LinesOnScreen()
                Dim ColIdxAlmacen As Int32 = ClAlmacen.ColumnIndex
                Dim ColIdxArticulo As Int32 = ClArticulo.ColumnIndex
                Dim ColIdxUndMedida As Int32 = ClUndMedida.ColumnIndex
                Dim ColIdxCantidad As Int32 = ClUds.ColumnIndex
                ' Tri-state flag. It stays Nothing until the first line under IVA10 sets it from
                ' that article's stock control, and every later line must then match it.
                Dim SonBienes As Boolean? = Nothing
                ' The regime comes from the combo's position cast to the enum, so the combo items
                ' must stay in enum order.
                Dim TipoIVA As RegimenesDeIva = CType(CmbRegimenIva.SelectedIndex, RegimenesDeIva)

                For Each row As DGVRow In DgvArticulos.Rows
                    If Not row.IsNewRow Then
                        ' The unit cell is read through DataValue while the other cells use Value.
                        lineas.AddRow(row.Cells(ColIdxArticulo).Value, row.Cells(ColIdxAlmacen).Value, row.Cells(ColIdxUndMedida).DataValue, row.Cells(ColIdxCantidad).Value)

                        ' Recorremos las filas para ver si tiene artículos y servicios
                        If TipoIVA = RegimenesDeIva.IVA10 Then
                            ' Only the first line initialises the flag, so the first article
                            ' decides whether the document is goods or services.
                            If SonBienes Is Nothing Then SonBienes = FENLEREN.Data.Cache.Cache.Articulos.ControlaStock(row.Cells(ColIdxArticulo).Value)
                            ' Example: the first article controls stock, so the flag becomes True.
                            ' A later line whose article returns False mismatches and cancels the
                            ' save, even though earlier lines were already added to the list.
                            If SonBienes.Value <> FENLEREN.Data.Cache.Cache.Articulos.ControlaStock(row.Cells(ColIdxArticulo).Value) Then
                                MessageBox.Show("Está mezclando bienes y servicios en una venta a las islas canarias desde la península. Esto no está permitido con la legislación fiscal actual. Por favor revise y corrija el documento de venta.", "Datos no válidos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                e.Cancel = True
                                Exit Sub
                            End If
                        End If

                    End If
                Next

                ' Terminados de recorrer los artículos, hay que ver si hay mezcolanza con portes
                If SonBienes IsNot Nothing Then
                    ' The flag is still Nothing when the regime is not IVA10, so the carriage
                    ' check only applies to IVA10 documents made of goods.
                    If SonBienes.Value Then
                        Dim ValorPortes As TiposDePortes = CType(CmbTipoPortes.SelectedIndex, TiposDePortes)
                        ' Carriage counts as a cost only when the amount is non-zero. For example,
                        ' a carriage type of Servicio with TxtPortes at 0 does not block the save.
                        Dim HayGasto As Boolean? = (TxtPortes.Value <> 0)

                        ' Only the Servicio and Devengados carriage types conflict with goods; any
                        ' other carriage type passes.
                        If HayGasto AndAlso (ValorPortes = TiposDePortes.Servicio OrElse ValorPortes = TiposDePortes.Devengados) Then
                            MessageBox.Show("Está mezclando bienes con portes (que son servicios) en una venta a las islas canarias desde la península. Esto no está permitido con la legislación fiscal actual. Por favor revise y corrija el documento de venta.", "Datos no válidos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            e.Cancel = True
                            Exit Sub
                        End If
                    End If
                End If
                ' comprobamos el minímo del almacen.
                Using reader As SqlDataReader = FENLEREN.Data.Movimientos.Almacen.AlbaranesVenta.CheckMinimoAlmacen(lineas, TAlbaranesVenta.ID)
                    ' A Nothing reader signals a failed query, and the message shows the last
                    ' error recorded on the current connection.
                    If reader Is Nothing Then
                        MessageBox.Show("Error de comprobación en la base de datos:" & vbCrLf & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error de lectura en BBDD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True
                        Exit Sub
                    Else
                        ' Each returned row is an article and warehouse that would fall below its
                        ' minimum. The user is asked once per row: the first No cancels, and
                        ' answering Yes to all rows lets the save continue.
                        Do While (reader.Read())
                            ' The minimum is formatted with the company's unit decimals, a leading
                            ' zero, a minus sign rather than parentheses, and digit grouping.
                            If MessageBox.Show(String.Format("Si continua, el artículo {0} (""{1}"") se quedará por debajo de su mínimo ({2}) para el almacén {3} ({4})" & vbCrLf & "¿Desea continuar de todos modos?", _
                                                                 reader("Articulo"), reader("NombreArticulo"), FormatNumber(reader("Minimo"), GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True), _
                                                                 reader("Almacen"), reader("NombreAlmacen")), _
                                           "Infracción del mínimo de almacén", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                                e.Cancel = True
                                Exit Sub
                            End If
                        Loop
                    End If
                End Using
            End Using

            ' Reached only when no check above cancelled.
            MyBase.OnDBBeforeSave(e)
        End Sub

        ''' <summary>
        ''' Validates lots and expiry within the open transaction before the base writes the fields.
        ''' </summary>
        Protected Overrides Sub OnDBSaveFields(ByRef e As DBSaveEventArgs)
            ' AvoidCallStack is raised only around the lot validation and the possible
            ' recalculation, and is lowered again before the base call whether or not the save was
            ' cancelled.
            AvoidCallStack = True
            Dim fueraDePeriodo As Boolean = False
            ' A failed validation cancels the save. fueraDePeriodo is read afterwards to decide
            ' whether totals must be recomputed.
            e.Cancel = Not Bases.ValidaLoteYCaducidad(e.Transaction, False, fueraDePeriodo, TipoMovimientos.Ventas)

            If Not e.Cancel Then
                ' Totals are recalculated only when the validation succeeded and reported the
                ' document as out of period.
                If fueraDePeriodo Then CalculaTotales()
            End If

            AvoidCallStack = False

            ' On cancel the base is skipped, so no fields are written.
            If Not e.Cancel Then MyBase.OnDBSaveFields(e)
        End Sub

        ''' <summary>
        ''' Persists the note through Bases.Save in the same transaction used by OnDBSaveFields. A
        ''' failure sets e.Cancel and shows the connection's last error.
        ''' </summary>
        Protected Overrides Sub OnDBAfterSave(ByRef e As Pribeza.Data.DBSaveEventArgs)
            e.Cancel = Not Bases.Save(TAlbaranesVenta, e.Transaction)

            If e.Cancel Then MessageBox.Show("Se ha producido un error almacenando en la base de datos:" & vbCrLf & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error de escritura en DDBB", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' The base is always called, so it sees the Cancel flag set above.
            MyBase.OnDBAfterSave(e)
        End Sub

        ''' <summary>
        ''' Supplies the tariff and warehouse parameters to the article search, then rebuilds its
        ''' SQL.
        ''' </summary>
        Private Sub TArticulos_SearchReady(ByVal sender As Object, ByVal e As Pribeza.Data.SearchReadyEventArgs) Handles TArticulos.SearchReady
            ' Tariff fallback: the form's tariff, else the branch tariff when a branch is entered,
            ' else the customer tariff. For example, an empty tariff with branch "01" filled takes
            ' TDelegaciones.Tarifa, and if that is also empty it falls back to TClientes.Tarifa.
            Dim Tarifa As String = TxtTarifa.Text

            If Tarifa = String.Empty And TxtDelegacion.Text <> String.Empty Then Tarifa = TDelegaciones.Tarifa
            If Tarifa = String.Empty Then Tarifa = TClientes.Tarifa

            ' Parameter 0 is the tariff and parameter 1 the warehouse, both converted to SQL
            ' string literals.
            e.Variables(0) = DbFieldText.ToSqlString(Tarifa)
            e.Variables(1) = DbFieldText.ToSqlString(TxtAlmacen.Text)
            e.RegenerateSQL()
        End Sub

#End Region

#Region " Controles de teclado "

        ''' <summary>
        ''' Maps function keys to form actions. A KeyEventArgs is built from keyData so that KeyCode
        ''' and the Control modifier can be read separately.
        ''' </summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
            Dim e As New KeyEventArgs(keyData)
            ' si la tecla F3 es pulsada sobre el txt domicilio, ejecutaremos la búsqueda de redirección
            If e.KeyCode = Keys.F3 AndAlso ActiveControl Is TxtCodPostal Then
                e.Handled = True
                e.SuppressKeyPress = True
                CmdSearchPobla_Click(CmdSearchPobla, EventArgs.Empty)
            ElseIf e.KeyCode = Keys.F3 AndAlso ActiveControl Is TxtCodPostalEnvio Then
                e.Handled = True
                e.SuppressKeyPress = True
                CmdSearchPoblacionEnvio_Click(CmdSearchPoblacionEnvio, EventArgs.Empty)
            ElseIf e.KeyCode = Keys.F3 AndAlso ActiveControl Is CmbIBAN Then
                e.Handled = True
                e.SuppressKeyPress = True
                CmdEditaIBAN_Click(CmdEditaIBAN, EventArgs.Empty)
            ElseIf e.KeyCode = Keys.F7 Then
                e.Handled = True
                e.SuppressKeyPress = True
                CmdPrintPreview.PerformButtonClick()
            ElseIf e.KeyCode = Keys.F8 Then
                e.Handled = True
                e.SuppressKeyPress = True
                CmdPrint.PerformButtonClick()
            ElseIf e.Control AndAlso e.KeyCode = Keys.F5 Then
                e.Handled = True
                e.SuppressKeyPress = True
                TsFacturar.PerformClick()
            ElseIf e.Control AndAlso e.KeyCode = Keys.F9 Then
                e.Handled = True
                e.SuppressKeyPress = True
                CmdSendMail.PerformButtonClick()
            ElseIf e.KeyCode = Keys.F9 Then
                e.Handled = True
                e.SuppressKeyPress = True
                CmdExportPDF.PerformButtonClick()
            ElseIf e.KeyCode = Keys.F10 Then
                e.Handled = True
                e.SuppressKeyPress = True
                CmdPrintEtiquetas.PerformClick()
            End If

            ' Returning True marks the key as consumed; unhandled keys go on to the base
            ' processing.
            If e.Handled Then
                Return True
            Else
                Return MyBase.ProcessCmdKey(msg, keyData)
            End If
        End Function

        ''' <summary>
        ''' When a postal-code box has focus, records in CmdSearchPobla.Tag which box started the
        ''' population search and runs it. Both branches tag the same button.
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

            ' The base runs even after handling, receiving e with Handled already set.
            MyBase.OnDBSearch(e)
        End Sub

#End Region

#Region " Métodos de validación de datos "

        ''' <summary>
        ''' Clears the error icon of any listed field once it validates successfully, removing
        ''' messages left by the ValidationFails handlers below.
        ''' </summary>
        Private Sub ClearErrorText(ByVal sender As Object, ByVal e As EventArgs) Handles TxtCliente.Validated, TxtFPago.Validated, _
                                                                                         TxtDelegacion.Validated, TxtVendedor.Validated, TxtAlmacen.Validated, _
                                                                                         TxtFecha.Validated, TxtTarifa.Validated, TxtNombre.Validated, TxtTransportista.Validated

            ErrorProvider.SetError(CType(sender, Control), Nothing)
        End Sub

        ''' <summary>
        ''' Only an Empty failure gets a message; any other failure reason leaves no icon text.
        ''' </summary>
        Private Sub TxtFecha_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
            If e.FailReason = ValidationFailsReason.Empty Then
                ErrorProvider.SetIconPadding(CType(sender, Control), -20)
                ErrorProvider.SetError(TxtFecha, "La Fecha es un campo obligatorio.")
            End If
        End Sub

        ''' <summary>
        ''' The branch field uses a fixed padding of -20, unlike the icon-width-based padding used
        ''' for several other fields.
        ''' </summary>
        Private Sub TxtDelegacion_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtDelegacion.ValidationFails
            ErrorProvider.SetIconPadding(CType(sender, Control), -20)

            If e.FailReason = ValidationFailsReason.Empty Then
                ErrorProvider.SetError(TxtDelegacion, "El Código de Delegación es un campo obligatorio.")
            ElseIf e.FailReason = ValidationFailsReason.RegisterNotExists Then
                ErrorProvider.SetError(TxtDelegacion, "El Código de Delegación que ha indicado no existe en la base de datos.")
            End If
        End Sub

        Private Sub TxtAlmacen_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtAlmacen.ValidationFails
            ' Padding of minus the icon width minus 2 draws the icon just inside the right edge of
            ' the text box.
            ErrorProvider.SetIconPadding(TxtAlmacen, ErrorProvider.Icon.Width * -1 - 2)

            If e.FailReason = ValidationFailsReason.Empty Then
                ErrorProvider.SetError(TxtAlmacen, "El Código de Almacén es un campo obligatorio.")
            ElseIf e.FailReason = ValidationFailsReason.RegisterNotExists Then
                ErrorProvider.SetError(TxtAlmacen, "El Código de Almacén que ha indicado no existe en la base de datos.")
            End If
        End Sub

        Private Sub TxtCliente_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtCliente.ValidationFails
            ' The customer warning icon is cleared first so a lock warning does not remain beside
            ' the new error.
            WarningProvider.SetError(CType(sender, Control), Nothing)
            ErrorProvider.SetIconPadding(TxtCliente, ErrorProvider.Icon.Width * -1 - 2)

            If e.FailReason = ValidationFailsReason.Empty Then
                ErrorProvider.SetError(TxtCliente, "El Código de Cliente es un campo obligatorio.")
            ElseIf e.FailReason = ValidationFailsReason.RegisterNotExists Then
                ErrorProvider.SetError(TxtCliente, "El Código de Cliente que ha indicado no existe en la base de datos.")
            End If
        End Sub

        Private Sub TxtFPago_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtFPago.ValidationFails
            ErrorProvider.SetIconPadding(CType(sender, Control), -20)

            If e.FailReason = ValidationFailsReason.Empty Then
                ErrorProvider.SetError(TxtFPago, "El Código de la Forma de Pago es un campo obligatorio.")
            ElseIf e.FailReason = ValidationFailsReason.RegisterNotExists Then
                ErrorProvider.SetError(TxtFPago, "El Código de la Forma de Pago que ha indicado no existe en la base de datos.")
            End If
        End Sub

        ''' <summary>
        ''' Every failure reason gives the same name-required message.
        ''' </summary>
        Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
            ErrorProvider.SetIconPadding(CType(sender, Control), -20)
            ErrorProvider.SetError(CType(sender, Control), "Debe indicar un nombre de cliente.")
        End Sub

        Private Sub TxtTarifa_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtTarifa.ValidationFails
            ErrorProvider.SetIconPadding(TxtTarifa, ErrorProvider.Icon.Width * -1 - 2)

            If e.FailReason = ValidationFailsReason.Empty Then
                ErrorProvider.SetError(TxtTarifa, "El Código de Tarifa es un campo obligatorio.")
            ElseIf e.FailReason = ValidationFailsReason.RegisterNotExists Then
                ErrorProvider.SetError(TxtTarifa, "El Código de Tarifa que ha indicado no existe en la base de datos.")
            End If
        End Sub

        Private Sub TxtVendedor_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtVendedor.ValidationFails
            ErrorProvider.SetIconPadding(TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)

            If e.FailReason = ValidationFailsReason.Empty Then
                ErrorProvider.SetError(TxtVendedor, "El Código de Vendedor es un campo obligatorio.")
            ElseIf e.FailReason = ValidationFailsReason.RegisterNotExists Then
                ErrorProvider.SetError(TxtVendedor, "El Código de Vendedor que ha indicado no existe en la base de datos.")
            End If
        End Sub

        ''' <summary>
        ''' Every failure reason, including Empty, shows the "does not exist" message.
        ''' </summary>
        Private Sub TxtTransportista_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtTransportista.ValidationFails
            ErrorProvider.SetIconPadding(CType(sender, Control), ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(CType(sender, Control), "El Código de transportista que ha indicado no existe en la base de datos.")
        End Sub

#End Region

#Region " Validaciones en relaciones 1 to n "

        ''' <summary>
        ''' A blocked salesperson cancels validation and selects the text, keeping focus in the box.
        ''' An empty code skips the check.
        ''' </summary>
        Private Sub TxtVendedor_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtVendedor.Validating

            If TxtVendedor.Text <> String.Empty AndAlso TVendedores.Bloqueado Then
                ErrorProvider.SetIconPadding(TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)
                ErrorProvider.SetError(CType(sender, Control), "El Vendedor está bloqueado.")
                TxtVendedor.SelectAll()
                e.Cancel = True
                Exit Sub
            End If

        End Sub

#End Region

#Region " Validaciones en relaciones 1 to 1 "

        ''' <summary>
        ''' Applies the customer's lock type first, then refills dependent fields only when the code
        ''' actually changed.
        ''' </summary>
        Private Sub TxtCliente_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtCliente.Validating
            ' En función del lockType del cliente, mostraremos un mensaje u otro.
            Select Case TClientes.TipoBloqueo
                ' A warning lets validation continue, showing the lock text in the warning icon
                ' and clearing any error.
                Case LockTypes.Warning
                    WarningProvider.SetIconPadding(TxtCliente, ErrorProvider.Icon.Width * -1 - 2)
                    WarningProvider.SetError(CType(sender, Control), "Advertencia de cliente:" & vbCrLf & TClientes.TextoBloqueo)
                    ErrorProvider.SetError(CType(sender, Control), Nothing)

                ' A lock shows the lock text as an error, clears the warning, and cancels
                ' validation so focus stays in the box.
                Case LockTypes.Locked
                    ErrorProvider.SetIconPadding(TxtCliente, ErrorProvider.Icon.Width * -1 - 2)
                    ErrorProvider.SetError(CType(sender, Control), "Bloqueo de cliente:" & vbCrLf & TClientes.TextoBloqueo)
                    WarningProvider.SetError(CType(sender, Control), Nothing)
                    TxtCliente.SelectAll()
                    e.Cancel = True
                    Exit Sub

                Case Else
                    WarningProvider.SetError(CType(sender, Control), Nothing)
            End Select

            ' An unchanged code keeps whatever the user set in the dependent fields; they are
            ' overwritten only after the code itself changes.
            If TxtCliente.LastValue = TxtCliente.Text Then Exit Sub

            TClientes.GetDefaultBank(CmbIBAN.Text, CmbBanco.IdValue, Nothing)
            TxtFPago.Text = TClientes.ComputedFPago
            TxtVendedor.Text = TClientes.ComputedVendedor
            TxtTarifa.Text = TClientes.ComputedTarifa
            ' The branch is cleared because TDelegaciones is keyed to the customer code set in
            ' TxtCliente_TextChanged.
            TxtDelegacion.Text = String.Empty
            TxtVto1.Value = TClientes.DiaPago1
            TxtVto2.Value = TClientes.DiaPago2
            TxtVto3.Value = TClientes.DiaPago3
            TxtTransportista.Text = TClientes.Transporte
            CmbTipoPortes.SelectedIndex = TClientes.TipoPortes
            ' Accumulated risk is the customer's used risk plus this note's liquid, minus the
            ' stored liquid when the saved note already belongs to this customer. With used risk
            ' 1000, stored liquid 200 and current liquid 250, the same customer gives 1050, while
            ' a different customer gives 1250.
            TxtRiesgoAcumulado.Value = TClientes.RiesgoUtilizado + TxtLiquido.Value - IIf(TAlbaranesVenta.Cliente = TClientes.ID, TAlbaranesVenta.Liquido, 0)

            ' Repricing is offered only when real lines exist and the change came from the box
            ' having focus.
            If DgvArticulos.Rows.Count > 1 AndAlso TxtCliente.Focused Then
                RecalculaPrecios("Ha cambiado el Código de Cliente. ¿Desea recalcular los precios y descuentos del pedido?")
            End If
        End Sub

        ''' <summary>
        ''' Keeps the branch lookup pointed at the current customer code on every text change.
        ''' </summary>
        Private Sub TxtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCliente.TextChanged
            TDelegaciones.Cliente = TxtCliente.Text
            ' The branch text is cleared only while the form is loading.
            If IsLoading Then TxtDelegacion.Clear()
        End Sub

        Private Sub TxtDelegacion_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtDelegacion.Validating

            ' A finished branch is rejected and focus stays in the box. An empty branch is allowed
            ' and falls through to the customer values below.
            If TxtDelegacion.Text <> String.Empty AndAlso TDelegaciones.ObraFinalizada Then
                ErrorProvider.SetIconPadding(TxtDelegacion, ErrorProvider.Icon.Width * -1 - 2)
                ErrorProvider.SetError(CType(sender, Control), "La delegación ha sido marcada como ""Finalizada""")
                TxtDelegacion.SelectAll()
                e.Cancel = True
                Exit Sub
            End If

            ' As with the customer, defaults are refilled only when the branch code changed.
            If TxtDelegacion.LastValue = TxtDelegacion.Text Then Exit Sub

            ' Each Computed call receives TClientes, and the combined result is written into
            ' discounts, payment terms, due days, salesperson, tariff and carrier.
            TxtDtoGral.Value = TDelegaciones.ComputedDtoGral(TClientes)
            TxtDtoPp.Value = TDelegaciones.ComputedDtoPPag(TClientes)
            TxtFPago.Text = TDelegaciones.ComputedFPago(TClientes)
            TxtVto1.Value = TDelegaciones.ComputedDiaVcto1(TClientes)
            TxtVto2.Value = TDelegaciones.ComputedDiaVcto2(TClientes)
            TxtVto3.Value = TDelegaciones.ComputedDiaVcto3(TClientes)
            TxtVendedor.Text = TDelegaciones.ComputedVededor(TClientes)
            TxtTarifa.Text = TDelegaciones.ComputedTarifa(TClientes)
            TxtTransportista.Text = TDelegaciones.ComputedTransportista(TClientes)
            CmbTipoPortes.SelectedIndex = If(TxtDelegacion.Text = String.Empty, TClientes.TipoPortes, TDelegaciones.TipoPortes)

            ' With no branch the shipping address is copied from the customer, otherwise from the
            ' branch.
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

            If TDelegaciones.IBAN <> String.Empty Then
                ' Items.Add returns the new item's index, which is selected directly, so each
                ' branch with an IBAN appends an entry to the list.
                CmbIBAN.SelectedIndex = CmbIBAN.Items.Add(TDelegaciones.IBAN)
                CmbBanco.SelectedText = TDelegaciones.Banco
            End If

            ' As with the customer, repricing is offered only when real lines exist and the branch
            ' box has focus.
            If DgvArticulos.Rows.Count > 1 AndAlso TxtDelegacion.Focused Then
                RecalculaPrecios("Ha cambiado el Código de Delegación. ¿Desea recalcular los precios y descuentos del Albarán de Venta?")
            End If
        End Sub

#End Region

    End Class
End Namespace
