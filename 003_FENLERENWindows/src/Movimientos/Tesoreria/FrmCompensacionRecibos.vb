' Lets the user offset pending receivable receipts (RecibosCobro) against pending payable receipts
' (RecibosPago) of customers and suppliers that share a NIF. The constructor clicks Buscar, which
' clears the four virtual lists and loads the NIFs that have pending receipts on both sides.
' Selecting a NIF fills the party list and both receipt lists with their totals. Checking receipts
' keeps the selected totals up to date, and Compensar uses those totals to decide how much of each
' receipt to offset. It then posts the offset in one transaction, opens the generated journal
' entry and reloads.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports FENLEREN.Data

Namespace Movimientos.Tesoreria
    <FENLEREN.Windows.Components.BlockableForm("Tesorería General", "Compensación de recibos")> _
    Partial Public Class FrmCompensacionRecibos

        ''' <summary>
        ''' Builds the designer controls, then clicks Buscar so that the first load follows the same
        ''' Limpiar then CargarLvNif path as a manual search.
        ''' </summary>
        Public Sub New()

            ' Llamada necesaria para el diseñador.
            InitializeComponent()

            ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
            CmdBuscar.PerformClick()

        End Sub

        ''' <summary>
        ''' Maps F5 to Compensar and F3 to Buscar at form level, so the keys work whatever control
        ''' has focus.
        ''' </summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
                                                  ByVal keyData As System.Windows.Forms.Keys) As Boolean

            Dim pressedKey As New System.Windows.Forms.KeyEventArgs(keyData)

            If pressedKey.KeyCode = Keys.F5 Then
                Me.CmdCompensar.PerformClick()
                ' Returning True consumes the key, so the focused control never receives F5 or F3.
                ' Every other key falls through to the base handling.
                Return True
            ElseIf pressedKey.KeyCode = Keys.F3 Then
                Me.CmdBuscar.PerformClick()
                Return True
            End If

            Return MyBase.ProcessCmdKey(msg, keyData)

        End Function

        ''' <summary>
        ''' Clears every list before reloading NIFs, so party and receipt lists of a previously
        ''' selected NIF never stay beside a new NIF list.
        ''' </summary>
        Private Sub CmdBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBuscar.Click
            Limpiar()
            CargarLvNif()
        End Sub

        ''' <summary>
        ''' Works out how much of each checked receipt to offset, asks for posting data, posts the
        ''' offset, then shows the resulting journal entry and refreshes.
        ''' </summary>
        Private Sub CmdCompensar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCompensar.Click

            If LvRCobro.VirtualCheckedIndices.Count = 0 Then
                MessageBox.Show("Debe seleccionar Recibos de Cobro para compensar.", "Seleccione Recibos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If LvRPago.VirtualCheckedIndices.Count = 0 Then
                MessageBox.Show("Debe seleccionar Recibos de Pago para compensar.", "Seleccione Recibos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Both selected totals must be zero or share a sign. A positive total of one side can
            ' only be offset against a positive total of the other.
            If (TxtTPendPagoSelec.Value < 0 AndAlso TxtTPendCobroSelec.Value > 0) OrElse (TxtTPendPagoSelec.Value > 0 AndAlso TxtTPendCobroSelec.Value < 0) Then
                MessageBox.Show("El importe total de recibos a compensar debe tener igual signo.", "Seleccione Recibos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Recuperamos los recibos seleccionados en forma ordenada (futuro)
            LvRCobro.Sort(CLRCobroFVencimiento.Index, SortOrder.Ascending)
            ' Sorts both lists by due date before checked indices are read. The partial fill below
            ' follows the order in which VirtualCheckedIndices yields receipts, and that order
            ' decides which receipt ends up only partly offset.
            LvRPago.Sort(ClRPagoFVto.Index, SortOrder.Ascending)

            ' Map receipt ID to the amount to offset. Both dictionaries are passed to
            ' ContabilizarCompensacion, and assigning by key means a repeated ID keeps its last
            ' value.
            Dim recibosCobroAfectados As New Dictionary(Of String, Decimal)
            Dim recibosPagoAfectados As New Dictionary(Of String, Decimal)

            ' The amount both sides can offset is the selected total of smaller magnitude. With
            ' cobro 150 and pago 120 it is Min = 120; with cobro -80 and pago -50 it is Max = -50.
            Dim remanente As Decimal = If(TxtTPendCobroSelec.Value >= 0, System.Math.Min(CDec(TxtTPendCobroSelec.Value), CDec(TxtTPendPagoSelec.Value)), System.Math.Max(CDec(TxtTPendCobroSelec.Value), CDec(TxtTPendPagoSelec.Value)))

            'Primero balanceamos los recibos que tenga el mismo signo que el remanente
            Dim listaOrigen As BaseControls.ListView = If(System.Math.Abs(TxtTPendCobroSelec.Value.Value) < System.Math.Abs(TxtTPendPagoSelec.Value.Value), LvRCobro, LvRPago)

            ' The side with the smaller absolute total (pago on a tie) is offset in full, so each
            ' of its checked receipts is recorded with its whole Pendiente.
            For Each indice In listaOrigen.VirtualCheckedIndices
                If listaOrigen Is LvRCobro Then
                    recibosCobroAfectados(listaOrigen.GetVirtualValue(indice, "ID")) = listaOrigen.GetVirtualValue(indice, "Pendiente")
                End If
                If listaOrigen Is LvRPago Then
                    recibosPagoAfectados(listaOrigen.GetVirtualValue(indice, "ID")) = listaOrigen.GetVirtualValue(indice, "Pendiente")
                End If
            Next

            'Ahora el resto según signo
            Dim listaDestino As BaseControls.ListView = If(listaOrigen Is LvRPago, LvRCobro, LvRPago)

            ' First pass over the other side: it takes receipts whose sign differs from remanente,
            ' at their full amount. Subtracting them enlarges remanente. With remanente 120, a -30
            ' receipt leaves 150 to be covered by same-signed receipts.
            For Each indice In listaDestino.VirtualCheckedIndices
                If Not (remanente > 0 And listaDestino.GetVirtualValue(indice, "Pendiente") > 0) AndAlso Not (remanente < 0 And listaDestino.GetVirtualValue(indice, "Pendiente") < 0) Then
                    If listaDestino Is LvRCobro Then
                        recibosCobroAfectados(listaDestino.GetVirtualValue(indice, "ID")) = listaDestino.GetVirtualValue(indice, "Pendiente")
                    End If
                    If listaDestino Is LvRPago Then
                        recibosPagoAfectados(listaDestino.GetVirtualValue(indice, "ID")) = listaDestino.GetVirtualValue(indice, "Pendiente")
                    End If
                    remanente -= listaDestino.GetVirtualValue(indice, "Pendiente")
                End If
            Next

            ' Second pass: it fills same-signed receipts in turn, capped by what remains. With
            ' remanente 120 and checked receipts 100 and 50, the first gets 100 (leaving 20) and
            ' the second gets Min(50, 20) = 20. Any later receipt gets 0 once remanente reaches
            ' zero.
            For Each indice In listaDestino.VirtualCheckedIndices
                If Not (remanente > 0 And listaDestino.GetVirtualValue(indice, "Pendiente") < 0) AndAlso Not (remanente < 0 And listaDestino.GetVirtualValue(indice, "Pendiente") > 0) Then
                    Dim valor As Decimal = listaDestino.GetVirtualValue(indice, "Pendiente")
                    valor = If(remanente >= 0, System.Math.Min(valor, remanente), System.Math.Max(valor, remanente))
                    If listaDestino Is LvRCobro Then
                        recibosCobroAfectados(listaDestino.GetVirtualValue(indice, "ID")) = valor
                    End If
                    If listaDestino Is LvRPago Then
                        recibosPagoAfectados(listaDestino.GetVirtualValue(indice, "ID")) = valor
                    End If
                    remanente -= valor
                End If
            Next

            ' Starts empty and goes last to ContabilizarCompensacion. Its value after posting is
            ' typed into the journal entry form to show the generated entry.
            Dim numAsiento As String = Nothing
            Using Dlg = New DlgContaCompensacionRec
                ' A cancelled posting dialog ends here, before any database work. The computed
                ' dictionaries are simply discarded.
                If Not Dlg.ShowDialog() = DialogResult.OK Then Exit Sub

                ' The audit ID and the posting share this transaction, so they are kept or
                ' discarded together.
                Using transaction As SqlTransaction = GlobalCompoments.Preferences.CurrentConection.NewTransaction()
                    FENLEREN.Data.Common.AuditTrail.AuditTrail.EnsureAuditID(transaction, "Compensación de recibos")
                    ' Only ErrorGeneral counts as failure. Any other result from the posting is
                    ' committed.
                    If FENLEREN.Data.Movimientos.Contabilidad.Contabilizador.Contabilizador.ContabilizarCompensacion(transaction, _
                                                                                                       recibosCobroAfectados, _
                                                                                                       recibosPagoAfectados, _
                                                                                                       Dlg.txtCCoste.Text, _
                                                                                                       Dlg.txtNumDoc.Text, _
                                                                                                       Dlg.txtFecha.DateValue.Value, _
                                                                                                       Dlg.txtFValor.DateValue.Value, _
                                                                                                       numAsiento) = FENLEREN.Data.Movimientos.Contabilidad.ResultadoContabilizacion.ErrorGeneral Then

                        ' Leaving the Using block without Commit disposes the uncommitted
                        ' SqlTransaction, which rolls back the audit and posting work. The lists
                        ' are not reloaded in this case.
                        Tools.Tools.ShowDbErrorMessage()
                        Exit Sub
                    End If
                    transaction.Commit()
                End Using

                'Abrimos el asiento generado.
                Dim frm As Contabilidad.FrmAsientos = Tools.Tools.ShowForm(GetType(Contabilidad.FrmAsientos), CShort(Dlg.txtFecha.DateValue.Value.Year))

                ' When the entry form is not returned, the method ends here and the reload below
                ' does not run.
                If frm Is Nothing Then Exit Sub
                frm.IDTextBox.Text = numAsiento
                frm.IDTextBox.Validar()

                ' Reloads from the database, so the offset receipts show their new pending amounts
                ' and receipts no longer pending disappear.
                Me.CmdBuscar.PerformClick()

            End Using


        End Sub

        Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
            Me.Close()
        End Sub

        ''' <summary>
        ''' SelectedIndexChanged also fires when the selection is cleared, hence the early exit. The
        ''' NIF from the ClNif column then drives all three dependent loads.
        ''' </summary>
        Private Sub LvNif_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LvNif.SelectedIndexChanged
            If LvNif.SelectedIndices.Count = 0 Then Exit Sub
            Dim item As ListViewItem = LvNif.GetVirtualItem(LvNif.SelectedIndices(0))
            CargarLvCliProv(item.SubItems(ClNif.Index).Text)
            CargarDatosLvRCobro(item.SubItems(ClNif.Index).Text)
            CargarDatosLvRPago(item.SubItems(ClNif.Index).Text)
        End Sub

        ''' <summary>
        ''' Recomputes the sum of Pendiente over all checked receipts on each check change rather
        ''' than adjusting it. Compensar's sign check and remanente depend on this value being
        ''' current.
        ''' </summary>
        Private Sub LvRCobro_VirtualCheckChanged(ByVal Sender As Object, ByVal e As EventArgs) Handles LvRCobro.VirtualCheckChanged
            Dim importe As Decimal = 0
            For Each index In LvRCobro.VirtualCheckedIndices
                importe += LvRCobro.GetVirtualValue(index, "Pendiente")
            Next
            TxtTPendCobroSelec.Value = importe
        End Sub

        ''' <summary>
        ''' Pago counterpart of the cobro handler: it keeps TxtTPendPagoSelec equal to the sum of
        ''' the checked pago receipts.
        ''' </summary>
        Private Sub LvRPago_VirtualCheckChanged(ByVal Sender As Object, ByVal e As EventArgs) Handles LvRPago.VirtualCheckChanged
            Dim importe As Decimal = 0
            For Each index In LvRPago.VirtualCheckedIndices
                importe += LvRPago.GetVirtualValue(index, "Pendiente")
            Next
            TxtTPendPagoSelec.Value = importe
        End Sub

        ''' <summary>
        ''' Empties only the four lists. The total and selected-total boxes keep their previous
        ''' values.
        ''' </summary>
        Private Sub Limpiar()
            LvCliProv.SetVirtualData(Nothing)
            LvNif.SetVirtualData(Nothing)
            LvRPago.SetVirtualData(Nothing)
            LvRCobro.SetVirtualData(Nothing)
        End Sub

        ''' <summary>
        ''' Each branch of the UNION ALL yields a NIF at most once. COUNT(*) &gt; 1 therefore keeps
        ''' exactly the NIFs with nonzero pending receipts on both the customer and the supplier
        ''' side. A NIF pending only as a customer gives one row and is left out. The name shown
        ''' comes from one Clientes row with that NIF.
        ''' </summary>
        Private Sub CargarLvNif()

            'Leer todos los NIF que están repetidos.
            Dim sql As String = String.Format("SELECT Nif, X.Nombre 
                                    FROM (SELECT DISTINCT Nif 
                                            FROM {0}.Reciboscobro
                                            INNER JOIN {1}.Clientes ON RecibosCobro.Cliente = Clientes.id 
                                            WHERE pendiente <> 0
                                          UNION ALL
                                          SELECT DISTINCT Nif
                                            FROM {2}.Recibospago
                                            INNER JOIN {3}.Proveedores ON RecibosPago.Proveedor = Proveedores.id
                                            WHERE pendiente <> 0 
                                          ) D
                                    OUTER APPLY (SELECT TOP(1) Nombre FROM {4}.Clientes WHERE Clientes.Nif = D.NIF) X
                                    GROUP BY D.Nif, X.Nombre HAVING COUNT(*) > 1", _
                                    GlobalCompoments.Preferences.CurrentSchema, _
                                    GlobalCompoments.Preferences.CurrentSchema, _
                                    GlobalCompoments.Preferences.CurrentSchema, _
                                    GlobalCompoments.Preferences.CurrentSchema, _
                                    GlobalCompoments.Preferences.CurrentSchema)
            Using dt As DataTable = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(sql)
                ' A Nothing table is treated as a failed query. The error is reported and the list
                ' is left empty.
                If dt Is Nothing Then
                    Tools.Tools.ShowDbErrorMessage()
                    LvNif.SetVirtualData(Nothing)
                Else
                    ' BeginUpdate and EndUpdate suppress repainting while the data is replaced and
                    ' the columns resized. The same pattern is repeated in every loader below.
                    LvNif.BeginUpdate()
                    LvNif.SetVirtualData(dt)
                    LvNif.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
                    LvNif.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                    LvNif.EndUpdate()
                End If
            End Using
        End Sub

        ''' <summary>
        ''' Lists every customer and supplier record carrying the NIF. Tipo tells them apart as
        ''' Cliente, Proveedor or Acreedor, depending on the EsAcreedor flag.
        ''' </summary>
        Private Sub CargarLvCliProv(ByVal pNif As String)

            'Leer el listado de clientes y proveedores del NIF seleccionado
            Dim sql As String = String.Format("SELECT ID, Tipo, NombreFiscal, Nombrecomercial, Poblacion, Tlf, Movil
                                    FROM (SELECT ID, 'Cliente' AS Tipo, NombreFiscal, NombreComercial, Poblacion, Telfs as Tlf, Movil
                                            FROM {0}.Clientes WHERE Nif = @NIF
                                            UNION ALL
                                          SELECT ID, IIF (EsAcreedor = 0, 'Proveedor', 'Acreedor') AS Tipo, Proveedores. NombreFiscal, NombreComercial, Poblacion, Proveedores.Tlfs , Movil
                                            FROM {1}.proveedores WHERE Nif = @NIF) Z", _
                                    GlobalCompoments.Preferences.CurrentSchema, _
                                    GlobalCompoments.Preferences.CurrentSchema)

            ' The NIF goes in as a parameter, while the schema name is formatted into the SQL
            ' text, since a schema cannot be passed as a parameter.
            Dim param As New SqlParameter("@NIF", pNif)
            Using dt As DataTable = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(sql, New DbParameter() {param})
                If dt Is Nothing Then
                    Tools.Tools.ShowDbErrorMessage()
                    LvCliProv.SetVirtualData(Nothing)
                Else
                    LvCliProv.BeginUpdate()
                    LvCliProv.SetVirtualData(dt)
                    LvCliProv.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
                    LvCliProv.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                    LvCliProv.EndUpdate()
                End If
            End Using
        End Sub

        ''' <summary>
        ''' The LEFT JOIN keeps receipts that have no matching sales invoice, with a null invoice
        ''' date. Only receipts with nonzero Pendiente are listed, matching the NIF filter used in
        ''' CargarLvNif.
        ''' </summary>
        Private Sub CargarDatosLvRCobro(ByVal pNif As String)

            'Leer todos los recibos de cobro relacionados con este NIF con importe pendiente.
            Dim sql As String = String.Format("SELECT RecibosCobro.ID, RecibosCobro.Cliente, Factura,FacturasVenta.Fecha, FechaVcto, RecibosCobro.Importe, RecibosCobro.Pendiente, RecibosCobro.Observaciones
                                    FROM {0}.RecibosCobro
                                    LEFT JOIN {1}.FacturasVenta ON RecibosCobro.Factura = FacturasVenta .ID 
                                    INNER JOIN {2}.Clientes ON RecibosCobro.Cliente = Clientes.ID
                                    WHERE RecibosCobro.Pendiente <> 0 AND Nif = @NIF
                                    ORDER BY ID", _
                                    GlobalCompoments.Preferences.CurrentSchema, _
                                    GlobalCompoments.Preferences.CurrentSchema, _
                                    GlobalCompoments.Preferences.CurrentSchema)

            Dim param As New SqlParameter("@NIF", pNif)

            Using dt As DataTable = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(sql, New DbParameter() {param})
                If dt Is Nothing Then
                    Tools.Tools.ShowDbErrorMessage()
                    LvRCobro.SetVirtualData(Nothing)
                Else
                    LvRCobro.BeginUpdate()
                    LvRCobro.SetVirtualData(dt)
                    LvRCobro.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
                    LvRCobro.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                    LvRCobro.EndUpdate()
                End If
            End Using

            ' Refreshes the overall cobro total from the rows just loaded. The selected total
            ' stays with the check-change handler.
            CalcularTotalRCobro()

        End Sub

        ''' <summary>
        ''' The join matches both ID and EsAcreedor, so a supplier and a creditor sharing an ID are
        ''' not mixed under the same receipt.
        ''' </summary>
        Private Sub CargarDatosLvRPago(ByVal pNif As String)

            'Leer todos los recibos de pago relacionados con este NIF con importe pendiente.
            Dim sql As String = String.Format("SELECT RecibosPago.ID, IIF(RecibosPago.EsAcreedor = 0,'Proveedor','Acreedor') AS Tipo, Proveedor, Factura, FechaEmision, FechaVcto, Importe, Pendiente, RecibosPago.Observaciones
                                    FROM {0}.RecibosPago
                                    INNER JOIN {1}.Proveedores ON RecibosPago.Proveedor = Proveedores.ID AND RecibosPago.EsAcreedor = Proveedores.EsAcreedor
                                    WHERE RecibosPago.Pendiente <> 0 AND Nif = @NIF
                                    ORDER BY ID", _
                                    GlobalCompoments.Preferences.CurrentSchema, _
                                    GlobalCompoments.Preferences.CurrentSchema)

            Dim param As New SqlParameter("@NIF", pNif)

            Using dt As DataTable = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(sql, New DbParameter() {param})
                If dt Is Nothing Then
                    Tools.Tools.ShowDbErrorMessage()
                    LvRPago.SetVirtualData(Nothing)
                Else
                    LvRPago.BeginUpdate()
                    LvRPago.SetVirtualData(dt)
                    LvRPago.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
                    LvRPago.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                    LvRPago.EndUpdate()
                End If
            End Using

            ' Refreshes the overall pago total after the pago list has been replaced.
            CalcularTotalRPago()

        End Sub

        ''' <summary>
        ''' Sums Pendiente over every row in the list, checked or not. When the list is empty the
        ''' method returns early, and TxtTPendCobro keeps whatever it showed before.
        ''' </summary>
        Private Sub CalcularTotalRCobro()
            Dim importe As Decimal

            If LvRCobro.VirtualListSize = 0 Then Exit Sub
            For i As Integer = 0 To LvRCobro.VirtualListSize - 1
                importe += LvRCobro.GetVirtualValue(i, "Pendiente")
            Next
            TxtTPendCobro.Value = importe
        End Sub

        ''' <summary>
        ''' Same summation over the pago list into TxtTPendPago, with the same early return for an
        ''' empty list.
        ''' </summary>
        Private Sub CalcularTotalRPago()
            Dim importe As Decimal

            If LvRPago.VirtualListSize = 0 Then Exit Sub
            For i As Integer = 0 To LvRPago.VirtualListSize - 1
                importe += LvRPago.GetVirtualValue(i, "Pendiente")
            Next
            TxtTPendPago.Value = importe
        End Sub

    End Class
End Namespace
