' Turns the invoice a user has assembled on this dialog into a saved received invoice, inside one
' database transaction. The click handler first checks the totals, the payment-due lines and the
' VAT regime against the invoice type, then asks the user to confirm. It writes the invoice
' header, one detail line per grid row, and a conformation row for each delivery note or return
' tied to that line. The UpdateFactRec trigger is off during these writes. It then writes one
' payment receipt per due line and can post the invoice to accounting. Only after commit does it
' open the invoices form on the new record and reset this dialog.
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Windows.Movimientos.Contabilidad
Imports Pribeza.WinForms
Imports FENLEREN.Data.SqlDataTypes
Imports FENLEREN.Data.Common.AuditTrail

Namespace Movimientos.Compras
Partial Public Class FrmConformaCompras
    Inherits FENLEREN.Windows.Components.BaseDialog

    Private Sub TsExecute_Click(sender As Object, e As EventArgs) Handles TsExecute.Click

        If ValidateChildren() Then
            ' For ISP invoices the sum of the base column must match the typed amount; other types
            ' compare the total column. For example, lines totalling 121.00 against an amount of
            ' 120.00 show the message and nothing is saved.
            If CmbTipoFactura.SelectedIndex = TiposFacturasRecibidas.ISP AndAlso ClBase.SummaryCell.Value <> TxtImporte.Value Then
                MessageBox.Show(String.Format("La suma total de las bases imponibles no coincide con el importe de la factura.{0}Por favor, revise los importes antes de continuar.", vbNewLine),
                                "Datos erróneos",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information,
                                MessageBoxDefaultButton.Button1)
                Exit Sub
            ElseIf CmbTipoFactura.SelectedIndex <> TiposFacturasRecibidas.ISP AndAlso ClImpTotal.SummaryCell.Value <> TxtImporte.Value Then
                MessageBox.Show(String.Format("La suma total de las bases imponibles no coincide con el importe de la factura.{0}Por favor, revise los importes antes de continuar.", vbNewLine),
                                "Datos erróneos",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information,
                                MessageBoxDefaultButton.Button1)
                Exit Sub
            ElseIf ClImporteVto.SummaryCell.Value <> TxtImporte.Value Then
                MessageBox.Show(String.Format("La suma total de los vencimientos no coincide con el importe de la factura.{0}Por favor, revise los importes antes de continuar.", vbNewLine),
                                "Datos erróneos",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information,
                                MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            ' The grid's new-entry row is skipped. Any real due line of 0 blocks saving, because
            ' it would otherwise produce an empty payment receipt later.
            For Each RwV As DGVRow In DgvVencimientos.Rows
                If Not RwV.IsNewRow Then
                    If RwV.Cells(ClImporteVto).Value = 0 Then
                        MessageBox.Show(String.Format("No puede dejar lineas de vencimiento con valores en Cero.{0}En su lugar elimine el vencimiento que no desee pulsando F11 sobre la linea de detalle.", vbNewLine),
                                        "Datos erróneos",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information,
                                        MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If
                End If
            Next

            ' SelectedIndex is narrowed to Byte here. The regime and the invoice type are compared
            ' by index position, not by text.
            Dim Re As Byte = CmbRegimenIva.SelectedIndex
            Dim Ti As TiposFacturasRecibidas = CmbTipoFactura.SelectedIndex

            ' Under the DUA regime only invoice types at index 0 or 1 are accepted; any higher
            ' index is refused.
            If Re = FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.DUA AndAlso Ti > 1 Then
                MessageBox.Show("No es posible combinar el tipo de Factura seleccionado con una auto-factura del DUA",
                                "Datos erróneos",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information,
                                MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            ' The default button is No, so pressing Enter by accident cancels instead of saving.
            If MessageBox.Show(String.Format("Todos los datos parecen correctos.{0}¿Desea proceder con la conformación de la factura?", vbNewLine),
                               "¿Realizar factura?",
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question,
                               MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            ' Every write below uses this transaction. Each Exit Sub before Commit leaves the
            ' transaction uncommitted, and disposing a SqlTransaction then rolls it back, so
            ' partial saves are discarded.
            Using Tn As SqlClient.SqlTransaction = Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction

                ' Holds our own bank account details. It is read only when the supplier is set to
                ' be paid through one of our banks.
                Using TnBa As New Data.Maestros.Tesoreria.NuestrosBancos
                    ' The audit ID is registered on the same transaction before any write, so
                    ' every change below is logged under this conformation.
                    AuditTrail.EnsureAuditID(Tn, "Conformación de facturas recibidas")
                    ' The trigger is turned off here and back on only after all header, detail and
                    ' conformation rows have been written.
                    Dim Sql As String = String.Format("DISABLE TRIGGER {0}.UpdateFactRec ON {1}.FacturasRecibidas", Data.GlobalCompoments.Preferences.CurrentSchema, Data.GlobalCompoments.Preferences.CurrentSchema)

                    If Not Data.GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(Sql, Tn) Then
                        Tools.ShowDbErrorMessage()
                        Exit Sub
                    End If

                    ' The checked entries of the virtual list are split by their Tipo value. "Alb"
                    ' goes to the delivery-note list and anything else to the returns list, each
                    ' with its ID and row version bytes.
                    Dim TmpA As New ListaDocumentos
                    Dim TmpD As New ListaDocumentos
                    For Each Rw As Integer In LstAlbaranes.VirtualCheckedIndices
                        If LstAlbaranes.GetVirtualValue(Rw, "Tipo") = "Alb" Then
                            TmpA.AddRow(LstAlbaranes.GetVirtualValue(Rw, "ID"), CType(LstAlbaranes.GetVirtualValue(Rw, "Version"), Byte()))
                        Else
                            TmpD.AddRow(LstAlbaranes.GetVirtualValue(Rw, "ID"), CType(LstAlbaranes.GetVirtualValue(Rw, "Version"), Byte()))
                        End If
                    Next

                    If TmpA.Rows.Count > 0 Then
                        ' Counts selected delivery notes that were deleted or whose version
                        ' changed since they were loaded. For example, three notes selected with
                        ' one edited elsewhere gives 1, which cancels the save.
                        Sql = String.Format("SELECT COUNT(*) FROM @Data A LEFT JOIN {0}.AlbaranesCompra B ON B.ID = A.ID WHERE B.ID IS NULL OR A.Version <> B.Version", Data.GlobalCompoments.Preferences.CurrentSchema)

                        If Data.GlobalCompoments.Preferences.CurrentConection.ExecuteScalar(Sql, Tn, TmpA.ToSqlParameter("@Data")) > 0 Then
                            Tn.Rollback()
                            MessageBox.Show("Alguno de los albaranes seleccionados ha sido modificado. Por favor, actualice la información e inténtelo de nuevo.",
                                            "Otro usuario actualizando información",
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                    End If

                    If TmpD.Rows.Count > 0 Then
                        ' Same concurrency check as above, run against the returns table for the
                        ' documents that were not delivery notes.
                        Sql = String.Format("SELECT COUNT(*) FROM @Data A LEFT JOIN {0}.DevolucionesCompra B ON B.ID = A.ID WHERE B.ID IS NULL OR A.Version <> B.Version", Data.GlobalCompoments.Preferences.CurrentSchema)

                        If Data.GlobalCompoments.Preferences.CurrentConection.ExecuteScalar(Sql, Tn, TmpD.ToSqlParameter("@Data")) > 0 Then
                            Tn.Rollback()
                            MessageBox.Show("Alguna de las devoluciones seleccionadas ha sido modificada. Por favor, actualice la información e inténtelo de nuevo.",
                                            "Otro usuario actualizando información",
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                    End If

                    ' The header object is cleared before filling so values from a previous save
                    ' cannot leak into this invoice.
                    TFacturasRecibidas.Clear()
                    TFacturasRecibidas.Comentario = TxtComentario.Text
                    TFacturasRecibidas.Contabilizable = ChkContabilizar.Checked
                    ' The fiscal year comes from the accounting date, not the invoice date. The
                    ' same Ejercicio is copied to the detail lines and receipts below.
                    TFacturasRecibidas.Ejercicio = TxtFechaContable.DateValue.Value.Year
                    TFacturasRecibidas.EsAcreedor = False
                    TFacturasRecibidas.FechaContable = TxtFechaContable.DateValue.Value
                    TFacturasRecibidas.FechaFactura = TxtFechaFra.DateValue.Value
                    TFacturasRecibidas.FechaValor = TxtFechaOperacion.DateValue.Value
                    TFacturasRecibidas.Gestion = True
                    TFacturasRecibidas.ImporteBase = ClBase.SummaryCell.Value
                    TFacturasRecibidas.ImporteIVA = ClImpIVA.SummaryCell.Value
                    TFacturasRecibidas.ImporteReq = ClImpReq.SummaryCell.Value
                    ' ISP invoices store the base total as their total, which mirrors the
                    ' validation rule at the top of the handler.
                    TFacturasRecibidas.ImporteTotal = If(CmbTipoFactura.SelectedIndex = TiposFacturasRecibidas.ISP, ClBase.SummaryCell.Value, ClImpTotal.SummaryCell.Value)
                    TFacturasRecibidas.Nfra = TxtFactura.Text
                    TFacturasRecibidas.NoDeducible = ClNoDeducible.SummaryCell.Value
                    TFacturasRecibidas.NumDocumento = TxtDocumento.Text
                    TFacturasRecibidas.TipoFactura = CmbTipoFactura.SelectedIndex
                    TFacturasRecibidas.TipoIva = CmbRegimenIva.SelectedIndex

                    ' If this returns False the handler stops, and the transaction rolls back on
                    ' disposal.
                    If Not AsignaDatosFiscalesProveedor(Tn) Then : Exit Sub : End If

                    ' The header must be written first, because each detail line and receipt below
                    ' takes TFacturasRecibidas.ID after this call.
                    If Not TFacturasRecibidas.Update(Tn) Then
                        Tools.ShowDbErrorMessage()
                        Exit Sub
                    End If

                    ' Each detail grid row becomes one detail record. SortIndex keeps the grid
                    ' order, and the total follows the same ISP rule as the header.
                    For Each RwD As DGVRow In DgvDetalle.Rows
                        TDetalleFactRecb.Clear()
                        TDetalleFactRecb.BaseImponible = RwD.Cells(ClBase).Value
                        TDetalleFactRecb.CCoste = RwD.Cells(ClCCoste).Value
                        TDetalleFactRecb.DtoPp = RwD.Cells(ClDtoPp).Value
                        TDetalleFactRecb.Ejercicio = TFacturasRecibidas.Ejercicio
                        TDetalleFactRecb.FacturaRecibida = TFacturasRecibidas.ID
                        TDetalleFactRecb.IDIva = RwD.Cells(ClIDIVA).Value
                        TDetalleFactRecb.ImporteIVA = RwD.Cells(ClImpIVA).Value
                        TDetalleFactRecb.ImporteRecargo = RwD.Cells(ClImpReq).Value
                        TDetalleFactRecb.IRPF = RwD.Cells(ClImpIRPF).Value
                        TDetalleFactRecb.Total = If(CmbTipoFactura.SelectedIndex = TiposFacturasRecibidas.ISP, RwD.Cells(ClBase).Value, RwD.Cells(ClImpTotal).Value)
                        TDetalleFactRecb.NoDeducible = RwD.Cells(ClNoDeducible).Value
                        TDetalleFactRecb.Portes = RwD.Cells(ClPortes).Value
                        TDetalleFactRecb.Retencion = RwD.Cells(ClRetencion).Value
                        TDetalleFactRecb.SortIndex = RwD.RowIndex

                        If Not TDetalleFactRecb.Update(Tn) Then
                            Tools.ShowDbErrorMessage()
                            Exit Sub
                        End If

                        ' The detail row's Tag holds the document rows assigned to it. Each of
                        ' those carries a ListViewItem in its own Tag, which identifies the source
                        ' document.
                        For Each RwA As DGVRow In CType(RwD.Tag, IEnumerable)

                            TConformacion.Clear()

                            Dim Tmp As ListViewItem = CType(RwA.Tag, ListViewItem)

                            ' The item's text decides whether the document number fills the
                            ' delivery-note field or the return field; only one of the two is set
                            ' per conformation row.
                            If Tmp.Text = "Alb" Then
                                TConformacion.Albaran = Tmp.SubItems(ClNumDocumento.Index).Text
                            Else
                                TConformacion.Devolucion = Tmp.SubItems(ClNumDocumento.Index).Text
                            End If

                            ' Links the conformation to the detail line just saved, using its ID
                            ' set by Update above. The row records the net and surcharge amounts
                            ' taken from that document.
                            TConformacion.DetalleFactura = TDetalleFactRecb.ID
                            TConformacion.Neto = RwA.Cells(ClDocConforma).Value
                            TConformacion.Recargo = RwA.Cells(ClDocReq).Value

                            If Not TConformacion.Update(Tn) Then
                                Tools.ShowDbErrorMessage()
                                Exit Sub
                            End If
                        Next
                    Next

                    ' The trigger is turned back on before the receipts and the accounting step
                    ' run.
                    Sql = String.Format("ENABLE TRIGGER {0}.UpdateFactRec ON {1}.FacturasRecibidas", Data.GlobalCompoments.Preferences.CurrentSchema, Data.GlobalCompoments.Preferences.CurrentSchema)

                    If Not Data.GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(Sql, Tn) Then
                        Tools.ShowDbErrorMessage()
                        Exit Sub
                    End If

                    ' One payment receipt is created per real due line, numbered and dated from
                    ' the due grid.
                    For Each Rw As DGVRow In DgvVencimientos.Rows

                        If Not Rw.IsNewRow Then

                            TRecibosPago.Clear()

                            ' With no own bank set on the supplier, the receipt uses the
                            ' supplier's IBAN and SWIFT. Otherwise the chosen own bank is read
                            ' inside the transaction, and a failed read stops the save.
                            If String.IsNullOrEmpty(TProveedores.BancoPropio) Then
                                TRecibosPago.IBan = TProveedores.IBAN
                                TRecibosPago.Banco = TProveedores.BancoSwift
                            Else
                                If Not TnBa.Read(TProveedores.BancoPropio, Tn) Then
                                    Tools.ShowDbErrorMessage()
                                    Exit Sub
                                End If
                                TRecibosPago.IBan = TnBa.IBAN
                                TRecibosPago.Banco = TnBa.Banco
                            End If

                            ' The concept text and SuFactura both carry the supplier's invoice
                            ' number as typed by the user.
                            TRecibosPago.Concepto = "Factura Número " & TxtFactura.Text
                            TRecibosPago.Ejercicio = TFacturasRecibidas.Ejercicio
                            TRecibosPago.Factura = TFacturasRecibidas.ID
                            TRecibosPago.SuFactura = TFacturasRecibidas.Nfra
                            TRecibosPago.EsAcreedor = False
                            TRecibosPago.Proveedor = TProveedores.ID
                            TRecibosPago.FechaEmision = TFacturasRecibidas.FechaFactura
                            TRecibosPago.FechaVcto = Rw.Cells(ClFechaVto).Value
                            TRecibosPago.Importe = Rw.Cells(ClImporteVto).Value
                            TRecibosPago.NumeroVcto = Rw.Cells(ClNumeroVto).Value
                            TRecibosPago.FPago = TxtFormaPago.Text

                            If Not TRecibosPago.Update(Tn) Then
                                Tools.ShowDbErrorMessage()
                                Exit Sub
                            End If
                        End If
                    Next

                    If ChkContabilizar.Checked Then

                        ' A posting error shows the database error. Any other result that is not
                        ' Correcto exits silently. In both cases nothing is committed, so the
                        ' invoice is not saved without its entry.
                        Select Case Contabilizador.Contabilizador.ContabilizarFactRecb(TFacturasRecibidas, Tn)
                            Case ResultadoContabilizacion.ErrorEnContabilizacion
                                Tools.ShowDbErrorMessage()
                                Exit Sub
                            Case Is <> ResultadoContabilizacion.Correcto
                                Exit Sub
                        End Select
                    End If

                    ' Commit is reached only when every earlier step succeeded.
                    Tn.Commit()
                End Using
            End Using

            ' After commit the received invoices form is opened for the invoice's fiscal year.
            Dim Frm As FrmFacturasRecibidas = CType(Tools.ShowForm(GetType(FrmFacturasRecibidas),
                                                                   TFacturasRecibidas.Ejercicio),
                                                    FrmFacturasRecibidas)

            ' Only when that form opened, it is loaded on the new invoice ID, this dialog is
            ' cleared, and the same supplier's pending documents are searched again with the type
            ' reset to the first entry.
            If Frm IsNot Nothing Then

                Frm.IDTextBox.Text = TFacturasRecibidas.ID
                Frm.IDTextBox.Validar()
                TsClear.PerformClick()
                TxtProveedor.Text = TFacturasRecibidas.Proveedor
                DoSearch(False)
                CmbTipoFactura.SelectedIndex = 0

            End If
        End If
    End Sub

End Class
End Namespace
