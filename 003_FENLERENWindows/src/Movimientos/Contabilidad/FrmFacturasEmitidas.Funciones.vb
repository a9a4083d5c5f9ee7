' Code-behind for the issued-invoices form, covering five jobs. It deletes the ledger entries of a
' filtered set of invoices in one transaction, and it posts invoices to the ledger as a
' progress-reporting task. It keeps the detail grid's VAT, surcharge and line totals consistent
' with the header's VAT regime and invoice type, and it fills postal-code, town and province
' fields from a lookup. It also locks editing once an invoice has an entry number, a Factura value
' or an IdModelo303. Both the deletion and the posting refresh or rely on the invoice list that
' UpdateListaApuntes reloads.
Option Explicit On

Imports Pribeza.Data
Imports System.Windows.Forms
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Data.Movimientos.Contabilidad.Contabilizador
Imports FENLEREN.Data.Cache
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Windows.Tools
Imports Pribeza.Threading

Namespace Movimientos.Contabilidad
    Partial Public Class FrmFacturasEmitidas
        Inherits FENLEREN.Windows.Components.BaseWindow

        ''' <summary>
        ''' Builds a filter dialog over the invoice table, reads back one row per distinct entry
        ''' year and entry number, and asks for confirmation. It then deletes those entries year by
        ''' year inside a single transaction and refreshes the list only after the commit.
        ''' </summary>
        Private Sub TsBorraConta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsBorraConta.Click

            Dim Query As New ReportDefinition(Data.GlobalCompoments.Preferences.CurrentConection, TFactEmi.TableName, TFactEmi.Schema)

            Query.Title = "Borrar asientos de facturas emitidas"

            Call Query.AddDatePickerFilter("Desde Fecha Factura", SearchCondition.IsMayorIgual, "Fecha")
            Call Query.AddDatePickerFilter("Hasta Fecha Factura", SearchCondition.IsMenorIgual, "Fecha")
            Call Query.AddTextFilter("Desde Número de Factura", SearchCondition.IsMayorIgual, True, 10, "Nfra")
            Call Query.AddTextFilter("Hasta Número de Factura", SearchCondition.IsMenorIgual, True, 10, "Nfra")
            Call Query.AddTextFilter("Desde Número de Emisión", SearchCondition.IsMayorIgual, True, 6, "ID")
            Call Query.AddTextFilter("Hasta Número de Emisión", SearchCondition.IsMenorIgual, True, 6, "ID")
            ' The entry-year filter starts with the form's current fiscal year as its default
            ' value.
            Call Query.AddNumericFilter("Ejercicio Asientos", SearchCondition.IsIgual, CByte(0), "EjercicioAsiento", TxtEjercicio.Value.Value)
            Call Query.AddTextFilter("Desde Número de Asiento", SearchCondition.IsMayorIgual, True, 6, "NumeroAsiento")
            Call Query.AddTextFilter("Hasta Número de Asiento", SearchCondition.IsMenorIgual, True, 6, "NumeroAsiento")
            ' Only EjercicioAsiento and NumeroAsiento are added as columns, so Distinct collapses
            ' invoices that share one entry into a single row. The count in the confirmation
            ' therefore counts entries, not invoices.
            Query.Distinct = True

            ' A hidden, preset filter keeps only invoices that already have an entry number, so
            ' unposted invoices never reach the delete step.
            Dim FiltroContabilizado As SearchTextField = Query.AddTextFilter("Contabilizado", SearchCondition.IsNotNothing, "NumeroAsiento")
            FiltroContabilizado.Result = "NOT NULL"
            FiltroContabilizado.Hidden = True

            ' A hidden filter pins the invoice fiscal year to the one shown on the form, whatever
            ' the user picks in the visible filters.
            Dim FiltroEjercicio As SearchNumericField = Query.AddNumericFilter("Ejercicio", SearchCondition.IsIgual, "Ejercicio")
            FiltroEjercicio.Result = TxtEjercicio.Value
            FiltroEjercicio.Hidden = True

            Query.AddColumn("EjercicioAsiento")
            Query.AddColumn("NumeroAsiento")

            ' A Nothing table ends the handler without any message, while an empty table tells the
            ' user there is nothing to delete.
            Using Facturas As System.Data.DataTable = Query.CreateDataTable(True, Me)

                If Facturas Is Nothing Then
                    Exit Sub

                ElseIf Facturas.Rows.Count = 0 Then
                    MessageBox.Show("No existen facturas contabilizadas en el rango seleccionado.", "No hay facturas", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' The default button is No, so pressing Enter on the prompt deletes nothing.
                If MessageBox.Show(String.Format("Se dispone a borrar un total de {0} asientos.{1}¿Desea continuar?", Facturas.Rows.Count.ToString, vbCrLf), "¿Borrar asientos?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

                ' Entry numbers are grouped by entry year because Asientos.Ejercicio must be set
                ' before each DeleteRange. Example: rows (2023, "000010"), (2024, "000003"),
                ' (2023, "000011") give 2023 → ["000010", "000011"] and 2024 → ["000003"], which
                ' means two DeleteRange calls.
                Dim IdAsientos As New Dictionary(Of Short, List(Of String))

                Dim Item As DataRow
                For Each Item In Facturas.Rows

                    If Not IdAsientos.ContainsKey(CShort(Item("EjercicioAsiento"))) Then
                        IdAsientos(CShort(Item("EjercicioAsiento"))) = New List(Of String)
                    End If

                    IdAsientos(CShort(Item("EjercicioAsiento"))).Add(CStr(Item("NumeroAsiento")))
                Next

                Using Asientos As New FENLEREN.Data.Movimientos.Contabilidad.Asientos

                    Using Trans As SqlClient.SqlTransaction = CType(Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction, SqlClient.SqlTransaction)

                        For Each EjercicioAsiento As Short In IdAsientos.Keys

                            Asientos.Ejercicio = EjercicioAsiento

                            ' On a failed year the handler exits before Commit, so disposing the
                            ' SqlTransaction rolls back the deletions already made for earlier
                            ' years too.
                            If Not Asientos.DeleteRange(Trans, IdAsientos(EjercicioAsiento).ToArray) Then
                                ShowDbErrorMessage()
                                Exit Sub
                            End If
                        Next

                        Trans.Commit()
                    End Using
                End Using
            End Using

            ' The list refresh and success message only run when every year was deleted and
            ' committed.
            Call UpdateListaApuntes()
            MessageBox.Show("Asientos borrados con éxito", "Borrado de asientos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

#Region "Form"

        ''' <summary>
        ''' Marking the event handled replaces the default edit behaviour. A non-empty entry number
        ''' opens the entry form for the current fiscal year and passes it that number, while an
        ''' empty field does nothing.
        ''' </summary>
        Private Sub TxtAsiento_PreviewEditValue(ByVal sender As Object, ByVal e As System.ComponentModel.HandledEventArgs) Handles TxtAsiento.PreviewEditValue
            e.Handled = True

            If TxtAsiento.Text <> String.Empty Then

                Dim Frm As FrmAsientos = ShowForm(GetType(FrmAsientos), CShort(TxtEjercicio.Value.Value))

                ' ShowForm can return Nothing, in which case the number is not passed on.
                If Frm IsNot Nothing Then
                    Frm.IDTextBox.Text = TxtAsiento.Text
                    Frm.IDTextBox.Validar()
                End If
            End If
        End Sub

        Private Sub CmdShowAsiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdShowAsiento.Click
            TxtAsiento.EditValue()
        End Sub

#End Region

#Region "Datos tributarios"

        ''' <summary>
        ''' The lookup only opens when the form validates, so a pending invalid edit blocks it.
        ''' </summary>
        Private Sub CmdSearchPobla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSearchPobla.Click
            If Me.Validate() Then
                Call TxtCodPostal.Select()
                Call TPoblaciones.Search()
            End If
        End Sub

        ''' <summary>
        ''' Sub-items 1, 2 and 3 of the chosen row feed the postal code, town and province. A
        ''' Nothing item leaves all three fields unchanged.
        ''' </summary>
        Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
            e.Handled = True
            If e.Item Is Nothing Then Exit Sub
            TxtCodPostal.Text = e.Item.SubItems(1).Text : CmbPoblacion.Text = e.Item.SubItems(2).Text : CmbProvincia.Text = e.Item.SubItems(3).Text
        End Sub

        ''' <summary>
        ''' The lookup by postal code runs only while the user is typing in the focused field and
        ''' the form is not loading. Tag is updated in both cases, so it always holds the latest
        ''' text outside loading.
        ''' </summary>
        Private Sub TxtCodPostal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodPostal.TextChanged
            If Not IsLoading Then
                If TxtCodPostal.Focused Then TPoblaciones.GetPoblacion(TxtCodPostal.Text, CmbPoblacion.Text, CmbProvincia.Text, CmbPais.IdValue)
                TxtCodPostal.Tag = TxtCodPostal.Text
            End If
        End Sub

        ''' <summary>
        ''' The town list is reloaded from the current postal code each time the combo gains focus,
        ''' so it follows any postal-code change made beforehand.
        ''' </summary>
        Private Sub CmbPoblacion_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPoblacion.Enter
            Call TPoblaciones.LoadPoblaciones(TxtCodPostal.Text, CmbPoblacion)
        End Sub

#End Region

#Region "Detalle"

        ''' <summary>
        ''' Turns grid validation failures into cell error texts. Not_Exists gets a message only for
        ''' the VAT-code and cost-centre columns; other column and reason combinations leave
        ''' ErrorText as it was.
        ''' </summary>
        Private Sub DgvDetalle_CellValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvDetalle.CellValidationFails

            If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Required Then
                DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Este campo no puede quedar en blanco. Proporcione un valor o elimine la fila."

            ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.Not_Exists AndAlso e.ColumnIndex = ClIVA.ColumnIndex Then
                DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el código de IVA proporcionado."

            ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.Not_Exists AndAlso e.ColumnIndex = ClCCoste.ColumnIndex Then
                DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el centro de coste proporcionado."
            End If
        End Sub

        ''' <summary>
        ''' A cell that passes validation loses any error text set by the handlers here.
        ''' </summary>
        Private Sub DgvDetalle_CellValidated(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvDetalle.CellValidated
            DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
        End Sub

        ''' <summary>
        ''' Rejects amounts the header does not allow by setting e.Cancel, which keeps the user on
        ''' the cell with an explanatory error. A zero amount is always accepted.
        ''' </summary>
        Private Sub DgvDetalle_CellValidating(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DgvDetalle.CellValidating

            ' With no invoice type selected, index −1 is read as 0, the first
            ' TiposFacturasEmitidas value.
            Dim TipoFactura As TiposFacturasEmitidas = CType(If(CmbTipoFactura.SelectedIndex < 0, 0, CmbTipoFactura.SelectedIndex), TiposFacturasEmitidas)

            If e.ColumnIndex = ClImpReq.ColumnIndex Then

                ' A surcharge amount is only allowed when the regime combo's index equals
                ' RecargoEquivalencia and the invoice is not reverse charge. This relies on combo
                ' indices matching RegimenesDeIva values.
                If e.NewValue <> 0 AndAlso Not CmbRegimenIva.SelectedIndex = Data.Maestros.Clientes.RegimenesDeIva.RecargoEquivalencia Then
                    DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se puede indicar un importe para el recargo de equivalencia si no se selecciona ""Recargo"" en el desplegable de Régimen de IVA"
                    e.Cancel = True
                    Exit Sub

                ElseIf e.NewValue <> 0 AndAlso TipoFactura = TiposFacturasEmitidas.SujetoPasivo Then
                    DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se puede indicar un importe para el recargo de equivalencia cuando se selecciona la opción para la Inversión del Sujeto Pasivo"
                    e.Cancel = True
                    Exit Sub
                End If

            ElseIf e.ColumnIndex = ClImpIVA.ColumnIndex Then

                ' Regime indices above RecargoEquivalencia are treated as VAT-exempt, so this
                ' depends on the order of the combo items.
                If e.NewValue <> 0 AndAlso CmbRegimenIva.SelectedIndex > Data.Maestros.Clientes.RegimenesDeIva.RecargoEquivalencia Then
                    DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se puede indicar un importe para el IVA cuando se selecciona una opción exenta en el desplegable de Régimen de IVA"
                    e.Cancel = True
                    Exit Sub

                ElseIf e.NewValue <> 0 AndAlso TipoFactura = TiposFacturasEmitidas.SujetoPasivo Then
                    DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se puede indicar un importe para el IVA cuando se selecciona la opción para la Inversión del Sujeto Pasivo"
                    e.Cancel = True
                    Exit Sub
                End If

            ElseIf e.ColumnIndex = ClDesglose.ColumnIndex AndAlso Not String.IsNullOrEmpty(CmbPais.IdValue) AndAlso CmbPais.IdValue <> "ES" Then
                If e.NewValue = ClDesglose.Items(0).ToString Then
                    DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe seleccionar entre Bienes o Servicios cuando el pais del cliente es distinto de España"
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End Sub

        ''' <summary>
        ''' Keeps derived cells in step with edits. A base change recomputes VAT and surcharge and
        ''' then the line total, an edit to an amount column recomputes the line total, and a
        ''' line-total change recomputes the header total.
        ''' </summary>
        Private Sub DgvDetalle_CellValueChanged(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvDetalle.CellValueChanged

            Dim FilaActual As Pribeza.WinForms.DGVRow = DgvDetalle.Rows(e.RowIndex)

            If e.ColumnIndex = ClBase.ColumnIndex Then

                Dim TipoFact As TiposFacturasEmitidas = CType(If(CmbTipoFactura.SelectedIndex < 0, 0, CmbTipoFactura.SelectedIndex), TiposFacturasEmitidas)

                ' VAT is computed for regimes up to and including RecargoEquivalencia, using the
                ' rate valid on the invoice date. Rounding is to two decimals away from zero.
                ' Example: base 2.50 at 21 gives 0.525, stored as 0.53 rather than the banker's
                ' 0.52. When the condition fails, the existing VAT cell is kept and still counts
                ' in the total.
                If CmbRegimenIva.SelectedIndex <= Data.Maestros.Clientes.RegimenesDeIva.RecargoEquivalencia AndAlso TipoFact <> TiposFacturasEmitidas.SujetoPasivo Then
                    Dim Iva As Decimal = FENLEREN.Data.Cache.Cache.IVA.GetIva(CStr(FilaActual.Cells(ClIVA).Value), TxtFecha.DateValue.Value)
                    FilaActual.Cells(ClImpIVA).Value = Math.Round((FilaActual.Cells(e.ColumnIndex).Value * Iva) / 100, 2, MidpointRounding.AwayFromZero)
                End If

                ' The surcharge is only computed under the RecargoEquivalencia regime. Example:
                ' base 100 with a rate of 5.2 gives 5.20.
                If CmbRegimenIva.SelectedIndex = Data.Maestros.Clientes.RegimenesDeIva.RecargoEquivalencia AndAlso TipoFact <> TiposFacturasEmitidas.SujetoPasivo Then
                    Dim Req As Decimal = FENLEREN.Data.Cache.Cache.IVA.GetRecargo(CStr(FilaActual.Cells(ClIVA).Value), TxtFecha.DateValue.Value)
                    FilaActual.Cells(ClImpReq).Value = Math.Round((FilaActual.Cells(e.ColumnIndex).Value * Req) / 100, 2, MidpointRounding.AwayFromZero)
                End If

                ' Line total = base + VAT + surcharge − retention − IRPF. Example: 100 + 21 + 5.20
                ' − 0 − 15 = 111.20.
                FilaActual.Cells(ClImpTotal).Value = FilaActual.Cells(ClBase).Value + FilaActual.Cells(ClImpIVA).Value + FilaActual.Cells(ClImpReq).Value - FilaActual.Cells(ClRetencion).Value - FilaActual.Cells(ClIRPF).Value

            ElseIf e.ColumnIndex = ClImpIVA.ColumnIndex OrElse e.ColumnIndex = ClImpReq.ColumnIndex OrElse e.ColumnIndex = ClRetencion.ColumnIndex OrElse e.ColumnIndex = ClIRPF.ColumnIndex Then
                FilaActual.Cells(ClImpTotal).Value = FilaActual.Cells(ClBase).Value + FilaActual.Cells(ClImpIVA).Value + FilaActual.Cells(ClImpReq).Value - FilaActual.Cells(ClRetencion).Value - FilaActual.Cells(ClIRPF).Value

            ElseIf e.ColumnIndex = ClImpTotal.ColumnIndex Then
                Call CalculaTotal()
            End If
        End Sub

#End Region

#Region "Listado"

        ''' <summary>
        ''' Reloads the list with TFactEmi.ListaFacturas(50) while drawing is suspended, then sizes
        ''' the columns.
        ''' </summary>
        Private Sub UpdateListaApuntes()
            LstApuntes.BeginUpdate()
            LstApuntes.SetVirtualData(TFactEmi.ListaFacturas(50))
            LstApuntes.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            LstApuntes.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            LstApuntes.EndUpdate()
        End Sub

#End Region

#Region "Tareas"

        ''' <summary>
        ''' Posts invoices to the ledger inside one transaction, after ensuring an audit ID for it,
        ''' and reports progress and honours cancellation through PA. PA.Result tells the caller
        ''' whether posting was Correcta, Incorrecta or Cancelada. Only the path that reaches the
        ''' label at the end commits.
        ''' </summary>
        Private Sub Contabilizar(ByVal Data() As Object, ByVal PA As ProgressArguments)

            ' Data carries, in this order: the invoices table, the group-by-date flag, the first
            ' entry number, the cost centre, and the fiscal year.
            Dim Facturas As System.Data.DataTable = DirectCast(Data(0), System.Data.DataTable), Totalizar As Boolean = CBool(Data(1)), Asto As String = CStr(Data(2)), CentroCoste As String = CStr(Data(3)), Ej As Short = CShort(Data(4))

            Dim CurProgress As Integer = 0 : Call PA.UpdateInfo("Realizando apuntes contables de facturas emitidas")

            Using Trans As SqlClient.SqlTransaction = CType(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction, SqlClient.SqlTransaction)

                FENLEREN.Data.Common.AuditTrail.AuditTrail.EnsureAuditID(Trans, "Contabilización de Facturas emitidas")

                ' In grouped mode, invoice IDs are grouped by invoice date and each date is posted
                ' in one call. Example: three invoices dated on two distinct days give two calls
                ' and a progress maximum of 2.
                If Totalizar Then

                    Dim FecP As New Dictionary(Of Date, List(Of String)), Item As DataRow
                    For Each Item In Facturas.Rows

                        If Not FecP.ContainsKey(CDate(Item("Fecha"))) Then
                            FecP(CDate(Item("Fecha"))) = New List(Of String)
                        End If

                        FecP(CDate(Item("Fecha"))).Add(CStr(Item("ID")))
                    Next

                    Call PA.UpdateProgress(0UI, CType(FecP.Keys.Count, UInt32))

                    Dim Fecha As Date
                    For Each Fecha In FecP.Keys
                        ' Cancelling or failing here exits without Commit, so disposing the
                        ' transaction discards the dates already posted.
                        If PA.CancelPending Then
                            PA.Result = ResultadoContabilizacion.Cancelada : Exit Sub
                        End If

                        CurProgress += 1 : Call PA.UpdateProgress(CurProgress)

                        If FENLEREN.Data.Movimientos.Contabilidad.Contabilizador.Contabilizador.ContabilizarFactEmi(Ej, FecP(Fecha).ToArray, Trans, Asto, CentroCoste) = ResultadoContabilizacion.Incorrecta Then
                            PA.Result = ResultadoContabilizacion.Incorrecta : Exit Sub
                        End If

                        ' When a starting entry number was given, it is passed through BuscaProx
                        ' after each posting call, before the next one.
                        If Not String.IsNullOrEmpty(Asto) Then Pribeza.Data.DataTable.BuscaProx(Asto)
                    Next
                    ' Skips the per-invoice loop so both modes share the single commit below.
                    GoTo FincontabilizacionFacturas
                End If

                ' In per-invoice mode, each invoice is posted separately and the progress maximum
                ' is the row count.
                Call PA.UpdateProgress(0UI, CType(Facturas.Rows.Count, UInt32))

                Dim drFra As DataRow
                For Each drFra In Facturas.Rows
                    If PA.CancelPending Then
                        ' Unlike the grouped loop, cancellation here rolls back explicitly before
                        ' leaving.
                        PA.Result = ResultadoContabilizacion.Cancelada : Call Trans.Rollback() : Exit Sub
                    End If

                    CurProgress += 1 : Call PA.UpdateProgress(CurProgress)

                    If FENLEREN.Data.Movimientos.Contabilidad.Contabilizador.Contabilizador.ContabilizarFactEmi(Ej, drFra("ID"), Trans, Asto, CentroCoste) = ResultadoContabilizacion.Incorrecta Then
                        PA.Result = ResultadoContabilizacion.Incorrecta : Exit Sub
                    End If

                    If Not String.IsNullOrEmpty(Asto) Then Pribeza.Data.DataTable.BuscaProx(Asto)
                Next

FincontabilizacionFacturas:
                ' Reached only when every call succeeded, so partial postings are never committed.
                Call Trans.Commit()
                PA.Result = ResultadoContabilizacion.Correcta
            End Using
        End Sub

#End Region

        ''' <summary>
        ''' An invoice with an entry number, a Factura value or an IdModelo303 has its header fields
        ''' and detail grid locked. Posting is blocked only by an entry number, and deletion by an
        ''' entry number or an IdModelo303. An invoice with only Factura set is therefore locked,
        ''' yet it can still be posted and deleted.
        ''' </summary>
        Private Sub EnableForm()

            Dim [ReadOnLy] As Boolean = (TFactEmi.NumeroAsiento <> String.Empty OrElse TFactEmi.Factura <> String.Empty OrElse TFactEmi.IdModelo303 <> String.Empty)

            TxtFactura.ReadOnly = [ReadOnLy]
            TxtFecha.ReadOnly = [ReadOnLy]
            TxtFechaOperacion.ReadOnly = [ReadOnLy]
            TxtCliente.ReadOnly = [ReadOnLy]
            CmbRegimenIva.Enabled = Not [ReadOnLy]
            CmbTipoFactura.Enabled = Not [ReadOnLy]
            DgvDetalle.ReadOnly = [ReadOnLy]
            CmbContabilizar.Enabled = (TFactEmi.NumeroAsiento = String.Empty)

            CmdDelete.Enabled = (TFactEmi.NumeroAsiento = String.Empty AndAlso TFactEmi.IdModelo303 = String.Empty)

        End Sub

        ''' <summary>
        ''' Sums the line totals of the detail grid, skipping the placeholder new row, and shows the
        ''' sum in the header total. An empty grid gives 0.
        ''' </summary>
        Private Sub CalculaTotal()

            Dim Total As Decimal

            Dim item As Pribeza.WinForms.DGVRow
            For Each item In DgvDetalle.Rows
                If Not item.IsNewRow Then
                    Total += item.Cells(ClImpTotal).Value
                End If
            Next
            TxtTotal.Value = Total
        End Sub
    End Class
End Namespace
