' Holds the calculation and event logic of a dialog that matches purchase delivery notes and
' returns against a received invoice. EnsureDetails loads each listed document's per-VAT base
' lines once and caches them in Origenes, keyed by the list item. The check and selection events
' call it before anything reads that cache. RecalculaBases groups the conformed amounts of every
' checked document into one summary row per VAT id, and RecalculaVencimientos splits the invoice
' amount into a due-date schedule. The flags IgnoreCheck and IgnoreValue let code change checks
' and cell values without the usual event handling.
#Region "Imports"

Option Explicit On

Imports Pribeza.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports Pribeza.WinForms
Imports System.ComponentModel
Imports FENLEREN.Windows.Components

#End Region

Namespace Movimientos.Compras
    Partial Public Class FrmConformaCompras
        Inherits BaseDialog

#Region "Overridable methods"
        ''' <summary>
        ''' Returns True at once when the document's rows are already cached. Otherwise it queries
        ''' the document's base lines and builds one row per VAT id. It returns False only when the
        ''' reader comes back as Nothing, after showing the database error message.
        ''' </summary>
        Protected Overridable Function EnsureDetails(Index As Integer) As Boolean
            Dim Item As ListViewItem = LstAlbaranes.GetVirtualItem(Index)
            If Origenes.ContainsKey(Item) Then
                Return True
            Else
                ' Anything whose item text is not "Alb" is read as a return. "Alb" switches both
                ' the base table and the Conformacion column that links earlier conformed amounts
                ' to the document.
                Dim Tabla As String = "BasesDevolucionesCompra"
                Dim Doc As String = "Devolucion"
                If Item.Text = "Alb" Then
                    Tabla = "BasesAlbaranesCompra"
                    Doc = "Albaran"
                End If
                ' OUTER APPLY adds up the Neto already conformed for this document and VAT id
                ' through invoice details. ISNULL makes Pendiente the full Neto when nothing has
                ' been conformed yet. For example, Neto 100 with 40 already conformed gives
                ' Pendiente 60. Only the schema, table and column names are formatted into the
                ' text, and the document ID goes in as a parameter.
                Dim SQL As String = String.Format("SELECT C.IDIVA, C.IVA, C.Req, C.IRPF, C.Neto, C.Neto - ISNULL(A.Neto, 0) AS Pendiente, C.ImpIva, C.ImpReq, C.ImpIRPF, C.Porte, C.ImpDtoPp
                                    FROM {0}.{1} C 
	                                OUTER APPLY (SELECT SUM(Neto) AS Neto 
					                                FROM {2}.Conformacion N 
					                                LEFT JOIN {3}.DetalleFacturasRecibidas M ON M.ID = N.DetalleFactura
					                                WHERE N.{4} = C.Albaran AND M.IDIVA = C.IDIVA ) A
	                                WHERE C.Albaran = @Albaran",
                                              FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, Tabla, FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, Doc)
                Dim Alb As New SqlClient.SqlParameter("@Albaran", LstAlbaranes.GetVirtualValue(Index, "ID"))
                Using Rs As SqlClient.SqlDataReader = CType(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.ExecuteRead(SQL, Alb), SqlClient.SqlDataReader)
                    If Rs Is Nothing Then
                        Tools.ShowDbErrorMessage()
                        Return False
                    Else
                        ' The cache entry is created before any row is read. A document with no
                        ' base lines is therefore cached as an empty list and is not queried
                        ' again.
                        Origenes(Item) = New List(Of DGVRow)
                        Do While Rs.Read
                            Dim Row As New DGVRow
                            Row.Tag = Item
                            ' The 0D fills the conformed column, so freshly loaded rows start with
                            ' nothing conformed.
                            DgvParciales.Rows.NormalizeRow(Row, Rs("IDIVA"), Rs("IVA"), Rs("Req"), Rs("IRPF"),
                                                Rs("Neto"), Rs("Pendiente"), 0D, Rs("ImpIva"), Rs("ImpReq"), Rs("ImpIRPF"), Rs("Porte"), Rs("ImpDtoPp"))

                            ' For the Intracomunitario regime or an ISP invoice type, the VAT
                            ' amount is recalculated from net times rate. For example, Neto 200 at
                            ' 21 gives 42.00, rounded to two decimals away from zero.
                            If CByte(LstAlbaranes.GetVirtualValue(Index, "RegimenIva")) = FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.Intracomunitario OrElse CmbTipoFactura.SelectedIndex = TiposFacturasRecibidas.ISP Then
                                Row.Cells.Item(ClDocImpIVA).DataValue = Math.Round(Row.Cells.Item(ClDocNeto).DataValue * Row.Cells.Item(ClDocIVA).DataValue / 100D, 2, MidpointRounding.AwayFromZero)
                            End If

                            Dim nCell As DgvNumericCell = CType(Row.Cells.Item(ClDocConforma), DgvNumericCell)
                            ' The conformed cell is limited to the same sign as the net. Neto 80
                            ' allows 0 to 80, and Neto -50 allows -50 to 0. MaxRangeValue is set
                            ' only in the positive case.
                            If Rs("Neto") >= 0 Then
                                nCell.MaxRangeValue = Rs("Neto")
                                nCell.MaxValue = Rs("Neto")
                                nCell.MinValue = 0
                            Else
                                nCell.MaxValue = 0
                                nCell.MinValue = Rs("Neto")
                            End If

                            Origenes(Item).Add(Row)
                        Loop
                    End If
                End Using
                Return True
            End If
        End Function
        ''' <summary>
        ''' Rebuilds DgvDetalle from nothing on every call, using only checked documents that are
        ''' already in Origenes. Any checked document that has not passed through EnsureDetails is
        ''' skipped, so its amounts are missing from the totals.
        ''' </summary>
        Protected Overridable Sub RecalculaBases()
            DgvDetalle.Rows.Clear()
            Dim Nuevo As New Dictionary(Of String, DGVRow)
            For Each Index As Integer In LstAlbaranes.VirtualCheckedIndices
                Dim AItem As ListViewItem = LstAlbaranes.GetVirtualItem(Index)
                If Origenes.ContainsKey(AItem) Then
                    For Each Row As DGVRow In Origenes.Item(AItem)
                        ' Rows with nothing pending or nothing conformed add no summary row and no
                        ' amounts.
                        If Row.Cells(ClDocPdte).Value <> 0D AndAlso Row.Cells(ClDocConforma).Value <> 0D Then
                            Dim Clave As String = Row.Cells(ClDocIDIVA).Value
                            If Not Nuevo.ContainsKey(Clave) Then
                                Nuevo(Clave) = New DGVRow
                                ' The summary row's Tag collects the source rows that were added
                                ' into it.
                                Nuevo(Clave).Tag = New List(Of DGVRow)

                                DgvDetalle.Rows.NormalizeRow(Nuevo(Clave), Row.Cells(ClDocIDIVA).Value, Row.Cells(ClDocIVA).Value, Row.Cells(ClDocReq).Value, Row.Cells(ClDocIRPF).Value)
                            End If
                            CType(Nuevo(Clave).Tag, List(Of DGVRow)).Add(Row)

                            ' Ratio is the conformed share of the line's net, as a percentage. The
                            ' tax, freight and discount amounts are prorated by it, and each is
                            ' rounded to two decimals before it is accumulated. For example, Neto
                            ' 200 with 50 conformed gives Ratio 25, so ImpIVA 42 adds 10.50.
                            Dim Ratio As Decimal = CType(Row.Cells(ClDocConforma).Value * 100 / Row.Cells(ClDocNeto).Value, Decimal)
                            ' Delivery notes ("Alb") add to the summary and returns subtract. A
                            ' return line with a positive conformed amount therefore lowers the
                            ' base and taxes for its VAT id.
                            If AItem.Text = "Alb" Then
                                Nuevo(Clave).Cells(ClBase).Value += Row.Cells(ClDocConforma).Value
                                Nuevo(Clave).Cells(ClImpIVA).Value += Math.Round(Row.Cells(ClDocImpIVA).Value * Ratio / 100, 2, MidpointRounding.AwayFromZero)
                                Nuevo(Clave).Cells(ClImpReq).Value += Math.Round(Row.Cells(ClDocImpReq).Value * Ratio / 100, 2, MidpointRounding.AwayFromZero)
                                Nuevo(Clave).Cells(ClImpIRPF).Value += Math.Round(Row.Cells(ClDocImpIRPF).Value * Ratio / 100, 2, MidpointRounding.AwayFromZero)
                                Nuevo(Clave).Cells(ClPortes).Value += Math.Round(Row.Cells(ClDocPorte).Value * Ratio / 100, 2, MidpointRounding.AwayFromZero)
                                Nuevo(Clave).Cells(ClDtoPp).Value += Math.Round(Row.Cells(ClDocDto).Value * Ratio / 100, 2, MidpointRounding.AwayFromZero)
                            Else
                                Nuevo(Clave).Cells(ClBase).Value -= Row.Cells(ClDocConforma).Value
                                Nuevo(Clave).Cells(ClImpIVA).Value -= Math.Round(Row.Cells(ClDocImpIVA).Value * Ratio / 100, 2, MidpointRounding.AwayFromZero)
                                Nuevo(Clave).Cells(ClImpReq).Value -= Math.Round(Row.Cells(ClDocImpReq).Value * Ratio / 100, 2, MidpointRounding.AwayFromZero)
                                Nuevo(Clave).Cells(ClImpIRPF).Value -= Math.Round(Row.Cells(ClDocImpIRPF).Value * Ratio / 100, 2, MidpointRounding.AwayFromZero)
                                Nuevo(Clave).Cells(ClPortes).Value -= Math.Round(Row.Cells(ClDocPorte).Value * Ratio / 100, 2, MidpointRounding.AwayFromZero)
                                Nuevo(Clave).Cells(ClDtoPp).Value -= Math.Round(Row.Cells(ClDocDto).Value * Ratio / 100, 2, MidpointRounding.AwayFromZero)
                            End If
                        End If
                    Next
                End If
            Next

            For Each Clave As String In Nuevo.Keys
                ' VAT and surcharge count toward the total only when the regime combo index is
                ' below 2. The ClRetencion and IRPF cells are always added.
                Nuevo.Item(Clave).Cells.Item(ClImpTotal).Value = Nuevo(Clave).Cells(ClBase).Value + If(CmbRegimenIva.SelectedIndex < 2, Nuevo(Clave).Cells(ClImpIVA).Value + Nuevo(Clave).Cells(ClImpReq).Value, 0) + Nuevo(Clave).Cells(ClRetencion).Value + Nuevo(Clave).Cells(ClImpIRPF).Value
                ' When the invoice is not deductible and the regime index is below 2, VAT plus
                ' surcharge are copied into the non-deductible column.
                If Not ChkDeducible.Checked AndAlso CmbRegimenIva.SelectedIndex < 2 Then
                    Nuevo(Clave).Cells(ClNoDeducible).Value = Nuevo(Clave).Cells(ClImpIVA).Value + Nuevo(Clave).Cells(ClImpReq).Value
                End If

                DgvDetalle.Rows.Add(Nuevo.Item(Clave))
            Next
        End Sub

        ''' <summary>
        ''' The schedule is rebuilt only when there is an invoice date, a payment method text and a
        ''' nonzero amount. In every other case it is simply left empty.
        ''' </summary>
        Protected Overridable Sub RecalculaVencimientos()
            DgvVencimientos.Rows.Clear()
            If TxtFechaFra.DateValue.HasValue AndAlso TxtFormaPago.Text <> String.Empty AndAlso
                TxtImporte.Value <> 0 Then
                Dim DPs As New List(Of SqlClient.SqlParameter)
                DPs.Add(New SqlClient.SqlParameter("@Fecha", TxtFechaFra.DateValue))
                DPs.Add(New SqlClient.SqlParameter("@Periodo", 0))
                If TProveedores.DiaPago1.HasValue Then
                    DPs.Add(New SqlClient.SqlParameter("@DiaPago1", TProveedores.DiaPago1))
                Else
                    DPs.Add(New SqlClient.SqlParameter("@DiaPago1", DBNull.Value))
                End If
                If TProveedores.Item("DiaPago2") IsNot Nothing Then
                    DPs.Add(New SqlClient.SqlParameter("@DiaPago2", TProveedores.Item("DiaPago2")))
                Else
                    DPs.Add(New SqlClient.SqlParameter("@DiaPago2", DBNull.Value))
                End If
                If TProveedores.Item("DiaPago3") IsNot Nothing Then
                    DPs.Add(New SqlClient.SqlParameter("@DiaPago3", TProveedores.Item("DiaPago3")))
                Else
                    DPs.Add(New SqlClient.SqlParameter("@DiaPago3", DBNull.Value))
                End If
                DPs.Add(New SqlClient.SqlParameter("@MesNoPago", TProveedores.MesSinPago))

                Dim Fecha As Date
                Dim Periodo As Integer = TFPagos.PrimerPago
                Dim Pdte As Decimal = TxtImporte.Value
                ' Each receipt gets the amount divided by Recibos, and Math.Max guards against
                ' dividing by zero. When Recibos is 0 the loop does not run and no rows are added.
                Dim Imp As Decimal = Math.Round(CDec(TxtImporte.Value) / Math.Max(TFPagos.Recibos, 1), 2, MidpointRounding.AwayFromZero)
                For I As Integer = 0 To TFPagos.Recibos - 1
                    ' DPs(1) is @Periodo only because of the order the parameters were added, so
                    ' reordering them would change the wrong value.
                    DPs(1).Value = Periodo
                    ' The period starts at PrimerPago and grows by Cadencia per receipt. For
                    ' example, PrimerPago 30 with Cadencia 30 passes 30, 60, 90 to GetVcto.
                    Periodo += TFPagos.Cadencia
                    Fecha = CDate(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.ExecuteScalar("SELECT Main.GetVcto(@Fecha, @Periodo, @DiaPago1, @DiaPago2, @DiaPago3, @MesNoPago)", DPs.ToArray))

                    ' The last receipt takes whatever is still pending, so rounding differences
                    ' land on it. For example, 100 over 3 receipts gives 33.33, 33.33 and 33.34.
                    If I = TFPagos.Recibos - 1 Then
                        Imp = Pdte
                    End If
                    DgvVencimientos.Rows.Add(I + 1, Fecha, Imp)
                    Pdte -= Imp
                Next
            End If
        End Sub

#End Region

#Region "Métodos privados"

        ''' <summary>
        ''' Runs DoSearch(False) again unless the form has already been disposed by the time the
        ''' handler fires.
        ''' </summary>
        Private Sub SaveDocumentDialog(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not Me.IsDisposed Then
                Me.DoSearch(False)
            End If
        End Sub

        ''' <summary>
        ''' Records Value under ValueName the first time. If a different value was recorded before,
        ''' the comparison being case-sensitive, it rolls back TRS and returns False. Repeating the
        ''' same value returns True.
        ''' </summary>
        Private Function CompuAsigna(ByVal DC As Dictionary(Of String, String), ByVal ValueName As String, ByVal Value As String, ByVal TRS As SqlClient.SqlTransaction) As Boolean
            If DC.ContainsKey(ValueName) AndAlso String.Compare(DC(ValueName), Value) <> 0 Then
                TRS.Rollback()
                Return False
            Else
                DC(ValueName) = Value
                Return True
            End If
        End Function

        ''' <summary>
        ''' Comprueba que el número de factura no sea ya existente y lo muestra dentro de un icono de 
        ''' advertencia en caso de que exista.
        ''' </summary>
        Private Sub CheckNumeroFactura()
            ' The duplicate check needs the year of the accounting date. Without an accounting
            ' date the warning is simply cleared.
            If TxtFechaContable.DateValue.HasValue AndAlso
                FacturasRecibidas.NumeroRepetido(TxtFactura.Text, TProveedores.NIF, TxtFechaContable.DateValue.Value.Year) Then
                WarningProvider.SetIconPadding(TxtFactura, -20)
                WarningProvider.SetError(TxtFactura, "Ya existe al menos otro registro de factura recibida con la misma combinación de Número de Factura y NIF/DNI")
            Else
                WarningProvider.SetError(TxtFactura, "")
            End If
        End Sub

#End Region

#Region "Eventos reescritos"
        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            ' RD is disposed and set to Nothing before the base close handling runs.
            If RD IsNot Nothing Then
                RD.Dispose()
                RD = Nothing
            End If
            MyBase.OnFormClosed(e)
        End Sub
#End Region

#Region "Eventos implementados"
        Private Sub TxtDocumento_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtDocumento.Validating
            ' Whatever is typed is replaced by the value that TAsientos.NextDocumento returns for
            ' it.
            TxtDocumento.Text = TAsientos.NextDocumento(TxtDocumento.Text)
        End Sub

        Private Sub TxtFechaFra_DateValueChanged(sender As Object, e As EventArgs) Handles TxtFechaFra.DateValueChanged
            ' When the company's CopiaFechasFactRecb preference is on, the invoice date is copied
            ' to the operation date. That change then copies on to the accounting date, which in
            ' turn reruns the duplicate-number check.
            If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CopiaFechasFactRecb Then
                If TxtFechaFra.DateValue IsNot Nothing Then
                    TxtFechaOperacion.DateValue = TxtFechaFra.DateValue
                End If
            End If

            ' Due dates depend on the invoice date, so they are rebuilt on every change, whether
            ' or not dates were copied.
            RecalculaVencimientos()
        End Sub

        Private Sub TxtFechaOperacion_DateValueChanged(sender As Object, e As EventArgs) Handles TxtFechaOperacion.DateValueChanged
            If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CopiaFechasFactRecb Then
                If TxtFechaOperacion.DateValue IsNot Nothing Then
                    TxtFechaContable.DateValue = TxtFechaOperacion.DateValue
                End If
            End If
        End Sub

        Private Sub TxtFechaContable_DateValueChanged(sender As Object, e As EventArgs) Handles TxtFechaContable.DateValueChanged
            CheckNumeroFactura()
        End Sub

        Private Sub TxtFactura_Validating(sender As Object, e As CancelEventArgs) Handles TxtFactura.Validating
            ' The query runs only when the number differs from LastValue, which avoids a database
            ' check on every validation.
            If TxtFactura.LastValue <> TxtFactura.Text Then
                CheckNumeroFactura()
            End If
        End Sub


#Region "Validation events"
        Private Sub TxtFactura_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFactura.ValidationFails
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(sender, "Este campo es obligatorio.")
        End Sub
        Private Sub Field_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTipoFactura.Validated, TxtFormaPago.Validated, TxtFechaContable.Validated, TxtFechaOperacion.Validated, TxtFechaFra.Validated, TxtFactura.Validated, TxtProveedor.Validated
            ' A successful validation removes any error icon that an earlier failure set on the
            ' same control.
            ErrorProvider.SetError(sender, Nothing)
        End Sub
        Private Sub Date_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFechaContable.ValidationFails, TxtFechaOperacion.ValidationFails, TxtFechaFra.ValidationFails
            ErrorProvider.SetIconPadding(sender, -40)
            ErrorProvider.SetError(sender, "Este campo es obligatorio. Debe indicar una fecha.")
        End Sub
        Private Sub TxtProveedor_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtProveedor.ValidationFails
            ErrorProvider.SetIconPadding(sender, -20)
            If e.FailReason = ValidationFailsReason.Empty Then
                ErrorProvider.SetError(sender, "Este campo es obligatorio.")
            Else
                ErrorProvider.SetError(sender, "El proveedor seleccionado no existe en la base de datos!")
            End If
        End Sub
        Private Sub TxtFormaPago_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFormaPago.ValidationFails
            ErrorProvider.SetIconPadding(sender, -20)
            If e.FailReason = ValidationFailsReason.Empty Then
                ErrorProvider.SetError(sender, "Este campo es obligatorio.")
            Else
                ErrorProvider.SetError(sender, "La forma de pago seleccionado no existe en la base de datos!")
            End If
        End Sub

        Private Sub TxtProveedor_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtProveedor.Validating
            ' The provider's data is refreshed only when the code changed and a record was found.
            ' An unknown code leaves the search filters and schedule as they were.
            If TxtProveedor.LastValue <> TxtProveedor.Text AndAlso TProveedores.Read(TxtProveedor.Text) AndAlso TProveedores.Found Then
                CheckNumeroFactura()
                Dim Grupo As String = TProveedores.GetGrupoCompras
                ' The search filters either by provider ID (field 2) or by purchase group (field
                ' 4), and the other field is cleared so only one applies.
                If String.IsNullOrEmpty(Grupo) Then
                    CType(RD.Fields(2), SearchTextField).Result = TProveedores.ID
                    CType(RD.Fields(4), SearchTextField).Result = String.Empty
                Else
                    CType(RD.Fields(2), SearchTextField).Result = String.Empty
                    CType(RD.Fields(4), SearchTextField).Result = Grupo
                End If

                Me.DoSearch(False)
                ' The schedule is rebuilt because the payment days and the no-payment month come
                ' from the provider record that was just read.
                RecalculaVencimientos()
            End If
        End Sub
#End Region

#Region "Menu events"
        Private Sub TsSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsSearch.Click
            Me.DoSearch(True)
        End Sub
#End Region

#Region "Grid events"
        Private Sub LstAlbaranes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstAlbaranes.SelectedIndexChanged
            ' The detail grid shows the cached row objects themselves, so edits made in it change
            ' the same rows that RecalculaBases reads. If EnsureDetails fails, the grid stays
            ' empty.
            DgvParciales.Rows.Clear()
            If LstAlbaranes.SelectedIndices.Count <> 0 AndAlso EnsureDetails(LstAlbaranes.SelectedIndices.Item(0)) Then
                Dim Item As ListViewItem = LstAlbaranes.GetVirtualItem(LstAlbaranes.SelectedIndices.Item(0))
                DgvParciales.Rows.Clear()
                For Each Row As DGVRow In Origenes.Item(Item)
                    DgvParciales.Rows.Add(Row)
                Next
            End If
        End Sub

        Private Sub LstAlbaranes_ItemStateChanging(sender As Object, e As ItemStateChangingEventArgs) Handles LstAlbaranes.ItemStateChanging
            ' The details must load before the rows below are touched. If loading fails, the
            ' change goes ahead with no regime check and no amounts set.
            If Not IgnoreCheck AndAlso (e.State And ListViewItemStates.Checked) = ListViewItemStates.Checked AndAlso EnsureDetails(e.Index) Then
                ' The first checked document sets the regime combo. Any later document with a
                ' different regime has its check cancelled.
                If LstAlbaranes.VirtualCheckedIndices.Count > 0 AndAlso CmbRegimenIva.SelectedIndex <> LstAlbaranes.GetVirtualValue(e.Index, "RegimenIva") Then
                    MessageBox.Show("No se pueden combinar elementos con un régimen de IVA distinto.", "Error de selección", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    e.Cancel = True
                Else
                    CmbRegimenIva.SelectedIndex = CInt(LstAlbaranes.GetVirtualValue(e.Index, "RegimenIva"))
                    If CmbTipoFactura.SelectedIndex = -1 Then
                        CmbTipoFactura.SelectedIndex = 0
                    End If
                    Dim Item As ListViewItem = LstAlbaranes.GetVirtualItem(e.Index)
                    Item.BackColor = System.Drawing.Color.Empty
                    IgnoreValue = True
                    For Each Row As DGVRow In Origenes.Item(Item)
                        ' Item.Checked still holds the state before the change. An item being
                        ' checked gets its full pending amount conformed, and one being unchecked
                        ' is reset to 0.
                        If Not Item.Checked Then
                            Row.Cells(ClDocConforma).Value = Row.Cells(ClDocPdte).Value
                        Else
                            Row.Cells(ClDocConforma).Value = 0
                        End If
                    Next
                    IgnoreValue = False
                End If
            End If
        End Sub

        Private Sub LstAlbaranes_VirtualCheckChanged(Sender As Object, e As EventArgs) Handles LstAlbaranes.VirtualCheckChanged
            ' Totals are rebuilt after each check change unless IgnoreCheck is set, so callers
            ' setting it must call RecalculaBases themselves.
            If Not IgnoreCheck Then
                RecalculaBases()
            End If
        End Sub
#End Region

#End Region

    End Class
End Namespace
