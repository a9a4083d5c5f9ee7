' Drives the point-of-sale ticket form's load, validation, save and post-save steps on top of the
' base window's record lifecycle. OnLoad sizes and shows grid columns from company settings and
' builds the BasesGenerator coordinator that later writes the lines. OnDBBeforeSave runs the
' checks in order: lines present, no advance payments, the Canary Islands goods-or-services rule,
' warehouse minimums, invoice-amount limits, lot and expiry checks, and then the payment dialog.
' The Vales dictionary filled by that dialog is shared state: OnDBSaveFields deletes the old
' voucher usage, OnDBAfterSave re-inserts it, and OnDBSaveCompleted prints. ProcessCmdKey maps
' function keys to toolbar commands.
#Region " Imports "

Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.Cache
Imports FENLEREN.Windows.Cache.Plantillas
Imports FENLEREN.Windows.Components.Mensajeria
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data
Imports FENLEREN.Data.Cache
Imports System.ComponentModel
Imports Pribeza.Windows
Imports System.Data.SqlClient
Imports Pribeza.WinForms
Imports Pribeza.Data

#End Region

Namespace Movimientos.TPV

Partial Public Class FrmTickets
    Inherits Components.BaseWindow

    ''' <summary>
    ''' Configuration runs only at run time, because the designer has no company preferences. The
    ''' base OnLoad is called last, after the columns and the Bases coordinator exist.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As System.EventArgs)
        If Not DesignMode Then
            TsAlbaranar.Visible = Preferences.CurrentEmpresa.IvaIncluidoAlbaranes
            'Configuración del DGV
            DgvArticulos.RowsEditingCellStyle.BorderStyle = Preferences.CurrentUser.EditRowBorderStyle
            'Parametrización del Editor de Artículos
            TArticulos.FixedLenght = Preferences.CurrentEmpresa.CdArFixed
            TArticulos.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars
            ClUnidades.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
            ' The numeric summary under the units column has its own Decimals setting, so it is
            ' set to match the column.
            CType(ClUnidades.SummaryCell, DgvNumericCell).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
            ClPrecio.Decimals = Preferences.CurrentEmpresa.DecimalesVenta
            'Tabla de Detalle de Articulos
            ClDto.Visible = (Preferences.CurrentEmpresa.DescuentosVenta >= 1)
            ClUndMedida.Visible = Preferences.CurrentEmpresa.GestionaUdMedida
            ClVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
            ClNombreVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
            ClUbicacion.Visible = Preferences.CurrentEmpresa.UbicacionesCaoticas
            ClLote.Visible = Preferences.CurrentEmpresa.GestionaLotes
            ClCaducidad.Visible = Preferences.CurrentEmpresa.GestionaCaducidad
            ClMrgNeto.Visible = Preferences.CurrentEmpresa.MostrarMargenesMovimientos
            ClMrgPmp.Visible = Preferences.CurrentEmpresa.MostrarMargenesMovimientos
            'En Tickets los puntos son fijos, para canjearlos se ha de seleccionar el cliente en el cobro
            TxtPuntosManuales.ReadOnly = (Not Preferences.CurrentEmpresa.CambioEuroPuntos.HasValue)
            'Mezclador de Menus y Barras
            System.Windows.Forms.ToolStripManager.Merge(SecondaryStrip, MainStrip)
            ' Moves focus to the code box so that the cashier can type or scan at once.
            TxtCodigo.Select()
            'Tabla de Unidades de Medida
            ClUndMedida.LoadTable(Preferences.CurrentSchema, "UnidMedidas", "Nombre")
            CmbPais.LoadTable("Main", "Paises", "Nombre")
            'Cargamos las Plantillas Disponibles
            CachePlantillas.TemplateToToolStrip(TipoPlantillas.Ticket, TsPrintNormal, TsPreview, CmdExportPDF, CmdSendMail)
            CachePlantillas.TemplateToToolStrip(TipoPlantillas.TicketA4, TsPrintA4, TsPreview, CmdExportPDF, CmdSendMail)
            CachePlantillas.TemplateToToolStrip(TipoPlantillas.TicketRegalo, TsPrintRegalo, TsPreview, CmdExportPDF, CmdSendMail)
            'Creamos la Clase Coordinadora
            Bases = New BasesGenerator(BasesGenerator.TipoDocumento.Tickets, New BasesRequiredValues With {
                                       .DGV = DgvArticulos,
                                       .ClArticulo = ClArticulo,
                                       .ClImporte = ClImporte,
                                       .ClUdMedida = ClUndMedida,
                                       .ClUnidades = ClUnidades,
                                       .ClIva = ClIVA,
                                       .ClCoste = ClCoste,
                                       .ClLote = ClLote,
                                       .ClUbicacion = ClUbicacion,
                                       .ClVariante = ClVariante,
                                       .ClAlmacen = ClAlmacen,
                                       .ClCaducidad = ClCaducidad,
                                       .ClPrecio = ClPrecio,
                                       .ClDto1 = ClDto
                                       })
        End If
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnDBLoadFields(e As System.EventArgs)
        ' The company's default customer is filled in only when the customer box is still empty,
        ' so a loaded ticket keeps its own customer.
        If Preferences.CurrentEmpresa.DefaultCustomer <> String.Empty AndAlso TxtCliente.Text = String.Empty Then TxtCliente.DataBaseValue = Preferences.CurrentEmpresa.DefaultCustomer
        ' Resets the units for the next line to 1 before the form is re-enabled.
        Unidades = 1
        EnableForm()
        LoadDocuments()
        'Leemos los datos de la tabla de Clientes
        TClientes.Read(TClientes.ID)
        'Cargamos los Datos
        TxtCambio.Value = TTickets.Cambio
        ' Payment fields are copied from the stored ticket record because they are edited only
        ' through the payment dialog, not bound directly.
        TxtEntrega.Value = TTickets.Entrega
        TxtPendiente.Value = TTickets.PdteCobro
        TxtFormaPago.Text = TTickets.FPago
        TxtOtros.Value = TTickets.Otros
        TxtTarjeta.Value = TTickets.Tarjeta
        TxtTalon.Value = TTickets.Talon
        TxtVales.Value = TTickets.Vales
        TxtFecha.DateValue = TTickets.Fecha
        ' The time box shows only hours and minutes taken from the stored date; on save the date
        ' part comes from TxtFecha and the time from the clock.
        TxtHora.Text = Format(TTickets.Fecha, "HH:mm")
        'Calculamos los Totales y redibujamos la Tabla
        CalculaTotales()
        ' Totals are computed before margins.
        CalculaMargenes()
        MyBase.OnDBLoadFields(e)
    End Sub

    ''' <summary>
    ''' Every failed check sets e.Cancel and leaves at once, so later checks, the payment dialog and
    ''' the save do not run. The base handler runs only when all checks pass.
    ''' </summary>
    Protected Overrides Sub OnDBBeforeSave(e As DBSaveEventArgs)
        'Comprobamos que tenemos lineas en el Ticket
        If DgvArticulos.Rows.Count <= 1 Then
            System.Windows.Forms.MessageBox.Show(
                "No puede grabar el Ticket sin ninguna Línea de Detalle!",
                "Ticket sin Líneas",
                System.Windows.Forms.MessageBoxButtons.OK,
                System.Windows.Forms.MessageBoxIcon.Asterisk)
            e.Cancel = True
            Exit Sub
        End If
        'Compruebla que no tenga entregas a cuenta
        If TTickets.Found AndAlso TTickets.TieneEntregas() Then
            System.Windows.Forms.MessageBox.Show(
                "No se puede modificar el Ticket cuando tiene entregas a cuenta asociadas" & vbNewLine &
                "Elimine las entregas a cuenta y vuelva a intentarlo.",
                "No se puede Grabar",
                System.Windows.Forms.MessageBoxButtons.OK,
                System.Windows.Forms.MessageBoxIcon.Warning)
            e.Cancel = True
            Exit Sub
        End If
        ' The lines are collected as article, warehouse, unit of measure and units so the database
        ' can check warehouse minimums for the whole ticket at once.
        Using oTransLines As New SqlDataTypes.LinesOnScreen
            Dim oAlmacen As Integer = ClAlmacen.ColumnIndex
            Dim oArticulo As Integer = ClArticulo.ColumnIndex
            Dim oArtUdMed As Integer = ClUndMedida.ColumnIndex
            Dim oUnidades As Integer = ClUnidades.ColumnIndex
            Dim oControlaStock As Nullable(Of Boolean) = Nothing
            ' The combo's selected index is cast straight to the enum, so the combo items must be
            ' in the same order as RegimenesDeIva.
            Dim oRegimenIva As RegimenesDeIva = CmbRegimenIVA.SelectedIndex
            For Each xRow As DGVRow In DgvArticulos.Rows
                If xRow.IsNewRow = False Then
                    oTransLines.AddRow(xRow.Cells(oArticulo).Value, xRow.Cells(oAlmacen).Value, xRow.Cells(oArtUdMed).DataValue, xRow.Cells(oUnidades).Value)
                    If oRegimenIva = RegimenesDeIva.Canarias Then
                        If oControlaStock Is Nothing Then
                            oControlaStock = Global.FENLEREN.Data.Cache.Cache.Articulos.ControlaStock(xRow.Cells(oArticulo).Value)
                        ElseIf oControlaStock <> Global.FENLEREN.Data.Cache.Cache.Articulos.ControlaStock(xRow.Cells(oArticulo).Value) Then
                            System.Windows.Forms.MessageBox.Show(
                                "Está mezclando bienes y servicios en una venta a las islas canarias desde la península. Esto no está permitido con la legislación fiscal actual. Por favor revise y corrija el documento de venta.",
                                "Datos no válidos",
                                System.Windows.Forms.MessageBoxButtons.OK,
                                System.Windows.Forms.MessageBoxIcon.Exclamation)
                            e.Cancel = True
                            Exit Sub
                        End If
                    End If
                End If
            Next
            ' The reader returns one row for each article and warehouse that would fall below its
            ' minimum, with TTickets.ID passed in. A Nothing reader means the query failed, and
            ' the connection's last error is shown.
            Using xRD As SqlDataReader = Tickets.CheckMinimoAlmacen(oTransLines, TTickets.ID)
                If xRD Is Nothing Then
                    System.Windows.Forms.MessageBox.Show(
                        "Error de comprobación en la base de datos:" & vbNewLine &
                        Preferences.CurrentConection.LastErrorMsg.Message,
                        "Error de lectura en BBDD",
                        System.Windows.Forms.MessageBoxButtons.OK,
                        System.Windows.Forms.MessageBoxIcon.Error)
                    e.Cancel = True
                    Exit Sub
                End If
                ' Each breach is confirmed on its own. A No on any of them cancels, and Yes moves
                ' on to the next row.
                Do While xRD.Read
                    If System.Windows.Forms.MessageBox.Show(
                        String.Format("Si continua, el artículo {0} (""{1}"") se quedará por debajo de su mínimo ({2}) para el almacén {3} ({4})" & vbNewLine & "¿Desea continuar de todos modos?", _
                            xRD("Articulo"),
                            xRD("NombreArticulo"),
                            FormatNumber(xRD("Minimo"), CInt(Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True),
                            xRD("Almacen"),
                            xRD("NombreAlmacen")),
                        "Infracción del mínimo de almacén",
                        System.Windows.Forms.MessageBoxButtons.YesNo,
                        System.Windows.Forms.MessageBoxIcon.Question,
                        System.Windows.Forms.MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.No Then
                        e.Cancel = True
                        Exit Sub
                    End If
                Loop
            End Using
        End Using
        ' Totals are recalculated before the amount limits so the check uses the current lines.
        CalculaTotales()
        ' With a NIF the 400 limit applies; without one, the 3000 limit applies. Example: 500 with
        ' a NIF asks; 500 without a NIF passes; 3500 with a NIF shows only the 400 prompt, because
        ' of the ElseIf. No is the default button.
        If Not String.IsNullOrEmpty(TxtNif.Text) AndAlso TxtTotal.Value > 400 Then
            If System.Windows.Forms.MessageBox.Show(
                "El límite legal actual para el importe de una Factura Simplificada donde se identifica al cliente está fijado en 400€" & vbNewLine &
                "El actual Ticket supera ese importe. ¿Desea continuar de todos modos?",
                "Límite legal excedido",
                System.Windows.Forms.MessageBoxButtons.YesNo,
                System.Windows.Forms.MessageBoxIcon.Warning,
                System.Windows.Forms.MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If
        ElseIf TxtTotal.Value > 3000 Then
            If System.Windows.Forms.MessageBox.Show(
                "El límite legal actual para el importe de una Factura Simplificada está fijado en 3000€" & vbNewLine &
                "El actual Ticket supera ese importe. ¿Desea continuar de todos modos?",
                "Límite legal excedido",
                System.Windows.Forms.MessageBoxButtons.YesNo,
                System.Windows.Forms.MessageBoxIcon.Warning,
                System.Windows.Forms.MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        'Actualizamos los datos de la Cabecera a grabar
        TTickets.Fecha = TxtFecha.DateValue.Value.Date + Now.TimeOfDay
        TxtHora.Text = Format(Now, "HH:mm")
        ' Auto-recalculation is paused while lots and expiry dates are validated. oFound comes
        ' back True when lines were changed, and only then are totals recalculated.
        DisableAutoRecal = True
        Dim oFound As Boolean = False
        e.Cancel = Not Bases.ValidaLoteYCaducidad(e.Transaction, False, oFound, TipoMovimientos.CargoAbono)
        DisableAutoRecal = False
        If e.Cancel Then Exit Sub
        If oFound Then CalculaTotales()
        ' Vales stays Nothing when the payment dialog is not needed. Later stages then leave
        ' voucher usage alone.
        Vales = Nothing
        ' The payment dialog opens when it is forced or when the total differs from the stored
        ' one. Once this block is entered Vales is at least an empty dictionary, so the old
        ' voucher usage is still deleted on save. Example: total 50 and advance 50 give 0 to
        ' collect, so no dialog opens but the dictionary is empty.
        If ForzarDialogo OrElse TxtTotal.Value <> TTickets.Total Then
            Vales = New Dictionary(Of String, Decimal)
            If TxtTotal.Value - TxtAnticipo.Value <> 0 Then
                ForzarDialogo = False
                ' Remembers whether a grid cell was being edited so editing can be resumed if the
                ' cashier cancels payment.
                Dim xEditing As Boolean = DgvArticulos.IsOnEdit
                Using dlgCobro As DlgCobroTicket = Pribeza.Injection.Injection.Resolve(Of DlgCobroTicket)( _
                    TTickets.ID, _
                    TxtTotal.Value - TxtAnticipo.Value, _
                    TxtDtoRedondeo.Value, _
                    TxtDtoPuntos.Value, _
                    CInt(TxtPuntosDisponibles.Value + TTickets.PuntosConsumidos), _
                    TxtCliente.Text)
                    If dlgCobro.ShowDialog(Me) = System.Windows.Forms.DialogResult.Cancel Then
                        If xEditing Then DgvArticulos.BeginEdit()
                        e.Cancel = True
                        Exit Sub
                    Else
                        'Recuperamos los datos
                        TTickets.Entrega = dlgCobro.Efectivo
                        TTickets.Cambio = dlgCobro.Cambio
                        TTickets.Tarjeta = dlgCobro.Tarjeta
                        TTickets.Talon = dlgCobro.Talon
                        TTickets.Otros = dlgCobro.Otros
                        TTickets.Credito = dlgCobro.Credito
                        TTickets.Vales = dlgCobro.Vale
                        TxtDtoRedondeo.Value = dlgCobro.DtoRedondeo
                        TTickets.DtoRedondeo = dlgCobro.DtoRedondeo
                        TxtDtoPuntos.Value = dlgCobro.DtoPuntos
                        TTickets.PuntosDtoEnEuros = dlgCobro.DtoPuntos
                        If Preferences.CurrentEmpresa.CambioEuroPuntos.HasValue Then
                            ' Points spent are the euro discount times the company rate. Example:
                            ' a 2.5 discount at rate 100 gives 250 points. The stored value is
                            ' converted with CInt, which rounds.
                            TxtPuntosGastados.Value = dlgCobro.DtoPuntos * Preferences.CurrentEmpresa.CambioEuroPuntos.Value
                            TTickets.PuntosConsumidos = CInt(dlgCobro.DtoPuntos * Preferences.CurrentEmpresa.CambioEuroPuntos.Value)
                        End If
                        'No podemos generar un ticket a crédito sin CIF/NIF
                        Vales = dlgCobro.Vales
                        ' The check runs after the dialog's values are already copied to the
                        ' record. Cancelling here moves focus to the NIF field on the customer
                        ' tab.
                        If dlgCobro.Credito > 0 AndAlso String.IsNullOrEmpty(TxtNif.Text) Then
                            System.Windows.Forms.MessageBox.Show(
                                "No se puede poner el Ticket a Crédito si no indica el NIF del Cliente." & vbNewLine &
                                "Indique el Nif del Cliente y vuelva a intentarlo.",
                                "No se puede Cobrar",
                                System.Windows.Forms.MessageBoxButtons.OK,
                                System.Windows.Forms.MessageBoxIcon.Warning)
                            'Ponemos el foco en NIF
                            TabTickets.SelectedTab = TbpDatosCliente
                            TxtNif.Select()
                            e.Cancel = True
                            Exit Sub
                        End If
                    End If
                End Using
            End If
        End If
        MyBase.OnDBBeforeSave(e)
    End Sub

    ''' <summary>
    ''' Any change to the total marks the ticket for the cash drawer and printing once the save
    ''' completes.
    ''' </summary>
    Protected Overrides Sub OnDBSaveFields(ByRef e As DBSaveEventArgs)
        If TxtTotal.Value <> TTickets.Total Then AutoImprimir = True
        ' When the payment dialog path ran, the ticket's earlier voucher usage rows are deleted
        ' inside the same transaction. OnDBAfterSave then re-inserts them from Vales.
        If Not Vales Is Nothing AndAlso Not TTickets.ICONN.ExecuteNonQuery(
               String.Format("DELETE FROM {0}.ValesUso WHERE Ticket = @ID", TTickets.Schema),
               e.Transaction, New IDataParameter() {New SqlParameter("@ID", TTickets.ID)}) Then
            Tools.Tools.ShowDbErrorMessage()
            e.Cancel = True
            Exit Sub
        End If
        MyBase.OnDBSaveFields(e)
    End Sub

    ''' <summary>
    ''' Bases.Save writes the detail lines within the save transaction, and its failure sets
    ''' e.Cancel and shows the last database error.
    ''' </summary>
    Protected Overrides Sub OnDBAfterSave(ByRef e As DBSaveEventArgs)
        e.Cancel = Not Bases.Save(TTickets, e.Transaction)
        If e.Cancel Then System.Windows.Forms.MessageBox.Show(
            "Se ha producido un error almacenando en la base de datos:" & vbNewLine &
            Preferences.CurrentConection.LastErrorMsg.Message,
            "Error de escritura en DDBB",
            System.Windows.Forms.MessageBoxButtons.OK,
            System.Windows.Forms.MessageBoxIcon.Error)
        If Not Vales Is Nothing Then
            ' Each voucher used is re-read inside the transaction. Its pending balance must still
            ' cover the amount applied; otherwise another user is assumed to have spent it and the
            ' save stops.
            For Each oVale As String In Vales.Keys
                If Not TVales.Read(oVale, e.Transaction) Then
                    System.Windows.Forms.MessageBox.Show(
                        "Se ha producido un error en la base de datos:" & vbNewLine &
                        Preferences.CurrentConection.LastErrorMsg.Message,
                        "Error!!",
                        System.Windows.Forms.MessageBoxButtons.OK,
                        System.Windows.Forms.MessageBoxIcon.Error)
                    e.Cancel = True
                    Exit Sub
                ElseIf Not TVales.Found OrElse TVales.Pendiente < Vales(oVale) Then
                    ' This branch rolls back the transaction itself before showing the warning and
                    ' cancelling.
                    e.Transaction.Rollback()
                    System.Windows.Forms.MessageBox.Show(
                        "AVISO: Se ha encontrado que el vale " & oVale & " ya está en uso por otro usuario." & vbNewLine &
                        "Vuelva a grabar el ticket y verifique los datos.",
                        "Error!!",
                        System.Windows.Forms.MessageBoxButtons.OK,
                        System.Windows.Forms.MessageBoxIcon.Warning)
                    e.Cancel = True
                    Exit Sub
                Else
                    ' Clear resets the usage record before each voucher, so nothing carries over
                    ' from the previous key.
                    TUsoVales.Clear()
                    TUsoVales.Ticket = TTickets.ID
                    TUsoVales.Vale = oVale
                    TUsoVales.Importe = Vales(oVale)
                    If Not TUsoVales.Update(e.Transaction) Then
                        System.Windows.Forms.MessageBox.Show(
                            "Se ha producido un error en la base de datos:" & vbNewLine &
                            Preferences.CurrentConection.LastErrorMsg.Message,
                            "Error!!",
                            System.Windows.Forms.MessageBoxButtons.OK,
                            System.Windows.Forms.MessageBoxIcon.Error)
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            Next oVale
            ' A return given back as a credit voucher issues it, or updates the one this ticket issued before.
            If TTickets.Vales < 0 Then
                ' Looks up the voucher issued by this ticket. If one is found it is updated with
                ' this ticket, the seller, the customer and the amount. A Vales of -20 gives a
                ' voucher of 20. If none is found, or the update fails, the save is cancelled.
                Dim Emitido As Boolean = TVales.ReadByTicket(TTickets.ID, e.Transaction)
                If Emitido Then
                    TVales.Item("TicketOrigen") = TTickets.ID
                    TVales.Item("Vendedor") = TTickets.Vendedor
                    TVales.Cliente = TTickets.Cliente
                    TVales.Importe = -TTickets.Vales
                    Emitido = TVales.Update(e.Transaction)
                End If
                If Not Emitido Then
                    e.Cancel = True
                    Tools.Tools.ShowDbErrorMessage()
                    Exit Sub
                End If
            End If
        End If
        MyBase.OnDBAfterSave(e)
    End Sub

    ''' <summary>
    ''' The record may have been changed by the payment dialog, so the payment fields are refreshed
    ''' from it. Modified is cleared to show the form is in step with the database.
    ''' </summary>
    Protected Overrides Sub OnDBSaveCompleted(e As System.EventArgs)
        'Volvemos a cargar los datos
        TxtCambio.Value = TTickets.Cambio
        TxtEntrega.Value = TTickets.Entrega
        TxtPendiente.Value = TTickets.PdteCobro
        TxtFormaPago.Text = TTickets.FPago
        TxtTarjeta.Value = TTickets.Tarjeta
        TxtTalon.Value = TTickets.Talon
        TxtVales.Value = TTickets.Vales
        TxtOtros.Value = TTickets.Otros
        Modified = False
        ' Printing and the cash drawer run only when the total changed during this save, as
        ' OnDBSaveFields decided.
        If AutoImprimir Then
            TsOpenCashDrawer.PerformClick()
            If Preferences.CurrentEmpresa.AutoImprimir Then
                TsPrintNormal.PerformButtonClick()
            End If
            ' A voucher issued by this ticket with a non-zero balance offers its own printout.
            ' Answering No ends the method, so the redeemed vouchers below are not printed either.
            If TVales.ReadByTicket(TTickets.ID) AndAlso TVales.Pendiente <> 0 Then
                If System.Windows.Forms.MessageBox.Show(
                    "El Ticket tiene un vale asignado. ¿Desee imprimirlo?",
                    "¿Imprimir vale?",
                    System.Windows.Forms.MessageBoxButtons.YesNo,
                    System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
                FrmValesAbono.PrintVale(TVales)
            End If
            If Not Vales Is Nothing Then
                For Each xVale As String In Vales.Keys
                    ' Each redeemed voucher that still has a balance left after this ticket is
                    ' printed again.
                    If TVales.Read(xVale) AndAlso TVales.Pendiente > 0 Then FrmValesAbono.PrintVale(TVales)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets the payment and points fields by hand, since they are not cleared by the base form.
    ''' </summary>
    Protected Overrides Sub OnDBClearFields(e As System.EventArgs)
        Unidades = 1
        EnableForm()
        TxtFormaPago.Text = ""
        TxtTarjeta.Value = 0
        TxtTalon.Value = 0
        TxtVales.Value = 0
        TxtOtros.Value = 0
        TxtCambio.Value = 0
        TxtEntrega.Value = 0
        TxtPendiente.Value = 0
        TxtPuntosDisponibles.Value = 0
        TxtEurosDisponibles.Value = 0
    End Sub

    ''' <summary>
    ''' A KeyEventArgs is built from keyData only to read the modifiers and key code. A handled key
    ''' returns True so the form does not pass it on; any other key goes to the base.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        Dim Tecla As New System.Windows.Forms.KeyEventArgs(keyData)
        ' Checks with a modifier come before the plain key. Example: Shift+F5 saves as, Ctrl+F5
        ' parks the ticket, and F5 alone falls through to the base.
        If Tecla.Shift AndAlso Tecla.KeyCode = Keys.F5 Then
            Tecla.Handled = True
            Tecla.SuppressKeyPress = True
            TsSaveAs.PerformClick()
        ElseIf Tecla.Control AndAlso Tecla.KeyCode = Keys.F5 Then
            Tecla.Handled = True
            Tecla.SuppressKeyPress = True
            CmdParking.PerformClick()
        ElseIf Tecla.KeyCode = Keys.F6 Then
            Tecla.Handled = True
            Tecla.SuppressKeyPress = True
            TsOpenCashDrawer.PerformClick()
        ElseIf Tecla.KeyCode = Keys.F7 Then
            Tecla.Handled = True
            Tecla.SuppressKeyPress = True
            TsPreview.PerformButtonClick()
        ElseIf Tecla.Control AndAlso Tecla.KeyCode = Keys.F8 Then
            Tecla.Handled = True
            Tecla.SuppressKeyPress = True
            TsPrintA4.PerformButtonClick()
        ElseIf Tecla.Shift AndAlso Tecla.KeyCode = Keys.F8 Then
            Tecla.Handled = True
            Tecla.SuppressKeyPress = True
            TsPrintRegalo.PerformClick()
        ElseIf Tecla.KeyCode = Keys.F8 Then
            Tecla.Handled = True
            Tecla.SuppressKeyPress = True
            TsPrintNormal.PerformButtonClick()
        ElseIf Tecla.Control AndAlso Tecla.KeyCode = Keys.F9 Then
            Tecla.Handled = True
            Tecla.SuppressKeyPress = True
            CmdSendMail.PerformButtonClick()
        ElseIf Tecla.KeyCode = Keys.F9 Then
            Tecla.Handled = True
            Tecla.SuppressKeyPress = True
            CmdExportPDF.PerformButtonClick()
        End If
        Return If(Tecla.Handled, True, MyBase.ProcessCmdKey(msg, keyData))
    End Function

End Class

End Namespace
