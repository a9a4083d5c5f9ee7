' Customer form code that drives the history lists and editable condition grids. Selecting an
' invoice, reservation or ticket runs a parameterized query in the current schema and loads that
' document's lines into a virtual detail list. Activating a row opens the matching document form,
' writes the row's ID into its ID box and calls Validar on it. The grid handlers set per-cell
' ErrorText when validation fails, and a shared CellValidated handler clears it. The
' copy-conditions context menu keeps the calling grid in its Tag while open, and the copy items
' wrap that grid into an array that the shared SearchEnded handler receives.
Imports Pribeza.Data
Imports Pribeza.Data.SearchResult
Imports Pribeza.WinForms

Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Validations

Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.CommonDialogs

Imports FENLEREN.Windows.Movimientos.Tesoreria
Imports FENLEREN.Windows.Movimientos.TPV
Imports FENLEREN.Windows.Movimientos.Ventas

Namespace Maestros.Clientes

    Partial Public Class FrmClientes
        Inherits FENLEREN.Windows.Components.BaseWindow

        ''' <summary>
        ''' Loads the selected invoice's lines into LstDetalleAlbFact, replacing whatever the detail
        ''' list showed before.
        ''' </summary>
        Private Sub LstFacturasVenta_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstFacturasVenta.SelectedIndexChanged

            ' SelectedIndexChanged also fires when the selection is cleared, so an empty selection
            ' empties the detail list instead of leaving stale lines.
            If LstFacturasVenta.SelectedIndices.Count = 0 Then
                LstDetalleAlbFact.VirtualListSize = 0
                Return
            End If

            ' The schema name is inserted as text, once for each of the three tables, all with the
            ' same value. The invoice number travels only through @Factura. Ordering by SortIndex
            ' keeps the lines in the document's stored order.
            Dim strSQL As String = String.Format("SELECT A.Articulo, Descripcion, B.Nombre, C.Nombre, A.Unidades, A.Precio, A.Dto1, A.Dto2, A.Dto3, A.Importe, A.Lote, A.Caducidad
	                                FROM {0}.LineasFacturasVenta A
	                                LEFT JOIN {1}.Variantes B ON B.Articulo = A.Articulo AND B.ID = A.Variante
	                                LEFT JOIN {2}.UnidMedidas C ON C.ID = A.UndMedida
	                                WHERE Factura = @Factura ORDER BY SortIndex ASC",
                                               Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema)


            ' Builds one default ResultFormat per detail column, so the list has every column
            ' index before the two entries below are set by column Index.
            Dim Formatos As List(Of ResultFormat) = New List(Of ResultFormat)
            For i As Int32 = 0 To LstDetalleAlbFact.Columns.Count - 1
                Formatos.Add(New ResultFormat)
            Next
            ' Only the units and price columns get decimal places, taken from the company
            ' settings. Every other column keeps the default format.
            Formatos(Me.ClVtasUds2.Index).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
            Formatos(Me.ClVtasPrecio2.Index).Decimals = Preferences.CurrentEmpresa.DecimalesVenta

            ' The selected row's item text is used as the invoice number. Only the first selected
            ' index is read.
            Dim prmFactura = New SqlClient.SqlParameter("@Factura", LstFacturasVenta.GetVirtualItem(LstFacturasVenta.SelectedIndices.Item(0)).Text)

            ' BeginUpdate and EndUpdate bracket the data swap and both resize passes, so the list
            ' repaints once. The header-size pass runs last, so it decides the final column
            ' widths.
            LstDetalleAlbFact.BeginUpdate()
            LstDetalleAlbFact.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(strSQL, New SqlClient.SqlParameter() {prmFactura}),
                                             Formatos)
            LstDetalleAlbFact.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            LstDetalleAlbFact.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            LstDetalleAlbFact.EndUpdate()

        End Sub

        ''' <summary>
        ''' Loads the selected reservation's lines into LvDetalleReservas. Reservation lines carry a
        ''' single Dto column, and no decimal places are set, so every column uses the default
        ''' format.
        ''' </summary>
        Private Sub LvReservas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LvReservas.SelectedIndexChanged

            ' Clearing the reservation selection empties the detail list by setting its virtual
            ' size to zero.
            If LvReservas.SelectedIndices.Count = 0 Then
                LvDetalleReservas.VirtualListSize = 0
                Return
            End If

            Dim strSQL As String = String.Format("SELECT A.Articulo, A.Descripcion, V.Nombre, C.Nombre, A.Unidades, A.Precio, A.Dto, A.Importe
	                                FROM {0}.LineasReservas A
                                    LEFT JOIN {1}.Variantes V ON V.Articulo = A.Articulo AND V.ID = A.Variante
                                    LEFT JOIN {2}.UnidMedidas C ON C.ID = A.UndMedida
	                                WHERE A.Reserva = @Reserva ORDER BY SortIndex ASC",
                                                 Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema)


            Dim Formatos As List(Of ResultFormat) = New List(Of ResultFormat)
            For i As Int32 = 0 To LvDetalleReservas.Columns.Count - 1
                Formatos.Add(New ResultFormat)
            Next

            Dim prmReserva = New SqlClient.SqlParameter("@Reserva", LvReservas.GetVirtualItem(LvReservas.SelectedIndices.Item(0)).Text)

            LvDetalleReservas.BeginUpdate()
            LvDetalleReservas.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(strSQL, New SqlClient.SqlParameter() {prmReserva}),
                                             Formatos)
            LvDetalleReservas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            LvDetalleReservas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            LvDetalleReservas.EndUpdate()

        End Sub

        ''' <summary>
        ''' Tickets use the same detail list, LvDetalleReservas, as reservations, so selecting a
        ''' ticket replaces any reservation lines shown and clearing the ticket selection empties
        ''' it.
        ''' </summary>
        Private Sub LvTickets_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LvTickets.SelectedIndexChanged

            If LvTickets.SelectedIndices.Count = 0 Then
                LvDetalleReservas.VirtualListSize = 0
                Return
            End If

            ' The ticket ID is bound to a parameter named @Reserva, which filters on A.Ticket. The
            ' SQL name and the SqlParameter name below must stay the same.
            Dim strSQL As String = String.Format("SELECT A.Articulo, A.Descripcion, V.Nombre, C.Nombre, A.Unidades, A.Precio, A.Dto, A.Importe
	                                FROM {0}.LineasTickets A
                                    LEFT JOIN {1}.Variantes V ON V.Articulo = A.Articulo AND V.ID = A.Variante
                                    LEFT JOIN {2}.UnidMedidas C ON C.ID = A.UndMedida
	                                WHERE A.Ticket = @Reserva ORDER BY SortIndex ASC",
                                               Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema)


            Dim Formatos As List(Of ResultFormat) = New List(Of ResultFormat)
            For i As Int32 = 0 To LvDetalleReservas.Columns.Count - 1
                Formatos.Add(New ResultFormat)
            Next

            ' As with reservations, the selected row's item text is taken as the ticket ID and
            ' sent through the query parameter.
            Dim prmReserva = New SqlClient.SqlParameter("@Reserva", LvTickets.GetVirtualItem(LvTickets.SelectedIndices.Item(0)).Text)

            LvDetalleReservas.BeginUpdate()
            LvDetalleReservas.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(strSQL, New SqlClient.SqlParameter() {prmReserva}),
                                             Formatos)
            LvDetalleReservas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            LvDetalleReservas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            LvDetalleReservas.EndUpdate()

        End Sub

        ''' <summary>
        ''' Double-click or Enter on a reservation opens FrmReservas through Tools.ShowForm. The
        ''' IsDisposed check stops activation events on a closing form from opening another window.
        ''' </summary>
        Private Sub LvResevas_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LvReservas.ItemActivate
            If IsDisposed OrElse LvReservas.SelectedIndices.Count = 0 Then Return
            ' ShowForm returns an Object, so DirectCast needs a FrmReservas or Nothing. When it
            ' returns Nothing, the block below is skipped and nothing is loaded.
            Dim frm As FrmReservas = DirectCast(Tools.Tools.ShowForm(GetType(FrmReservas), New Object() {}), FrmReservas)
            If frm IsNot Nothing Then
                ' The ID is written into the target form's ID box, and Validar is called
                ' afterwards so the value is processed as entered.
                frm.IDTextBox.Text = Me.LvReservas.GetVirtualItem(Me.LvReservas.SelectedIndices(0)).Text
                frm.IDTextBox.Validar()
            End If
        End Sub

        ''' <summary>
        ''' Same pattern as reservations: the activated ticket's ID is passed to FrmTickets.
        ''' </summary>
        Private Sub LvTickets_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LvTickets.ItemActivate
            If IsDisposed OrElse LvTickets.SelectedIndices.Count = 0 Then Return
            Dim frm As FrmTickets = DirectCast(Tools.Tools.ShowForm(GetType(FrmTickets), New Object() {}), FrmTickets)
            If frm IsNot Nothing Then
                frm.IDTextBox.Text = Me.LvTickets.GetVirtualItem(Me.LvTickets.SelectedIndices(0)).Text
                frm.IDTextBox.Validar()
            End If
        End Sub

        ''' <summary>
        ''' Pending, paid and returned receipts all open the same FrmRCobros form. Only the source
        ''' list of the ID differs between the three handlers.
        ''' </summary>
        Private Sub LvRecibosPend_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LvRecibosPend.ItemActivate
            If IsDisposed OrElse LvRecibosPend.SelectedIndices.Count = 0 Then Return
            Dim frm As FrmRCobros = DirectCast(Tools.Tools.ShowForm(GetType(FrmRCobros), New Object() {}), FrmRCobros)

            If frm IsNot Nothing Then
                frm.IDTextBox.Text = Me.LvRecibosPend.GetVirtualItem(Me.LvRecibosPend.SelectedIndices(0)).Text
                frm.IDTextBox.Validar()
            End If
        End Sub

        Private Sub LvRecibosPag_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LvRecibosPag.ItemActivate
            If IsDisposed OrElse LvRecibosPag.SelectedIndices.Count = 0 Then Return
            Dim frm As FrmRCobros = DirectCast(Tools.Tools.ShowForm(GetType(FrmRCobros), New Object() {}), FrmRCobros)

            If frm IsNot Nothing Then
                frm.IDTextBox.Text = Me.LvRecibosPag.GetVirtualItem(Me.LvRecibosPag.SelectedIndices(0)).Text
                frm.IDTextBox.Validar()
            End If
        End Sub

        Private Sub LvRecibosDev_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LvRecibosDev.ItemActivate
            If IsDisposed OrElse LvRecibosDev.SelectedIndices.Count = 0 Then Return
            Dim frm As FrmRCobros = DirectCast(Tools.Tools.ShowForm(GetType(FrmRCobros), New Object() {}), FrmRCobros)
            If frm IsNot Nothing Then
                frm.IDTextBox.Text = Me.LvRecibosDev.GetVirtualItem(Me.LvRecibosDev.SelectedIndices(0)).Text
                frm.IDTextBox.Validar()
            End If
        End Sub

        ''' <summary>
        ''' Activating a delivery opens FrmEntregas with the selected row's ID.
        ''' </summary>
        Private Sub LvEntregas_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LvEntregas.ItemActivate
            If IsDisposed OrElse LvEntregas.SelectedIndices.Count = 0 Then Return
            Dim frm As FrmEntregas = DirectCast(Tools.Tools.ShowForm(GetType(FrmEntregas), New Object() {}), FrmEntregas)
            If frm IsNot Nothing Then
                frm.IDTextBox.Text = Me.LvEntregas.GetVirtualItem(Me.LvEntregas.SelectedIndices(0)).Text
                frm.IDTextBox.Validar()
            End If
        End Sub

        ''' <summary>
        ''' Activating an invoice opens FrmFacturasVenta with the number that was also used to load
        ''' its detail lines.
        ''' </summary>
        Private Sub LstFacturasVenta_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstFacturasVenta.ItemActivate
            If IsDisposed OrElse LstFacturasVenta.SelectedIndices.Count = 0 Then Return
            Dim frm As FrmFacturasVenta = DirectCast(Tools.Tools.ShowForm(GetType(FrmFacturasVenta), New Object() {}), FrmFacturasVenta)
            If frm IsNot Nothing Then
                frm.IDTextBox.Text = LstFacturasVenta.GetVirtualItem(LstFacturasVenta.SelectedIndices(0)).Text
                frm.IDTextBox.Validar()
            End If
        End Sub

        ''' <summary>
        ''' Only the selection count is checked here before FrmPresupuestos is opened.
        ''' </summary>
        Private Sub LstPresupuestos_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstPresupuestos.ItemActivate
            If LstPresupuestos.SelectedIndices.Count = 0 Then Return
            Dim frm As FrmPresupuestos = DirectCast(Tools.Tools.ShowForm(GetType(FrmPresupuestos), New Object() {}), FrmPresupuestos)
            If frm IsNot Nothing Then
                frm.IDTextBox.Text = LstPresupuestos.GetVirtualItem(LstPresupuestos.SelectedIndices(0)).Text
                frm.IDTextBox.Validar()
            End If
        End Sub

        ''' <summary>
        ''' Same as quotes, for customer orders shown in LstPedidos and opened in
        ''' FrmPedidosClientes.
        ''' </summary>
        Private Sub LstPedidos_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstPedidos.ItemActivate
            If LstPedidos.SelectedIndices.Count = 0 Then Return
            Dim frm As FrmPedidosClientes = DirectCast(Tools.Tools.ShowForm(GetType(FrmPedidosClientes), New Object() {}), FrmPedidosClientes)

            If frm IsNot Nothing Then
                frm.IDTextBox.Text = LstPedidos.GetVirtualItem(LstPedidos.SelectedIndices(0)).Text
                frm.IDTextBox.Validar()
            End If
        End Sub

#Region "Contactos Cliente"

        ''' <summary>
        ''' Button clicks in the e-mail column open the system's mailto handler. Clicks in any other
        ''' column are ignored.
        ''' </summary>
        Private Sub DGContactos_CellButtonClick(ByVal sender As Object, ByVal e As CellButtonClickEventArgs) Handles DGVContactos.CellButtonClick
            If e.ColumnIndex <> ClContactoMail.ColumnIndex Then Return

            ' The address is read from the grid's current row and column, not from the event
            ' arguments. An empty value, or Nothing, which VB's string equality treats as equal to
            ' String.Empty, stops before validation.
            Dim strMail As String = CType(DGVContactos.Rows(DGVContactos.Row).Cells(DGVContactos.Column).Value, String)
            If strMail = String.Empty OrElse Not Validations.ValidateEmail(strMail) Then Return
            ' Process.Start hands the mailto: URI to the shell, which opens whatever mail client
            ' is registered for it.
            System.Diagnostics.Process.Start(String.Concat("mailto:", strMail))
        End Sub

        ''' <summary>
        ''' One handler serves five grids. Once a cell passes validation, its ErrorText is cleared.
        ''' The call on sender is late-bound because sender is typed Object.
        ''' </summary>
        Private Sub CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVContactos.CellValidated,
            DgvDtosCliente.CellValidated, DgvPreciosCliente.CellValidated, DgvVacaciones.CellValidated, DgvCuentaBancaria.CellValidated
            sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
        End Sub

        ''' <summary>
        ''' A new value in the e-mail column that fails ValidateEmail gets an error text, and
        ''' e.Cancel = True keeps the edit in that cell until the value is fixed or abandoned.
        ''' </summary>
        Private Sub DGContactos_CellValidating(ByVal sender As Object, ByVal e As DGVCellValidatingEventArgs) Handles DGVContactos.CellValidating
            If e.ColumnIndex = ClContactoMail.ColumnIndex Then
                If Not Validations.ValidateEmail(CType(e.NewValue, String)) Then
                    DGVContactos.Rows.Item(e.RowIndex).Cells.Item(e.ColumnIndex).ErrorText = "El Formato del Correo electrónico no parece correcto. Revíselo antes de continuar."
                    e.Cancel = True
                End If
            End If
        End Sub

        ''' <summary>
        ''' Only a NullReferenceException failure reason produces the missing-contact-name message.
        ''' Other reasons leave the cell's ErrorText unchanged.
        ''' </summary>
        Private Sub DGContactos_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DGVContactos.CellValidationFails
            If e.FailReason = ValidationFailsReason.NullReferenceException Then
                DGVContactos.Rows.Item(e.RowIndex).Cells.Item(e.ColumnIndex).ErrorText = "Debe indicar el nombre del contacto."
            End If
        End Sub

        ''' <summary>
        ''' Rechecks the e-mail column of each committed row. The placeholder new row is skipped, so
        ''' an empty new row never gets an error.
        ''' </summary>
        Private Sub DGContactos_RowValidating(ByVal sender As Object, ByVal e As DGVRowValidatingEventArgs) Handles DGVContactos.RowValidating
            Dim intColEMail As Int32 = ClContactoMail.ColumnIndex
            ' An invalid address only marks the cell with ErrorText. e.Cancel is not set, so the
            ' row can still be left.
            If Not DGVContactos.Rows(e.RowIndex).IsNewRow AndAlso Not Validations.ValidateEmail(CType(DGVContactos.Rows(e.RowIndex).Cells.Item(intColEMail).Value, String)) Then
                DGVContactos.Rows(e.RowIndex).Cells(intColEMail).ErrorText = "El Formato del correo electrónico no parece correcto. Revíselo antes de continuar."
            Else
                ' A new row or a valid address clears any earlier e-mail error on that row.
                DGVContactos.Rows(e.RowIndex).Cells(intColEMail).ErrorText = Nothing
            End If
        End Sub

#End Region

#Region "Cuenta Bancaria"

        ''' <summary>
        ''' IBAN column failures ask for an IBAN or row deletion. A failure in any other column of
        ''' this grid gets the bank-selection message.
        ''' </summary>
        Private Sub DgvCuentaBancaria_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DgvCuentaBancaria.CellValidationFails
            If e.ColumnIndex = CLIBan.ColumnIndex Then
                DgvCuentaBancaria.Rows.Item(e.RowIndex).Cells.Item(e.ColumnIndex).ErrorText = "Debe indicar una cuenta IBAN o borrar la fila"
            Else
                DgvCuentaBancaria.Rows.Item(e.RowIndex).Cells.Item(e.ColumnIndex).ErrorText = "Debe seleccionar un banco en el desplegable, que actuará como código SWIFT en las comunicaciones con el mismo."
            End If
        End Sub

        ''' <summary>
        ''' The cell button edits the account through DlgCuentaBanco.
        ''' </summary>
        Private Sub DgvCuentaBancaria_CellButtonClick(ByVal sender As Object, ByVal e As CellButtonClickEventArgs) Handles DgvCuentaBancaria.CellButtonClick

            ' Handled is set before the dialog opens, so it stays set whether the user confirms or
            ' cancels.
            e.Handled = True

            ' The dialog starts from the cell's current value. Using disposes it on every exit
            ' path, including the early Return on cancel.
            Using frm As DlgCuentaBanco = New DlgCuentaBanco(CType(DgvCuentaBancaria.Rows.Item(e.RowIndex).Cells.Item(e.ColumnIndex).Value, String))
                If frm.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Return
                ' Only an OK result writes IbanResultado back into the same cell.
                DgvCuentaBancaria.Rows.Item(e.RowIndex).Cells.Item(e.ColumnIndex).Value = frm.IbanResultado
            End Using

        End Sub

#End Region

        ''' <summary>
        ''' Picks a message by the failing column. Select Case compares against each column's
        ''' runtime index in order. A column not listed here gets no error text.
        ''' </summary>
        Private Sub DgvDtosCliente_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DgvDtosCliente.CellValidationFails
            Select Case e.ColumnIndex
                Case ClDtosFamilia.ColumnIndex
                    DgvDtosCliente.Rows.Item(e.RowIndex).Cells.Item(e.ColumnIndex).ErrorText = "El código de familia seleccionado no existe en la base de datos"
                Case ClDtosMarca.ColumnIndex
                    DgvDtosCliente.Rows.Item(e.RowIndex).Cells.Item(e.ColumnIndex).ErrorText = "El código de marca seleccionado no existe en la base de datos"
                Case ClDtosModelo.ColumnIndex
                    DgvDtosCliente.Rows.Item(e.RowIndex).Cells.Item(e.ColumnIndex).ErrorText = "El código de modelo seleccionado no existe en la base de datos"
                Case ClDtosSubFamilia.ColumnIndex
                    DgvDtosCliente.Rows.Item(e.RowIndex).Cells.Item(e.ColumnIndex).ErrorText = "El código de subfamilia seleccionado no existe en la base de datos"
                Case ClDtosTipo.ColumnIndex
                    DgvDtosCliente.Rows.Item(e.RowIndex).Cells.Item(e.ColumnIndex).ErrorText = "El código de tipo de artículo seleccionado no existe en la base de datos"
                Case CdDtosProveedor.ColumnIndex
                    DgvDtosCliente.Rows.Item(e.RowIndex).Cells.Item(e.ColumnIndex).ErrorText = "El código de proveedor seleccionado no existe en la base de datos"
            End Select
        End Sub

        ''' <summary>
        ''' A missing article code asks for a code or row deletion, and ValueOutOfBounds reports an
        ''' unknown code. Any other reason leaves ErrorText untouched.
        ''' </summary>
        Private Sub DgvPreciosCliente_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DgvPreciosCliente.CellValidationFails
            If e.FailReason = ValidationFailsReason.NullReferenceException Then
                DgvPreciosCliente.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar el código del artículo o borrar la fila"
            ElseIf e.FailReason = ValidationFailsReason.ValueOutOfBounds Then
                DgvPreciosCliente.Rows(e.RowIndex).Cells.Item(e.ColumnIndex).ErrorText = "El código de artículo que ha proporcionado no es correcto"
            End If
        End Sub

        ''' <summary>
        ''' Every failure in this grid gets the same date message, whatever the column or reason.
        ''' </summary>
        Private Sub DgvVacaciones_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DgvVacaciones.CellValidationFails
            DgvVacaciones.Rows(e.RowIndex).Cells.Item(e.ColumnIndex).ErrorText = "Debe indicar una fecha o borrar la fila"
        End Sub

        ''' <summary>
        ''' Opening runs each time the menu is shown, so Tag is reset to the grid and any array left
        ''' by an earlier copy is discarded. The copy handlers depend on this to find the grid.
        ''' </summary>
        Private Sub CtxCopiarCondiciones_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CtxCopiarCondiciones.Opening
            'Guardamos en el Tag la referencia al datagrid que ha llamado al menu contextual.
            CtxCopiarCondiciones.Tag = CtxCopiarCondiciones.SourceControl.Parent
        End Sub

        ''' <summary>
        ''' Export finds the grid again from SourceControl.Parent rather than from Tag, so it works
        ''' even after a copy item has replaced Tag. The parent must be a BaseControls.DataGridView
        ''' for the assignment to succeed.
        ''' </summary>
        Private Sub MnuCopiaCondicionesExportar_Click(sender As Object, e As EventArgs) Handles MnuCopiaCondicionesExportar.Click
            Dim dgv As BaseControls.DataGridView = CtxCopiarCondiciones.SourceControl.Parent
            dgv.ExportClick(dgv, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Both copy-from-customer items share this handler. bolReplace is True for the Reemplaza
        ''' item and False for the Agrega item.
        ''' </summary>
        Private Sub MnuCopiaCondicionesDeCliente_Click(sender As Object, e As EventArgs) Handles MnuCopiaCondicionesDeCliente_Reemplaza.Click, MnuCopiaCondicionesDeCliente_Agrega.Click
            ' A new Clientes search object with the "CopiaCondiciones" key is created on every
            ' click, and the handler below is attached to that instance.
            Dim cClientes As New FENLEREN.Data.Maestros.Clientes.Clientes With {.SearchKey = "CopiaCondiciones"}
            Dim bolReplace As Boolean = sender Is MnuCopiaCondicionesDeCliente_Reemplaza

            AddHandler cClientes.SearchEnded, AddressOf MnuCopiaCondicionesDeCliente_SearchEnded
            ' Tag becomes {search object, replace flag, previous Tag (the grid), is-delegation
            ' flag}. For example, customer replace gives {cClientes, True, grid, False}.
            CtxCopiarCondiciones.Tag = New Object() {cClientes, bolReplace, CtxCopiarCondiciones.Tag, False}
            ' Tag is filled before Search starts, so the array is already in place whenever
            ' SearchEnded is raised.
            cClientes.Search()
        End Sub

        ''' <summary>
        ''' Delegation copies follow the same flow as customer copies, with their own search object
        ''' type.
        ''' </summary>
        Private Sub MnuCopiaCondicionesDeDelegacion_Click(sender As Object, e As EventArgs) Handles MnuCopiaCondicionesDeDelegacion_Reemplaza.Click, MnuCopiaCondicionesDeDelegacion_Agrega.Click
            Dim cDelegaciones As New FENLEREN.Data.Maestros.Clientes.Delegaciones With {.SearchKey = "CopiaCondiciones"}
            Dim bolReplace As Boolean = sender Is MnuCopiaCondicionesDeDelegacion_Reemplaza
            ' The customer SearchEnded handler is reused here. The True in the fourth slot of the
            ' Tag array marks the source as a delegation, e.g. delegation add gives
            ' {cDelegaciones, False, grid, True}.
            AddHandler cDelegaciones.SearchEnded, AddressOf MnuCopiaCondicionesDeCliente_SearchEnded
            CtxCopiarCondiciones.Tag = New Object() {cDelegaciones, bolReplace, CtxCopiarCondiciones.Tag, True}
            cDelegaciones.Search()
        End Sub

    End Class

End Namespace
