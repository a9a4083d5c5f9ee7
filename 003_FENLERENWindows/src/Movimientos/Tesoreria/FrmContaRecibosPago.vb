Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Movimientos.Contabilidad.Contabilizador
Imports Pribeza.WinForms
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports Pribeza.Data
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.Components
Imports System.ComponentModel
Imports FENLEREN.Data.Maestros.Contabilidad
Imports FENLEREN.Windows.Config
Imports FENLEREN.Data.SqlDataTypes
Imports System.Data.SqlClient
Imports FENLEREN.Data.Common.AuditTrail
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Tools
Imports Pribeza.Helpers

Namespace Movimientos.Tesoreria
' Written after FrmContaRecibosCobro: the same posting of receipts, for the payable receipts of
' suppliers (RecibosPago, ContabilizarRecibosPago); the per-client mode is per supplier here.
<BlockableForm("Tesorería de Pagos", "Contabilización de recibos de Pago")>
Public Class FrmContaRecibosPago : Inherits Components.BaseDialog
    ''' <summary>
    ''' Report definition for the receipt picker used in per-client mode.
    ''' </summary>
    Dim RD As ReportDefinition


    ''' <summary>
    ''' The set-up after InitializeComponent is skipped at design time, so the designer does not run
    ''' the preference and database set-up.
    ''' </summary>
    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        If (LicenseManager.UsageMode <> LicenseUsageMode.Designtime) Then
            ' In per-client mode, the receipt column moves to index 2, after client and fiscal
            ' name. The client cell becomes editable so the client can be typed before the
            ' receipt.
            If Preferences.UserPreferences.ModoEntradaRecPago_PorProveedor Then
                TsEntradaProveedor.Checked = True
                TsEntradaProveedor.Image = My.Resources.Check
                DgvDetalle.Columns.Remove(ClRecibo)
                DgvDetalle.Columns.Insert(2, ClRecibo)
                ClProveedor.ReadOnly = False
                ClProveedor.DefaultCellStyle.BackColor = Color.Empty
                DgvDetalle.Rows.Clear()
            Else
                TsEntradaRecibo.Checked = True
                TsEntradaRecibo.Image = My.Resources.Check
            End If
            CmbMedioPago.LoadColumn(Preferences.CurrentSchema, "TipoPago", "Nombre")
            TPgc.FixedLenght = True
            TPgc.MaxIdLenght = Preferences.CurrentEmpresa.PgcChars
            TxtCuenta.AutoFill = True
            TxtCuenta.MaxLength = Preferences.CurrentEmpresa.PgcChars
            TxtFecha.DateValue = Today
            RD = New ReportDefinition(Preferences.CurrentConection, "RecibosPago", Preferences.CurrentSchema, "RC")
            ' The receipt picker lists only the row client's receipts that still have something
            ' pending. It leaves out those already in the grid, which are passed in the table
            ' parameter @Recibos.
            RD.CustomQuery = $"SELECT * FROM {Preferences.CurrentSchema}.RecibosPago WHERE Proveedor = @Proveedor AND Pendiente <> 0 AND ID NOT IN (SELECT ID FROM @Recibos)"
            RD.AddColumn("ID").Title = "Nº Recibo"
            RD.AddColumn("FechaEmision").Title = "Fecha"
            RD.AddColumn("FechaVcto").Title = "Vencimiento"
            RD.AddColumn("SuFactura").Title = "Nº Factura"
            RD.AddColumn("Importe")
            RD.AddColumn("Pendiente")
        End If
    End Sub

    Private Sub FieldValidated(sender As Object, e As EventArgs) Handles _
                                                             TxtCuenta.Validated,
                                                             TxtFecha.Validated,
                                                             TxtFechaValor.Validated, TxtCCoste.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtCuenta_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtCuenta.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        If e.FailReason = ValidationFailsReason.EmptyValueNotAllowed Then
            ErrorProvider.SetError(sender, "Debe indicar la cuenta de destino")
        Else
            ErrorProvider.SetError(sender, "La cuenta especificada no existe")
        End If
    End Sub

    Private Sub TxtCCoste_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles _
                                          TxtCCoste.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "La cuenta especificada no existe")
    End Sub

    Private Sub Fecha_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles _
                                      TxtFecha.ValidationFails, TxtFechaValor.ValidationFails
        ErrorProvider.SetIconPadding(sender, -36)
        ErrorProvider.SetError(sender, "Debe indicar la fecha")
    End Sub

    Private Sub TxtFechaValor_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtFechaValor.Validating
        ' The year check sets an error icon and cancels, so focus stays in the field until both
        ' dates share the same year.
        If TxtFecha.DateValue.HasValue Then
            If TxtFechaValor.DateValue.HasValue Then
                If TxtFecha.DateValue.Value.Year <> TxtFechaValor.DateValue.Value.Year Then
                    ErrorProvider.SetIconPadding(sender, -36)
                    ErrorProvider.SetError(sender, "La fecha y la fecha valor deben pertenecer al mismo ejercicio")
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' F5 with no modifier posts with the company's default grouping, like the main button, and the
    ''' key is consumed.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim e As New PreviewKeyDownEventArgs(keyData)
        If e.KeyCode = Keys.F5 AndAlso e.Modifiers = Keys.None Then
            TsContabilizar_ButtonClick(TsContabilizar, EventArgs.Empty)
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    ''' <summary>
    ''' Any value date the user typed is overwritten whenever the entry date changes.
    ''' </summary>
    Private Sub TxtFecha_DateValueChanged(sender As Object, e As EventArgs) Handles TxtFecha.DateValueChanged
        TxtFechaValor.DateValue = TxtFecha.DateValue
    End Sub

    Private Sub TxtNumDocumento_Validating(sender As Object, e As CancelEventArgs) Handles TxtNumDocumento.Validating
        ' On each validation, the typed number is replaced by what TAsientos.NextDocumento returns
        ' for it.
        TxtNumDocumento.Text = TAsientos.NextDocumento(TxtNumDocumento.Text)
    End Sub

    ''' <summary>
    ''' Spreads the total to collect over the listed receipts. When the box is empty, the total
    ''' falls back to the sum pending, so every row gets its full pending amount. Example: a total
    ''' of 150 over pending amounts 40, 100 and 80 gives 40, 80 and 30 once sorted, and any further
    ''' row gets 0.
    ''' </summary>
    Private Sub TxtCobrar_ValueChanged(sender As Object, e As EventArgs) Handles TxtCobrar.ValueChanged
        Dim Cobrar As Decimal = If(TxtCobrar.Value, ClDeuda.SummaryCell.Value)
        ' Condition keeps the starting sign of the total while Cobrar shrinks in the loop, so
        ' every row uses the same choice between Min and Max.
        Dim Condition As Decimal = If(TxtCobrar.Value, ClDeuda.SummaryCell.Value)
        ' Sorting by pending amount fills the smallest receipts first for a positive total. For a
        ' negative total it fills those closest to zero first.
        If Cobrar >= 0 Then
            DgvDetalle.Sort(ClDeuda, System.ComponentModel.ListSortDirection.Ascending)
        Else
            DgvDetalle.Sort(ClDeuda, System.ComponentModel.ListSortDirection.Descending)
        End If
        For Each R As DGVRow In DgvDetalle.Rows
            If Not R.IsNewRow Then
                If Condition >= 0 Then
                    R.Cells(ClPago).Value = Math.Min(R.Cells(ClDeuda).Value, Cobrar)
                Else
                    ' For a negative total both values are negative, so Max takes the smaller
                    ' magnitude. For example, pending -30 against a remaining -20 gives -20.
                    R.Cells(ClPago).Value = Math.Max(R.Cells(ClDeuda).Value, Cobrar)
                End If
                ' If the total exceeds the sum pending, a remainder is left over, and Contabilizar
                ' later refuses because the totals differ.
                Cobrar -= R.Cells(ClPago).Value
            End If
        Next
    End Sub

    Private Sub DgvDetalle_CellButtonClick(sender As Object, e As CellButtonClickEventArgs) Handles DgvDetalle.CellButtonClick
        If TsEntradaProveedor.Checked AndAlso e.ColumnIndex = ClRecibo.ColumnIndex Then
            e.Handled = True
            ' The IDs already in the grid are sent along with the client so the picker does not
            ' offer them again. The list opens just to the right of the receipt cell.
            Using R As New FENLEREN.Data.SqlDataTypes.ListaDocumentos
                For Each Row As DGVRow In DgvDetalle.Rows
                    If Not Row.IsNewRow Then R.AddRow(Row.Cells(ClRecibo).DataValue)
                Next
                RD.CustomParams.Clear()
                RD.CustomParams.Add(New SqlParameter("@Proveedor", DgvDetalle.Rows(e.RowIndex).Cells(ClProveedor).DataValue))
                RD.CustomParams.Add(R.ToSqlParameter("@Recibos"))
                Dim Location As Rectangle = DgvDetalle.GetCellBounds(e.RowIndex, ClRecibo.ColumnIndex)
                Location.X += Location.Width
                RD.ToSmallList(DgvDetalle.EditorValue, DgvDetalle.PointToScreen(Location.Location), Me)
            End Using
        End If
    End Sub

    Private Sub DgvDetalle_CellKeyDown(sender As Object, e As DGVCellKeyEventArgs) Handles DgvDetalle.CellKeyDown
        If e.KeyCode = Keys.F3 AndAlso TsEntradaProveedor.Checked AndAlso e.ColumnIndex = ClRecibo.ColumnIndex Then
            e.Handled = True
            ' F3 in the receipt column opens the same picker as the cell button.
            DgvDetalle_CellButtonClick(sender, New CellButtonClickEventArgs(New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0), e.RowIndex, e.ColumnIndex))
        End If
    End Sub

    Private Sub DgvDetalle_CellValidated(sender As Object, e As DGVCellEventArgs) Handles DgvDetalle.CellValidated
        DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    Private Sub DgvDetalle_CellValidating(sender As Object, e As DGVCellValidatingEventArgs) Handles DgvDetalle.CellValidating
        If e.ColumnIndex = ClRecibo.ColumnIndex AndAlso e.NewValue <> String.Empty Then
            ' A failed read or a missing receipt is not reported here; RowValidating reports both.
            If TRecibosPago.Read(e.NewValue) AndAlso TRecibosPago.Found Then
                If TRecibosPago.Pendiente = 0 Then
                    DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El recibo seleccionado ya está pagado."
                    e.Cancel = True
                End If
                For Each Row As DGVRow In DgvDetalle.Rows
                    If Not Row.IsNewRow Then
                        If Row IsNot DgvDetalle.Rows(e.RowIndex) AndAlso Row.Cells(e.ColumnIndex).Value = TRecibosPago.ID Then
                            DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El recibo seleccionado ya está incluido en la lista."
                            e.Cancel = True
                            Exit Sub
                        End If
                    End If
                Next
                ' The payment range is only reset when the receipt changes, so validating the same
                ' receipt again keeps the amount the user typed.
                If TRecibosPago.ID <> DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).Value Then
                    CalculaMargenPago(e.RowIndex)
                End If
            End If
        End If
    End Sub

    Private Sub DgvDetalle_RowValidating(sender As Object, e As DGVRowValidatingEventArgs) Handles DgvDetalle.RowValidating
        For Each Row As DGVRow In DgvDetalle.Rows
            If Not Row.IsNewRow Then
                If Row IsNot DgvDetalle.Rows(e.RowIndex) AndAlso Row.Cells(ClRecibo).Value = DgvDetalle.Rows(e.RowIndex).Cells(ClRecibo).Value Then
                    DgvDetalle.Rows(e.RowIndex).Cells(ClRecibo).ErrorText = "El recibo seleccionado ya está incluido en la lista."
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        Next
        ' Rows without a receipt are not checked against the database. This check also rejects a
        ' receipt that belongs to a different client from the one in the row.
        If Not String.IsNullOrEmpty(DgvDetalle.Rows(e.RowIndex).Cells(ClRecibo).Value) Then
            If Not TRecibosPago.Read(DgvDetalle.Rows(e.RowIndex).Cells(ClRecibo).Value) Then
                DgvDetalle.Rows(e.RowIndex).Cells(ClRecibo).ErrorText = TRecibosPago.ICONN.LastErrorMsg.Message
                e.Cancel = True
            Else
                If Not TRecibosPago.Found Then
                    DgvDetalle.Rows(e.RowIndex).Cells(ClRecibo).ErrorText = "No se ha podido leer el número de recibo especificado en la base de datos!"
                    e.Cancel = True
                ElseIf TRecibosPago.Proveedor <> DgvDetalle.Rows(e.RowIndex).Cells(ClProveedor).Value Then
                    DgvDetalle.Rows(e.RowIndex).Cells(ClRecibo).ErrorText = "El recibo no pertenece al proveedor indicado en la fila!"
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    Private Sub DgvDetalle_CellValidationFails(sender As Object, e As CellValidationFailsEventArgs) Handles DgvDetalle.CellValidationFails
        If e.FailReason = ValidationFailsReason.EmptyValueNotAllowed Then
            DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El contenido de esta casilla es un valor obligatorio!"
            If TsEntradaProveedor.Checked AndAlso e.ColumnIndex = ClRecibo.ColumnIndex Then
                DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText += vbNewLine + "Si desea cambiar el código de proveedor pulse F11"
            End If
        Else
            If e.ColumnIndex = ClRecibo.ColumnIndex Then
                DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El número de recibo que ha introducido no existe en la base de datos."
                If TsEntradaProveedor.Checked Then
                    DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText += vbNewLine + "Si desea cambiar el código de proveedor pulse F11"
                End If
            Else
                DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El número de proveedor que ha introducido no existe en la base de datos."
            End If
        End If
    End Sub

    Private Sub TsCancelar_Click(sender As Object, e As EventArgs) Handles TsCancelar.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TsContabilizar_ButtonClick(sender As Object, e As EventArgs) Handles TsContabilizar.ButtonClick
        Contabilizar(Preferences.CurrentEmpresa.AgruparContPagos)
    End Sub

    Private Sub TsContabilizar_DropDownOpening(sender As Object, e As EventArgs) Handles TsContabilizar.DropDownOpening
        MnuAgruparApuntes.Checked = Preferences.CurrentEmpresa.AgruparContPagos
        MnuNoAgrupar.Checked = Not Preferences.CurrentEmpresa.AgruparContPagos
    End Sub

    Private Sub MnuAgruparApuntes_Click(sender As Object, e As EventArgs) Handles MnuAgruparApuntes.Click
        ' The company record is read again so the update starts from the stored values. It is only
        ' written when the grouping choice changes, and that choice becomes the default for the
        ' main button and F5.
        If Not Preferences.CurrentEmpresa.Read(Preferences.CurrentEmpresa.ID) Then
            Tools.ShowDbErrorMessage()
            Exit Sub
        End If
        If Not Preferences.CurrentEmpresa.AgruparContPagos Then
            Preferences.CurrentEmpresa.AgruparContPagos = True
            If Not Preferences.CurrentEmpresa.Update Then
                Tools.ShowDbErrorMessage()
                Exit Sub
            End If
        End If
        Contabilizar(True)
    End Sub

    ''' <summary>
    ''' Same as MnuAgruparApuntes_Click, with grouping turned off.
    ''' </summary>
    Private Sub MnuNoAgrupar_Click(sender As Object, e As EventArgs) Handles MnuNoAgrupar.Click
        If Not Preferences.CurrentEmpresa.Read(Preferences.CurrentEmpresa.ID) Then
            Tools.ShowDbErrorMessage()
            Exit Sub
        End If
        If Preferences.CurrentEmpresa.AgruparContPagos Then
            Preferences.CurrentEmpresa.AgruparContPagos = False
            If Not Preferences.CurrentEmpresa.Update Then
                Tools.ShowDbErrorMessage()
                Exit Sub
            End If
        End If
        Contabilizar(False)
    End Sub

    ''' <summary>
    ''' Validates every control, then posts all non-zero payments in one transaction, opens the
    ''' resulting entry and closes the dialog with OK. Nothing happens when no row has an amount to
    ''' pay.
    ''' </summary>
    Private Sub Contabilizar(Agrupado As Boolean)
        If ValidateChildren() Then
            If TxtCobrar.Value.HasValue Then
                ' This catches a spread that could not be matched exactly, such as a total above
                ' what is pending.
                If TxtCobrar.Value <> ClPago.SummaryCell.Value Then
                    MessageBox.Show("El importe seleccionado a pagar y el total de los recibos no coincide.", "Importe incorrecto", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
            ' Keyed by receipt ID. Rows paying 0 are left out and are not posted.
            Dim ListaRecibos As New Dictionary(Of String, Decimal)
            For Each Row As DGVRow In DgvDetalle.Rows
                If Not Row.IsNewRow Then
                    If Row.Cells(ClPago).Value <> 0 Then
                        ListaRecibos(Row.Cells(ClRecibo).Value) = Row.Cells(ClPago).Value
                    End If
                End If
            Next
            If ListaRecibos.Count Then
                Dim Asiento As String = Nothing
                ' If the posting fails, Exit Sub leaves the Using without Commit, and disposing an
                ' uncommitted SqlTransaction rolls it back.
                Using T As SqlTransaction = Preferences.CurrentConection.NewTransaction
                    AuditTrail.EnsureAuditID(T, "Contabilización de recibos de proveedores")
                    If ContabilizarRecibosPago(T, TxtCuenta.Text, CmbMedioPago.Text, TxtCCoste.Text, TxtNumDocumento.Text, TxtFecha.DateValue.Value, TxtFechaValor.DateValue.Value, ListaRecibos, Agrupado, Asiento) = ResultadoContabilizacion.Error Then
                        Tools.ShowDbErrorMessage()
                        Exit Sub
                    End If
                    T.Commit()
                End Using
                ' The entry form is resolved for the year of the entry date and opens the entry ID
                ' that ContabilizarRecibosPago leaves in Asiento.
                Dim F As Movimientos.Contabilidad.FrmAsientos = Pribeza.Injection.Injection.Resolve(Of Movimientos.Contabilidad.FrmAsientos)(CType(TxtFecha.DateValue.Value.Year, Short))
                F.IDTextBox.Text = Asiento
                F.IDTextBox.Validar()
                ShowForm(F)
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub TsEntradaRecibo_Click(sender As Object, e As EventArgs) Handles TsEntradaRecibo.Click
        If Not TsEntradaRecibo.Checked Then
            ' CopyRows returns the rows in reverse order, so inserting each one at index 0
            ' rebuilds the original order.
            Dim Rows As List(Of DGVRow) = CopyRows()
            DgvDetalle.Columns.Remove(ClRecibo)
            DgvDetalle.Columns.Insert(0, ClRecibo)
            DgvDetalle.Rows.Clear()
            ClProveedor.ReadOnly = True
            ClProveedor.DefaultCellStyle.BackColor = Config.ColorTheme.ReadOnlyBackColor
            For Each Row As DGVRow In Rows
                ' Cell 0 is still the client cell here. It is locked before the receipt cell at
                ' index 2 is moved in front of it, to match the new column order.
                Row.Cells(0).ReadOnly = True
                Dim C As DGVCell = Row.Cells(2)
                Row.Cells.RemoveAt(2)
                Row.Cells.Insert(0, C)
                DgvDetalle.Rows.Insert(0, Row)
            Next
            ' The mode is stored in user preferences, so the constructor opens with the same
            ' layout next time.
            Preferences.UserPreferences.ModoEntradaRecPago_PorProveedor = False
            Preferences.UserPreferences.Update()
            TsEntradaProveedor.Checked = False
            TsEntradaProveedor.Image = Nothing
            TsEntradaRecibo.Checked = True
            TsEntradaRecibo.Image = My.Resources.Check
        End If
    End Sub

    Private Sub TsEntradaProveedor_Click(sender As Object, e As EventArgs) Handles TsEntradaProveedor.Click
        If Not TsEntradaProveedor.Checked Then
            Dim Rows As List(Of DGVRow) = CopyRows()
            DgvDetalle.Columns.Remove(ClRecibo)
            DgvDetalle.Columns.Insert(2, ClRecibo)
            DgvDetalle.Rows.Clear()
            ClProveedor.ReadOnly = False
            ClProveedor.DefaultCellStyle.BackColor = Color.Empty
            For Each Row As DGVRow In Rows
                Dim C As DGVCell = Row.Cells(0)
                Row.Cells.RemoveAt(0)
                Row.Cells.Insert(2, C)
                ' After the move the client cell is back at index 0 and is made editable.
                Row.Cells(0).ReadOnly = False
                DgvDetalle.Rows.Insert(0, Row)
            Next
            Preferences.UserPreferences.ModoEntradaRecPago_PorProveedor = True
            Preferences.UserPreferences.Update()
            TsEntradaProveedor.Checked = True
            TsEntradaProveedor.Image = My.Resources.Check
            TsEntradaRecibo.Checked = False
            TsEntradaRecibo.Image = Nothing
        End If
    End Sub

    Public Sub AddRecibos(Recibos As List(Of String))
        ' Sorting, reversing and then inserting each receipt at the top leaves the grid in
        ' ascending order. For example, R3, R1, R2 ends up as R1, R2, R3.
        Recibos.Sort()
        Recibos.Reverse()
        For Each Recibo As String In Recibos
            Dim Row As DGVRow = DgvDetalle.Rows.Insert(0)
            Row.Cells(ClRecibo).Value = Recibo
            ' CalculaMargenPago uses the record TRecibosPago currently holds, so it has to run
            ' after this receipt's data has been loaded.
            CType(Row.Cells(ClRecibo), DGVTextBoxCell).UpdateRelationData(True)
            CalculaMargenPago(Row.RowIndex)
        Next
        DgvDetalle.ValidateAllRows()
    End Sub

    Public Sub AddRecibo(IDRecibo As String)
        Dim Row As DGVRow = DgvDetalle.Rows.Insert(0)
        Row.Cells(ClRecibo).Value = IDRecibo
        CType(Row.Cells(ClRecibo), DGVTextBoxCell).UpdateRelationData(True)
        CalculaMargenPago(Row.RowIndex)
        DgvDetalle.ValidateAllRows()
    End Sub

    ''' <summary>
    ''' Limits the payment to the range between zero and the pending amount, whatever its sign, and
    ''' starts at the full pending amount. For example, pending -25 allows -25 to 0.
    ''' </summary>
    Private Sub CalculaMargenPago(RowIndex As Integer)
        Dim C As DgvNumericCell = DgvDetalle.Rows(RowIndex).Cells(ClPago)
        If TRecibosPago.Pendiente > 0 Then
            C.MaxValue = TRecibosPago.Pendiente
            C.MinValue = 0
        Else
            C.MaxValue = 0
            C.MinValue = TRecibosPago.Pendiente
        End If

        C.Value = TRecibosPago.Pendiente
    End Sub

    ''' <summary>
    ''' Collects the data rows, empties the grid and returns the rows in reverse order. The new-row
    ''' placeholder is not copied.
    ''' </summary>
    Private Function CopyRows() As List(Of DGVRow)
        Dim Result As New List(Of DGVRow)
        For Each Row As DGVRow In DgvDetalle.Rows
            If Not Row.IsNewRow Then Result.Add(Row)
        Next
        DgvDetalle.Rows.Clear()
        Result.Reverse()
        Return Result
    End Function
End Class
End Namespace
