Imports FENLEREN.Data
Imports FENLEREN.Windows.Movimientos.Compras
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.Movimientos.Contabilidad

Namespace Movimientos.Contabilidad
Partial Public Class FrmFacturasRecibidas

    ' Routines of the received invoice written after FrmFacturasEmitidas, its sibling.

#Region "Datos tributarios"

    ''' <summary>
    ''' Validate() commits the value of the control that is losing focus, and no search opens if
    ''' that validation fails. The result comes back through TPoblaciones.SearchEnded to
    ''' SearchPoblacion.
    ''' </summary>
    Private Sub CmdSearchPobla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSearchPobla.Click
        If Me.Validate() Then
            ' The postal code box gets focus before the search starts. TxtCodPostal_TextChanged
            ' only calls GetPoblacion while that box is focused.
            Call TxtCodPostal.Select()
            Call TPoblaciones.Search()
        End If
    End Sub

    ''' <summary>
    ''' Handles the end of the search that CmdSearchPobla_Click started.
    ''' </summary>
    Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
        ' Handled is set before the Nothing check, so it is set even when the user picks no row.
        e.Handled = True
        ' If no row was picked, the postal code, town and province keep their current values.
        If e.Item Is Nothing Then Exit Sub
        ' Subitems 1, 2 and 3 are the postal code, town and province.
        TxtCodPostal.Text = e.Item.SubItems(1).Text : CmbPoblacion.Text = e.Item.SubItems(2).Text : CmbProvincia.Text = e.Item.SubItems(3).Text
    End Sub

    Private Sub TxtCodPostal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodPostal.TextChanged
        ' While the form is loading nothing runs here: there is no lookup and Tag is not updated.
        If Not IsLoading Then
            ' Only while the user types: a postal code set from code keeps town and province.
            If TxtCodPostal.Focused Then TPoblaciones.GetPoblacion(TxtCodPostal.Text, CmbPoblacion.Text, CmbProvincia.Text, CmbPais.IdValue)
            ' Tag always takes the current text outside loading, whether or not the box had focus.
            TxtCodPostal.Tag = TxtCodPostal.Text
        End If
    End Sub

    Private Sub CmbPoblacion_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPoblacion.Enter
        ' Each time the town combo is entered, its list is rebuilt from the postal code as it
        ' stands then. This keeps the list in step with a code that was just typed or found by
        ' search.
        Call TPoblaciones.LoadPoblaciones(TxtCodPostal.Text, CmbPoblacion)
    End Sub

#End Region

#Region "Detalle"

    ''' <summary>
    ''' Sets the Spanish error text for each failure reason. Not_Exists only gets a text on the IVA
    ''' and cost centre columns. Any other reason or column leaves ErrorText as it was.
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

    Private Sub DgvDetalle_CellValidated(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvDetalle.CellValidated
        ' Clears the error texts set by DgvDetalle_CellValidationFails and
        ' DgvDetalle_CellValidating once the cell passes.
        DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    ''' <summary>
    ''' The rules CmbRegimenIva_SelectedIndexChanged applies to the lines: surcharge only under
    ''' EspanaPeninsular, no VAT for exports and reverse charge (by regime or by an ISP invoice).
    ''' </summary>
    Private Sub DgvDetalle_CellValidating(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellValidatingEventArgs) Handles DgvDetalle.CellValidating
        ' With no regime selected, no rule is applied and every value is accepted.
        If CmbRegimenIva.SelectedIndex < 0 Then Exit Sub
        ' The regime is the combo index cast to the enum, so the combo items must follow the
        ' RegimenesDeIva order.
        Dim CRegimen As RegimenesDeIva = CType(CmbRegimenIva.SelectedIndex, RegimenesDeIva)
        ' With no invoice type chosen, index 0 is used.
        Dim TipoFactura As TiposFacturasRecibidas = CType(If(CmbTipoFactura.SelectedIndex < 0, 0, CmbTipoFactura.SelectedIndex), TiposFacturasRecibidas)

        ' Only non-zero amounts are checked, so zero is always accepted in both columns.
        If e.ColumnIndex = ClImpReq.ColumnIndex AndAlso e.NewValue <> 0 Then
            If CRegimen <> RegimenesDeIva.EspanaPeninsular Then
                DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se puede indicar un importe para el recargo de equivalencia con el Régimen de IVA seleccionado"
                ' Cancelling rejects the edit, and the error text stays on the cell until
                ' DgvDetalle_CellValidated clears it.
                e.Cancel = True
            ElseIf TipoFactura = TiposFacturasRecibidas.ISP Then
                DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se puede indicar un importe para el recargo de equivalencia cuando se selecciona la opción para la Inversión del Sujeto Pasivo"
                e.Cancel = True
            End If

        ElseIf e.ColumnIndex = ClImpIVA.ColumnIndex AndAlso e.NewValue <> 0 Then
            ' IsOneOf compares the regime as an integer against the three enum members listed.
            If CInt(CRegimen).IsOneOf(RegimenesDeIva.ExportacionConFactura, RegimenesDeIva.ExportacionSinFactura, RegimenesDeIva.Inversion_Sujeto_Pasivo) Then
                DgvDetalle.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se puede indicar un importe para el IVA con el Régimen de IVA seleccionado"
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub DgvDetalle_CellValueChanged(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvDetalle.CellValueChanged
        ' Works on the single row that was edited. The invoice total is only recomputed through
        ' the ClImpTotal branch.
        Dim FilaActual As Pribeza.WinForms.DGVRow = DgvDetalle.Rows(e.RowIndex)

        ' A new base recomputes VAT and surcharge from their rates, then the line total. For
        ' example, base 33.33 at 21 gives 6.9993, rounded to 7.00. Base 100.00 with a 5.2
        ' surcharge gives 5.20.
        If e.ColumnIndex = ClBase.ColumnIndex Then
            ' Unlike DgvDetalle_CellValidating, having no regime here counts as index 0 instead of
            ' skipping the rules.
            Dim CRegimen As RegimenesDeIva = CType(If(CmbRegimenIva.SelectedIndex < 0, 0, CmbRegimenIva.SelectedIndex), RegimenesDeIva)
            Dim TipoFactura As TiposFacturasRecibidas = CType(If(CmbTipoFactura.SelectedIndex < 0, 0, CmbTipoFactura.SelectedIndex), TiposFacturasRecibidas)
            ' With no invoice date, the rates in force today are used.
            Dim Fecha As Date = If(TxtFechaFactura.DateValue, Date.Today)

            ' The rate is looked up by IVA code at the invoice date and rounded half away from zero.
            If TipoFactura <> TiposFacturasRecibidas.ISP AndAlso Not CInt(CRegimen).IsOneOf(RegimenesDeIva.ExportacionConFactura, RegimenesDeIva.ExportacionSinFactura, RegimenesDeIva.Inversion_Sujeto_Pasivo) Then
                ' For ISP invoices or the three excluded regimes this block is skipped, and
                ' ClImpIVA keeps whatever value it had.
                Dim Iva As Decimal = FENLEREN.Data.Cache.Cache.IVA.GetIva(CStr(FilaActual.Cells(ClIVA).Value), Fecha)
                FilaActual.Cells(ClImpIVA).Value = System.Math.Round((FilaActual.Cells(e.ColumnIndex).Value * Iva) / 100, 2, MidpointRounding.AwayFromZero)
            End If

            If CRegimen = RegimenesDeIva.EspanaPeninsular AndAlso TipoFactura <> TiposFacturasRecibidas.ISP Then
                ' Outside EspanaPeninsular, or on an ISP invoice, ClImpReq is likewise left as it
                ' was.
                Dim Req As Decimal = FENLEREN.Data.Cache.Cache.IVA.GetRecargo(CStr(FilaActual.Cells(ClIVA).Value), Fecha)
                FilaActual.Cells(ClImpReq).Value = System.Math.Round((FilaActual.Cells(e.ColumnIndex).Value * Req) / 100, 2, MidpointRounding.AwayFromZero)
            End If

            ' Retention and IRPF are subtracted. For example, 100 + 21 + 5.20 − 0 − 15 = 111.20.
            ' When writing ClImpTotal raises CellValueChanged for that column, the last branch
            ' updates the invoice total.
            FilaActual.Cells(ClImpTotal).Value = FilaActual.Cells(ClBase).Value + FilaActual.Cells(ClImpIVA).Value + FilaActual.Cells(ClImpReq).Value - FilaActual.Cells(ClRetencion).Value - FilaActual.Cells(ClIRPF).Value

        ElseIf e.ColumnIndex = ClImpIVA.ColumnIndex OrElse e.ColumnIndex = ClImpReq.ColumnIndex OrElse e.ColumnIndex = ClRetencion.ColumnIndex OrElse e.ColumnIndex = ClIRPF.ColumnIndex Then
            ' Typing an amount by hand recomputes only this line's total, never the rates. The
            ' ClImpIVA and ClImpReq writes in the base branch also lead here.
            FilaActual.Cells(ClImpTotal).Value = FilaActual.Cells(ClBase).Value + FilaActual.Cells(ClImpIVA).Value + FilaActual.Cells(ClImpReq).Value - FilaActual.Cells(ClRetencion).Value - FilaActual.Cells(ClIRPF).Value

        ElseIf e.ColumnIndex = ClImpTotal.ColumnIndex Then
            ' A change to any line total re-adds every line through CalculaTotal.
            Call CalculaTotal()
        End If
    End Sub

#End Region

#Region "Listado"

    Private Sub UpdateListaApuntes()
        ' BeginUpdate and EndUpdate hold back repainting while the data is replaced. The columns
        ' are sized to their content and then to the header, and the second pass sets the final
        ' widths.
        LstApuntes.BeginUpdate()
        LstApuntes.SetVirtualData(TFacturasRecibidas.ListaFacturas(50))
        LstApuntes.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        LstApuntes.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        LstApuntes.EndUpdate()
    End Sub

    ''' <summary>
    ''' Lists the purchase delivery notes ("Alb") and returns ("Dev") matched into this invoice
    ''' (FrmConformaCompras), in the order of the LstDocumentosOrigen columns. Only filled while the
    ''' data tab shows.
    ''' </summary>
    Private Sub LoadDocuments()
        ' On any other tab the list keeps whatever rows it showed before.
        If MainTabControl.SelectedTab IsNot TbpDatos Then Exit Sub

        Dim Schema As String = GlobalCompoments.Preferences.CurrentSchema
        ' There is one row per source document. ISNULL takes the fields from whichever join
        ' matched: the delivery note or the return. Importe is the document's own net, and
        ' Conformado adds up what every line of this invoice matched against it.
        Dim SQL As String = String.Format(
            "SELECT CASE WHEN CF.Albaran IS NOT NULL THEN 'Alb' ELSE 'Dev' END AS Tipo, " &
            "ISNULL(CF.Albaran, CF.Devolucion) AS ID, ISNULL(A.Fecha, D.Fecha) AS Fecha, " &
            "ISNULL(A.Proveedor, D.Proveedor) AS Proveedor, ISNULL(A.PrNombreFiscal, D.PrNombreFiscal) AS Nombre, " &
            "ISNULL(A.Neto, D.Neto) AS Importe, SUM(CF.Neto) AS Conformado, ISNULL(A.Referencia, D.Referencia) AS Referencia " &
            "FROM {0}.Conformacion CF " &
            "INNER JOIN {0}.DetalleFacturasRecibidas DT ON DT.ID = CF.DetalleFactura " &
            "LEFT JOIN {0}.AlbaranesCompra A ON A.ID = CF.Albaran " &
            "LEFT JOIN {0}.DevolucionesCompra D ON D.ID = CF.Devolucion " &
            "WHERE DT.Ejercicio = @Ejercicio AND DT.FacturaRecibida = @ID " &
            "GROUP BY CF.Albaran, CF.Devolucion, A.Fecha, D.Fecha, A.Proveedor, D.Proveedor, A.PrNombreFiscal, D.PrNombreFiscal, " &
            "A.Neto, D.Neto, A.Referencia, D.Referencia", Schema)

        Dim Table As New System.Data.DataTable
        ' The exercise comes from the loaded record and the invoice ID from IDTextBox.
        Using RDR As System.Data.Common.DbDataReader = GlobalCompoments.Preferences.CurrentConection.ExecuteRead(SQL,
                    New SqlClient.SqlParameter("@Ejercicio", TFacturasRecibidas.Ejercicio),
                    New SqlClient.SqlParameter("@ID", IDTextBox.Text))
            ' If the reader is Nothing the table stays empty, so the list is cleared instead of
            ' showing stale rows.
            If RDR IsNot Nothing Then Table.Load(RDR)
        End Using
        LstDocumentosOrigen.SetVirtualData(Table)
    End Sub

#End Region

    Private Sub EnableForm()

        ' The invoice is locked once it has an entry number or a Modelo 303 ID.
        Dim [ReadOnLy] As Boolean = (TFacturasRecibidas.NumeroAsiento <> String.Empty OrElse TFacturasRecibidas.IdModelo303 <> String.Empty)

        TxtFactura.ReadOnly = [ReadOnLy]
        TxtFechaFactura.ReadOnly = [ReadOnLy]
        TxtFechaValor.ReadOnly = [ReadOnLy]
        TxtProveedor.ReadOnly = [ReadOnLy]
        CmbRegimenIva.Enabled = Not [ReadOnLy]
        CmbTipoFactura.Enabled = Not [ReadOnLy]
        DgvDetalle.ReadOnly = [ReadOnLy]
        ' Only an entry number blocks posting; a Modelo 303 ID alone still lets the invoice be
        ' posted.
        CmbContabilizar.Enabled = (TFacturasRecibidas.NumeroAsiento = String.Empty)

        ' Deleting needs both the entry number and the Modelo 303 ID to be empty.
        CmdDelete.Enabled = (TFacturasRecibidas.NumeroAsiento = String.Empty AndAlso TFacturasRecibidas.IdModelo303 = String.Empty)

    End Sub

    ''' <summary>
    ''' The invoice total is its detail lines plus outlays and customs duties.
    ''' </summary>
    Private Sub CalculaTotal()

        Dim Total As Decimal

        For Each item As Pribeza.WinForms.DGVRow In DgvDetalle.Rows
            ' The grid's placeholder new row is skipped.
            If Not item.IsNewRow Then
                Total += item.Cells(ClImpTotal).Value
            End If
        Next
        ' An empty outlay or customs box counts as zero. For example, lines of 121.00 and 50.00
        ' with 10.00 outlays and no customs give 181.00.
        TxtTotal.Value = Total + TxtSuplidos.Value.GetValueOrDefault() + TxtAranceles.Value.GetValueOrDefault()
    End Sub

End Class
End Namespace
