' Validation and event handling for the supplier purchase-order form, kept in a partial class of
' FrmPedidosAProveedores. The constructor links a BasesGenerator to the article grid, applies
' company preferences to the grid columns and fills the lookups. Saving runs in two steps:
' OnDBBeforeSave refuses an order with no lines and recalculates totals, then OnDBAfterSave writes
' the bases inside the same SQL transaction. Header fields and grid cells report failures through
' ErrorProvider or WarningProvider, depending on the reason. Value-change handlers call
' CalculaTotales or CalculaPortes, and AvoidCallStack is raised around bulk grid writes and
' article validation.
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.Validations
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Maestros
Imports System.Drawing.Printing
Imports Pribeza.Data

Namespace Movimientos.Compras
Partial Public Class FrmPedidosAProveedores
    Inherits FENLEREN.Windows.Components.BaseWindow


    ''' <summary>
    ''' Set to True only while TxtAlmacen_Validating rewrites the warehouse cells and while
    ''' ValidateArticulo runs from DgvArticulos_CellValidating, then set back to False right after.
    ''' </summary>
    Private AvoidCallStack As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because every later line reads controls and columns that
    ''' the designer creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        'Combinamos las ToolStrip
        ToolStripManager.Merge(SecondaryStrip, MainStrip)

        ' Tells the bases generator which grid and which columns hold the article, amount, net,
        ' unit of measure, units and VAT, so it can read every line.
        Dim BasesReq As New BasesRequiredValues With
        {
            .DGV = DgvArticulos,
            .ClArticulo = ClArticulo,
            .ClImporte = ClImporte,
            .ClNeto = ClNeto,
            .ClUdMedida = ClUndMedida,
            .ClUnidades = ClUds,
            .ClIva = ClIVA
        }

        ' Bases is built for the purchase-order document type, and OnDBAfterSave later saves it
        ' through the record's transaction.
        Bases = New BasesGenerator(BasesGenerator.TipoDocumento.PedidoCompra, BasesReq)

        ' Article code length rules come from the current company, so the article lookup accepts
        ' the same codes as the rest of the program.
        TArticulos.FixedLenght = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
        TArticulos.MaxIdLenght = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars
        ' The same unit decimals go on both the column and its summary cell, so the totals row
        ' shows the same precision as the lines; the cast expects the summary cell to be a
        ' DgvNumericCell.
        ClUds.Decimals = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
        CType(ClUds.SummaryCell, Pribeza.WinForms.DgvNumericCell).Decimals = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
        ClPrecio.Decimals = CInt(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesCompra)

        ' Discount columns show cumulatively: with DescuentosCompra = 2, Dto1 and Dto2 are visible
        ' and Dto3 is hidden; with 0, all three are hidden.
        ClDto3.Visible = CInt(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DescuentosCompra) >= 3
        ClDto2.Visible = CInt(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DescuentosCompra) >= 2
        ClDto1.Visible = CInt(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DescuentosCompra) >= 1

        ' Optional company features decide whether the unit, variant and per-line warehouse
        ' columns, with their name columns, are shown at all.
        ClUndMedida.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
        ClVariante.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
        ClNombreVariante.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
        ClAlmacen.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea
        ClNombreAlmacen.Visible = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea

        ' Countries are read from the "Main" schema, while taxes and units of measure come from
        ' the current company schema.
        CmbPais.LoadTable("Main", "Paises", "Nombre")
        CmbIvaPortes.LoadTable(Preferences.CurrentSchema, "Impuestos", "Nombre")
        ClUndMedida.LoadTable(Preferences.CurrentSchema, "UnidMedidas", "Nombre")

        'Cargamos las Plantillas
        Cache.Plantillas.CachePlantillas.TemplateToToolStrip(TipoPlantillas.PedidoAProveedor, CmdPrint, CmdPrintPreview, CmdExportPDF, CmdSendMail)

        ' Puts the focus on the document number box when the form opens.
        IDTextBox.Select()
    End Sub

    ''' <summary>
    ''' Uses the same template type as the templates loaded into the print, preview, PDF and mail
    ''' buttons in the constructor.
    ''' </summary>
    Protected WithEvents PrintHelper As New PrintHelper(TipoPlantillas.PedidoAProveedor)

    ''' <summary>
    ''' Checks for at least two rows because the grid also holds the empty new-entry row, which the
    ''' loops here skip with IsNewRow.
    ''' </summary>
    Protected Overrides Sub OnDBBeforeSave(e As Pribeza.Data.DBSaveEventArgs)
        'Evitamos que graben pedidos de compra sin líneas.
        If DgvArticulos.Rows.Count <= 1 Then
            MessageBox.Show("El Pedido de Compra debe contener alguna línea de detalle antes de ser grabado.")
            ' Cancelling returns before CalculaTotales and before the base class is called.
            e.Cancel = True
            Exit Sub
        End If
        ' Totals are recalculated right before the base save, so the stored totals match the
        ' current lines.
        CalculaTotales()
        MyBase.OnDBBeforeSave(e)
    End Sub

    Protected Overrides Sub OnDBAfterSave(ByRef e As Pribeza.Data.DBSaveEventArgs)
        ' The bases are written in the transaction of the record save, cast to a SqlTransaction; a
        ' False result from Bases.Save becomes e.Cancel = True.
        e.Cancel = (Not Bases.Save(TPedidosAProveedores, CType(e.Transaction, System.Data.SqlClient.SqlTransaction)))

        ' The message shows the last error kept by the current connection; the base handler is
        ' still called afterwards with the cancel flag set.
        If e.Cancel Then MessageBox.Show("Se ha producido un error almacenando en la base de datos:" & vbCrLf & Preferences.CurrentConection.LastErrorMsg.Message, "Error de escritura en DDBB", MessageBoxButtons.OK, MessageBoxIcon.Error)
        MyBase.OnDBAfterSave(e)
    End Sub

    ''' <summary>
    ''' Fills search parameters 0 and 1 with the company's default tariff (not the form's TxtTarifa)
    ''' and the header warehouse, both quoted by ToSqlString, then rebuilds the query so the article
    ''' search uses them.
    ''' </summary>
    Private Sub TArticulos_SearchReady(sender As Object, e As Pribeza.Data.SearchReadyEventArgs) Handles TArticulos.SearchReady
        Dim Tarifa As String = Preferences.CurrentEmpresa.Tarifa
        e.Variables(0) = Pribeza.Data.DbFieldText.ToSqlString(Tarifa)
        e.Variables(1) = Pribeza.Data.DbFieldText.ToSqlString(TxtAlmacen.Text)
        e.RegenerateSQL()
    End Sub

    ''' <summary>
    ''' Maps function keys to toolbar actions and returns True for a handled key, so it is not
    ''' processed further; any other key goes to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim KeyArgs As New KeyEventArgs(keyData)
        ' F3 opens the town search only when the postcode box is active; elsewhere F3 falls
        ' through to the base class.
        If KeyArgs.KeyCode = Keys.F3 AndAlso ActiveControl Is TxtCodPostal Then
            KeyArgs.Handled = True
            KeyArgs.SuppressKeyPress = True
            Call CmdSearchPobla_Click(CmdSearchPobla, EventArgs.Empty)
        ElseIf KeyArgs.KeyCode = Keys.F7 Then
            KeyArgs.Handled = True
            KeyArgs.SuppressKeyPress = True
            CmdPrintPreview.PerformButtonClick()
        ElseIf KeyArgs.KeyCode = Keys.F8 Then
            KeyArgs.Handled = True
            KeyArgs.SuppressKeyPress = True
            CmdPrint.PerformButtonClick()
        ElseIf KeyArgs.Control AndAlso KeyArgs.KeyCode = Keys.F5 Then
            KeyArgs.Handled = True
            KeyArgs.SuppressKeyPress = True
            TsAlbaran.PerformClick()
        ElseIf KeyArgs.Control AndAlso KeyArgs.KeyCode = Keys.F9 Then
            KeyArgs.Handled = True
            KeyArgs.SuppressKeyPress = True
            CmdSendMail.PerformButtonClick()
        ElseIf KeyArgs.KeyCode = Keys.F9 Then
            KeyArgs.Handled = True
            KeyArgs.SuppressKeyPress = True
            CmdExportPDF.PerformButtonClick()
        End If
        If KeyArgs.Handled Then Return True Else Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' When the postcode box has focus, the search goes to the towns table and is marked handled;
    ''' the base class is still called with that flag.
    ''' </summary>
    Protected Overrides Sub OnDBSearch(e As System.ComponentModel.HandledEventArgs)
        If TxtCodPostal.Focused Then
            e.Handled = True
            TPoblaciones.Search()
        End If
        MyBase.OnDBSearch(e)
    End Sub

    ''' <summary>
    ''' One handler for all these header boxes removes the error icon once a value is accepted.
    ''' </summary>
    Private Sub ClearErrorText(sender As Object, e As System.EventArgs) Handles TxtVendedor.Validated,
        TxtAlmacen.Validated, TxtFPago.Validated, TxtFecha.Validated, TxtProveedor.Validated, TxtTarifa.Validated, TxtNombre.Validated, TxtTransportista.Validated
        'Limpiamos el mesaje cuando el valor se acepta
        Me.ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    Private Sub TxtFecha_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
        ' Only an empty date gets a message; other fail reasons leave the error text unchanged.
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsEmpty Then
            'Si falla la validación porque el dato está vacío, mostramos el Error
            ErrorProvider.SetIconPadding(CType(sender, Control), -20)
            Me.ErrorProvider.SetError(TxtFecha, "La Fecha es un campo obligatorio.")
        End If
    End Sub

    Private Sub TxtAlmacen_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtAlmacen.ValidationFails
        'Si falla la validación porque el dato está vacío, mostramos el Error
        ErrorProvider.SetIconPadding(TxtAlmacen, ErrorProvider.Icon.Width * -1 - 2)
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsEmpty Then
            Me.ErrorProvider.SetError(TxtAlmacen, "El Código de Almacén es un campo obligatorio.")
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.Custom1 Then
            Me.ErrorProvider.SetError(TxtAlmacen, "El Código de Almacén que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtProveedor_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtProveedor.ValidationFails
        'Si falla la validación porque el dato está vacío, mostramos el Error
        ErrorProvider.SetIconPadding(TxtProveedor, ErrorProvider.Icon.Width * -1 - 2)
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsEmpty Then
            Me.ErrorProvider.SetError(TxtProveedor, "El Código de Proveedor es un campo obligatorio.")
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.Custom1 Then
            Me.ErrorProvider.SetError(TxtProveedor, "El Código de Proveedor que ha indicado no existe en la base de datos.")
        End If
    End Sub

    ''' <summary>
    ''' Empty and not-found codes get separate messages; any other reason shows nothing.
    ''' </summary>
    Private Sub TxtFPago_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFPago.ValidationFails
        'Si falla la validación porque el dato está vacío, mostramos el Error
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsEmpty Then
            Me.ErrorProvider.SetError(TxtFPago, "El Código de la Forma de Pago es un campo obligatorio.")
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.Custom1 Then
            Me.ErrorProvider.SetError(TxtFPago, "El Código de la Forma de Pago que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtNombre_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        'Si falla la validación porque el dato está vacío, mostramos el Error
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        ' The same message is shown whatever the fail reason.
        Me.ErrorProvider.SetError(CType(sender, Control), "Debe indicar un nombre de cliente.")
    End Sub

    Private Sub TxtTarifa_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtTarifa.ValidationFails
        'Si falla la validación porque el dato está vacío, mostramos el Error
        ErrorProvider.SetIconPadding(TxtTarifa, ErrorProvider.Icon.Width * -1 - 2)
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsEmpty Then
            Me.ErrorProvider.SetError(TxtTarifa, "El Código de Tarifa es un campo obligatorio.")
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.Custom1 Then
            Me.ErrorProvider.SetError(TxtTarifa, "El Código de Tarifa que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtVendedor_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtVendedor.ValidationFails
        'Si falla la validación porque el dato está vacío, mostramos el Error
        ErrorProvider.SetIconPadding(TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsEmpty Then
            Me.ErrorProvider.SetError(TxtVendedor, "El Código de Vendedor es un campo obligatorio.")
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.Custom1 Then
            Me.ErrorProvider.SetError(TxtVendedor, "El Código de Vendedor que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtTransportista_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtTransportista.ValidationFails
        'Si falla la validación porque el dato está vacío, mostramos el Error
        ErrorProvider.SetIconPadding(CType(sender, Control), ErrorProvider.Icon.Width * -1 - 2)
        ' Every failure is reported as a code that does not exist, whatever the fail reason.
        Me.ErrorProvider.SetError(CType(sender, Control), "El Código de transportista que ha indicado no existe en la base de datos.")
    End Sub

    ''' <summary>
    ''' Only warns and never cancels; with no delivery date, any earlier warning stays. Example:
    ''' delivery 10 March and issue 10 March gives the warning, because equal dates count. If the
    ''' issue date is empty, the comparison gives Nothing and the warning is cleared.
    ''' </summary>
    Private Sub TxtFechaValidez_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtFechaValidez.Validating
        If TxtFechaValidez.DateValue.HasValue Then
            If TxtFechaValidez.DateValue <= TxtFecha.DateValue Then
                WarningProvider.SetIconPadding(CType(sender, Control), -40)
                Me.WarningProvider.SetError(CType(sender, Control), "La fecha de entrega es igual o inferior a la fecha de " &
                                            "emisión" & vbCrLf & "Por favor, revise las fechas.")
            Else
                Me.WarningProvider.SetError(CType(sender, Control), Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A blocked seller cancels validation, so the focus stays in the box with its text selected;
    ''' an empty box is never checked.
    ''' </summary>
    Private Sub TxtVendedor_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtVendedor.Validating
        'Comprobamos que el Vendedor no esté bloqueado
        If TxtVendedor.Text <> String.Empty AndAlso TVendedores.Bloqueado Then
            ErrorProvider.SetIconPadding(TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)
            Me.ErrorProvider.SetError(CType(sender, Control), "El Vendedor está bloqueado.")
            TxtVendedor.SelectAll()
            e.Cancel = True
        End If
    End Sub

    Private Sub TxtProveedor_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtProveedor.Validating
        'Comprobamos bloqueos de provedor
        Select Case TProveedores.TipoBloqueo
            Case LockTypes.Aviso
                WarningProvider.SetIconPadding(TxtProveedor, ErrorProvider.Icon.Width * -1 - 2)
                Me.WarningProvider.SetError(CType(sender, Control), "Advertencia de Proveedor:" & vbCrLf & TProveedores.TextoBloqueo)
                Me.ErrorProvider.SetError(CType(sender, Control), Nothing)
            Case LockTypes.Bloqueado
                ErrorProvider.SetIconPadding(TxtProveedor, ErrorProvider.Icon.Width * -1 - 2)
                Me.ErrorProvider.SetError(CType(sender, Control), "Bloqueo de Proveedor:" & vbCrLf & TProveedores.TextoBloqueo)
                Me.WarningProvider.SetError(CType(sender, Control), Nothing)
                TxtProveedor.SelectAll()
                e.Cancel = True
                Exit Sub
            Case Else
                Me.WarningProvider.SetError(CType(sender, Control), Nothing)
        End Select

        ' Runs only when the supplier really changed: the payment method is replaced by the
        ' supplier's own, or by the company default when the supplier has none.
        If TxtProveedor.LastValue <> TxtProveedor.Text Then
            TxtFPago.Text = If(String.IsNullOrEmpty(TProveedores.FPago), FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.FPago, TProveedores.FPago)
            'Avisamos del cambio de proveedor y recalculamos precios si es necesario
            If DgvArticulos.Rows.Count > 1 AndAlso TxtProveedor.Focused Then
                Call RecalculaPrecios("Ha cambiado el Código de Proveedor. ¿Desea recalcular los precios y descuentos del pedido?", 0)
            End If
        End If
    End Sub

    Private Sub TxtTarifa_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtTarifa.Validating
        ' The change test compares the looked-up tariff ID with the last value, not the typed
        ' text.
        If TTarifas.ID <> TxtTarifa.LastValue Then
            'Avisamos del cambio de tarifa y recalculamos precios si es necesario
            If DgvArticulos.Rows.Count > 1 AndAlso TxtTarifa.Focused Then
                Call RecalculaPrecios("Ha cambiado la Tarifa. ¿Desea recalcular los precios y descuentos del pedido?", 0)
            End If
        End If
    End Sub

    Private Sub TxtAlmacen_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtAlmacen.Validating
        ' Runs only when the warehouse changed and at least one real line exists.
        If TxtAlmacen.LastValue <> TxtAlmacen.Text AndAlso DgvArticulos.Rows.Count > 1 Then
            ' Without per-line warehouses, the lines are updated without asking. With them, the
            ' user is asked, No is the default button, and any answer other than No updates the
            ' lines.
            If Not FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea OrElse MessageBox.Show("¿Desea actualizar el nuevo almacén en todas las lineas del documento?", "¿Actualizar almacén?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.No Then
                Dim IdxAlmacen As Integer = ClAlmacen.ColumnIndex
                Dim IdxNombreAlmacen As Integer = ClNombreAlmacen.ColumnIndex
                ' The flag stays raised only while the cells are rewritten with the new warehouse
                ' code and name; the new-entry row is left empty.
                AvoidCallStack = True
                For J As Integer = 0 To DgvArticulos.Rows.Count - 1
                    Dim F As Pribeza.WinForms.DGVRow = DgvArticulos.Rows(J)
                    If Not F.IsNewRow Then
                        F.Cells(IdxAlmacen).Value = TAlmacenes.ID
                        F.Cells(IdxNombreAlmacen).Value = TAlmacenes.Nombre
                    End If
                Next
                AvoidCallStack = False
                ' Totals and the current row's stock information are refreshed once, after all the
                ' lines have changed.
                CalculaTotales()
                Call UdpateStockInfo(DgvArticulos.Row)
            End If
        End If
    End Sub

    Private Sub TxtTelefonos_TextChanged(sender As Object, e As System.EventArgs) Handles TxtTelefonos.TextChanged
        ' Keeps the supplier phone box the same as the phones field.
        TxtTelfProveedor.Text = TxtTelefonos.Text
    End Sub

    Private Sub UpdateNombreFiscal(sender As Object, e As System.EventArgs) Handles TxtApellido2.TextChanged, TxtApellido1.TextChanged, TxtNombre.TextChanged
        ' Rebuilds the fiscal name from the first name and both surnames whenever any of the three
        ' changes.
        TxtNombreFiscal.Text = CreateName(TxtNombre.Text, TxtApellido1.Text, TxtApellido2.Text)
    End Sub

    Private Sub TxtNif_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtNif.Validating
        ' Replaces the typed value with the result of CalculaNIF when the box is left.
        TxtNif.Text = Validations.CalculaNIF(TxtNif.Text)
    End Sub

    Private Sub ValueChanged(sender As Object, e As System.EventArgs) Handles TxtRappel.ValueChanged,
                                                                              TxtGasFinan.ValueChanged,
                                                                              TxtDtoPp.ValueChanged,
                                                                              TxtDtoGral.ValueChanged,
                                                                              TxtIRPF.ValueChanged,
                                                                              TxtOtrosPortes.ValueChanged,
                                                                              TxtPortes.ValueChanged,
                                                                              CmbIvaPortes.SelectedIndexChanged,
                                                                              CmbTipoPortes.SelectedIndexChanged,
                                                                              CmbRegimenIva.SelectedIndexChanged
        ' The IsLoading guard stops loading a record from recalculating totals once per field as
        ' each value is set.
        If Not IsLoading Then
            CalculaTotales()
        End If
    End Sub

    ''' <summary>
    ''' Shares two events with ValueChanged, so a change to these controls runs both handlers.
    ''' </summary>
    Private Sub PonePortes(sender As Object, e As EventArgs) Handles TxtPortes.ValueChanged, CmbTipoPortes.SelectedIndexChanged
        If CmbTipoPortes.SelectedIndex >= 0 Then
            ' The selected index is cast straight to TiposDePortes, so the combo items must follow
            ' the enum order. Example: Portes 12.50 gives -12.50 when paid, 12.50 when owed, and 0
            ' for any other type. With no selection, the total stays as it was.
            Select Case CType(CmbTipoPortes.SelectedIndex, TiposDePortes)
                Case TiposDePortes.Pagados
                    TxtTotalPortes.Value = -TxtPortes.Value
                Case TiposDePortes.Debidos
                    TxtTotalPortes.Value = TxtPortes.Value
                Case Else
                    TxtTotalPortes.Value = 0.0
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Shipping is recalculated whenever the carrier code or the weight changes.
    ''' </summary>
    Private Sub TxtTransportista_TextChanged(sender As Object, e As System.EventArgs) Handles TxtTransportista.TextChanged
        CalculaPortes()
    End Sub

    Private Sub TxtPeso_ValueChanged(sender As Object, e As System.EventArgs) Handles TxtPeso.ValueChanged
        CalculaPortes()
    End Sub

    Private Sub Observaciones_TextChanged(sender As Object, e As System.EventArgs) Handles TxtObservacionesPantalla.TextChanged,
                                                                                    TxtObservacionesImpresora.TextChanged
        ' Text made only of spaces counts as empty; the tab's Tag carries its highlight colour,
        ' Orange when there are notes.
        If Not String.IsNullOrEmpty(TxtObservacionesImpresora.Text.Trim) OrElse
            Not String.IsNullOrEmpty(TxtObservacionesPantalla.Text.Trim) Then
            ' The tab control is invalidated only when the highlight state flips, so typing inside
            ' an already marked tab does not repaint it.
            If TbpObservaciones.Tag Is Nothing Then
                TbpObservaciones.Tag = Color.Orange
                MoreDataTabControl.Invalidate()
            End If
        ElseIf TbpObservaciones.Tag IsNot Nothing Then
            TbpObservaciones.Tag = Nothing
            MoreDataTabControl.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Shortcuts work only on real lines. Alt+Enter edits the line text when an article is set;
    ''' Alt+F3 opens that article's history for the current supplier.
    ''' </summary>
    Private Sub DgvArticulos_CellKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DgvArticulos.CellKeyDown
        If Not DgvArticulos.CurrentRow.IsNewRow Then
            If e.Alt And e.KeyCode = Keys.Enter Then
                If DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value <> String.Empty Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    EditaTextoLinea()
                End If
            ElseIf e.Alt And e.KeyCode = Keys.F3 Then
                If TxtProveedor.Text <> String.Empty AndAlso DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value <> String.Empty Then
                    Using HistoricoProveedor As DlgHistoricoProveedorArticulo = Pribeza.Injection.Injection.Resolve(Of DlgHistoricoProveedorArticulo)(TxtProveedor.Text, DgvArticulos.CurrentRow.Cells(ClArticulo.ColumnIndex).Value)
                        ' If injection returns no dialog, the method exits without marking the key
                        ' as handled.
                        If HistoricoProveedor Is Nothing Then Exit Sub
                        ' The key is consumed whether the dialog is cancelled or accepted; only
                        ' the exit path differs.
                        If HistoricoProveedor.ShowDialog() = DialogResult.Cancel Then
                            e.Handled = True
                            e.SuppressKeyPress = True
                            Exit Sub
                        End If
                    End Using
                    e.Handled = True
                    e.SuppressKeyPress = True
                End If
            End If
        End If
    End Sub

    Protected Overridable Sub DgvArticulos_CellValidated(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvArticulos.CellValidated
        ' Clears any message that DgvArticulos_CellValidationFails left on the cell once its value
        ' is accepted.
        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    Private Sub DgvArticulos_CellValidating(sender As Object, e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DgvArticulos.CellValidating
        ' Article cells validate with AvoidCallStack raised; variant cells validate without it;
        ' other columns do nothing here.
        Select Case e.ColumnIndex
            Case ClArticulo.ColumnIndex
                AvoidCallStack = True
                ValidateArticulo(e)
                AvoidCallStack = False
            Case ClVariante.ColumnIndex
                ValidateVariante(e)
        End Select
    End Sub

    Private Sub DgvArticulos_CellValidationFails(sender As Object, e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvArticulos.CellValidationFails
        ' Article and warehouse cells tell an empty value from a code that does not exist. Variant
        ' and unit cells show one fixed message for any reason.
        Select Case e.ColumnIndex
            Case ClArticulo.ColumnIndex
                If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsEmpty Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
                ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.Custom1 Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código Artículo que ha indicado no existe en la base de datos."
                End If
            Case ClAlmacen.ColumnIndex
                If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsEmpty Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Almacén es un campo obligatorio."
                ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.Custom1 Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código Almacén que ha indicado no existe en la base de datos."
                End If
            Case ClVariante.ColumnIndex
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha indicado no existe en la base de datos"
            Case ClUndMedida.ColumnIndex
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La unidad de medida es un campo obligatorio"
        End Select
    End Sub

End Class
End Namespace
