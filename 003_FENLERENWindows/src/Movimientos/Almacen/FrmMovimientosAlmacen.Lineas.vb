' Runs the line grid of a warehouse-movement form. It turns cell validation failures into Spanish
' error texts, recalculates the dependent cells of a row when key cells change, and checks article
' and variant codes that are typed or scanned into a row. The print, preview, PDF, email and label
' handlers each call AskForSave with a reason first, then pass the current movement ID to
' PrintHelper, with a template taken from the clicked drop-down item's Tag when there is one.
' TArticulos and TVariantes are shared readers whose current record is moved by several handlers.
' AvoidCallStack stops value-change handling from re-entering itself while it writes cells.
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Math
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Validations
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Maestros.Articulos.Dialogos

Namespace Movimientos.Almacen
Partial Public Class FrmMovimientosAlmacen
    Inherits FENLEREN.Windows.Components.BaseWindow

    ''' <summary>
    ''' Puts a message on the failing cell. Article and warehouse tell a missing value apart from an
    ''' unknown code, and any other reason leaves ErrorText unchanged. Variant and unit of measure
    ''' get one fixed message, whatever the reason.
    ''' </summary>
    Private Sub DgvArticulos_CellValidationFails(sender As Object, e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvArticulos.CellValidationFails
        Select Case e.ColumnIndex
            Case ClArticulo.ColumnIndex
                If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Null Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
                ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotFound Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código Artículo que ha indicado no existe en la base de datos."
                End If
            Case ClAlmacen.ColumnIndex
                If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Null Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Almacén es un campo obligatorio."
                ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotFound Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código Almacén que ha indicado no existe en la base de datos."
                End If
            Case ClVariante.ColumnIndex
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha indicado no existe en la base de datos"
            Case ClUndMedida.ColumnIndex
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La unidad de medida es un campo obligatorio"
        End Select
    End Sub

    ''' <summary>
    ''' Writing cells here raises CellValueChanged again, so AvoidCallStack is set first and makes
    ''' those nested calls return at once. It is cleared only at the end, after every dependent cell
    ''' has been written.
    ''' </summary>
    Private Sub DgvArticulos_CellValueChanged(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvArticulos.CellValueChanged
        If AvoidCallStack Then
            Exit Sub
        End If
        AvoidCallStack = True
        With DgvArticulos.Rows(e.RowIndex).Cells
            If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClAlmacen.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex) Then
                ' Re-reads the article only when the shared reader holds a different one, so
                ' repeated edits on the same row skip the lookup.
                If Not TArticulos.ID = .Item(ClArticulo).DataValue Then
                    TArticulos.Read(.Item(ClArticulo).Value)
                End If
                ' Price and cost both come from GetPMP for the article, warehouse, variant,
                ' location and lot combination. Changing any key column therefore overwrites a
                ' hand-typed price. Price itself is not in the column list above, so editing it
                ' does not reset it.
                .Item(ClPrecio).Value = TArticulos.GetPMP(.Item(ClArticulo).Value, .Item(ClAlmacen).Value,
                                                          .Item(ClVariante).Value, .Item(ClUbicacion).Value,
                                                          .Item(ClLote).Value)
                .Item(ClCoste).Value = TArticulos.GetPMP(.Item(ClArticulo).Value, .Item(ClAlmacen).Value,
                                                         .Item(ClVariante).Value, .Item(ClUbicacion).Value,
                                                         .Item(ClLote).Value)
            End If

            ' Price is in this list so that a manual price edit refreshes the amount. The key
            ' columns are here because the block above may have just rewritten the price.
            If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClAlmacen.ColumnIndex, ClUds.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex, ClPrecio.ColumnIndex) Then
                .Item(ClImporte.ColumnIndex).Value = GetImporteLinea(
                        .Item(ClUds.ColumnIndex).Value,
                        .Item(ClPrecio.ColumnIndex).Value)
            End If

            If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClAlmacen.ColumnIndex, ClVariante.ColumnIndex) Then
                ' Location is looked up from article and warehouse only while its column is
                ' visible. The stock summary is refreshed because these three columns decide which
                ' stock applies.
                If ClUbicacion.Visible Then .Item(ClUbicacion).Value = FENLEREN.Data.Cache.Cache.Articulos.Ubicacion(.Item(ClArticulo).DataValue, .Item(ClAlmacen).DataValue)
                UdpateStockInfo(e.RowIndex)
            End If

            If e.ColumnIndex = ClLote.ColumnIndex Then
                ' Expiry follows the lot, so choosing a different lot replaces the caducidad shown
                ' on the row.
                .Item(ClCaducidad).Value = FENLEREN.Data.Cache.Cache.Articulos.GetCaducidad(.Item(ClArticulo).Value, .Item(ClLote).Value, True)
            End If
        End With
        AvoidCallStack = False
    End Sub

    ''' <summary>
    ''' Scopes variant lookups to the current row's article and shows that row's stock when focus
    ''' enters the grid.
    ''' </summary>
    Private Sub DgvArticulos_Enter(sender As Object, e As EventArgs) Handles DgvArticulos.Enter
        TVariantes.Articulo = DgvArticulos.Rows(DgvArticulos.Row).Cells(ClArticulo).Value
        UdpateStockInfo(DgvArticulos.Row)
    End Sub

    ''' <summary>
    ''' Does the same as Enter each time the current row changes, so the variant scope and stock
    ''' summary follow the selected line.
    ''' </summary>
    Private Sub DgvArticulos_RowEnter(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvArticulos.RowEnter
        TVariantes.Articulo = DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value
        UdpateStockInfo(e.RowIndex)
    End Sub

    Private Sub DgvArticulos_RowValidating(sender As Object, e As Pribeza.WinForms.DGVRowValidatingEventArgs) Handles DgvArticulos.RowValidating
        With DgvArticulos.Rows(e.RowIndex)
            If Not .IsNewRow AndAlso Not .Cells(ClUds).Value <= 0 Then
                If FENLEREN.Data.Cache.Cache.Articulos.MargenMinimo(.Cells(ClArticulo).Value).HasValue Then

                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' One is subtracted for the trailing new-row placeholder. For example, a grid with 5 rows
    ''' including the placeholder shows "4 Lineas".
    ''' </summary>
    Private Sub DgvArticulos_UpdateSummaryCell(sender As Object, e As Pribeza.WinForms.UpdateSummaryEventArgs) Handles DgvArticulos.UpdateSummaryCell
        If e.ColumnIndex = ClArticulo.ColumnIndex Then
            DgvArticulos.Columns(ClArticulo.ColumnIndex).SummaryCell.Value = (DgvArticulos.Rows.Count - 1).ToString & " Lineas"
        End If
    End Sub

    ''' <summary>
    ''' Exports with the default template. The confirmation appears only when ExportToDisk returns
    ''' True.
    ''' </summary>
    Private Sub CmdExportPDF_Click(sender As Object, e As EventArgs) Handles CmdExportPDF.ButtonClick
        If AskForSave(SaveReasons.ExportPDF) Then
            If PrintHelper.ExportToDisk(TMovimientosAlmacen.ID, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat) Then
                MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The drop-down is closed first so it does not stay open behind the save prompt. The template
    ''' comes from the clicked item's Tag.
    ''' </summary>
    Private Sub CmdExportPDF_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CmdExportPDF.DropDownItemClicked
        CmdExportPDF.DropDown.Close()
        If AskForSave(SaveReasons.ExportPDF) Then
            If PrintHelper.ExportToDisk(TMovimientosAlmacen.ID, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag)) Then
                MessageBox.Show("El documento se ha exportado correctamente", "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prints the saved movement with the default template, but only once AskForSave agrees.
    ''' </summary>
    Private Sub CmdPrint_Click(sender As Object, e As EventArgs) Handles CmdPrint.ButtonClick
        If AskForSave(SaveReasons.Print) Then
            PrintHelper.Print(TMovimientosAlmacen.ID)
        End If
    End Sub

    ''' <summary>
    ''' Same as the main print button, but uses the template named by the clicked item's Tag.
    ''' </summary>
    Private Sub CmdPrint_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CmdPrint.DropDownItemClicked
        CmdPrint.DropDown.Close()
        If AskForSave(SaveReasons.Print) Then
            PrintHelper.Print(TMovimientosAlmacen.ID, Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
        End If
    End Sub

    ''' <summary>
    ''' Previews the saved movement with the default template.
    ''' </summary>
    Private Sub CmdPrintPreview_Click(sender As Object, e As EventArgs) Handles CmdPrintPreview.ButtonClick
        If AskForSave(SaveReasons.PrintPreview) Then
            PrintHelper.PrintPreview(TMovimientosAlmacen.ID)
        End If
    End Sub

    ''' <summary>
    ''' Previews with the template named by the clicked item's Tag.
    ''' </summary>
    Private Sub CmdPrintPreview_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CmdPrintPreview.DropDownItemClicked
        CmdPrintPreview.DropDown.Close()
        If AskForSave(SaveReasons.PrintPreview) Then
            PrintHelper.PrintPreview(TMovimientosAlmacen.ID, Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
        End If
    End Sub

    Private Sub TsClonaAlbaran_Click(sender As Object, e As EventArgs) Handles TsClonaMovimiento.Click
        Dim Texto_Nuevo As String = String.Empty
        ' When there are no pending changes it goes straight to Save. Otherwise only an explicit
        ' No aborts. Save is called in both cases, and its result decides whether copying
        ' continues.
        If Not Modified OrElse MessageBox.Show("Debe guardar los cambios pendientes antes de duplicar el movimiento. ¿Desea guardarlos ahora?", "¿Guardar cambios?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.No Then
            If Save() Then
                ' Copying needs a loaded record. It stops here if there is none, even after a
                ' successful save.
                If Not DB.Found() Then
                    MessageBox.Show("Debe seleccionar el movimiento que desea copiar.", "Seleccione un movimiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                If Pribeza.WinForms.InputBox.ShowDialog("Copiar movimiento", "Indique el Código o Serie que desea para el nuevo movimiento.", Texto_Nuevo, 10) <> DialogResult.Cancel Then
                    ' Normalises the new code: trimmed and upper-cased, with empty input becoming
                    ' ".". Values not ending in "." are zero-padded to 10 characters, so "123"
                    ' becomes "0000000123". "A." and "." are kept unchanged.
                    Texto_Nuevo = Texto_Nuevo.ToUpper.Trim
                    If Texto_Nuevo = String.Empty Then Texto_Nuevo = "."
                    If Not Texto_Nuevo.EndsWith(".") Then Texto_Nuevo = Texto_Nuevo.PadLeft(10, "0"c)
                    If CopyTo(Texto_Nuevo) Then MessageBox.Show("Proceso de copia completado. El nuevo registro cargado en pantalla.", "Copia completada", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Batch printing works independently of the current record, so no save is requested.
    ''' </summary>
    Private Sub CmdPrintMany_Click(sender As Object, e As EventArgs) Handles CmdPrintMany.Click
        PrintHelper.PrintMany()
    End Sub

    ''' <summary>
    ''' Sends the current movement as a PDF with the default template after the save check.
    ''' </summary>
    Private Sub CmdSendMail_Click(sender As Object, e As EventArgs) Handles CmdSendMail.ButtonClick
        If AskForSave(SaveReasons.SendEmail) Then
            Using SelectEMail As New DlgSelectEMail
                PrintHelper.SendByEmail(TMovimientosAlmacen.ID, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Sends the PDF using the template from the clicked item's Tag.
    ''' </summary>
    Private Sub CmdSendMail_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CmdSendMail.DropDownItemClicked
        CmdSendMail.DropDown.Close()
        If AskForSave(SaveReasons.SendEmail) Then
            Using SelectEMail As New DlgSelectEMail
                PrintHelper.SendByEmail(TMovimientosAlmacen.ID, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Uses the PrintPreview save reason. The label dialog comes from the injection container and
    ''' is disposed by Using.
    ''' </summary>
    Private Sub TsPrintLabels_Click(sender As Object, e As EventArgs) Handles TsPrintLabels.Click
        If AskForSave(SaveReasons.PrintPreview) Then
            Using PrintDialog As DlgImprimirEtiquetasArt = Pribeza.Injection.Injection.Resolve(Of DlgImprimirEtiquetasArt)()
                For Each Row As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                    ' The placeholder new row is skipped. Every other row passes its stored
                    ' DataValues, with units as the label quantity.
                    If Not Row.IsNewRow Then
                        PrintDialog.AddRow(
                            Row.Cells(ClArticulo).DataValue,
                            Row.Cells(ClNombreArticulo).DataValue,
                            Row.Cells(ClVariante).DataValue,
                            Row.Cells(ClNombreVariante).DataValue,
                            Row.Cells(ClUndMedida).DataValue,
                            Row.Cells(ClLote).DataValue,
                            Row.Cells(ClCaducidad).DataValue,
                            Row.Cells(ClUds).DataValue)
                    End If
                Next
                PrintDialog.ShowDialog(Me)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Shows stock in the grid footer. The article-and-warehouse total goes under the article name.
    ''' When the variant column is visible, the article, warehouse and variant total goes under the
    ''' variant name.
    ''' </summary>
    Private Sub UdpateStockInfo(ByVal RowIndex As Integer)
        Dim CodArticulo As String = DgvArticulos.Rows(RowIndex).Cells(ClArticulo).Value
        Dim Stock_Articulo As Decimal = TArticulos.GetStock(
            CodArticulo,
            CStr(DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value))
        ' FormatNumber uses the company's unit decimals, always shows a leading zero, never uses
        ' parentheses for negatives, and groups digits. For example, 1234.5 with 2 decimals gives
        ' 1,234.50 in the current culture's separators.
        ClNombreArticulo.SummaryCell.Value = FormatNumber(
            Stock_Articulo,
            Preferences.CurrentEmpresa.DecimalesUnidades,
            TriState.True,
            TriState.False,
            TriState.True) & " Unidades en Stock"
        If ClVariante.Visible Then
            Dim Stock_Variante As Decimal = TArticulos.GetStock(
                CodArticulo,
                CStr(DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value),
                CStr(DgvArticulos.Rows(RowIndex).Cells(ClVariante).Value))
            ClNombreVariante.SummaryCell.Value = FormatNumber(
                Stock_Variante,
                Preferences.CurrentEmpresa.DecimalesUnidades,
                TriState.True,
                TriState.False,
                TriState.True) & " Uds en Stock"
        End If

    End Sub

    ''' <summary>
    ''' Takes the event arguments ByRef so it can replace the entered value with the article ID. An
    ''' empty entry is left for the grid's own null handling.
    ''' </summary>
    Private Sub ValidateArticulo(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
        If Not e.NewValue = String.Empty Then
            Dim FindCode As String = e.NewValue
            ' For companies with fixed-length codes the code is zero-padded. With CdArChars set to
            ' 6, "42" becomes "000042". Only the plain-code fallback uses this; the barcode lookup
            ' gets the raw text.
            If Preferences.CurrentEmpresa.CdArFixed Then
                FindCode = FindCode.PadLeft(Preferences.CurrentEmpresa.CdArChars, "0"c)
            End If
            Dim Cantidad As Decimal = Nothing
            Dim UnidadMedida As String = String.Empty
            Dim Variante As String = Nothing
            Dim Lote As String = String.Empty
            Dim Caducidad As Date? = Nothing
            With e
                ' Lote and Caducidad go to UnPackEan128 with the raw entry. Lote is written to the
                ' row below only when it is not empty or the article changes.
                UnPackEan128(.NewValue, Lote, Caducidad)
                ' Tries the barcode first, which can also supply unit, variant and quantity. If
                ' that fails it reads by the padded article code.
                If TArticulos.ReadByBarcode(.NewValue, UnidadMedida, Variante, Cantidad) _
                OrElse TArticulos.Read(FindCode) Then
                    If Not TArticulos.Found Then
                        CType(DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex), Pribeza.WinForms.DGVTextBoxCell).ErrorText = "El Código de Artículo es un campo obligatorio."
                        .Cancel = True
                        .Handled = True
                        Exit Sub
                    End If
                    ' The cell ends up holding the canonical article ID, not the scanned or typed
                    ' text.
                    e.NewValue = TArticulos.ID
                    e.Handled = True
                    If TArticulos.Obsoleto = Obsolescencias.Obsoleto Then
                        CType(DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo), Pribeza.WinForms.DGVTextBoxCell).ErrorText = "El artículo indicado está marcado como obsoleto y no puede ser vendido."
                        .Cancel = True
                        Exit Sub
                    End If
                    With DgvArticulos.Rows(e.RowIndex)
                        ' Lot and expiry are replaced when the article changes or the barcode
                        ' carried a lot. Re-entering the same article without a lot keeps what the
                        ' row already had.
                        If Not .Cells(ClArticulo).Value = e.NewValue OrElse Not Lote = String.Empty Then
                            .Cells(ClLote).Value = Lote
                            .Cells(ClCaducidad).Value = Caducidad
                        End If
                        ' The row's defaults are rebuilt only for a new article, or for a barcode
                        ' that names a different variant. Retyping the same code leaves quantity,
                        ' unit and warehouse untouched.
                        If Not .Cells(ClArticulo).Value = e.NewValue OrElse
                            Not Variante Is Nothing AndAlso Not .Cells(ClVariante).DataValue = Variante Then

                            .Cells(ClNombreArticulo).Value = TArticulos.ComputedName
                            If Preferences.CurrentEmpresa.GestionaVariantes Then
                                TVariantes.Articulo = e.NewValue
                                TVariantes.Read(Variante)
                                .Cells(ClVariante).DataValue = Variante
                                .Cells(ClNombreVariante).DataValue = TVariantes.Nombre
                            End If
                            ' Warehouse and its name default to the form header only when the row
                            ' has none yet.
                            If String.IsNullOrEmpty(.Cells(ClAlmacen).DataValue) Then .Cells(ClAlmacen).DataValue = TxtAlmacen.Text
                            If String.IsNullOrEmpty(.Cells(ClNombreAlmacen).DataValue) Then .Cells(ClNombreAlmacen).Value = TxtNombreAlmacen.Text
                            If ClUbicacion.Visible Then .Cells(ClUbicacion).Value = FENLEREN.Data.Cache.Cache.Articulos.Ubicacion(e.NewValue, .Cells(ClAlmacen).DataValue)
                            ' A unit carried by the barcode wins over the article's default unit.
                            .Cells(ClUndMedida).DataValue = If(String.IsNullOrEmpty(UnidadMedida), TArticulos.UndMedida, UnidadMedida)
                            ' Cantidad starts as Nothing, which for Decimal is 0. Without a
                            ' barcode quantity the units become 0.
                            .Cells(ClUds).Value = Cantidad
                            .Cells(ClTipoMovimiento).DataValue = TxtTipoMov.Text
                            If Not TArticulos.Aviso = String.Empty Then
                                MessageBox.Show(TArticulos.Aviso, "Aviso de artículo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                            ' Articles flagged TextoVariable open the line text editor straight
                            ' away.
                            If TArticulos.TextoVariable Then
                                EditaTextoLinea()
                            End If
                        End If
                    End With
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Resolves the entered variant against the row's article, by name first and then by code.
    ''' </summary>
    Private Sub ValidateVariante(ByRef e As Pribeza.WinForms.DGVCellValidatingEventArgs)
        If Not e.NewValue = String.Empty Then
            Dim CodArticulo As String = DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).DataValue
            ' A False result from ReadByName is treated as a read error, and the connection's last
            ' error message is shown.
            If Not TVariantes.ReadByName(CodArticulo, e.NewValue) Then
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = TVariantes.ICONN.LastErrorMsg.Message
                e.Cancel = True
                Exit Sub
            End If
            ' When no variant matches the name, the first four characters are dropped from values
            ' longer than four and the rest is read as a code. For example, "ABCD01" is read as
            ' "01", while "AB" is read as is.
            If Not TVariantes.Found Then
                Dim New_Value As String = e.NewValue
                If New_Value.Length > 4 Then New_Value = New_Value.Substring(4)
                TVariantes.Read(New_Value)
                e.Handled = True
                If Not TVariantes.Found Then
                    DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el código de variante especificado."
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            If TVariantes.Obsoleto = Obsolescencias.Obsoleto Then
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de variante que ha proporcionado se encuentra obsoleto."
                e.Cancel = True
                Exit Sub
            End If
            ' Shows the variant name on the row and stores the variant ID in the cell instead of
            ' what was typed.
            DgvArticulos.Rows(e.RowIndex).Cells(ClNombreVariante).Value = TVariantes.Nombre
            e.NewValue = TVariantes.ID
            e.Handled = True
        End If
    End Sub

End Class
End Namespace
