' Edits a sales invoice record held in TFactVenta, with its article lines in the DgvArticulos
' grid, and always stores it with Tipo set to Venta. The constructor links a BasesGenerator to the
' grid's columns and sets up columns, lookups and the print menu from the current company's
' preferences. The data events then run in order: loading shows the client's risk and the total of
' orders linked to the invoice, before-save checks the lines and the Canary Islands VAT rules, and
' after-save writes the lines through the generator in the same transaction. The validation
' handlers show error and warning icons. Changing the client or the delegation refills the
' invoice's defaults from it and may offer to recalculate prices.
#Region " Imports "

Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Cache

Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.BaseControls

Imports Pribeza.WinForms
Imports Pribeza.Data
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Windows.Components.Flags
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Windows.Cache.Plantillas
Imports System.Net.Mail
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Windows.Forms.Maestros
Imports FENLEREN.Data.Movimientos.Almacen
Imports Pribeza.IO
Imports System.ComponentModel


#End Region

Namespace Movimientos.Ventas

    Partial Public Class FrmFacturasVinculadas
        Inherits BaseWindow


#Region " Members "

        ''' <summary>
        ''' Built only at run time in the constructor, so it stays Nothing in the designer.
        ''' OnDBAfterSave calls its Save with the invoice and the open save transaction.
        ''' </summary>
        Protected WithEvents Bases As Data.Movimientos.Almacen.BasesGenerator

        ''' <summary>
        ''' Uses the same template type, FacturaDeVenta, that the constructor loads into the print,
        ''' preview, PDF and mail buttons.
        ''' </summary>
        Protected WithEvents PrintHelper As New Components.PrintHelper(TipoPlantillas.FacturaDeVenta)

#End Region


#Region " Constructors "

        Public Sub New()
            ' Starts False here. OnDBSaveFields sets it to True and back to False around its own
            ' work.
            AvoidCallStack = False

            ' Llamada necesaria para el Diseñador de Windows Forms.
            InitializeComponent()

            ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

            If Not ComponentModel.LicenseManager.UsageMode = ComponentModel.LicenseUsageMode.Designtime Then

                'Merging menus
                ToolStripManager.Merge(Me.SecondaryStrip, Me.MainStrip)

                'Creating Basses Generator
                Dim RequiredValues As New Data.Movimientos.Almacen.BasesRequiredValues

                ' Gives the generator the grid and the columns it reads and writes for article,
                ' units, measure unit, amounts, VAT, cost, variant, price and the three discounts.
                ' This whole block is skipped at design time, when no company preferences or
                ' connection are available.
                RequiredValues.DGV = DgvArticulos
                RequiredValues.ClArticulo = ClArticulo
                RequiredValues.ClImporte = ClImporte
                RequiredValues.ClNeto = ClNeto
                RequiredValues.ClUdMedida = ClUndMedida
                RequiredValues.ClUnidades = ClUds
                RequiredValues.ClIva = ClIVA
                RequiredValues.ClCoste = ClCoste
                RequiredValues.ClVariante = ClVariante
                RequiredValues.ClPrecio = ClPrecio
                RequiredValues.ClDto1 = ClDto1
                RequiredValues.ClDto2 = ClDto2
                RequiredValues.ClDto3 = ClDto3

                ' The document type tells the generator to treat these rows as lines of a linked
                ' sales invoice.
                Bases = New Data.Movimientos.Almacen.BasesGenerator(Data.Movimientos.Almacen.BasesGenerator.TipoDocumento.LineaFacturaVinculadaVenta, RequiredValues)

                'Fijando las propiedades del artículo
                TArticulos.FixedLenght = Preferences.CurrentEmpresa.CdArFixed
                ' The article code box follows the company's setting for whether codes have a
                ' fixed length and how many characters they allow.
                TArticulos.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars

                ClUds.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                ' The summary cell must be a DgvNumericCell for this cast to work. It gets the
                ' same decimals as the column, so the units total is rounded like each row.
                CType(ClUds.SummaryCell, DgvNumericCell).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                ClPrecio.Decimals = Preferences.CurrentEmpresa.DecimalesVenta
                ' The discount columns show in steps. For example, DescuentosVenta = 2 shows Dto1
                ' and Dto2 and hides Dto3, and 0 hides all three.
                ClDto3.Visible = (Preferences.CurrentEmpresa.DescuentosVenta >= 3)
                ClDto2.Visible = (Preferences.CurrentEmpresa.DescuentosVenta >= 2)
                ClDto1.Visible = (Preferences.CurrentEmpresa.DescuentosVenta >= 1)
                ' Measure unit, variant and margin columns are shown only when the company turns
                ' those features on.
                ClUndMedida.Visible = Preferences.CurrentEmpresa.GestionaUdMedida
                ClVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
                ClNombreVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
                ClMrgNeto.Visible = Preferences.CurrentEmpresa.MostrarMargenesMovimientos
                ClMrgPmp.Visible = Preferences.CurrentEmpresa.MostrarMargenesMovimientos

                'Inicializando Tags
                TxtDomicilio.Tag = String.Empty
                ' The five main-address tags start as empty strings so that CopiarDireccion can
                ' compare the shipping fields with them from the first record.
                TxtCodPostal.Tag = String.Empty
                CmbPoblacion.Tag = String.Empty
                CmbProvincia.Tag = String.Empty
                CmbPais.Tag = String.Empty

                'Loading datasources
                CmbBanco.LoadTable("Main", "Bancos", "Nombre")
                ' Banks and countries load from the shared Main schema, while taxes and measure
                ' units load from the current company schema.
                CmbPais.LoadTable("Main", "Paises", "Nombre")
                CmbPaisEnvio.LoadTable("Main", "Paises", "Nombre")
                CmbIvaPortes.LoadTable(Preferences.CurrentSchema, "Impuestos", "Nombre")
                ClUndMedida.LoadTable(Preferences.CurrentSchema, "UnidMedidas", "Nombre")

                'Fill in the PrintMenu
                CachePlantillas.TemplateToToolStrip(TipoPlantillas.FacturaDeVenta, CmdPrint, CmdPrintPreview, CmdExportPDF, CmdSendMail)

                ' Tipo is flagged as a filter with the value Venta. OnDBSaveFields sets the same
                ' value again before each save.
                TFactVenta.FieldCollection("Tipo").IsFilter = True
                TFactVenta.Tipo = Data.Movimientos.Almacen.TiposFactura.Venta

                ' Focus starts on the invoice number box.
                IDTextBox.Select()
            End If

        End Sub

#End Region


#Region " Tables events "

        ''' <summary>
        ''' Fills the values that have no bound field before the base class finishes loading the
        ''' record.
        ''' </summary>
        Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)

            TxtRiesgoAcumulado.Value = TClientes.RiesgoUtilizado

            ' Adds up Liquido over the customer orders whose FacturaVinculada is this invoice.
            ' ISNULL turns "no linked orders" into 0 instead of NULL. The schema name is placed
            ' into the text, while the invoice ID goes in as a parameter.
            Dim select_sentence = String.Format("SELECT ISNULL(SUM(Liquido), 0) FROM {0}.PedidosCliente WHERE FacturaVinculada = @Factura", Preferences.CurrentSchema)

            TxtPedVinculado.Value = Preferences.CurrentConection.ExecuteScalar(select_sentence, New SqlClient.SqlParameter("@Factura", TFactVenta.ID))

            'Loading documents
            LoadDocuments()

            'Enableforemt
            EnableForm()

            ColoreaPreciosVenta()

            ' The base load runs last, after the risk, order total, documents and form state have
            ' been set.
            MyBase.OnDBLoadFields(e)
        End Sub

        Protected Overrides Sub OnDBClearFields(ByVal e As System.EventArgs)
            ' The orders' amount has no field of its own, so the form's clearing leaves it: it is
            ' emptied here as the bound boxes are.
            TxtPedVinculado.ClearData()
            MyBase.OnDBClearFields(e)
        End Sub

        ''' <summary>
        ''' Runs before the record is written. Setting e.Cancel stops the save, and the Exit Sub
        ''' lines skip the totals and the base call.
        ''' </summary>
        Protected Overrides Sub OnDBBeforeSave(e As Pribeza.Data.DBSaveEventArgs)

            'No bases are nor allowed
            If DgvArticulos.Rows.Count <= 1 Then
                ' The grid's new-entry row is counted too, so a count of 1 means there are no real
                ' detail lines.
                MessageBox.Show("La factura de venta debe contener alguna línea de detalle antes de ser grabada.", "Datos insuficientes", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Cancel = True
                Exit Sub
            End If

            'Check the combination of IVA Régime and articles to export to an historical correct way
            If CmbRegimenIva.SelectedIndex = Data.Maestros.Clientes.RegimenesDeIva.Canarias Then

                ' Holds the stock-control flag of the first real line, and every later line is
                ' compared with it. For example, line A is a stock item (True) and line B is a
                ' service (False): B differs, so the warning shows and the save is cancelled. This
                ' check uses SelectedIndex as an enum value, so the order of items in the
                ' VAT-regime combo must match RegimenesDeIva.
                Dim controla_stoks As Nullable(Of Boolean)

                For Each Fila In DgvArticulos.Rows

                    If Not Fila.IsNewRow Then

                        'Check the last row (be aware of the groups)
                        If Not controla_stoks.HasValue Then
                            ' Only the first real line sets the flag. It then matches itself in
                            ' the comparison below.
                            controla_stoks = Data.Cache.Cache.Articulos.ControlaStock(Fila.Cells(ClArticulo.ColumnIndex).Value)
                        End If

                        'If ControlaStock is different, the Msg and exit
                        If controla_stoks.Value <> Data.Cache.Cache.Articulos.ControlaStock(Fila.Cells(ClArticulo.ColumnIndex).Value) Then
                            MessageBox.Show("Está mezclando bienes y servicios en una venta a las islas canarias desde la península. Esto no está permitido con la legislación fiscal actual. Por favor revise y corrija el documento de venta.", "Datos no válidos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            e.Cancel = True
                            Exit Sub
                        End If

                    End If

                Next

                'If are goods, check if j has portes and if they are charged.
                If (controla_stoks.HasValue AndAlso controla_stoks.Value) Then

                    ' The freight type comes straight from the combo's index, so its items must
                    ' stay in TiposDePortes order.
                    Dim tipo_de_portes As TiposDePortes = CmbTipoPortes.SelectedIndex

                    ' True when the freight amount is not zero.
                    Dim charged_portes As Nullable(Of Boolean) = TxtPortes.Value <> 0

                    'If not charged or has no portes, bypass
                    If charged_portes.HasValue AndAlso charged_portes Then

                        ' With goods on an invoice to the Canary Islands, non-zero freight is
                        ' refused only for the "included" and "paid and bonified" freight types.
                        ' Other freight types pass. For example, goods with freight 12 and
                        ' VentasPortesIncluidos cancel the save.
                        If tipo_de_portes = TiposDePortes.VentasPortesIncluidos OrElse tipo_de_portes = TiposDePortes.VentasPortesPagadosYBonificados Then

                            If charged_portes Then
                                MessageBox.Show("Está mezclando bienes con portes (que son servicios) en una venta a las islas canarias desde la península. Esto no está permitido con la legislación fiscal actual. Por favor revise y corrija el documento de venta.", "Datos no válidos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                e.Cancel = True
                                Exit Sub
                            End If

                        End If
                    End If
                End If

            End If

            ' Totals are recalculated only after every check has passed, so the base save writes
            ' current amounts.
            CalculaTotales()

            MyBase.OnDBBeforeSave(e)
        End Sub

        ''' <summary>
        ''' Forces the invoice type before the base class writes the fields. A cancelled save never
        ''' reaches the base call.
        ''' </summary>
        Protected Overrides Sub OnDBSaveFields(ByRef e As Pribeza.Data.DBSaveEventArgs)
            AvoidCallStack = True

            Dim update As Boolean = False

            If Not e.Cancel Then
                If update Then
                    CalculaTotales()
                End If
            End If

            AvoidCallStack = False

            'Forzamos el grabado del documento como factura de venta
            TFactVenta.Tipo = Data.Movimientos.Almacen.TiposFactura.Venta

            ' The base write is skipped when an earlier handler has already cancelled the save.
            If Not e.Cancel Then
                MyBase.OnDBSaveFields(e)
            End If

        End Sub

        ''' <summary>
        ''' Runs inside the save transaction. OrElse means UpdateFactEmi runs only if Bases.Save
        ''' succeeded. Either one failing sets e.Cancel, which the base call then receives.
        ''' </summary>
        Protected Overrides Sub OnDBAfterSave(ByRef e As Pribeza.Data.DBSaveEventArgs)

            e.Cancel = Not Bases.Save(TFactVenta, e.Transaction) OrElse Not TFactVenta.UpdateFactEmi(e.Transaction)

            If e.Cancel Then
                ' When the connection's last error is an InvalidOperationException, its own
                ' message is shown. Any other error goes to the generic database error dialog.
                If Preferences.CurrentConection.LastErrorMsg.GetType().Equals(GetType(InvalidOperationException)) Then
                    MessageBox.Show("Error al grabar:" & Preferences.CurrentConection.LastErrorMsg.Message, "No se puede modificar la factura", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    ShowDbErrorMessage()
                End If
            End If

            MyBase.OnDBAfterSave(e)
        End Sub

        Protected Overrides Sub OnDBSaveCompleted(ByVal e As System.EventArgs)
            ' Reloads the linked documents list so it shows what was just saved.
            LoadDocuments()
            MyBase.OnDBSaveCompleted(e)
        End Sub

#End Region


#Region " Search Ready "

        ''' <summary>
        ''' Fills the article search with a price list and a warehouse before the query is rebuilt.
        ''' The price list is the invoice's own, then the delegation's if a delegation is set, then
        ''' the client's. For example, an empty price list with delegation "02" uses that
        ''' delegation's list, and if that is also empty, the client's.
        ''' </summary>
        Private Sub TArticulos_SearchReady(ByVal sender As Object, ByVal e As Pribeza.Data.SearchReadyEventArgs) Handles TArticulos.SearchReady
            Dim tarifa As String = TxtTarifa.Text

            If tarifa = String.Empty And TxtDelegacion.Text <> String.Empty Then tarifa = TDelegaciones.Tarifa
            If tarifa = String.Empty Then tarifa = TClientes.Tarifa

            e.Variables(0) = DbFieldText.ToSqlString(tarifa)
            ' Both values go in as SQL string literals, in positions 0 and 1 of the search
            ' variables. RegenerateSQL then rebuilds the query with them.
            e.Variables(1) = DbFieldText.ToSqlString(Preferences.CurrentAlmacen)

            e.RegenerateSQL()
        End Sub

#End Region


#Region " Control Events "

        ''' <summary>
        ''' Adds keyboard shortcuts. F3 depends on context: the postal code boxes open the town
        ''' search and the IBAN combo opens the IBAN editor. F7 previews, F8 prints, F9 exports a
        ''' PDF and Ctrl+F9 mails. KeyCode ignores modifier keys, so the Ctrl+F9 test must come
        ''' before plain F9, or F9 would catch it. For the same reason, Shift+F8 still prints.
        ''' </summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
            Dim result As Boolean
            Dim e As New KeyEventArgs(keyData)

            If e.KeyCode = Keys.F3 AndAlso Me.ActiveControl Is TxtCodPostal Then
                e.Handled = True
                e.SuppressKeyPress = True
                CmdSearchPobla_Click(CmdSearchPobla, EventArgs.Empty)

            ElseIf e.KeyCode = Keys.F3 AndAlso Me.ActiveControl Is TxtCodPostalEnvio Then
                e.Handled = True
                e.SuppressKeyPress = True
                CmdSearchPoblacionEnvio_Click(CmdSearchPoblacionEnvio, EventArgs.Empty)

            ElseIf e.KeyCode = Keys.F3 AndAlso Me.ActiveControl Is CmbIBAN Then
                e.Handled = True
                e.SuppressKeyPress = True
                CmdEditaIBAN_Click(CmdEditaIBAN, EventArgs.Empty)

            ElseIf e.KeyCode = Keys.F7 Then 'VistaPreliminar
                e.Handled = True
                e.SuppressKeyPress = True
                CmdPrintPreview.PerformButtonClick()

            ElseIf e.KeyCode = Keys.F8 Then 'Imprimir
                e.Handled = True
                e.SuppressKeyPress = True
                CmdPrint.PerformButtonClick()

            ElseIf e.Control AndAlso e.KeyCode = Keys.F9 Then
                e.Handled = True
                e.SuppressKeyPress = True
                CmdSendMail.PerformButtonClick()

            ElseIf e.KeyCode = Keys.F9 Then 'Exportar PDF
                e.Handled = True
                e.SuppressKeyPress = True
                CmdExportPDF.PerformButtonClick()

            End If

            ' Keys handled here return True and go no further. Every other key goes to the base
            ' class.
            If e.Handled Then
                result = True
            Else
                result = MyBase.ProcessCmdKey(msg, keyData)
            End If

            Return result

        End Function

        ''' <summary>
        ''' A database search started while the main postal code box has focus becomes a town
        ''' search. It is marked handled before the base class sees it.
        ''' </summary>
        Protected Overrides Sub OnDBSearch(e As ComponentModel.HandledEventArgs)

            If TxtCodPostal.Focused Then
                e.Handled = True
                TPoblaciones.Search()
            End If

            MyBase.OnDBSearch(e)
        End Sub

        ''' <summary>
        ''' Runs when any of these seven boxes passes validation, and removes the error icon an
        ''' earlier failure left on it.
        ''' </summary>
        Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCliente.Validated, TxtFPago.Validated, TxtDelegacion.Validated, TxtVendedor.Validated, TxtFecha.Validated, TxtTarifa.Validated, TxtNombre.Validated
            ErrorProvider.SetError(sender, Nothing)
        End Sub

#Region " TxtFecha "

        ''' <summary>
        ''' Only an empty date gets a message. Other reasons leave the error icon as it was.
        ''' </summary>
        Private Sub TxtFecha_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
            If e.FailReason = ValidationFailsReason.IsEmpty Then
                ErrorProvider.SetIconPadding(sender, -20)
                ErrorProvider.SetError(TxtFecha, "La Fecha es un campo obligatorio.")
            End If
        End Sub

#End Region

#Region " TxtDelegacion "

        ''' <summary>
        ''' Empty and not-found codes get their own messages. The icon padding is set whatever the
        ''' reason.
        ''' </summary>
        Private Sub TxtDelegacion_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtDelegacion.ValidationFails
            ErrorProvider.SetIconPadding(sender, -20)

            If e.FailReason = ValidationFailsReason.IsEmpty Then
                ErrorProvider.SetError(TxtDelegacion, "El Código de Delegación es un campo obligatorio.")
            ElseIf e.FailReason = ValidationFailsReason.NotFound Then
                ErrorProvider.SetError(TxtDelegacion, "El Código de Delegación que ha indicado no existe en la base de datos.")
            End If
        End Sub

#End Region

#Region " TxtCliente "

        ''' <summary>
        ''' The warning icon is cleared first so that a client warning and an error icon never show
        ''' together. The negative padding, the icon width plus 2 (for example -18 for a 16-pixel
        ''' icon), places the icon inside the box's right edge.
        ''' </summary>
        Private Sub TxtCliente_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtCliente.ValidationFails

            'Primero borramos el aviso de advertencia
            WarningProvider.SetError(sender, Nothing)
            ErrorProvider.SetIconPadding(TxtCliente, ErrorProvider.Icon.Width * -1 - 2)
            If e.FailReason = ValidationFailsReason.IsEmpty Then
                ErrorProvider.SetError(TxtCliente, "El Código de Cliente es un campo obligatorio.")
            ElseIf e.FailReason = ValidationFailsReason.NotFound Then
                ErrorProvider.SetError(TxtCliente, "El Código de Cliente que ha indicado no existe en la base de datos.")
            End If
        End Sub

#End Region

#Region " TxtFPago "

        Private Sub TxtFPago_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFPago.ValidationFails

            ErrorProvider.SetIconPadding(sender, -20)

            If e.FailReason = ValidationFailsReason.IsEmpty Then
                ErrorProvider.SetError(TxtFPago, "El Código de la Forma de Pago es un campo obligatorio.")
            ElseIf e.FailReason = ValidationFailsReason.NotFound Then
                ErrorProvider.SetError(TxtFPago, "El Código de la Forma de Pago que ha indicado no existe en la base de datos.")
            End If
        End Sub

#End Region

#Region " TxtNombre "

        ''' <summary>
        ''' Any failure reason gets the same message.
        ''' </summary>
        Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(sender, "Debe indicar un nombre de cliente.")
        End Sub

#End Region

#Region " TxtTarifa "

        Private Sub TxtTarifa_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtTarifa.ValidationFails

            ErrorProvider.SetIconPadding(TxtTarifa, ErrorProvider.Icon.Width * -1 - 2)
            If e.FailReason = ValidationFailsReason.IsEmpty Then
                ErrorProvider.SetError(TxtTarifa, "El Código de Tarifa es un campo obligatorio.")
            ElseIf e.FailReason = ValidationFailsReason.NotFound Then
                ErrorProvider.SetError(TxtTarifa, "El Código de Tarifa que ha indicado no existe en la base de datos.")
            End If

        End Sub

#End Region

#Region " TxtVendedor "

        Private Sub TxtVendedor_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtVendedor.ValidationFails
            ErrorProvider.SetIconPadding(TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)
            If e.FailReason = ValidationFailsReason.IsEmpty Then
                ErrorProvider.SetError(TxtVendedor, "El Código de Vendedor es un campo obligatorio.")
            ElseIf e.FailReason = ValidationFailsReason.NotFound Then
                ErrorProvider.SetError(TxtVendedor, "El Código de Vendedor que ha indicado no existe en la base de datos.")
            End If
        End Sub

#End Region

#Region " LstAlbaranes "

        ''' <summary>
        ''' Opens the delivery-note form and loads the first selected entry by putting its text into
        ''' the ID box and validating it. With nothing selected, nothing happens.
        ''' </summary>
        Private Sub LstAlbaranes_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstAlbaranes.ItemActivate
            If LstAlbaranes.SelectedIndices.Count = 0 Then Exit Sub

            Dim frm As FrmAlbaranesVenta = CType(ShowForm(GetType(FrmAlbaranesVenta)), FrmAlbaranesVenta)
            frm.IDTextBox.Text = LstAlbaranes.SelectedItems(0).Text
            frm.IDTextBox.Validar()
        End Sub

#End Region

#Region " Clientes "

        ''' <summary>
        ''' A warning lock shows a warning icon and lets the value through. A full lock shows an
        ''' error, selects the text and cancels validation, so focus stays on the box and none of
        ''' the client's defaults are copied.
        ''' </summary>
        Private Sub TxtCliente_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtCliente.Validating
            Select Case TClientes.TipoBloqueo
                Case LockTypes.Aviso
                    WarningProvider.SetIconPadding(TxtCliente, ErrorProvider.Icon.Width * -1 - 2)
                    WarningProvider.SetError(sender, "Advertencia de cliente:" & vbCrLf & TClientes.TextoBloqueo)
                    ErrorProvider.SetError(sender, Nothing)
                Case LockTypes.Bloqueo
                    ErrorProvider.SetIconPadding(TxtCliente, ErrorProvider.Icon.Width * -1 - 2)
                    ErrorProvider.SetError(sender, "Bloqueo de cliente:" & vbCrLf & TClientes.TextoBloqueo)
                    WarningProvider.SetError(sender, Nothing)
                    TxtCliente.SelectAll()
                    e.Cancel = True
                    Exit Sub
                Case Else
                    WarningProvider.SetError(sender, Nothing)
            End Select
            ' Defaults are copied only when the code differs from the last accepted value, so
            ' validating the same client again keeps manual edits. The delegation is emptied
            ' because it belonged to the previous client.
            If TxtCliente.LastValue <> TxtCliente.Text Then
                TClientes.GetDefaultBank(CmbIBAN.Text, CmbBanco.IdValue, Nothing)
                TxtFPago.Text = CStr(TClientes.ComputedFPago)
                TxtVendedor.Text = TClientes.ComputedVendedor
                TxtTarifa.Text = TClientes.ComputedTarifa
                TxtDelegacion.Text = String.Empty
                TxtRiesgoAcumulado.Value = TClientes.RiesgoUtilizado
                TxtVto1.Value = TClientes.DiaPago1
                TxtVto2.Value = TClientes.DiaPago2
                TxtVto3.Value = TClientes.DiaPago3

                ' Recalculation is offered only when there are real lines and the client box has
                ' focus at that moment.
                If DgvArticulos.Rows.Count > 1 AndAlso TxtCliente.Focused Then
                    RecalculaPrecios("Ha cambiado el Código de Cliente. ¿Desea recalcular los precios y descuentos del pedido?")
                End If

            End If
        End Sub

        ''' <summary>
        ''' Keeps the delegation table tied to the client code typed in. While IsLoading is true,
        ''' the delegation box is also emptied.
        ''' </summary>
        Private Sub TxtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCliente.TextChanged
            TDelegaciones.Cliente = TxtCliente.Text
            If IsLoading Then
                TxtDelegacion.Clear()
            End If
        End Sub

#End Region

#Region " Delegaciones "

        ''' <summary>
        ''' A delegation marked as finished is refused in the same way as a locked client: error
        ''' icon, text selected and validation cancelled.
        ''' </summary>
        Private Sub TxtDelegacion_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtDelegacion.Validating
            If TxtDelegacion.Text <> String.Empty AndAlso TDelegaciones.ObraFinalizada Then
                ErrorProvider.SetIconPadding(TxtDelegacion, ErrorProvider.Icon.Width * -1 - 2)
                ErrorProvider.SetError(sender, "La delegación ha sido marcada como ""Finalizada""")
                TxtDelegacion.SelectAll()
                e.Cancel = True
                Exit Sub
            End If

            ' When the delegation changes, discounts, payment terms, due days, salesperson and
            ' price list are recomputed from it, and the client is passed in for every value.
            If TxtDelegacion.LastValue <> TxtDelegacion.Text Then
                TxtDtoGral.Value = TDelegaciones.ComputedDtoGral(TClientes)
                TxtDtoPp.Value = TDelegaciones.ComputedDtoPPag(TClientes)
                TxtFPago.Text = TDelegaciones.ComputedFPago(TClientes)
                TxtVto1.Value = TDelegaciones.ComputedDiaVcto1(TClientes)
                TxtVto2.Value = TDelegaciones.ComputedDiaVcto2(TClientes)
                TxtVto3.Value = TDelegaciones.ComputedDiaVcto3(TClientes)
                TxtVendedor.Text = TDelegaciones.ComputedVededor(TClientes)
                TxtTarifa.Text = TDelegaciones.ComputedTarifa(TClientes)

                ' An empty delegation takes the shipping address from the client. Any other
                ' delegation uses its own address.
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

                ' The same rule applies as for the client: recalculation is offered only with real
                ' lines and while this box has focus.
                If DgvArticulos.Rows.Count > 1 AndAlso TxtDelegacion.Focused Then
                    RecalculaPrecios("Ha cambiado el Código de Delegación. ¿Desea recalcular los precios y descuentos del Albarán de Venta?")
                End If

            End If
        End Sub

#End Region

#Region " Otros "

        Private Sub TxtTelefonos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTelefonos.TextChanged
            ' Copies the phone numbers into the client phone box on each change.
            TxtTelfCliente.Text = TxtTelefonos.Text
        End Sub

        Private Sub UpdateNombreFiscal(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.TextChanged, TxtApellido1.TextChanged, TxtApellido2.TextChanged
            ' Rebuilds the fiscal name from first name and both surnames whenever any of the three
            ' changes.
            TxtNombreFiscal.Text = Data.Validations.Validations.CreateName(TxtNombre.Text, TxtApellido1.Text, TxtApellido2.Text)
        End Sub

        Private Sub TxtNif_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtNif.Validating
            ' Replaces the typed NIF with the value CalculaNIF returns when the box loses focus.
            TxtNif.Text = Data.Validations.Validations.CalculaNIF(TxtNif.Text)
        End Sub

#End Region

#End Region


#Region " Properties "
        ''' <summary>
        ''' True only when all five shipping fields equal the values stored in the matching
        ''' main-address tags. Any single difference returns False. For example, shipping postal
        ''' code "28001" against an empty tag gives False.
        ''' </summary>
        Protected Overridable ReadOnly Property CopiarDireccion As Boolean
            Get
                If TxtDomicilioEnvio.Text <> CStr(TxtDomicilio.Tag) Then Return False
                If TxtCodPostalEnvio.Text <> CStr(TxtCodPostal.Tag) Then Return False
                If CmbPoblacionEnvio.Text <> CStr(CmbPoblacion.Tag) Then Return False
                If CmbProvinciaEnvio.Text <> CStr(CmbProvincia.Tag) Then Return False
                If CmbPaisEnvio.IdValue <> CStr(CmbPais.Tag) Then Return False
                Return True
            End Get
        End Property

#End Region

    End Class
End Namespace
