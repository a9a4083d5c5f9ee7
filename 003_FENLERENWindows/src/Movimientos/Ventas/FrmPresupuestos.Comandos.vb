' Supplies the quote form's event handlers and helpers for its line grid, the billing and shipping
' address lookups, printing, export and e-mail, duplicating a quote, and turning it into a
' customer order. Line margins, cost totals, stock figures, coloured manual prices and freight are
' all computed from the grid cells and the header discount boxes. The two postal-code search
' buttons share one piece of state, the Tag of CmdSearchPobla, which SearchPoblacion reads to
' decide which address receives the picked town. Every print, export, mail and order command first
' calls AskForSave, because each one works from the stored record's ID rather than from the
' screen.
Imports FENLEREN.Data
Imports FENLEREN.Data.Almacen
Imports FENLEREN.Data.Cache
Imports FENLEREN.Data.Clientes
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Math
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.SqlDataTypes
Imports FENLEREN.Data.TiposImpuestos
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Movimientos
Imports FENLEREN.Windows.Movimientos.Contabilidad
Imports FENLEREN.Windows.Movimientos.Ventas.Dialogos

Namespace Movimientos.Ventas
    Partial Public Class FrmPresupuestos
        Inherits BaseWindow

#Region "DataGridView"

        ''' <summary>
        ''' Blocks leaving a grid row whose net margin is below the article's configured minimum.
        ''' New rows, rows with zero or negative units, and articles without a minimum margin are
        ''' let through unchecked.
        ''' </summary>
        Private Sub DgvArticulos_RowValidating(sender As Object, e As Pribeza.WinForms.DGVRowValidatingEventArgs) Handles DgvArticulos.RowValidating

            With Me.DgvArticulos.Rows(e.RowIndex)
                If .IsNewRow OrElse .Cells(ClUds).Value <= 0 Then Exit Sub

                ' Nothing means the article has no minimum margin set, so there is nothing to
                ' enforce.
                Dim MargenMinimo As Nullable(Of Decimal) = FENLEREN.Data.Cache.Cache.Articulos.MargenMinimo(CStr(.Cells(ClArticulo).Value))
                If MargenMinimo Is Nothing Then Exit Sub

                ' The factor converts the line's unit of measure to the article's cost unit, so
                ' the line cost is unit cost times units times factor; for example a cost of 2
                ' with 3 units and a factor of 12 gives 72.
                Dim Factor As Decimal = FENLEREN.Data.Cache.Cache.Articulos.FactorConversion(CStr(.Cells(ClArticulo).Value), CStr(.Cells(ClUndMedida).DataValue))
                Dim Importe As Decimal = .Cells(ClImporte).Value
                Dim TotalCoste As Decimal = .Cells(ClCoste).Value * .Cells(ClUds).Value * Factor
                Dim Beneficio As Decimal = 0
                Dim MargenCoste As Decimal = 0
                Dim MargenNeto As Decimal
                ' Beneficio, MargenCoste and MargenNeto start empty and MargenNeto is read right
                ' after, so this call must fill them. The header's general, prompt-payment and
                ' rappel discounts all apply, and each must hold a value because .Value on an
                ' empty Nullable throws.
                GetCostesLinea(TotalCoste, Importe, Beneficio, MargenCoste, MargenNeto, _
                               Me.TxtDtoGral.Value.Value, Me.TxtDtoPp.Value.Value, Me.TxtRappel.Value.Value)

                ' Setting e.Cancel keeps focus on the offending row, so the user must change the
                ' amounts before the row can be committed.
                If MargenNeto < MargenMinimo Then
                    MessageBox.Show(String.Format("No se respeta el margen mínimo de venta para el artículo {0}: {1}" & vbCrLf &
                                                "Por favor, revise los importes del documento e inténtelo de nuevo.",
                                                .Cells(ClArticulo).Value, .Cells(ClNombreArticulo).Value),
                                    "No se cumple el margen mínimo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    e.Cancel = True
                    Exit Sub
                End If
            End With
        End Sub

        ''' <summary>
        ''' The article column's summary shows the row count minus one, so a grid with 4 rows reads
        ''' "3 Lineas". The subtracted row matches the new-row entry that the other loops here skip.
        ''' </summary>
        Private Sub DgvArticulos_UpdateSummaryCell(sender As Object, e As Pribeza.WinForms.UpdateSummaryEventArgs) Handles DgvArticulos.UpdateSummaryCell

            If e.ColumnIndex = ClArticulo.ColumnIndex Then
                Me.DgvArticulos.Columns(ClArticulo.ColumnIndex).SummaryCell.Value = (Me.DgvArticulos.Rows.Count - 1).ToString & " Lineas"
            End If
        End Sub

#End Region

#Region "Cliente"
        ''' <summary>
        ''' Tags the shared CmdSearchPobla button with "Normal" so that SearchPoblacion fills the
        ''' billing postal code, town and province.
        ''' </summary>
        Private Sub CmdSearchPobla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSearchPobla.Click

            ' Validating first commits any pending edit in the current control before focus moves
            ' to the postal code box.
            If Not MyBase.Validate Then
                Exit Sub
            End If

            Me.CmdSearchPobla.Tag = "Normal"
            Me.TxtCodPostal.Select()
            Me.TPoblaciones.Search()
        End Sub
        ''' <summary>
        ''' Marking the event handled takes over the result. A Nothing item means the search was
        ''' closed without a choice. Sub-items 1 to 3 hold postal code, town and province.
        ''' </summary>
        Private Sub SearchPoblacion(ByVal sender As System.Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
            e.Handled = True
            If e.Item Is Nothing Then Exit Sub

            ' Any Tag other than "Normal", including "Envío" or a Tag never set, sends the result
            ' to the shipping address.
            If Me.CmdSearchPobla.Tag = "Normal" Then
                Me.TxtCodPostal.Text = e.Item.SubItems(1).Text
                Me.CmbPoblacion.Text = e.Item.SubItems(2).Text
                Me.CmbProvincia.Text = e.Item.SubItems(3).Text
            Else
                Me.TxtCodPostalEnvio.Text = e.Item.SubItems(1).Text
                Me.CmbPoblacionEnvio.Text = e.Item.SubItems(2).Text
                Me.CmbProvinciaEnvio.Text = e.Item.SubItems(3).Text
            End If
        End Sub
        ''' <summary>
        ''' The town lookup runs only while the user is typing in the box, so codes set by code or
        ''' during loading don't overwrite the town and province. When CopiarDireccion is on, the
        ''' code is mirrored into the shipping address, and the last code is kept in the box's Tag.
        ''' </summary>
        Private Sub TxtCodPostal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodPostal.TextChanged
            If Me.IsLoading Then Exit Sub

            If Me.TxtCodPostal.Focused Then
                Me.TPoblaciones.GetPoblacion(Me.TxtCodPostal.Text, Me.CmbPoblacion.Text, Me.CmbProvincia.Text, Me.CmbPais.IdValue)
            End If
            If Me.CopiarDireccion Then
                Me.TxtCodPostalEnvio.Text = Me.TxtCodPostal.Text
            End If
            Me.TxtCodPostal.Tag = Me.TxtCodPostal.Text
        End Sub
        ''' <summary>
        ''' Fills the town combo with the towns for the billing postal code as the user enters it.
        ''' </summary>
        Private Sub CmbPoblacion_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPoblacion.Enter
            Me.TPoblaciones.LoadPoblaciones(Me.TxtCodPostal.Text, Me.CmbPoblacion)
        End Sub
        ''' <summary>
        ''' Writes "Envío" into CmdSearchPobla's Tag, not this button's, because SearchPoblacion
        ''' only reads that one Tag.
        ''' </summary>
        Private Sub CmdSearchPoblacionEnvio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSearchPoblacionEnvio.Click

            If Not MyBase.Validate Then
                Exit Sub
            End If

            Me.CmdSearchPobla.Tag = "Envío"
            Me.TxtCodPostalEnvio.Select()
            Me.TPoblaciones.Search()
        End Sub
        ''' <summary>
        ''' Shipping counterpart of the billing lookup. It has no mirroring step, because the copy
        ''' only goes from billing to shipping.
        ''' </summary>
        Private Sub TxtCodPostalEnvio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodPostalEnvio.TextChanged
            If Not Me.IsLoading AndAlso Me.TxtCodPostalEnvio.Focused Then
                Me.TPoblaciones.GetPoblacion(Me.TxtCodPostalEnvio.Text, Me.CmbPoblacionEnvio.Text, Me.CmbProvinciaEnvio.Text, Me.CmbPaisEnvio.IdValue)
            End If
        End Sub
        Private Sub CmbPoblacionEnvio_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPoblacionEnvio.Enter
            Me.TPoblaciones.LoadPoblaciones(Me.TxtCodPostalEnvio.Text, Me.CmbPoblacionEnvio)
        End Sub
        ''' <summary>
        ''' Opens the account statement for the current customer. Without a customer ID nothing
        ''' happens.
        ''' </summary>
        Private Sub TsbExtracto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbExtracto.Click

            If Me.TClientes.ID = String.Empty Then Exit Sub

            ' ShowForm can return Nothing, and in that case the account is not filled in.
            Dim FrmExtracto As FrmExtracto = Tools.ShowForm(GetType(FrmExtracto))
            If FrmExtracto IsNot Nothing Then
                ' When the customer has no account of its own, one is built as "430" plus the ID
                ' left-padded with zeros to PgcChars minus 3 characters. With PgcChars 8 and ID
                ' "25" this gives "43000025"; an ID already that long is not padded.
                FrmExtracto.TxtCuenta.Text = If(String.IsNullOrEmpty(Me.TClientes.CuentaCliente), "430" & Me.TClientes.ID.PadLeft(Preferences.CurrentEmpresa.PgcChars - 3, "0"c), Me.TClientes.CuentaCliente)
                ' Validar makes the statement form load the account that was just typed, before
                ' focus moves to the start date.
                FrmExtracto.TxtCuenta.Validar()
                FrmExtracto.TxtDesdeFecha.Focus()
            End If
        End Sub

#End Region

#Region "Print"

        ''' <summary>
        ''' Exports with the default template. A failed export returns early without a message, so
        ''' the success message only appears when ExportToDisk returned True.
        ''' </summary>
        Private Sub CmdExportPDF_Click(sender As Object, e As EventArgs) Handles CmdExportPDF.ButtonClick
            If Not AskForSave(SaveReasons.ExportPDF) Then Exit Sub

            If Not Me.PrintHelper.ExportToDisk(Me.TPresupuestos.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat) Then
                Exit Sub
            End If
            MessageBox.Show("El documento se ha exportado correctamente",
                            "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub
        ''' <summary>
        ''' The drop-down is closed first so the menu does not stay open behind the save prompt. The
        ''' clicked item's Tag picks the template from the template cache.
        ''' </summary>
        Private Sub CmdExportPDF_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CmdExportPDF.DropDownItemClicked
            Me.CmdExportPDF.DropDown.Close()

            If Not AskForSave(SaveReasons.ExportPDF) Then Exit Sub

            If Not Me.PrintHelper.ExportToDisk(Me.TPresupuestos.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat,
                                                            FENLEREN.Windows.Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag)) Then
                Exit Sub
            End If
            MessageBox.Show("El documento se ha exportado correctamente",
                            "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub
        ''' <summary>
        ''' Prints the saved quote with the default template, only after AskForSave agrees.
        ''' </summary>
        Private Sub CmdPrint_Click(sender As Object, e As EventArgs) Handles CmdPrint.ButtonClick
            If AskForSave(SaveReasons.Print) Then
                Me.PrintHelper.Print(Me.TPresupuestos.ID)
            End If
        End Sub
        ''' <summary>
        ''' Same as the plain print, but with the template chosen from the drop-down item's Tag.
        ''' </summary>
        Private Sub CmdPrint_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CmdPrint.DropDownItemClicked
            Me.CmdPrint.DropDown.Close()

            If AskForSave(SaveReasons.Print) Then
                Me.PrintHelper.Print(Me.TPresupuestos.ID, FENLEREN.Windows.Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
            End If
        End Sub
        ''' <summary>
        ''' Preview works from the saved record, so unsaved edits would not show without AskForSave.
        ''' </summary>
        Private Sub CmdPrintPreview_Click(sender As Object, e As EventArgs) Handles CmdPrintPreview.ButtonClick
            If AskForSave(SaveReasons.PrintPreview) Then
                Me.PrintHelper.PrintPreview(Me.TPresupuestos.ID)
            End If
        End Sub
        Private Sub CmdPrintPreview_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CmdPrintPreview.DropDownItemClicked
            Me.CmdPrintPreview.DropDown.Close()

            If AskForSave(SaveReasons.PrintPreview) Then
                Me.PrintHelper.PrintPreview(Me.TPresupuestos.ID, FENLEREN.Windows.Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag))
            End If
        End Sub

        ''' <summary>
        ''' The recipient dialog gets the customer and branch e-mails as candidates. A Nothing
        ''' result means the user cancelled; leaving inside Using still disposes the dialog.
        ''' </summary>
        Private Sub CmdSendMail_Click(sender As Object, e As EventArgs) Handles CmdSendMail.ButtonClick
            If AskForSave(SaveReasons.SendEmail) Then
                Using Dlg As New DlgSelectEMail
                    Dim Recipients As Pribeza.IO.MAPI.Recipient() = Dlg.ShowClientes(Me.TClientes.ID, Me.TDelegaciones.ID, Me.TDelegaciones.email, Me.TClientes.Email)
                    If Recipients Is Nothing Then Exit Sub

                    Me.PrintHelper.SendByEmail(Me.TPresupuestos.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Recipients)
                End Using
            End If
        End Sub
        ''' <summary>
        ''' E-mail variant that attaches the PDF made with the template chosen in the drop-down.
        ''' </summary>
        Private Sub CmdSendMail_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CmdSendMail.DropDownItemClicked
            Me.CmdSendMail.DropDown.Close()

            If AskForSave(SaveReasons.SendEmail) Then
                Using Dlg As New DlgSelectEMail
                    Dim Recipients As Pribeza.IO.MAPI.Recipient() = Dlg.ShowClientes(Me.TClientes.ID, Me.TDelegaciones.ID, Me.TDelegaciones.email, Me.TClientes.Email)
                    If Recipients Is Nothing Then Exit Sub

                    Me.PrintHelper.SendByEmail(Me.TPresupuestos.ID, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat,
                                                         FENLEREN.Windows.Cache.Plantillas.CachePlantillas.GetPlantilla(e.ClickedItem.Tag), Recipients)
                End Using
            End If
        End Sub

        ''' <summary>
        ''' Duplicates the current quote under a new code and loads the copy on screen.
        ''' </summary>
        Private Sub TsClonaPresupuesto_Click(sender As Object, e As EventArgs) Handles TsClonaPresupuesto.Click
            Dim NewNumber As String = String.Empty

            ' Only a "No" to the save question stops the process. Save is then called in every
            ' case, so an unmodified quote is also saved before copying.
            If Me.Modified AndAlso MessageBox.Show("Debe guardar los cambios pendientes antes de duplicar el Presupuesto. ¿Desea guardarlos ahora?",
                                                   "¿Guardar cambios?",
                                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                                   MessageBoxDefaultButton.Button1) = DialogResult.No Then
                Exit Sub
            End If

            If Not MyBase.Save() Then
                Exit Sub
            ElseIf Not Me.DB.Found() Then
                MessageBox.Show("Debe seleccionar el Presupuesto que desea copiar.", "Seleccione un presupuesto",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The input is limited to 10 characters, and Cancel aborts without copying.
            If Pribeza.WinForms.InputBox.ShowDialog("Copiar presupuesto", "Indique el Código o Serie que desea para el nuevo Presupuesto.",
                                                 NewNumber, 10) <> DialogResult.Cancel Then
                ' The code is upper-cased and trimmed. Empty input becomes "." and any value not
                ' ending in "." is zero-padded to 10, so "123" becomes "0000000123" while "A." is
                ' passed unchanged.
                NewNumber = NewNumber.ToUpper.Trim
                If NewNumber = String.Empty Then NewNumber = "."
                If Not NewNumber.EndsWith(".") Then NewNumber = NewNumber.PadLeft(10, "0"c)

                If Me.CopyTo(NewNumber) Then
                    MessageBox.Show("Proceso de copia completado. El nuevo registro cargado en pantalla.", "Copia completada",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Order button with three outcomes. If the quote already has an order, that order is
        ''' opened; otherwise, if it has a delivery note, the note is opened; otherwise an order is
        ''' created from the quote.
        ''' </summary>
        Private Sub TsPedido_Click(sender As Object, e As EventArgs) Handles TsPedido.Click
            If Me.IDTextBox.Text = String.Empty Then Exit Sub

            If Me.TxtPedido.Text = String.Empty Then
                If Me.TxtAlbaran.Text = String.Empty Then
                    If AskForSave(SaveReasons.SubDialog) Then
                        ' A rejected quote cannot become an order. A pending one must first be
                        ' accepted and saved, and an accepted one goes straight on.
                        If Me.TPresupuestos.Estado = EstadoPresupuestos.Rechazado Then
                            MessageBox.Show("El Presupuesto está rechazado. No se pueden hacer Pedidos con un Presupuesto rechazado.",
                                            "Presupuesto Rechazado.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        ElseIf Me.TPresupuestos.Estado = EstadoPresupuestos.Pendiente Then
                            If MessageBox.Show("El Presupuesto no está aceptado. ¿Desea marcarlo como aceptado ahora?",
                                                "¿Aceptar Presupuesto?",
                                                MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                                Exit Sub
                            End If
                            ' Sets the state through the combo index, which relies on the combo
                            ' items being in the same order as the EstadoPresupuestos values.
                            Me.CmbEstado.SelectedIndex = EstadoPresupuestos.Aceptado
                            If Not MyBase.Save() Then Exit Sub
                        End If

                        Using Dlg As New DlgDatosPedido
                            If Dlg.ShowDialog() = DialogResult.Cancel Then Exit Sub
                            ' The order date must be filled, because .Value is read from it, while
                            ' the delivery date is passed on as a possibly empty value.
                            If Not Me.TPresupuestos.CreatePedido(Dlg.TxtNumero.Text, Dlg.TxtFecha.DateValue.Value, Dlg.TxtEntrega.DateValue) Then
                                Tools.ShowDbErrorMessage(Me.TPresupuestos.ICONN.LastErrorMsg)
                                Exit Sub
                            End If
                        End Using

                        ' After the order is created, the quote is reread and reloaded so
                        ' TxtPedido shows the new order number. PerformClick then runs this
                        ' handler again, which now takes the branch that opens the order.
                        Me.TPresupuestos.Clear()
                        Me.TPresupuestos.Read(Me.IDTextBox.Text)
                        MyBase.LoadDBRow()
                        Me.TsPedido.PerformClick()
                    End If
                Else
                    ' The delivery-note form is resolved and shown, then the note number is typed
                    ' into its ID box and Validar makes it load that record.
                    Dim FrmAlbaranesVenta As FrmAlbaranesVenta = Pribeza.Injection.Injection.Resolve(Of FrmAlbaranesVenta)()
                    Tools.ShowForm(FrmAlbaranesVenta)
                    FrmAlbaranesVenta.IDTextBox.Text = Me.TxtAlbaran.Text
                    FrmAlbaranesVenta.IDTextBox.Validar()
                End If
            Else
                ' Same pattern as for delivery notes, opening the customer order linked to this
                ' quote.
                Dim FrmPedidos As FrmPedidosClientes = Pribeza.Injection.Injection.Resolve(Of FrmPedidosClientes)()
                Tools.ShowForm(FrmPedidos)
                FrmPedidos.IDTextBox.Text = Me.TxtPedido.Text
                FrmPedidos.IDTextBox.Validar()
            End If
        End Sub

        Private Sub TsPrintMany_Click(sender As Object, e As EventArgs) Handles TsPrintMany.Click
            Me.PrintHelper.PrintMany()
        End Sub

#End Region

#Region "Cálculo de márgenes"

        ''' <summary>
        ''' Fills both margin columns per line when the company shows margins. Unit price is amount
        ''' divided by units, or 0 when units are 0. Net margin is (price − cost)·100 / price and
        ''' cost margin is (price − cost)·100 / cost, each rounded to 2 decimals away from zero and
        ''' 0 when its divisor is 0. For example, an amount of 50 for 5 units gives a price of 10;
        ''' with a cost of 8 that is 20.00 and 25.00.
        ''' </summary>
        Protected Friend Overridable Sub CalculaMargenes()
            If Not Preferences.CurrentEmpresa.MostrarMargenesMovimientos Then Exit Sub

            For Each Row As Pribeza.WinForms.DGVRow In Me.DgvArticulos.Rows
                If Row.IsNewRow Then Continue For
                Dim PrVenta As Object = If(Row.Cells(ClUds).Value = 0, 0, Row.Cells(ClImporte).Value / Row.Cells(ClUds).Value)
                Row.Cells(ClMrgNeto).Value = If(PrVenta = 0, 0, System.Math.Round(((PrVenta - Row.Cells(ClCoste).Value) * 100) / PrVenta, 2,
                                                                                 MidpointRounding.AwayFromZero))
                Row.Cells(ClMrgPmp).Value = If(Row.Cells(ClCoste).Value = 0, 0, System.Math.Round(((PrVenta - Row.Cells(ClCoste).Value) * 100) / Row.Cells(ClCoste).Value, 2,
                                                                                 MidpointRounding.AwayFromZero))
            Next
        End Sub

#End Region

#Region "Ver precios menos actuales"

        ''' <summary>
        ''' Paints a line's price red when it differs from the article's base price or no base price
        ''' was returned. The query receives only the article codes, with empty strings and 0 for
        ''' the other fields. Rows that match keep their current colour.
        ''' </summary>
        Protected Friend Overridable Sub ColoreaPreciosVenta()
            If Not Preferences.CurrentEmpresa.ColoreaPreciosManuales Then Exit Sub

            Dim Lines As New LinesOnScreen
            For Each row As Pribeza.WinForms.DGVRow In Me.DgvArticulos.Rows
                If row.IsNewRow Then Continue For
                Lines.AddRow(row.Cells(ClArticulo).DataValue, String.Empty, String.Empty, 0D)
            Next

            Dim Res As Dictionary(Of String, Decimal) = Me.TArticulos.GetPreciosBase(Lines)
            ' A Nothing result means the price query failed, so the error is shown and no row is
            ' coloured.
            If Res Is Nothing Then
                Tools.ShowDbErrorMessage()
                Exit Sub
            End If

            For Each row As Pribeza.WinForms.DGVRow In Me.DgvArticulos.Rows
                If row.IsNewRow Then Continue For

                Dim CodArticulo As String = CStr(row.Cells(ClArticulo).DataValue)
                If Not Res.ContainsKey(CodArticulo) OrElse Not (Res(CodArticulo) = row.Cells(ClPrecio).DataValue) Then
                    row.Cells(ClPrecio).Style.ForeColor = Color.Red
                End If
            Next
        End Sub

#End Region

#Region "Portes"

        ''' <summary>
        ''' Recomputes freight from the carrier, the total weight and the current freight amount,
        ''' only when a carrier is set. Both weight and freight must hold values, because .Value is
        ''' read from them.
        ''' </summary>
        Protected Overridable Sub CalculaPortes()

            If Me.TxtTransportista.Text <> String.Empty Then
                Me.TxtPortes.Value = FENLEREN.Data.Cache.Cache.Portes.GetImporte(Me.TxtTransportista.Text, Me.TxtPeso.Value.Value, Me.TxtPortes.Value.Value)
            End If
        End Sub

#End Region

#Region "Muestra costes margenes para la línea actual"

        ''' <summary>
        ''' Shows the current line's net amount, cost, benefit and margins in the line boxes, using
        ''' the header discounts as the row validation does. The cost here is units times unit cost,
        ''' with no unit-conversion factor applied.
        ''' </summary>
        Private Sub UpdateCostesLinea(ByVal RowIndex As Integer)
            With Me.DgvArticulos.Rows(RowIndex)
                Me.TxtNetoLinea.Value = .Cells(ClImporte).Value
                Me.TxtCosteLinea.Value = .Cells(ClUds).Value * .Cells(ClCoste).Value
                GetCostesLinea(Me.TxtCosteLinea.Value, Me.TxtNetoLinea.Value, Me.TxtBenefLinea.Value, Me.TxtMargenLineaCoste.Value,
                                Me.TxtMargenLineaPvp.Value, Me.TxtDtoGral.Value.Value, Me.TxtDtoPp.Value.Value, Me.TxtRappel.Value.Value)
            End With
        End Sub

        ''' <summary>
        ''' Shows the virtual stock of the line's article in its warehouse under the article-name
        ''' column. When the variant column is visible, it also shows the stock for that variant,
        ''' with the other filters left as Nothing. Numbers use the company's unit decimals, a
        ''' leading zero, digit grouping and a minus sign rather than parentheses.
        ''' </summary>
        Private Sub UdpateStockInfo(ByVal RowIndex As Integer)
            Dim CodArticulo As String = CStr(Me.DgvArticulos.Rows(RowIndex).Cells(ClArticulo).Value)
            Dim Stock As Decimal = Me.TArticulos.GetStock(CodArticulo, CStr(Me.DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value), FENLEREN.Data.Maestros.Articulos.StockKind.Virtual)
            ClNombreArticulo.SummaryCell.Value = FormatNumber(Stock, Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True) & " Unidades en Stock"

            If ClVariante.Visible Then
                Stock = Me.TArticulos.GetStock(CodArticulo, CStr(Me.DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value),
                                               CStr(Me.DgvArticulos.Rows(RowIndex).Cells(ClVariante).Value),
                                               Nothing, Nothing, Nothing, FENLEREN.Data.Maestros.Articulos.StockKind.Virtual)
                ClNombreVariante.SummaryCell.Value = FormatNumber(Stock, Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True) & " Uds en Stock"
            End If
        End Sub

#End Region

    End Class
End Namespace
