' Handles the TPV reservation form's field validation, Enter-key navigation, the base window's
' load, save and delete hooks, and its print, export and mail commands. Changing the customer or
' the tariff can rewrite the discount cell of every detail line through GetPrecioCli. The article
' search is given the tariff and warehouse it should use. OnLoad builds the Bases generator from
' the grid columns. OnDBBeforeSave rejects reservations that are empty, linked to a ticket or
' mixed in Canarias, and OnDBAfterSave then uses Bases to store the lines inside the same save
' transaction. Every print, preview, export and mail action goes through AskForSave first, and
' ProcessCmdKey maps function keys onto those same buttons.
Imports Pribeza.Data
Imports Pribeza.IO.MAPI
Imports Pribeza.WinForms
Imports FENLEREN.Data.Cache
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Math
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Cache.Plantillas
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Components

Namespace Movimientos.TPV
Partial Public Class FrmReservas
    Inherits BaseWindow
#Region "Validación y Propiedades Especiales simplemente para los objetos necesarios"
    ''' <summary>
    ''' An empty seller code passes without any check. A non-empty code is rejected only when
    ''' TVendedores reports the seller as blocked, and the text stays selected so the user can
    ''' overwrite it.
    ''' </summary>
    Private Sub TxtVendedor_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtVendedor.Validating
        If Not TxtVendedor.Text = String.Empty Then
            If TVendedores.Bloqueado Then
                ' The negative padding, one icon width plus two pixels, draws the error icon
                ' inside the right edge of the text box instead of beside it.
                ErrorProvider.SetIconPadding(TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)
                ErrorProvider.SetError(sender, "El Vendedor está bloqueado.")
                TxtVendedor.SelectAll()
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub CmbRegimenIVA_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbRegimenIVA.SelectedIndexChanged
        ' Depends on the item order of CmbRegimenIVA. Recargo only shows a warning and never
        ' blocks.
        If CmbRegimenIVA.SelectedIndex = Clientes.RegimenesDeIva.Recargo Then
            WarningProvider.SetIconPadding(sender, -40)
            WarningProvider.SetError(sender, "OJO!! Los precios del TPV (Reserva) son IVA Incluido, por lo que se restará el recargo de equivalencia sobre el total!")
        Else
            ' Passing Nothing clears any earlier warning, so picking a different regime removes
            ' the notice.
            WarningProvider.SetError(sender, Nothing)
        End If
    End Sub
    Private Sub TxtCodigo_Validating(sender As Object, e As Componentes.ValidatingEventArgs) Handles TxtCodigo.Validating
        ' The prompt only appears when the code does not end with a dot and DB.Found is false. Any
        ' other code passes without asking.
        If Not TxtCodigo.Text.EndsWith(".") AndAlso Not DB.Found Then
            'Consulta con el usuario para ver como quiere proceder ya que ha intoducido un documento que no existe!
            Dim Res As DialogResult = MessageBox.Show("Esta introduciendo un Código de Ticket que no existe. ¿Seguro qe desea crearlo manualmente?", "Crear ticket manual?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' The default button is No, so pressing Enter cancels validation and keeps focus on
            ' the code. Answering Yes lets the unknown code stand.
            e.Cancel = Res = DialogResult.No
        End If
    End Sub
    Private Sub TxtCliente_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtCliente.Validating
        ' The customer is read on every validation, even when the text has not changed, so the
        ' lock state is always shown for the current customer.
        TClientes.Read(TxtCliente.Text)
        If TClientes.Found() Then
            Select Case TClientes.TipoBloqueo
                ' A warning-level lock only informs the user. It replaces any error icon with a
                ' warning icon and lets focus move on.
                Case Clientes.LockTypes.Warning
                    WarningProvider.SetIconPadding(TxtCliente, ErrorProvider.Icon.Width * -1 - 2)
                    WarningProvider.SetError(sender, "Advertencia de cliente:" & vbNewLine & TClientes.TextoBloqueo)
                    ErrorProvider.SetError(sender, Nothing)
                ' A disabled customer cancels validation, and Exit Sub skips the price
                ' recalculation below.
                Case Clientes.LockTypes.Disabled
                    ErrorProvider.SetIconPadding(TxtCliente, ErrorProvider.Icon.Width * -1 - 2)
                    ErrorProvider.SetError(sender, "Bloqueo de cliente:" & vbNewLine & TClientes.TextoBloqueo)
                    WarningProvider.SetError(sender, Nothing)
                    TxtCliente.SelectAll()
                    e.Cancel = True
                    Exit Sub
                Case Else
                    WarningProvider.SetError(sender, Nothing)
            End Select
            'Esto solo ocurre si cambia el cliente
            If Not TxtCliente.LastValue = TClientes.[ID] AndAlso Not TxtCliente.LastValue = String.Empty Then
                ' The earlier value must also be non-empty, so entering the first customer on a
                ' new reservation never offers a recalculation. An explicit tariff in TxtTarifa
                ' takes priority over the customer's computed tariff.
                If TxtTarifa.Text = String.Empty Then
                    TTarifas.Read(TClientes.ComputedTarifa)
                Else
                    TTarifas.Read(TxtTarifa.Text)
                End If
                ' The loop skips the new-row placeholder, so a count above one is what the code
                ' treats as having at least one detail line. The question is only asked in that
                ' case.
                If DgvArticulos.Rows.Count > 1 AndAlso MessageBox.Show("Ha cambiado el Código de Cliente." & vbNewLine & "¿Desea recalcular los Precios y Descuentos del Ticket?", "Recalcular Condiciones?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    For Each DRow As DGVRow In DgvArticulos.Rows
                        If Not DRow.IsNewRow Then
                            TArticulos.Read(DRow.Cells(ClArticulo.ColumnIndex).Value)
                            Dim Dto1 As Decimal = 0, dto2 As Decimal = 0
                            ' Both discounts start at zero for each row. If the date is empty the
                            ' price call is skipped, and the row's discount is then written as 0.
                            If TxtFecha.DateValue.HasValue Then GetPrecioCli(TxtFecha.DateValue.Value, TArticulos, TTarifas, TxtCliente.Text, String.Empty, True, DRow.Cells(ClUndMedida.ColumnIndex).DataValue, DRow.Cells(ClVariante.ColumnIndex).Value, DRow.Cells(ClUnidades.ColumnIndex).Value, DRow.Cells(ClPrecio.ColumnIndex).Value, Dto1, dto2)
                            ' When only the second discount comes back, it is moved into the first
                            ' slot, which leaves nothing to combine on the next line.
                            If Dto1 = 0 Then Dto1 = dto2 : dto2 = 0
                            ' A nonzero Decimal converts to True here. The two discounts are
                            ' chained rather than added. For example, 10 and 5 give 10 + 5 − 0.5 =
                            ' 14.5, rounded to two decimals with midpoints away from zero.
                            If dto2 Then Dto1 = System.Math.Round(Dto1 + dto2 - (dto2 * Dto1 / 100), 2, MidpointRounding.AwayFromZero)
                            DRow.Cells(ClDto.ColumnIndex).Value = Dto1
                        End If
                    Next
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' This never cancels. An unchanged or unknown tariff simply leaves the detail lines as they
    ''' are.
    ''' </summary>
    Private Sub TxtTarifa_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtTarifa.Validating
        If Not TxtTarifa.LastValue = TxtTarifa.Text Then
            TTarifas.Read(TxtTarifa.Text)
            If TTarifas.Found Then
                ' This follows the same recalculation as customer validation, but now with the
                ' newly read tariff and the current customer text.
                If DgvArticulos.Rows.Count > 1 AndAlso MessageBox.Show("Ha cambiado el Código de Tarifa." & vbNewLine & "¿Desea recalcular los Precios y Descuentos del Ticket?", "Recalcular Condiciones?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    For Each DRow As DGVRow In DgvArticulos.Rows
                        If Not DRow.IsNewRow Then
                            TArticulos.Read(DRow.Cells(ClArticulo.ColumnIndex).Value)
                            Dim Dto1 As Decimal = 0, dto2 As Decimal = 0
                            If TxtFecha.DateValue.HasValue Then GetPrecioCli(TxtFecha.DateValue.Value, TArticulos, TTarifas, TxtCliente.Text, String.Empty, True, DRow.Cells(ClUndMedida.ColumnIndex).DataValue, DRow.Cells(ClVariante.ColumnIndex).Value, DRow.Cells(ClUnidades.ColumnIndex).Value, DRow.Cells(ClPrecio.ColumnIndex).Value, Dto1, dto2)
                            If Dto1 = 0 Then Dto1 = dto2 : dto2 = 0
                            If dto2 Then Dto1 = System.Math.Round(Dto1 + dto2 - (dto2 * Dto1 / 100), 2, MidpointRounding.AwayFromZero)
                            DRow.Cells(ClDto.ColumnIndex).Value = Dto1
                        End If
                    Next
                End If
            End If
        End If
    End Sub
    Private Sub TArticulos_SearchReady(sender As Object, e As Pribeza.Data.SearchReadyEventArgs) Handles TArticulos.SearchReady
        ' IIf evaluates both branches before choosing. An empty customer tariff falls back to the
        ' company's tariff. TxtTarifa is not consulted here.
        Dim ComputedTarifa As String = IIf(TClientes.Tarifa = String.Empty, Preferences.CurrentEmpresa.Tarifa, TClientes.Tarifa)
        ' An empty warehouse box is replaced by the fixed code "01".
        Dim ComputedAlmacen As String = IIf(TxtAlmacen.Text = String.Empty, "01", TxtAlmacen.Text)
        ' The values are quoted as SQL text before being placed into the search variables.
        ' RegenerateSQL has to run after both are set, or the search keeps its previous query.
        e.Variables(0) = Pribeza.Data.DbFieldText.ToSqlString(ComputedTarifa)
        e.Variables(1) = Pribeza.Data.DbFieldText.ToSqlString(ComputedAlmacen)
        e.RegenerateSQL()
    End Sub
#End Region
    ''' <summary>
    ''' Switching tabs reloads the document list so it matches the selected tab.
    ''' </summary>
    Private Sub TabTickets_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabTickets.SelectedIndexChanged
        LoadDocuments()
    End Sub
#Region "Gestión de KeyDown para TextBoxes con enlace a datatables"
    Private Sub TxtCodigo_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtCodigo.KeyDown
        ' Enter is swallowed so it neither beeps nor reaches the text box.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            Dim ControlDestino As Control = TxtReferencia
            ' Each preference is checked only if the one before it is set, so the jump goes past
            ' every field that already has a default. With a default customer and seller but no
            ' warehouse, focus moves to the control after TxtVendedor.
            If Not String.IsNullOrEmpty(Preferences.CurrentEmpresa.DefaultCustomer) Then
                ControlDestino = TxtCliente
                If Not String.IsNullOrEmpty(Preferences.CurrentVendedor) Then
                    ControlDestino = TxtVendedor
                    If Not String.IsNullOrEmpty(Preferences.CurrentAlmacen) Then
                        ControlDestino = CmbPais
                    End If
                End If
            End If
            ' SelectNextControl moves forward from ControlDestino through tab stops and nested
            ' controls without wrapping. Focus therefore lands on the control after
            ' ControlDestino, not on ControlDestino itself.
            SelectNextControl(ControlDestino, True, True, True, False)
        End If
    End Sub
    Private Sub TxtCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            ' Starting from TxtCliente itself means focus goes to the next field whenever no
            ' current seller is set.
            Dim ControlDestino As Control = TxtCliente
            If Not String.IsNullOrEmpty(Preferences.CurrentVendedor) Then
                ControlDestino = TxtVendedor
                If Not String.IsNullOrEmpty(Preferences.CurrentAlmacen) Then
                    ControlDestino = CmbPais
                End If
            End If
            SelectNextControl(ControlDestino, True, True, True, False)
        End If
    End Sub
    Private Sub TxtVendedor_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtVendedor.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            Dim ControlDestino As Control = TxtVendedor
            If Not String.IsNullOrEmpty(Preferences.CurrentAlmacen) Then
                ControlDestino = CmbPais
            End If
            SelectNextControl(ControlDestino, True, True, True, False)
        End If
    End Sub
    Private Sub TxtAlmacen_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtAlmacen.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            ' The warehouse box always jumps past CmbPais, whatever the preferences are.
            SelectNextControl(CmbPais, True, True, True, False)
        End If
    End Sub
#End Region
#Region "FechaEntrega"
    Private Sub TxtFecha_DateValueChanged(sender As Object, e As EventArgs) Handles TxtFecha.DateValueChanged
        ' IsLoading stops a record being loaded from overwriting its stored delivery date. Only a
        ' date typed by the user moves the delivery date, to seven days later: the 1st becomes the
        ' 8th.
        If Not IsLoading Then
            If TxtFecha.DateValue.HasValue Then
                TxtFechaEntrega.DateValue = TxtFecha.DateValue.Value.AddDays(7)
            End If
        End If
    End Sub
#End Region
#Region "Formulario"
    Protected Overrides Sub OnLoad(e As EventArgs)
        ' Everything in this block reads Preferences, so it is skipped in the designer.
        ' MyBase.OnLoad runs afterwards in both cases.
        If Not DesignMode Then
            DgvArticulos.RowsEditingCellStyle.BorderStyle = Preferences.CurrentUser.EditRowBorderStyle
            TArticulos.FixedLenght = Preferences.CurrentEmpresa.CdArFixed
            TArticulos.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars

            ClUnidades.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
            DirectCast(ClUnidades.SummaryCell, DgvNumericCell).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
            ClPrecio.Decimals = Preferences.CurrentEmpresa.DecimalesVenta

            ' The discount column is shown only when the company allows at least one sales
            ' discount.
            ClDto.Visible = Preferences.CurrentEmpresa.DescuentosVenta >= 1
            ClUndMedida.Visible = Preferences.CurrentEmpresa.GestionaUdMedida
            ClVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
            ClNombreVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes

            ' The secondary tool strip's items are merged into the main strip, so they appear as a
            ' single toolbar.
            ToolStripManager.Merge(SecondaryStrip, MainStrip)
            TxtCodigo.Select()
            ClUndMedida.LoadTable(Preferences.CurrentSchema, "UnidMedidas", "Nombre")
            CmbPais.LoadTable("Main", "Paises", "Nombre")
            ' The reservation templates are loaded into the print, preview, export and mail
            ' buttons. Their drop-down items' Tag values are later passed to
            ' CachePlantillas.GetPlantilla by the click handlers.
            CachePlantillas.TemplateToToolStrip(Data.Maestros.Otros.TipoPlantillas.Reserva, TsPrintNormal, TsPreviewA4, CmdExportPDF, CmdSendMail)
            '######################
            Dim ARequest As New Data.Movimientos.Almacen.BasesRequiredValues
            ' The generator is told which grid columns hold article, quantities, price, discount,
            ' VAT and amounts. OnDBAfterSave depends on Bases having been created here.
            ARequest.DGV = DgvArticulos
            ARequest.ClArticulo = ClArticulo
            ARequest.ClImporte = ClImporte
            ARequest.ClNeto = ClNeto
            ARequest.ClUdMedida = ClUndMedida
            ARequest.ClUnidades = ClUnidades
            ARequest.ClIva = ClIVA
            ARequest.ClVariante = ClVariante
            ARequest.ClAlmacen = ClAlmacen
            ARequest.ClPrecio = ClPrecio
            ARequest.ClDto1 = ClDto
            Bases = New Data.Movimientos.Almacen.BasesGenerator(Data.Movimientos.Almacen.BasesGenerator.TipoDocumento.ReservaTPV, ARequest)
        End If
        MyBase.OnLoad(e)
    End Sub
    Protected Overrides Sub OnDBLoadFields(e As EventArgs)
        ' The default customer is filled in only when the loaded record has no customer, so a
        ' stored customer is never replaced.
        If Not String.IsNullOrEmpty(Preferences.CurrentEmpresa.DefaultCustomer) AndAlso String.IsNullOrEmpty(TxtCliente.Text) Then TxtCliente.DataBaseValue = Preferences.CurrentEmpresa.DefaultCustomer
        ' The units value is reset and the form is enabled before documents and totals are
        ' recalculated for the loaded record.
        Unidades = 1
        EnableForm()
        LoadDocuments()
        CalculaTotales()
        MyBase.OnDBLoadFields(e)
    End Sub
    Protected Overrides Sub OnDBBeforeSave(e As Pribeza.Data.DBSaveEventArgs)
        ' The grid's new-row placeholder counts as a row, so one row or fewer means there are no
        ' detail lines.
        If DgvArticulos.Rows.Count <= 1 Then
            MessageBox.Show("No puede grabar la Reserva sin ninguna Línea de Detalle!", "Reserva sin Líneas", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
            Exit Sub
        End If
        ' A reservation whose Ticket field is filled cannot be saved again.
        If TReservas.Found AndAlso Not String.IsNullOrEmpty(TReservas.Ticket) Then
            MessageBox.Show("No se puede modificar la Reserva cuando tiene un Ticket vinculado.", "No se puede Grabar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            e.Cancel = True
            Exit Sub
        End If
        '#############################################--> para validar el tipo de artículo offline <--
        If CmbRegimenIVA.SelectedIndex = Clientes.RegimenesDeIva.Canarias Then
            ' ControlaStock stays Nothing until the first real line fixes it. Every later line
            ' must match it.
            Dim ControlaStock As Boolean? = Nothing
            Dim iArticulo As Integer = ClArticulo.ColumnIndex
            For Each DRow As DGVRow In DgvArticulos.Rows
                If DRow.IsNewRow = False Then
                    If ControlaStock Is Nothing Then ControlaStock = FENLEREN.Data.Cache.Cache.Articulos.ControlaStock(DRow.Cells(iArticulo).Value)
                    ' If the first article controls stock and a later one does not, the save is
                    ' cancelled. This stops goods and services being mixed under the Canarias
                    ' regime.
                    If ControlaStock <> FENLEREN.Data.Cache.Cache.Articulos.ControlaStock(DRow.Cells(iArticulo).Value) Then
                        MessageBox.Show("Está mezclando bienes y servicios en una venta a las islas canarias desde la península. Esto no está permitido con la legislación fiscal actual. Por favor revise y corrija el documento de venta.", "Datos no válidos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            Next
        End If

        ' Totals are recomputed just before the base save, so the stored totals match the grid as
        ' it stands.
        CalculaTotales()
        MyBase.OnDBBeforeSave(e)
    End Sub
    Protected Overrides Sub OnDBAfterSave(ByRef e As Pribeza.Data.DBSaveEventArgs)
        ' The lines are written in the same transaction as the header. A failed Save sets Cancel
        ' through the ByRef argument before the base class runs.
        e.Cancel = Not Bases.Save(TReservas, e.Transaction)
        If e.Cancel = True Then
            MessageBox.Show("Se ha producido un error almacenando en la base de datos:" & vbNewLine & Preferences.CurrentConection.LastErrorMsg.Message, "Error de escritura en DDBB", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        MyBase.OnDBAfterSave(e)
    End Sub
    Protected Overrides Sub OnDBClearFields(e As EventArgs)
        ' Clearing the form resets units and re-enables the fields, the same as a load. The base
        ' class method is not called here.
        Unidades = 1
        EnableForm()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As System.Windows.Forms.Keys) As Boolean
        ' Wrapping keyData splits the key code from its modifiers. KeyCode ignores Ctrl, so F6, F7
        ' and F8 act even with modifiers held.
        Dim e As New KeyEventArgs(keyData)
        If e.KeyCode = Keys.F6 Then
            e.Handled = True
            e.SuppressKeyPress = True
            TsOpenCashDrawer.PerformClick()
        ElseIf e.KeyCode = Keys.F7 Then '-> Preview
            e.Handled = True
            e.SuppressKeyPress = True
            TsPreviewA4.PerformButtonClick()
        ElseIf e.KeyCode = Keys.F8 Then '-> Prin
            e.Handled = True
            e.SuppressKeyPress = True
            TsPrintNormal.PerformButtonClick()
        ElseIf e.Control AndAlso e.KeyCode = Keys.F9 Then '-> SendEMail
            e.Handled = True
            e.SuppressKeyPress = True
            CmdSendMail.PerformButtonClick()
        ElseIf e.KeyCode = Keys.F9 Then '-> Exportar
            e.Handled = True
            e.SuppressKeyPress = True
            CmdExportPDF.PerformButtonClick()
        End If
        ' Returning True consumes the key. Unhandled keys go on to normal processing.
        If e.Handled Then Return True Else Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Protected Overrides Sub OnDBDeleting(e As System.ComponentModel.CancelEventArgs)
        ' An empty Ticket field allows deletion. A filled one blocks it and names that ticket in
        ' the message.
        If Not TReservas.Ticket = String.Empty Then
            MessageBox.Show("No se puede borrar la Reserva, por que se ha entregado la mercancía en el Ticket Número " & TReservas.Ticket & vbNewLine, "Imposible Borrar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            e.Cancel = True
            Exit Sub
        End If
        MyBase.OnDBDeleting(e)
    End Sub
#End Region
#Region "Gestión de Imprimir y Mas"
    Private Sub CmdExportPDF_Click(sender As Object, e As System.EventArgs) Handles CmdExportPDF.ButtonClick
        ' AskForSave returning False stops the action before any export is attempted. The same
        ' guard appears before every print, preview and mail action below.
        If Not AskForSave(SaveReasons.ExportPDF) Then Return
        If PrintHelper.ExportToDisk(TReservas.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat) Then MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub CmdExportPDF_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdExportPDF.DropDownItemClicked
        ' The drop-down is closed before the save prompt, so it does not stay open behind the
        ' dialog. The clicked item's Tag chooses the template.
        CmdExportPDF.DropDown.Close()
        If Not AskForSave(SaveReasons.ExportPDF) Then Return
        If PrintHelper.ExportToDisk(TReservas.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(e.ClickedItem.Tag)) Then MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' The main button prints with the default template. The drop-down items print with a chosen
    ''' template instead.
    ''' </summary>
    Private Sub CmdPrint_Click(sender As Object, e As System.EventArgs) Handles TsPrintNormal.ButtonClick
        If Not AskForSave(SaveReasons.Print) Then Return
        PrintHelper.Print(TReservas.ID)
    End Sub
    Private Sub CmdPrint_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TsPrintNormal.DropDownItemClicked
        TsPrintNormal.DropDown.Close()
        If Not AskForSave(SaveReasons.Print) Then Return
        PrintHelper.Print(TReservas.ID, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
    End Sub
    Private Sub CmdPrintPreview_Click(sender As Object, e As System.EventArgs) Handles TsPreviewA4.ButtonClick
        If Not AskForSave(SaveReasons.PrintPreview) Then Return
        PrintHelper.PrintPreview(TReservas.ID)
    End Sub
    Private Sub CmdPrintPreview_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TsPreviewA4.DropDownItemClicked
        TsPreviewA4.DropDown.Close()
        If Not AskForSave(SaveReasons.PrintPreview) Then Return
        PrintHelper.PrintPreview(TReservas.ID, CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
    End Sub
    Private Sub CmdSendMail_Click(sender As Object, e As System.EventArgs) Handles CmdSendMail.ButtonClick
        If Not AskForSave(SaveReasons.SendEmail) Then Return
        Using Selector As New DlgSelectEMail
            ' The customer's email is offered as a recipient. A Nothing result means the selector
            ' was cancelled, and nothing is sent. Using disposes the dialog on every exit path.
            Dim Recipients As Recipient() = Selector.ShowClientes(TClientes.ID, String.Empty, {String.Empty, TClientes.Email})
            If Recipients Is Nothing Then Exit Sub
            PrintHelper.SendByEmail(TReservas.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Recipients)
        End Using
    End Sub
    Private Sub CmdSendMail_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CmdSendMail.DropDownItemClicked
        CmdSendMail.DropDown.Close()
        If Not AskForSave(SaveReasons.SendEmail) Then Return
        Using Selector As New DlgSelectEMail
            ' This mirrors the button click but exports with the template named by the clicked
            ' item's Tag.
            Dim Recipients As Recipient() = Selector.ShowClientes(TClientes.ID, String.Empty, {String.Empty, TClientes.Email})
            If Recipients Is Nothing Then Exit Sub
            PrintHelper.SendByEmail(TReservas.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, CachePlantillas.GetPlantilla(e.ClickedItem.Tag), Recipients)
        End Using
    End Sub
#End Region
    ' Abrir Cajones Portamonedas
    Private Sub TsOpenCashDrawer_Click(sender As Object, e As EventArgs) Handles TsOpenCashDrawer.Click
        ' F6 in ProcessCmdKey clicks this button as well.
        RawPrinter.RawPrinter.OpenCashDrawer()
    End Sub
End Class
End Namespace
