' Event handlers for the article maintenance form: they keep the unit-of-measure combo and grid
' columns in step, normalise a typed article code, reject duplicate warehouses and suppliers in
' their grids, and recalculate tariff margins. They also open purchase and sales documents from
' the history lists, draw the annual sales chart and let the user rotate it, and import images.
' Most handlers read or write the shared TArticulos record. Chart handlers save their settings to
' GlobalCompoments.Preferences.CurrentUser and skip that while IsLoading is set. The 3D drag
' depends on MouseDown storing ChartMouseLocation, MouseMove consuming it and MouseUp saving the
' angles and clearing it.
Imports Pribeza.Data
Imports Pribeza.WinForms

Imports FENLEREN.Data
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Cache

Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Config
Imports FENLEREN.Windows.BaseControls

Namespace Maestros.Articulos
    Partial Public Class FrmArticulos
        Inherits BaseWindow

#Region " Manager Events "

        ''' <summary>
        ''' Every tab change reloads the documents, so the history and chart data follow the tab the
        ''' user is viewing.
        ''' </summary>
        Private Sub MainTab_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainTab.SelectedIndexChanged
            LoadDocuments()
        End Sub

#End Region

#Region " Window Events "

#End Region

#Region " Form Events "

        Private Sub CmbIVA_AfterEditValue(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbIVA.AfterEditValue
            ' Refills the tax combo from the Impuestos table on the default connection, using its
            ' Nombre column for display, each time the value is edited.
            CmbIVA.LoadTable(IConn.DefaultConnection, "Main", "Impuestos", "Nombre")
        End Sub

        Private Sub CmbUdMedida_AfterEditValue(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbUdMedida.AfterEditValue
            ' Reloads the unit list into the ClUdMedida grid column, which is then the single
            ' source that is copied into the barcode, tariff and ClFidUdMedida columns below.
            ClUdMedida.LoadTable(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")
            ClCodBarrasUdMedida.Items.Clear()
            ClCodBarrasUdMedida.Items.AddRange(ClUdMedida.Items)
            ClTarifaUdMedida.Items.Clear()
            ClTarifaUdMedida.Items.AddRange(ClUdMedida.Items)
            ClFidUdMedida.Items.Clear()
            ClFidUdMedida.Items.AddRange(ClUdMedida.Items)

            ' The selected id is captured before clearing, because Items.Clear drops the current
            ' selection. It is put back after the refill, so the user's unit survives the reload.
            Dim selItem As String = CmbUdMedida.IdValue

            CmbUdMedida.Items.Clear()
            CmbUdMedida.Items.AddRange(ClUdMedida.Items.ToArray)

            CmbUdMedida.IdValue = selItem

        End Sub

        Private Sub CmbUndMedida_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbUdMedida.SelectedIndexChanged
            ' The purchase unit follows the main unit only while it has no selection (-1) or is
            ' disabled, so a unit the user chose on purpose is kept.
            If CmbUdMedidaCompra.SelectedIndex = -1 OrElse CmbUdMedidaCompra.Enabled = False Then
                CmbUdMedidaCompra.SelectedIndex = CmbUdMedida.SelectedIndex
            End If

            If CmbUdMedidaVenta.SelectedIndex = -1 OrElse CmbUdMedidaVenta.Enabled = False Then
                CmbUdMedidaVenta.SelectedIndex = CmbUdMedida.SelectedIndex
            End If

            ' Both handlers are called directly so their warnings are checked again against the
            ' new main unit, even when the purchase or sale selection itself did not change and so
            ' raised no event.
            CmbUndMedidaCompra_SelectedIndexChanged(CmbUdMedidaCompra, New System.EventArgs)

            CmbUndMedidaVenta_SelectedIndexChanged(CmbUdMedidaVenta, New System.EventArgs)

        End Sub


        Private Sub CmbUndMedidaCompra_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbUdMedidaCompra.SelectedIndexChanged
            ' Any previous warning is cleared first, so the icon shows only while the current
            ' choice still lacks a conversion factor.
            WarningProvider.SetError(sender, Nothing)
            ' A warning appears only when the purchase unit differs from the main unit and
            ' ComprobarUnidadMedida rejects it. Choosing the main unit never warns.
            If CmbUdMedidaCompra.SelectedIndex <> CmbUdMedida.SelectedIndex _
            AndAlso Not ComprobarUnidadMedida(CmbUdMedidaCompra.DataBaseValue) Then

                ' A negative padding of 40 moves the warning icon back inside the combo's own area
                ' instead of to its right.
                WarningProvider.SetIconPadding(CmbUdMedidaCompra, -40)
                WarningProvider.SetError(CmbUdMedidaCompra, "Debe indicar el factor de conversión de esta unidad de medida.")

            End If
        End Sub

        Private Sub CmbUndMedidaVenta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbUdMedidaVenta.SelectedIndexChanged
            ' Same rule as the purchase unit: clear the old warning, then warn only for a unit
            ' that differs from the main unit and fails ComprobarUnidadMedida.
            WarningProvider.SetError(sender, Nothing)
            If CmbUdMedidaVenta.SelectedIndex <> CmbUdMedida.SelectedIndex _
            AndAlso Not ComprobarUnidadMedida(CmbUdMedidaVenta.DataBaseValue) Then

                WarningProvider.SetIconPadding(CmbUdMedidaVenta, -40)
                WarningProvider.SetError(CmbUdMedidaVenta, "Debe indicar el factor de conversión de esta unidad de medida.")

            End If
        End Sub

        Private Sub IdText_PreviewValidating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles IdText.PreviewValidating

            ' An empty code is left alone. A code of at most CdArChars characters that ends in "."
            ' also skips every step below and is kept as typed.
            If IdText.Text <> String.Empty Then
                If IdText.Text.Length > GlobalCompoments.Preferences.CurrentEmpresa.CdArChars OrElse Not IdText.Text.Trim.EndsWith(".") Then
                    ' Normalisation happens only when no article has this exact code. An existing
                    ' code is accepted unchanged.
                    If Not TArticulos.Exists(IdText.Text, False) Then

                        ' The text is tried as a barcode first. On a hit the box gets that
                        ' article's ID and padding or truncation is skipped.
                        If TArticulos.ReadByBarcode(IdText.Text, Nothing, Nothing, 0D) Then
                            IdText.Text = TArticulos.ID
                            Return
                        End If

                        Dim Codigo As String = IdText.Text.Trim
                        ' With CdArChars = 6 and CdArFixed set, "42" becomes "000042". Without
                        ' CdArFixed it stays "42". The length test above uses the untrimmed text,
                        ' while padding works on the trimmed value.
                        If GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed AndAlso Codigo.Length < GlobalCompoments.Preferences.CurrentEmpresa.CdArChars Then
                            Codigo = Codigo.PadLeft(GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "0"c)
                        End If
                        ' Codes longer than CdArChars are cut to their first characters, e.g.
                        ' "1234567" with 6 chars becomes "123456". This applies whether or not
                        ' CdArFixed is set.
                        If Codigo.Length > GlobalCompoments.Preferences.CurrentEmpresa.CdArChars Then
                            Codigo = Codigo.Substring(0, GlobalCompoments.Preferences.CurrentEmpresa.CdArChars)
                        End If
                        IdText.Text = Codigo

                    End If
                End If
            End If

        End Sub

        Private Sub CmdWeb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdWeb.Click
            ' Validate runs before opening the link, so pending edits on the form are checked
            ' first. Nothing happens when the web field is empty.
            If TxtWeb.Text <> String.Empty AndAlso Validate() Then
                Dim linkWeb As String = TxtWeb.Text

                If Not TxtWeb.Text.ToLower.StartsWith("http://") AndAlso Not TxtWeb.Text.ToLower.StartsWith("https://") Then
                    linkWeb = "http://" & linkWeb
                End If

                Try
                    ' Process.Start passes the URL to the operating system's default handler. Any
                    ' failure is reported with an information message rather than raised.
                    Diagnostics.Process.Start(linkWeb)
                Catch ex As Exception
                    MessageBox.Show("Dirección de página web no reconocida por el sistema operativo.", "No reconocido", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
        End Sub

        Private Sub ChkNoStock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNoStock.CheckedChanged
            ' Stock warnings make no sense for an article without stock control, so the box is
            ' disabled and also unchecked, never left checked while disabled.
            ChkAvisos.Enabled = Not ChkNoStock.Checked
            If Not ChkAvisos.Enabled Then ChkAvisos.Checked = False
        End Sub

        Private Sub DGVTarifas_CellValueChanged(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVTarifas.CellValueChanged
            ' When a tariff is chosen on a row that has no unit yet, the unit defaults to the
            ' article's main unit, but only if the unit list has entries to choose from.
            If e.ColumnIndex = CLTarifa.ColumnIndex Then
                Dim udMed As DGVComboBoxCell = CType(DGVTarifas.Rows(e.RowIndex).Cells(ClTarifaUdMedida), DGVComboBoxCell)
                If udMed.Value Is Nothing AndAlso udMed.Items.Count > 0 Then
                    udMed.DataValue = CmbUdMedida.IdValue
                End If
            End If

            ' A change to the tariff, unit, price or discount column recalculates that row. Edits
            ' to other columns, including the net and margin columns, do not.
            If e.ColumnIndex.IsOneOf(CLTarifa.ColumnIndex, ClTarifaUdMedida.ColumnIndex, ClTarifaPrecio.ColumnIndex, ClTarifaDto.ColumnIndex) Then

                With DGVTarifas.Rows(e.RowIndex)
                    ' The conversion factor for the row's unit comes from the article cache, keyed
                    ' by article ID and the unit id in the row.
                    Dim FactorConversion As Decimal = FENLEREN.Data.Cache.Cache.Articulos.FactorConversion(TArticulos.ID, _
                                                CStr(.Cells(ClTarifaUdMedida).DataValue))

                    ' The calculation receives the article's IVA and PMP, the row's price,
                    ' discount and tariff, and the conversion factor. Its last three arguments are
                    ' the row's net-price and two margin cells.
                    TArticulos.CalculaMargenes(TArticulos.IVA, _
                                               TArticulos.GetPMP, _
                                               .Cells(ClTarifaPrecio).DataValue, _
                                               .Cells(ClTarifaDto).DataValue, _
                                               .Cells(CLTarifa).DataValue, _
                                               FactorConversion, _
                                               .Cells(ClTarifaNeto).DataValue, _
                                               .Cells(ClMargenPV).DataValue, _
                                               .Cells(ClMargenPM).DataValue)
                End With

            End If

        End Sub

        Private Sub DgvArticAlmacen_CellValidating(ByVal sender As Object, ByVal e As DGVCellValidatingEventArgs) Handles DgvArticAlmacen.CellValidating
            ' Only the warehouse column is checked. The new value is compared against every other
            ' non-new row.
            If e.ColumnIndex = ClAlmacenArticulo.ColumnIndex Then
                For i As Integer = 0 To DgvArticAlmacen.Rows.Count - 1
                    Dim row As DGVRow = DgvArticAlmacen.Rows(i)

                    If Not row.IsNewRow AndAlso i <> e.RowIndex Then
                        ' The new value is left-padded to two digits before comparing, so typing
                        ' "3" is caught as a duplicate of an existing "03".
                        If row.Cells(e.ColumnIndex).Value <> e.NewValue.ToString.PadLeft(2, "0"c) Then
                            Continue For

                        Else
                            DgvArticAlmacen.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El almacén seleccionado ya se encuentra en la lista para este artículo."
                            ' Cancel keeps the cell in edit mode and Handled stops further
                            ' processing of the event. The row also shows the error text.
                            e.Cancel = True
                            e.Handled = True

                        End If
                    End If

                Next
            End If

        End Sub

        Private Sub DgvProvArt_CellValidating(ByVal sender As Object, ByVal e As DGVCellValidatingEventArgs) Handles DgvProvArt.CellValidating
            If e.ColumnIndex = ClProvProveedor.ColumnIndex Then

                ' A duplicate check runs only when the typed code reads as an existing supplier.
                ' The comparison uses the ID that TProveedores reports, not the raw text typed.
                If TProveedores.Read(CStr(e.NewValue)) AndAlso TProveedores.Found Then
                    For Each Row As DGVRow In DgvProvArt.Rows
                        ' The row being edited and the new-row placeholder are skipped so a row
                        ' never counts as a duplicate of itself.
                        If Not Row.IsNewRow AndAlso Row IsNot DgvProvArt.Rows(e.RowIndex) Then

                            If Row.Cells(ClProvProveedor).Value <> TProveedores.ID Then
                                Continue For

                            Else
                                DgvProvArt.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Código de proveedor repetido!"
                                e.Cancel = True
                                ' The first clash is enough: the edit is cancelled and the scan
                                ' stops.
                                Exit Sub

                            End If
                        End If
                    Next
                End If

            End If

        End Sub

        Private Sub TxtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNombre.TextChanged
            ' The title is built from TArticulos, not from the text box, giving the form "ID:
            ' Nombre" as held in the article record.
            LblTitulo.Text = String.Format("{0}: {1}", TArticulos.ID, TArticulos.Nombre)
        End Sub

        Private Sub TxtReferencia_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtReferencia.Validating
            ' The text is replaced with what NextReferencia returns before the duplicate check, so
            ' the check always tests the final value.
            TxtReferencia.Text = TArticulos.NextReferencia(TxtReferencia.Text)

            If TArticulos.CheckDuplicate(TxtReferencia.Text) Then
                ErrorProvider.SetIconPadding(sender, -20)
                ' Cancelling validation keeps focus in the field until a non-duplicate reference
                ' is entered. The negative padding puts the error icon inside the box.
                e.Cancel = True
                ErrorProvider.SetError(sender, _
                                       "La referencia proporcionada está duplicada en la base de datos." & _
                                       " Usela en el campo código para acceder al artículo que la usa.")
            End If

        End Sub

        Private Sub CtxAddImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtxAddImage.Click
            ' The context-menu items trigger the matching buttons, so each image action has a
            ' single code path. Export goes to CmdSaveImage.
            CmdAddImage.PerformClick()

        End Sub

        Private Sub CtxEditImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtxEditImage.Click
            CmdEditImage.PerformClick()

        End Sub

        Private Sub CtxRemoveImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtxRemoveImage.Click
            CmdRemoveImage.PerformClick()

        End Sub

        Private Sub CtxExportImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtxExportImage.Click
            CmdSaveImage.PerformClick()

        End Sub

        Private Sub ShowCompra(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstHistoricoCompras.ItemActivate, LstDetalleCompras.ItemActivate
            ' Activation with nothing selected is ignored.
            If CType(sender, Pribeza.WinForms.ListView).SelectedIndices.Count = 0 Then Exit Sub

            ' ShowForm may return Nothing, in which case nothing is loaded.
            Dim frm As Movimientos.Compras.FrmAlbaranesCompra = _
                            Tools.Tools.ShowForm(GetType(Movimientos.Compras.FrmAlbaranesCompra))

            If frm IsNot Nothing Then
                If sender Is LstHistoricoCompras Then
                    ' In the history list the document id is in the third column (SubItems(2)). In
                    ' the detail list it is the item's own text.
                    frm.IDTextBox.Text = LstHistoricoCompras.GetVirtualItem(LstHistoricoCompras.SelectedIndices(0)).SubItems(2).Text
                Else
                    frm.IDTextBox.Text = LstDetalleCompras.GetVirtualItem(LstDetalleCompras.SelectedIndices(0)).Text
                End If

                ' Validar on the id box makes the opened form load the document just written into
                ' it.
                frm.IDTextBox.Validar()

            End If

        End Sub
        Private Sub LstHistoricoCompras_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstHistoricoCompras.SelectedIndexChanged
            ' With no history row selected the detail list is emptied rather than left showing the
            ' previous document.
            If LstHistoricoCompras.SelectedIndices.Count = 0 Then
                LstDetalleCompras.SetVirtualData(Nothing)
                Exit Sub
            End If

            Dim vi As ListViewItem = LstHistoricoCompras.GetVirtualItem(LstHistoricoCompras.SelectedIndices(0))

            ' The detail list is filled for the document keyed by the selected history row's first
            ' column.
            TArticulos.FillHistCompras(LstDetalleCompras, vi.Text)

        End Sub

        Private Sub ShowVenta(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstHistoricoVentas.ItemActivate, LstDetalleVentas.ItemActivate
            Dim lst As Pribeza.WinForms.ListView = CType(sender, Pribeza.WinForms.ListView)
            If lst.SelectedIndices.Count = 0 Then Exit Sub

            Dim selItem As String = String.Empty
            If lst Is LstHistoricoVentas Then
                ' Sales history keeps the document reference in SubItems(4). The detail list keeps
                ' it in the item text.
                selItem = lst.GetVirtualItem(lst.SelectedIndices(0)).SubItems(4).Text
            Else
                selItem = lst.GetVirtualItem(lst.SelectedIndices(0)).Text
            End If

            Dim frm As DataForm = Nothing

            ' A reference starting with "AV" opens FrmAlbaranesVenta. Anything else opens
            ' FrmTickets.
            If selItem.StartsWith("AV") Then
                frm = Tools.Tools.ShowForm(GetType(Movimientos.Ventas.FrmAlbaranesVenta))
            Else
                frm = Tools.Tools.ShowForm(GetType(Movimientos.TPV.FrmTickets))
            End If

            If frm IsNot Nothing Then
                ' The first three characters are dropped before the id is passed on, so the
                ' two-letter prefix and the character after it never reach the id box.
                frm.IDTextBox.Text = selItem.Substring(3)
                frm.IDTextBox.Validar()
            End If

        End Sub
        Private Sub LstHistoricoVentas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstHistoricoVentas.SelectedIndexChanged
            If LstHistoricoVentas.SelectedIndices.Count = 0 Then
                LstDetalleVentas.SetVirtualData(Nothing)
                Exit Sub
            End If

            Dim vi As ListViewItem = LstHistoricoVentas.GetVirtualItem(LstHistoricoVentas.SelectedIndices(0))

            ' Detail rows are requested by the selected row's first column and its third column
            ' (SubItems(2)).
            TArticulos.FillHistVentas(LstDetalleVentas, vi.Text, vi.SubItems(2).Text)

        End Sub

        Private Sub LstDiagramaVentas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstDiagramaVentas.SelectedIndexChanged
            Dim selItem As String = String.Empty

            ' With no row selected an empty key is passed, which FillDiagVentas receives as the
            ' selection.
            If LstDiagramaVentas.SelectedIndices.Count > 0 Then
                selItem = LstDiagramaVentas.SelectedItems(0).Text
            End If
            ' The annual sales list is rebuilt from the initial year and the number of years to
            ' compare before the chart is redrawn from it. The count goes through CByte, so it
            ' must stay within 0..255.
            TArticulos.FillDiagVentas(LstVentasAnuales, _
                                      CInt(TxtEjercicioInicial.Value), _
                                      CByte(TxtEjerciciosAComparar.Value), selItem)

            DibujaDiagrama()

        End Sub

        Private Sub Ejercicio_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEjercicioInicial.ValueChanged, TxtEjerciciosAComparar.ValueChanged
            ' While the form is loading these changes are ignored, so filling the controls neither
            ' saves preferences nor reloads documents. Only the number of years is saved as a
            ' preference; the initial year is not.
            If Not IsLoading Then
                GlobalCompoments.Preferences.CurrentUser.ChartYears = CByte(TxtEjerciciosAComparar.Value)
                GlobalCompoments.Preferences.CurrentUser.Update()
                LoadDocuments()
            End If
        End Sub

        Private Sub DibujaDiagrama()
            ' Without a chart there is nothing to draw. ConGrafico guards every direct use of
            ' MainChart.
            If Not ConGrafico Then Exit Sub
            MainChart.Series.Clear()

            For Each lvg As ListViewGroup In LstVentasAnuales.Groups
                ' One series is made per list group, named after the group header, so points can
                ' be found by header below.
                Dim serie As New DataVisualization.Charting.Series(lvg.Header)

                ' Style index 0, 1 or 2 maps to column, line or area. Any other index leaves the
                ' series with its default chart type.
                Select Case RbgChartStyle.SelectedIndex
                    Case 0 : serie.ChartType = DataVisualization.Charting.SeriesChartType.Column
                    Case 1 : serie.ChartType = DataVisualization.Charting.SeriesChartType.Line
                    Case 2 : serie.ChartType = DataVisualization.Charting.SeriesChartType.Area
                End Select

                ' Inserting at position 0 puts the series in reverse group order.
                MainChart.Series.Insert(0, serie)

            Next

            For Each lvi As ListViewItem In LstVentasAnuales.Items
                ' The TOTAL row is left out. Each other row adds one point whose X label is the
                ' first three characters of its text.
                If lvi.Text <> "TOTAL" Then
                    ' The Y value comes from the sub-item chosen by the content selector, offset
                    ' by one so index 0 reads the first value column after the row label.
                    MainChart.Series(lvi.Group.Header).Points.AddXY( _
                        lvi.Text.Substring(0, 3), CDec(lvi.SubItems(RbgChartContent.SelectedIndex + 1).Text))
                End If

            Next

            ' The axes are rescaled after all series are replaced, so the ranges fit the new data.
            MainChart.ChartAreas(0).RecalculateAxesScale()

        End Sub

        Private Sub ChkChart3D_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkChart3D.CheckedChanged
            ' The 3D flag is saved only outside loading, but it is applied to the chart in both
            ' cases, so a saved preference still shows when the form opens.
            If Not IsLoading Then
                GlobalCompoments.Preferences.CurrentUser.Chart3D = ChkChart3D.Checked
                GlobalCompoments.Preferences.CurrentUser.Update()
            End If

            If ConGrafico Then MainChart.ChartAreas(0).Area3DStyle.Enable3D = ChkChart3D.Checked

        End Sub

        Private Sub ChartChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbgChartContent.SelectedIndexChanged, RbgChartStyle.SelectedIndexChanged
            If Not IsLoading Then
                ' An index of -1 (no option selected) is not saved. The index is cast straight to
                ' ChartValues or ChartStyles, so the option order must match those enums.
                If RbgChartContent.SelectedIndex >= 0 Then
                    GlobalCompoments.Preferences.CurrentUser.ChartValue = CType(RbgChartContent.SelectedIndex, Data.MainTables.ChartValues)
                End If
                If RbgChartStyle.SelectedIndex >= 0 Then
                    GlobalCompoments.Preferences.CurrentUser.ChartStyle = CType(RbgChartStyle.SelectedIndex, Data.MainTables.ChartStyles)
                End If

                GlobalCompoments.Preferences.CurrentUser.Update()
                DibujaDiagrama()
            End If

        End Sub

        Private Sub MainChart_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MainChart.MouseDown
            If Not ConGrafico Then Exit Sub

            ' A drag starts only with the left button and only in 3D mode. In 2D
            ' ChartMouseLocation stays Nothing and MouseMove does nothing.
            If e.Button = MouseButtons.Left AndAlso _
                MainChart.ChartAreas(0).Area3DStyle.Enable3D = True Then
                Me.ChartMouseLocation = e.Location
            End If

        End Sub
        Private Sub MainChart_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MainChart.MouseMove
            If Me.ChartMouseLocation IsNot Nothing Then
                ' The divisors scale the drag to the chart's size: at 800 pixels wide FactorX is
                ' 2, so a 10-pixel move adds 5 degrees. Charts narrower than 360 pixels use 1, one
                ' degree per pixel.
                Dim FactorX As Decimal = System.Math.Max(System.Math.Floor(MainChart.Size.Width / 360), 1)
                Dim FactorY As Decimal = System.Math.Max(System.Math.Floor(MainChart.Size.Height / 180), 1)

                Dim newRotation As Decimal = _
                    CDec(MainChart.ChartAreas(0).Area3DStyle.Rotation) + System.Math.Truncate(CDec(e.Location.X - ChartMouseLocation.Value.X) / FactorX)

                Dim newInclination As Decimal = _
                    CDec(MainChart.ChartAreas(0).Area3DStyle.Inclination) + System.Math.Truncate(CDec(e.Location.Y - ChartMouseLocation.Value.Y) / FactorY)

                ' Rotation is clamped to 0..180 and inclination to 0..90, so a fast drag cannot
                ' push the view past those limits.
                MainChart.ChartAreas(0).Area3DStyle.Rotation = System.Math.Max(System.Math.Min(newRotation, 180D), 0D)
                MainChart.ChartAreas(0).Area3DStyle.Inclination = System.Math.Max(System.Math.Min(newInclination, 90D), 0D)

                ' The reference point moves with the mouse, so each event adds only the distance
                ' since the last move.
                Me.ChartMouseLocation = e.Location

            End If

        End Sub
        Private Sub MainChart_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MainChart.MouseUp
            If Not ConGrafico Then Exit Sub

            ' The current angles are saved on every button release, whether or not a drag took
            ' place.
            GlobalCompoments.Preferences.CurrentUser.ChartRotation = MainChart.ChartAreas(0).Area3DStyle.Rotation
            GlobalCompoments.Preferences.CurrentUser.ChartInclination = MainChart.ChartAreas(0).Area3DStyle.Inclination

            GlobalCompoments.Preferences.CurrentUser.Update()

            ' Clearing the location ends the drag, so later mouse moves no longer rotate the
            ' chart.
            Me.ChartMouseLocation = Nothing

        End Sub

        Private Sub CmdAddImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAddImage.Click
            If IdText.Text <> String.Empty Then
                ' Images are added only to a saved article. With unsaved changes the user is told
                ' to save first and nothing is imported.
                If Modified Then
                    MessageBox.Show("Debe guardar los cambios antes de continuar", "Cambios sin guardar", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                Using dlgOpen As New OpenFileDialog
                    dlgOpen.InitialDirectory = Config.Config.LastImagesFolder
                    dlgOpen.CheckFileExists = True
                    dlgOpen.CheckPathExists = True
                    dlgOpen.Filter = "Todos los archivos de imágen|*.png;*.jpg;*.jpeg;*.tif;*.tiff;*.bmp;*.gif|Todos los archivos|*.*"
                    dlgOpen.Multiselect = True
                    dlgOpen.ValidateNames = True
                    dlgOpen.Title = "Seleccionar imágenes"

                    If dlgOpen.ShowDialog() = DialogResult.OK Then
                        ' The selected files are loaded in the background through UploadImages
                        ' while a progress dialog is shown. A Nothing result means no images are
                        ' added.
                        Dim bgTask As New Pribeza.Threading.ProgressDialog(AddressOf UploadImages)

                        Dim listaImagenes As List(Of Image) = CType(bgTask.Start("Importando imágenes", True, dlgOpen.FileNames), List(Of Image))

                        If listaImagenes IsNot Nothing Then
                            LstImagenes.BeginUpdate()

                            ' Each image is paired with the file name at the same position, so
                            ' UploadImages must return one image per file in dlgOpen.FileNames
                            ' order.
                            For i As Integer = 0 To listaImagenes.Count - 1
                                IlImagenes.Images.Add(listaImagenes(i))

                                Dim lvi As New ListViewItem(IO.Path.GetFileNameWithoutExtension(dlgOpen.FileNames(i)))
                                ' The image's Tag becomes the second column, and the item points
                                ' at the image just appended to IlImagenes (the last index).
                                lvi.SubItems.Add(listaImagenes(i).Tag)
                                lvi.ImageIndex = IlImagenes.Images.Count - 1

                                LstImagenes.Items.Add(lvi)

                            Next
                            LstImagenes.EndUpdate()
                            ' The folder of the first chosen file is remembered and saved for the
                            ' next dialog.
                            Config.Config.LastImagesFolder = IO.Path.GetDirectoryName( _
                                                                dlgOpen.FileNames(0))
                            Config.Config.Save()
                        End If

                    End If

                End Using

            End If
        End Sub

#End Region

    End Class
End Namespace
