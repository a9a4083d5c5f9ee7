' Holds the input handling and validation for the purchase returns form: keyboard shortcuts,
' header field checks, derived header values and per-cell checks on the article lines grid. Header
' text boxes report failures through ValidationFails handlers that write to the shared
' ErrorProvider, and their Validated handler clears that error. Grid cells report failures through
' ErrorText, which CellValidated clears. Changes to supplier, rate, warehouse, discounts or
' carriage feed back into RecalculaPrecios, CalculaTotales and CalculaPortes. Saving runs the lot
' and expiry check before the base class save, and the base save is skipped when that check fails.
Option Explicit On

Imports Pribeza.Data
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Data.Dialogs
Imports Pribeza.Net.Mail
Imports Pribeza.WinForms
Imports System.Net.Mail
Imports Pribeza.Data.Model
Imports FENLEREN.Windows.Movimientos.Contabilidad
Imports FENLEREN.Data.Cache
Imports FENLEREN.Data
Imports FENLEREN.Windows.Components
Imports Pribeza.Injection
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.MainTables

Namespace Movimientos.Compras
Partial Public Class FrmDevolucionesCompra
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region " Variables comunes con el plugin "

#End Region

#Region " Métodos y funciones de la clase base sobreescritas "

    ''' <summary>
    ''' Capturamos los atajos de teclado de búsqueda de Poblaciones cuando estamos tecleando dentro de esos
    ''' controles.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        ' Wrapping keyData in KeyEventArgs splits it into KeyCode and modifier flags, so each
        ' branch can test the key and the Control modifier separately.
        Dim e As New KeyEventArgs(keyData)

        ' F3 opens the postal town search only while the postal code box has focus; elsewhere F3
        ' goes to the base class.
        If e.KeyCode = Keys.F3 AndAlso Me.ActiveControl Is Me.TxtCodPostal Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdSearchPobla_Click(Me.CmdSearchPobla, EventArgs.Empty)
        ElseIf e.KeyCode = Keys.F7 Then
            e.Handled = True
            e.SuppressKeyPress = True
            Me.CmdPrintPreview.PerformButtonClick()
        ElseIf e.KeyCode = Keys.F8 Then
            e.Handled = True
            e.SuppressKeyPress = True
            Me.CmdPrint.PerformButtonClick()
        ElseIf e.Control AndAlso e.KeyCode = Keys.F9 Then
            e.Handled = True
            e.SuppressKeyPress = True
            Me.CmdSendMail.PerformButtonClick()
        ElseIf e.KeyCode = Keys.F9 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdExportPDF.PerformButtonClick()
        End If

        ' Returning True tells WinForms the key was consumed, so the active control never receives
        ' it; any key not matched above goes through the base class unchanged.
        If e.Handled Then
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg:=msg, keyData:=keyData)
        End If
    End Function

    ''' <summary>
    ''' Sobreescribimos el comportamiento del evento de "Buscar" para que se agregue la búsqueda
    ''' de códigos postales cuando estemos tecleando sobre el control de poblaciones
    ''' </summary>
    Protected Overrides Sub OnDBSearch(e As System.ComponentModel.HandledEventArgs)

        ' When the postal code box has focus, the town table search runs and the event is marked
        ' handled before it reaches the base class, so the base can see the search was already
        ' served.
        If TxtCodPostal.Focused Then
            e.Handled = True
            TPoblaciones.Search()
        End If
        MyBase.OnDBSearch(e)
    End Sub

    ''' <summary>
    ''' Sobrescribe este evento para comprobar que los lotes y caducidades son válidos.
    ''' </summary>
    Protected Overrides Sub OnDBSaveFields(ByRef e As DBSaveEventArgs)

        'comprobamos los lotes y caducidades
        AvoidCallStack = True

        ' updateCosts starts False and is read after the lot and expiry check; when it comes back
        ' True, totals are recalculated so the saved figures match the updated costs.
        Dim updateCosts As Boolean = False
        ' A failed lot or expiry check cancels the save through e.Cancel, using the save
        ' transaction and the DevolucionCompra movement type.
        e.Cancel = Not Bases.ValidaLoteYCaducidad(e.Transaction, False, updateCosts, TipoMovimientos.DevolucionCompra)
        If Not e.Cancel Then
            If updateCosts Then
                CalculaTotales()
            End If
        End If

        ' The flag is lowered before the base save, so the base class runs with it in its normal
        ' state whether the check passed or not.
        AvoidCallStack = False
        If Not e.Cancel Then
            MyBase.OnDBSaveFields(e)
        End If
    End Sub

#End Region

#Region " Métodos de validación de campos "

    ''' <summary>
    ''' One handler serves every header box listed, clearing the ErrorProvider icon as soon as that
    ''' box passes validation.
    ''' </summary>
    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        TxtProveedor.Validated, TxtFPago.Validated, TxtVendedor.Validated, _
        TxtAlmacen.Validated, TxtFecha.Validated, TxtTarifa.Validated, _
        TxtNombre.Validated, TxtTransportista.Validated

        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    Private Sub TxtFecha_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
        If e.FailReason = ValidationFailsReason.Empty Then
            ' Date failures are flagged only when the field is empty; other fail reasons leave no
            ' message. The fixed -20 padding draws the icon inside the box's right edge.
            ErrorProvider.SetIconPadding(CType(sender, Control), -20)
            ErrorProvider.SetError(Me.TxtFecha, "La Fecha es un campo obligatorio.")
        End If
    End Sub

    Private Sub TxtAlmacen_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtAlmacen.ValidationFails
        ' A negative padding of the icon width plus two draws the icon inside the control; with a
        ' 16-pixel icon this gives -18.
        ErrorProvider.SetIconPadding(Me.TxtAlmacen, ErrorProvider.Icon.Width * -1 - 2)
        If e.FailReason = ValidationFailsReason.Empty Then
            ErrorProvider.SetError(Me.TxtAlmacen, "El Código de Almacén es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.NotFound Then
            ErrorProvider.SetError(Me.TxtAlmacen, "El Código de Almacén que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtProveedor_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtProveedor.ValidationFails
        ErrorProvider.SetIconPadding(Me.TxtProveedor, ErrorProvider.Icon.Width * -1 - 2)
        If e.FailReason = ValidationFailsReason.Empty Then
            ErrorProvider.SetError(Me.TxtProveedor, "El Código de Proveedor es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.NotFound Then
            ErrorProvider.SetError(Me.TxtProveedor, "El Código de Proveedor que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtFPago_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFPago.ValidationFails
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        If e.FailReason = ValidationFailsReason.Empty Then
            ErrorProvider.SetError(Me.TxtFPago, "El Código de la Forma de Pago es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.NotFound Then
            ErrorProvider.SetError(Me.TxtFPago, "El Código de la Forma de Pago que ha indicado no existe en la base de datos.")
        End If
    End Sub

    ''' <summary>
    ''' Any failure of the name box gets the same message, whatever the fail reason.
    ''' </summary>
    Private Sub TxtNombre_ValidationFails(sender As System.Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        ErrorProvider.SetError(CType(sender, Control), "Debe indicar un nombre de cliente.")
    End Sub

    Private Sub TxtTarifa_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtTarifa.ValidationFails
        ErrorProvider.SetIconPadding(Me.TxtTarifa, ErrorProvider.Icon.Width * -1 - 2)
        If e.FailReason = ValidationFailsReason.Empty Then
            ErrorProvider.SetError(Me.TxtTarifa, "El Código de Tarifa es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.NotFound Then
            ErrorProvider.SetError(Me.TxtTarifa, "El Código de Tarifa que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtVendedor_ValidationFails(sender As System.Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtVendedor.ValidationFails
        ErrorProvider.SetIconPadding(TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)
        If e.FailReason = ValidationFailsReason.Empty Then
            ErrorProvider.SetError(Me.TxtVendedor, "El Código de Vendedor es un campo obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.NotFound Then
            ErrorProvider.SetError(Me.TxtVendedor, "El Código de Vendedor que ha indicado no existe en la base de datos.")
        End If
    End Sub

    ''' <summary>
    ''' Every carrier failure is reported as a code that does not exist, even when the reason is an
    ''' empty field.
    ''' </summary>
    Private Sub TxtTransportista_ValidationFails(sender As System.Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtTransportista.ValidationFails
        ErrorProvider.SetIconPadding(CType(sender, Control), ErrorProvider.Icon.Width * -1 - 2)
        ErrorProvider.SetError(CType(sender, Control), "El Código de transportista que ha indicado no existe en la base de datos.")
    End Sub

    Private Sub TxtVendedor_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtVendedor.Validating
        ' A salesperson that is found but marked as blocked is rejected; cancelling keeps focus in
        ' the box, and SelectAll lets the user overtype the code. An empty box skips the check.
        If TxtVendedor.Text <> String.Empty AndAlso TVendedores.Bloqueado Then
            ErrorProvider.SetIconPadding(TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(CType(sender, Control), "El Vendedor está bloqueado.")
            TxtVendedor.SelectAll()
            e.Cancel = True
        End If
    End Sub

    Private Sub TxtProveedor_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtProveedor.Validating
        ' This only acts when the supplier code differs from the last validated value, so leaving
        ' the box without a change keeps the payment method and prices as they are.
        If TxtProveedor.LastValue <> TxtProveedor.Text Then

            ' The supplier's own payment method wins; when it is null or empty, the company
            ' default is used.
            If String.IsNullOrEmpty(TProveedores.FPago) Then
                TxtFPago.Text = Preferences.CurrentEmpresa.FPago
            Else
                TxtFPago.Text = TProveedores.FPago
            End If

            ' Rows.Count includes the grid's new-row placeholder, so more than 1 means at least
            ' one real line. The Focused test limits the price prompt to changes the user typed
            ' into this box.
            If DgvArticulos.Rows.Count > 1 AndAlso TxtProveedor.Focused Then
                RecalculaPrecios("Ha cambiado el Código de Proveedor. ¿Desea recalcular los precios y descuentos de la devolución?")
            End If
        End If
    End Sub

    Private Sub TxtAlmacen_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtAlmacen.Validating

        If TxtAlmacen.LastValue <> TxtAlmacen.Text AndAlso Me.DgvArticulos.Rows.Count > 1 Then
            ' Without per-line warehouses, every line is updated without asking. With them, the
            ' user is asked, and the default button is No; any answer other than No applies the
            ' new warehouse.
            If Not Preferences.CurrentEmpresa.AlmacenPorLinea OrElse MessageBox.Show("¿Desea actualizar el nuevo almacén en todas las lineas del documento?", "¿Actualizar almacén?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.No Then
                Dim IdxAlmacen As Integer = Me.ClAlmacen.ColumnIndex
                Dim IdxNombreAlmacen As Integer = Me.ClNombreAlmacen.ColumnIndex
                Dim IdxArticulo As Integer = Me.ClArticulo.ColumnIndex
                Dim IdxVariante As Integer = Me.ClVariante.ColumnIndex

                ' The flag stays raised while every cell is rewritten and is lowered before the
                ' totals are recalculated once at the end.
                AvoidCallStack = True
                For i As Integer = 0 To Me.DgvArticulos.Rows.Count - 1
                    Dim Row As DGVRow = Me.DgvArticulos.Rows(i)
                    ' The new-row placeholder is skipped so writing values does not turn it into a
                    ' real line.
                    If Not Row.IsNewRow Then
                        Row.Cells(IdxAlmacen).Value = Me.TAlmacenes.ID
                        Row.Cells(IdxNombreAlmacen).Value = Me.TAlmacenes.Nombre
                    End If
                Next
                AvoidCallStack = False
                CalculaTotales()
                ' Only the current row's stock info is refreshed after the bulk change.
                UdpateStockInfo(Me.DgvArticulos.Row)
            End If

        End If
    End Sub

    Private Sub TxtTelefonos_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtTelefonos.TextChanged
        ' Keeps the supplier phone box in sync with the phones box on every keystroke.
        Me.TxtTelfProveedor.Text = Me.TxtTelefonos.Text
    End Sub

    Private Sub UpdateNombreFiscal(sender As System.Object, e As System.EventArgs) Handles TxtNombre.TextChanged, TxtApellido1.TextChanged, TxtApellido2.TextChanged
        ' The fiscal name is rebuilt from name and both surnames whenever any of the three
        ' changes.
        Me.TxtNombreFiscal.Text = Validations.Validations.CreateName(Me.TxtNombre.Text, Me.TxtApellido1.Text, Me.TxtApellido2.Text)
    End Sub

    Private Sub TxtNif_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles TxtNif.Validating
        ' The NIF text is normalised through CalculaNIF before the box loses focus; validation is
        ' never cancelled here.
        Me.TxtNif.Text = Validations.Validations.CalculaNIF(Me.TxtNif.Text)
    End Sub

#End Region

#Region " Métodos auxiliares "

    Private Sub ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtDtoGral.ValueChanged, TxtDtoPp.ValueChanged, TxtGasFinan.ValueChanged, TxtRappel.ValueChanged, _
                                                                                         TxtIRPF.ValueChanged, CmbRegimenIva.SelectedIndexChanged, CmbTipoPortes.SelectedIndexChanged, CmbIvaPortes.SelectedIndexChanged, TxtPortes.ValueChanged
        ' Totals are skipped while the form is loading a document, so they are not recalculated
        ' once per field as values are filled in.
        If Not Me.IsLoading Then CalculaTotales()
    End Sub

    Private Sub PonePortes(ByVal sender As Object, ByVal e As EventArgs) Handles CmbTipoPortes.SelectedIndexChanged, TxtPortes.ValueChanged
        ' SelectedIndex -1 means no selection and leaves the carriage total unchanged. Otherwise
        ' the index is cast directly to TiposDePortes, so the combo items must follow the enum
        ' order.
        If CmbTipoPortes.SelectedIndex >= 0 Then
            Dim TipoPortes As TiposDePortes = CType(CmbTipoPortes.SelectedIndex, TiposDePortes)
            Select Case TipoPortes
                Case TiposDePortes.Debidos
                    Me.TxtTotalPortes.Value = Me.TxtPortes.Value
                Case TiposDePortes.Pagados
                    ' Paid carriage is entered with its sign reversed: carriage of 12.50 gives a
                    ' total of -12.50, debited carriage gives 12.50, and any other type gives 0.
                    Me.TxtTotalPortes.Value = Me.TxtPortes.Value * -1
                Case Else
                    Me.TxtTotalPortes.Value = 0
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Al cambiar la Tarifa, se ofrece recalcular los precios y descuentos de la devolución.
    ''' </summary>
    Private Sub TTarifas_LoadRow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TTarifas.LoadRow
        ' The recalculation prompt appears only when the user is typing in the rate box and the
        ' loaded rate differs from the last validated one, and only when the rate was found and
        ' there is at least one real line.
        If TxtTarifa.Focused AndAlso TTarifas.ID <> TxtTarifa.LastValue Then
            If Me.TTarifas.Found AndAlso Me.DgvArticulos.Rows.Count > 1 Then
                RecalculaPrecios("Ha cambiado la Tarifa. ¿Desea recalcular los precios y descuentos de la devolución?")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recalculamos los portes.
    ''' </summary>
    Private Sub TxtTransportista_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtTransportista.TextChanged
        ' Changing the carrier or the weight recalculates carriage, since both feed CalculaPortes.
        CalculaPortes()
    End Sub

    Private Sub TxtPeso_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtPeso.ValueChanged
        CalculaPortes()
    End Sub

    Private Sub MoreDataTabControl_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles MoreDataTabControl.SelectedIndexChanged
        ' Each tab switch on the extra data panel reloads the linked documents list.
        LoadDocuments()
    End Sub

    Private Sub LstFacturas_ItemActivate(sender As System.Object, e As System.EventArgs) Handles LstFacturas.ItemActivate
        ' Activation with nothing selected is ignored.
        If Me.LstFacturas.SelectedItems.Count = 0 Then Exit Sub
        ' Each invoice item's Tag holds a pair: Item1 is passed to ShowForm when the received
        ' invoices form is opened, and Item2 is the invoice ID typed into that form.
        Dim Documento As Tuple(Of Short, String) = CType(Me.LstFacturas.SelectedItems(0).Tag, Tuple(Of Short, String))
        Dim frm As FrmFacturasRecibidas = CType(ShowForm(GetType(FrmFacturasRecibidas), Documento.Item1), FrmFacturasRecibidas)
        If frm IsNot Nothing Then
            frm.IDTextBox.Text = Documento.Item2
            ' Validar loads the invoice from the ID just typed, as if the user had entered it.
            frm.IDTextBox.Validar()
        End If
    End Sub

    Private Sub Observaciones_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtObservacionesPantalla.TextChanged, TxtObservacionesImpresora.TextChanged
        ' The observations tab is marked with an orange Tag while either observations box has
        ' non-blank text; whitespace-only text counts as empty.
        If Not String.IsNullOrEmpty(Me.TxtObservacionesImpresora.Text.Trim()) OrElse Not String.IsNullOrEmpty(Me.TxtObservacionesPantalla.Text.Trim()) Then
            If Me.TbpObservaciones.Tag Is Nothing Then
                Me.TbpObservaciones.Tag = Color.Orange
                ' The tab control is invalidated only when the Tag actually changes, so it
                ' repaints with the new state without redrawing on every keystroke.
                Me.MoreDataTabControl.Invalidate()
            End If
        Else
            If Me.TbpObservaciones.Tag IsNot Nothing Then
                Me.TbpObservaciones.Tag = Nothing
                Me.MoreDataTabControl.Invalidate()
            End If
        End If
    End Sub

#End Region

#Region " Métodos para la edición del Grid "

    Private Sub DgvArticulos_CellButtonClick(sender As System.Object, e As CellButtonClickEventArgs) Handles DgvArticulos.CellButtonClick
        ' Button cells in the location and lot columns open the matching dialog for the clicked
        ' row of the current document.
        Select Case e.ColumnIndex
            Case Me.ClUbicacion.ColumnIndex
                Bases.ShowUbicaciones(Me, Me.DB.ID, e.RowIndex, 0, Nothing)
            Case Me.ClLote.ColumnIndex
                Bases.ShowLotes(Me, Me.DB.ID, e.RowIndex, 0, Nothing)
        End Select
    End Sub

    Private Sub DgvArticulos_CellKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DgvArticulos.CellKeyDown
        ' Shortcuts are ignored on the new-row placeholder, which has no article yet.
        If Not Me.DgvArticulos.CurrentRow.IsNewRow Then
            ' Alt+Enter opens the line text editor, but only for rows that already have an article
            ' code.
            If e.Alt And e.KeyCode = Keys.Enter Then
                If Me.DgvArticulos.CurrentRow.Cells(Me.ClArticulo.ColumnIndex).Value <> String.Empty Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    EditaTextoLinea()
                End If
            ElseIf e.Alt And e.KeyCode = Keys.F3 Then
                'mostramos el histórico del artículo para el proveedor
                If Me.TxtProveedor.Text <> String.Empty AndAlso Me.DgvArticulos.CurrentRow.Cells(Me.ClArticulo.ColumnIndex).Value <> String.Empty Then
                    Using dlg = Injection.Resolve(Of DlgHistoricoProveedorArticulo)(Me.TxtProveedor.Text, Me.DgvArticulos.CurrentRow.Cells(Me.ClArticulo.ColumnIndex).Value)
                        ' If no dialog could be resolved, the method exits without marking the key
                        ' handled, so the grid processes it normally.
                        If dlg Is Nothing Then Exit Sub
                        If dlg.ShowDialog() = DialogResult.Cancel Then
                            e.Handled = True
                            e.SuppressKeyPress = True
                            Exit Sub
                        End If
                    End Using
                    ' Whether the history dialog was cancelled or closed another way, the key is
                    ' consumed; cancel just exits earlier.
                    e.Handled = True
                    e.SuppressKeyPress = True
                End If
            End If
        End If
    End Sub

    Protected Overridable Sub DgvArticulos_CellValidated(sender As System.Object, e As DGVCellEventArgs) Handles DgvArticulos.CellValidated
        ' Clears the cell's error once it passes validation, pairing with the ErrorText set in
        ' CellValidating and CellValidationFails.
        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    Private Sub DgvArticulos_CellValidating(sender As Object, e As DGVCellValidatingEventArgs) Handles DgvArticulos.CellValidating
        If e.ColumnIndex = Me.ClArticulo.ColumnIndex Then
            ' Article validation runs with the flag raised and lowers it straight afterwards.
            AvoidCallStack = True
            ValidateArticulo(e:=e)
            AvoidCallStack = False
        ElseIf e.ColumnIndex = Me.ClVariante.ColumnIndex Then
            ValidateVariante(e:=e)
        ElseIf e.ColumnIndex = Me.ClLote.ColumnIndex Then
            ' The lot is trimmed before checking, so a lot of only spaces counts as empty.
            e.NewValue = e.NewValue.ToString().Trim()
            Dim Articulo As String = CStr(Me.DgvArticulos.Rows(e.RowIndex).Cells(Me.ClArticulo).Value)
            If e.NewValue = String.Empty Then
                Select Case FENLEREN.Data.Cache.Cache.Articulos.TipoLote(Articulo)
                    ' A missing lot is accepted for lot and expiry articles unless the company
                    ' never assigns lots automatically; serial number articles always need one.
                    Case TiposPartida.Lote, TiposPartida.Caducidad
                        If Preferences.CurrentEmpresa.LoteAutomatico = TipoLoteAutomatico.Nunca Then
                            Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar un número de Lote para el artículo"
                            e.Cancel = True
                            Exit Sub
                        End If

                    Case TiposPartida.NumeroSerie
                        Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar un número de Serie para el artículo"
                        e.Cancel = True
                        Exit Sub
                End Select
            End If
        ElseIf e.ColumnIndex = Me.ClCaducidad.ColumnIndex Then
            With Me.DgvArticulos.Rows(e.RowIndex).Cells
                'si el lote esta vacío, no comprobamos la caducidad
                If Me.DgvArticulos.Rows(e.RowIndex).Cells(Me.ClLote).Value = String.Empty Then
                    e.NewValue = Nothing
                    Exit Sub
                End If

                'comprobamos si el artículo requiere fecha de caducidad
                If e.NewValue Is Nothing Then
                    Select Case FENLEREN.Data.Cache.Cache.Articulos.TipoLote(CStr(.Item(Me.ClArticulo).Value))
                        Case TiposPartida.Caducidad
                            Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar una fecha de caducidad para el artículo"
                            e.Cancel = True
                            Exit Sub
                    End Select
                End If

                'comprobamos si la caducidad coincide con la almacenada para el lote
                Dim Caducidad As Date? = FENLEREN.Data.Cache.Cache.Articulos.GetCaducidad(CStr(.Item(Me.ClArticulo).Value), CStr(.Item(Me.ClLote).Value), True)
                If Caducidad.HasValue AndAlso Not Caducidad.Equals(e.NewValue) Then
                    If MessageBox.Show("Está introduciendo una fecha de caducidad distinta a la almacenada en el sistema." & vbCrLf & _
                                          "La fecha será reemplazada para futuros documentos, pero los ya emitidos conservarán su valor actual." & vbCrLf & _
                                      "¿Está seguro de que desea reempazar la fecha de caducidad?", "¿Reemplazar caducidad?", _
                                      MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            End With
        ElseIf e.ColumnIndex = Me.ClUds.ColumnIndex Then
            Dim Articulo As String = CStr(Me.DgvArticulos.Rows(e.RowIndex).Cells(Me.ClArticulo).Value)
            ' The absolute value is tested, so a serial number article is rejected at 2 or at -2
            ' units, while 1 or -1 passes.
            If System.Math.Abs(e.NewValue) > 1 AndAlso FENLEREN.Data.Cache.Cache.Articulos.TipoLote(Articulo) = TiposPartida.NumeroSerie Then
                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El número de unidades para un artículo marcado como ""Número de serie"" no puede exceder de 1"
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub

    Private Sub DgvArticulos_CellValidationFails(sender As System.Object, e As CellValidationFailsEventArgs) Handles DgvArticulos.CellValidationFails
        ' Failures reported by the grid's own lookups are turned into cell error text for the
        ' article, warehouse, variant and unit of measure columns.
        If e.ColumnIndex = Me.ClArticulo.ColumnIndex Then
            If e.FailReason = ValidationFailsReason.Empty Then
                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
            ElseIf e.FailReason = ValidationFailsReason.NotFound Then
                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código Artículo que ha indicado no existe en la base de datos."
            End If
        ElseIf e.ColumnIndex = Me.ClAlmacen.ColumnIndex Then
            If e.FailReason = ValidationFailsReason.Empty Then
                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Almacén es un campo obligatorio."
            ElseIf e.FailReason = ValidationFailsReason.NotFound Then
                Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código Almacén que ha indicado no existe en la base de datos."
            End If
        ElseIf e.ColumnIndex = Me.ClVariante.ColumnIndex Then
            ' Variant and unit of measure failures get one fixed message, whatever the fail
            ' reason.
            Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha indicado no existe en la base de datos"
        ElseIf e.ColumnIndex = Me.ClUndMedida.ColumnIndex Then
            Me.DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La unidad de medida es un campo obligatorio"
        End If
    End Sub

#End Region

End Class
End Namespace
