' Turns selected purchase-order lines into purchase delivery notes, handling the grid, the header
' fields and the final generation step. Orders are found through the search that
' ConfigureReportDefinition builds and Busca loads into LstPedidos. Lines are then edited in
' DgvArticulos, where validating handlers enforce lot, serial and expiry rules and
' CellValueChanged recomputes line amounts and totals. The shared flags AvoidCallStack and
' DisableTotales are raised during bulk cell writes. CmdFinalizar validates everything, checks
' warehouse maxima, then runs GeneraAlbaranes under a ProgressDialog; CmdVolver goes back to the
' selection panel.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Pribeza.WinForms
Imports Pribeza.Threading
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments.Preferences
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Tools
Imports Pribeza.Data
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Windows.Movimientos.CommonDialogs
Imports Pribeza.Language

Namespace Movimientos.Compras
    Partial Public Class FrmPasaPedidoCompra
        Inherits LanguageForm

#Region "Manejadores de eventos del DgvArticulos"
        ' ----------------------------------------------------------------------------------------------
        Private Sub DgvArticulos_CellValidating(ByVal sender As Object,
                                                ByVal e As DGVCellValidatingEventArgs) _
                                             Handles DgvArticulos.CellValidating
            ' Only the lot, expiry date and units-to-serve columns have rules here; edits in any
            ' other column pass through unchanged.
            Select Case e.ColumnIndex
                Case ClLote.ColumnIndex
                    ' The lot is trimmed before any check, so a lot made only of spaces counts as
                    ' empty below and is stored without padding.
                    e.NewValue = e.NewValue.ToString().Trim()

                    ' A line with zero units to serve needs no lot, so a blank lot is accepted on
                    ' it whatever the article's lot type.
                    If DgvArticulos.Rows(e.RowIndex).Cells(CldUdsServir).Value = 0 Then Exit Select
                    Dim Articulo As String = DgvArticulos.Rows(e.RowIndex).Cells(CldArticulo).Value

                    ' A non-empty lot is always accepted here; only a blank lot is checked against
                    ' the article's lot type.
                    If e.NewValue <> String.Empty Then Exit Select
                    ' The article's lot type from the cache picks the message: both lot types
                    ' demand a lot number and the serial type demands a serial number, while any
                    ' other type accepts a blank.
                    Select Case FENLEREN.Data.Cache.Cache.Articulos.TipoLote(Articulo)
                        Case TiposPartida.ConLote,
                             TiposPartida.ConLoteYCaducidad
                            DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar un número de Lote para el artículo"
                            ' Cancelling keeps the user in the cell with the error text shown
                            ' until a value is given.
                            e.Cancel = True
                        Case TiposPartida.ConNumDeSerie
                            DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar un número de Serie para el artículo"
                            e.Cancel = True
                    End Select

                ' Expiry date rules depend on the lot already entered on the same row.
                Case ClFechaCad.ColumnIndex
                    With DgvArticulos.Rows(e.RowIndex).Cells
                        ' Without a lot there is no stored expiry to keep, so any typed date is
                        ' discarded by setting the new value to Nothing, and the edit is accepted.
                        If DgvArticulos.Rows(e.RowIndex).Cells(ClLote).Value = String.Empty Then
                            e.NewValue = Nothing
                            Exit Select
                        End If

                        ' A missing date is rejected only for articles that track both lot and
                        ' expiry; other lot types may leave it blank.
                        If e.NewValue Is Nothing AndAlso (FENLEREN.Data.Cache.Cache.Articulos.TipoLote(.Item(CldArticulo).Value) = TiposPartida.ConLoteYCaducidad) Then
                            DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe proporcionar una fecha de caducidad para el artículo"
                            e.Cancel = True
                            Exit Select
                        End If

                        ' GetCaducidad returns the expiry already stored for this article and lot.
                        ' If one exists and differs from the entered value, the user must confirm
                        ' the replacement, with No as the default button. If nothing is stored,
                        ' any date is accepted without asking.
                        Dim Cad As Date? = FENLEREN.Data.Cache.Cache.Articulos.GetCaducidad(.Item(CldArticulo).Value, .Item(ClLote).Value, True)
                        If Not Cad Is Nothing AndAlso Not Cad.Equals(e.NewValue) _
                        AndAlso MessageBox.Show("Está introduciendo una fecha de caducidad distinta a la almacenada en el sistema." _
                                                & vbNewLine & "La fecha será reemplazada para futuros documentos, pero los ya emitidos conservarán su valor actual." _
                                                & vbNewLine & "¿Está seguro de que desea reempazar la fecha de caducidad?", "¿Reemplazar caducidad?",
                                                MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) _
                           = DialogResult.No Then
                            e.Cancel = True
                            Exit Select
                        End If
                    End With

                ' A serial-numbered article may carry at most one unit per line. The check uses
                ' the absolute value, so 2 and -2 are both rejected while 1, 0 and -1 pass.
                Case CldUdsServir.ColumnIndex
                    Dim Articulo As String = DgvArticulos.Rows(e.RowIndex).Cells(CldArticulo).Value
                    If System.Math.Abs(e.NewValue) > 1 AndAlso
                       FENLEREN.Data.Cache.Cache.Articulos.TipoLote(Articulo) = TiposPartida.ConNumDeSerie Then
                        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El número de unidades para un artículo marcado como ""Número de serie"" no puede exceder de 1"
                        e.Cancel = True
                    End If

            End Select
        End Sub
        ' ----------------------------------------------------------------------------------------------
        Private Sub DgvArticulos_CellValueChanged(ByVal sender As Object, e As DGVCellEventArgs) _
                                               Handles DgvArticulos.CellValueChanged
            ' AvoidCallStack is raised by bulk writes such as the warehouse loop in
            ' TxtAlmacen_Validating, so those writes skip the recalculation and stock refresh
            ' below.
            If AvoidCallStack Then Exit Sub
            Select Case e.ColumnIndex
                ' A change to units, price or any discount recomputes the line amount with
                ' CalculaImporteLinea. It then recomputes totals for the group keyed by the row's
                ' ClChecksum value under the selected VAT regime.
                Case CldUdsServir.ColumnIndex,
                     CldPvp.ColumnIndex,
                     CldDto1.ColumnIndex, CldDto2.ColumnIndex, CldDto3.ColumnIndex
                    ' Calcula Importe Linea
                    DgvArticulos.Rows(e.RowIndex).Cells(CldImporte).Value = CalculaImporteLinea(DgvArticulos.Rows(e.RowIndex).Cells)
                    ' Calcula Totales
                    CalculaTotales(DgvArticulos.Rows(e.RowIndex).Cells(ClChecksum).Value, CmbRegimenIva.SelectedIndex, True)

                ' A lot change reloads the expiry from the value stored for this article and lot.
                ' A lot with no stored expiry leaves the date cell set to Nothing.
                Case ClLote.ColumnIndex
                    With DgvArticulos.Rows(e.RowIndex).Cells
                        .Item(ClFechaCad).Value = FENLEREN.Data.Cache.Cache.Articulos.GetCaducidad(.Item(CldArticulo).Value, .Item(ClLote).Value, True)
                    End With

                ' Changing a row's warehouse refreshes the stock information for that row only.
                Case ClAlmacen.ColumnIndex
                    UdpateStockInfo(e.RowIndex)

            End Select
        End Sub
        ' ----------------------------------------------------------------------------------------------
        Private Sub DgvArticulos_CellButtonClick(ByVal sender As Object, e As CellButtonClickEventArgs) _
                                              Handles DgvArticulos.CellButtonClick
            ' Button clicks in the location and lot cells open the matching picker for the clicked
            ' row; other button columns are ignored.
            Select Case e.ColumnIndex
                Case ClUbicacion.ColumnIndex
                    Bases.ShowUbicaciones(Me, String.Empty, e.RowIndex, 0, Nothing)
                Case ClLote.ColumnIndex
                    Bases.ShowLotes(Me, String.Empty, e.RowIndex, 0, Nothing)
            End Select
        End Sub
        ' ----------------------------------------------------------------------------------------------
        Private Sub DgvArticulos_UpdateSummaryCell(ByVal sender As Object, e As UpdateSummaryEventArgs) _
                                                Handles DgvArticulos.UpdateSummaryCell
            ' Only the article column's summary cell is filled. It shows the grid's row count
            ' followed by " Lineas", e.g. "5 Lineas" for five rows.
            If e.ColumnIndex <> CldArticulo.ColumnIndex Then Exit Sub
            DgvArticulos.Columns(CldArticulo.ColumnIndex).SummaryCell.Value =
                DgvArticulos.Rows.Count.ToString() & " Lineas"
        End Sub

#End Region

#Region "Manejadores de eventos del Formulario de seleccion"
        ' ----------------------------------------------------------------------------------------------
        Private Sub CmdAll_Click(sender As Object, e As EventArgs) Handles CmdAll.Click
            ' Select all reloads the lines, then copies pending units into units-to-serve on every
            ' line not marked cancelled.
            LoadLineasPedidos()

            ' DisableTotales stays True while the cells are written. Totals are then computed once
            ' for each key in HeadKeys.
            DisableTotales = True

            ' Column indices are read once, outside the loop over rows.
            Dim PendientesUnidades As Integer = CldUdsPendiente.ColumnIndex
            Dim ServirUnidades As Integer = CldUdsServir.ColumnIndex

            For Each Linea As DGVRow In DgvArticulos.Rows
                ' Cancelled lines keep the units they were loaded with.
                If Not CBool(Linea.Cells(ClCancelado).Value) Then Linea.Cells(ServirUnidades).Value = Linea.Cells(PendientesUnidades).Value
            Next

            DisableTotales = False

            ' One CalculaTotales call per header key, each with the currently selected VAT regime.
            For Each Head As Integer In HeadKeys.Keys
                CalculaTotales(Head, CmbRegimenIva.SelectedIndex, True)
            Next
        End Sub
        ' ----------------------------------------------------------------------------------------------
        Private Sub CmdNone_Click(sender As Object, e As EventArgs) Handles CmdNone.Click
            ' Clear selection reloads the lines and empties the preview list, which CmdFinalizar
            ' requires to have at least one item.
            LoadLineasPedidos()
            LstPreview.Items.Clear()
        End Sub
        ' ----------------------------------------------------------------------------------------------
        Private Sub CmdVolver_Click(sender As Object, e As EventArgs) Handles CmdVolver.Click
            ' Going back clears all error icons and turns off AutoValidate, so leaving the
            ' creation panel's controls does not run their validation during the panel switch.
            ErrorProvider.Clear()

            AutoValidate = AutoValidate.Disable

            PnSelecciona.Show()
            PnCreaAlbaran.Hide()
            LstPedidos.Select()

        End Sub
        ' ----------------------------------------------------------------------------------------------
        Private Sub ClearErrorText(sender As Object, e As EventArgs) Handles TxtFecha.Validated, CmbRegimenIva.Validated, TxtAlmacen.Validated
            ' Shared by the date, VAT regime and warehouse controls; it removes the error icon
            ' from whichever control just validated successfully.
            ErrorProvider.SetError(sender, Nothing)
        End Sub
        ' ----------------------------------------------------------------------------------------------
        Private Sub TxtFecha_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
            ' Only the empty-value failure gets a message; any other failure reason leaves the
            ' error provider unchanged.
            If e.FailReason <> ValidationFailsReason.IsNullIgnoreWhiteSpaces Then Exit Sub

            ' Negative padding draws the icon inside the control's right edge. The date box shifts
            ' by two icon widths, and the warehouse box below shifts by one.
            ErrorProvider.SetIconPadding(TxtFecha, -2 * ErrorProvider.Icon.Width - 2)
            ErrorProvider.SetError(TxtFecha, "La Fecha es un campo obligatorio.")
        End Sub
        ' ----------------------------------------------------------------------------------------------
        Private Sub TxtAlmacen_Validating(sender As Object, e As CancelEventArgs) Handles TxtAlmacen.Validating
            ' Nothing is propagated when the text matches the last validated value, or when the
            ' grid holds at most one row.
            If TxtAlmacen.LastValue = TxtAlmacen.Text OrElse DgvArticulos.Rows.Count <= 1 Then Exit Sub

            ' When the warehouse column is visible, the user chooses whether lines follow the new
            ' header warehouse. When it is hidden, lines are updated without asking.
            If ClAlmacen.Visible AndAlso
               MessageBox.Show("¿Desea actualizar el nuevo almacén en todas las lineas del documento?", "¿Actualizar almacén?",
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

            Dim ColAlmacen As Integer = ClAlmacen.ColumnIndex
            Dim ColNombreAlmacen As Integer = ClNombreAlmacen.ColumnIndex
            Dim ColUbicacion As Integer = ClUbicacion.ColumnIndex
            Dim ColArticulo As Integer = CldArticulo.ColumnIndex

            ' AvoidCallStack suppresses the CellValueChanged handling while warehouse, name and
            ' location are written, so the stock refresh runs just once after the loop.
            AvoidCallStack = True
            For row As Integer = 0 To DgvArticulos.Rows.Count - 1

                With DgvArticulos.Rows(row)
                    ' The new-row placeholder and rows already on the chosen warehouse are
                    ' skipped; the ID and name written come from TAlmacenes.
                    If .IsNewRow OrElse .Cells(ColAlmacen).Value = TAlmacenes.ID Then Continue For
                    .Cells(ColAlmacen).Value = TAlmacenes.ID
                    .Cells(ColNombreAlmacen).Value = TAlmacenes.Nombre
                    ' Location is looked up again for the row's article in the new warehouse.
                    .Cells(ColUbicacion).Value = FENLEREN.Data.Cache.Cache.Articulos.Ubicacion(.Cells(ColArticulo).Value, TAlmacenes.ID)
                End With

            Next
            AvoidCallStack = False

            ' The stock refresh suppressed during the loop is done here for the grid's current row
            ' only.
            UdpateStockInfo(DgvArticulos.Row)
        End Sub
        ' ----------------------------------------------------------------------------------------------
        Private Sub TxtAlmacen_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtAlmacen.ValidationFails
            ' Both failure reasons use the same icon padding and differ only in the message.
            Select Case e.FailReason
                Case ValidationFailsReason.IsNullIgnoreWhiteSpaces
                    ErrorProvider.SetIconPadding(TxtAlmacen, -ErrorProvider.Icon.Width - 2)
                    ErrorProvider.SetError(TxtAlmacen, "El Código de Almacén es un campo obligatorio.")
                Case ValidationFailsReason.DoNotExists
                    ErrorProvider.SetIconPadding(TxtAlmacen, -ErrorProvider.Icon.Width - 2)
                    ErrorProvider.SetError(TxtAlmacen, "El Código de Almacén que ha indicado no existe en la base de datos.")
            End Select
        End Sub
        ' ----------------------------------------------------------------------------------------------
        Private Sub CmdFinalizar_Click(sender As Object, e As EventArgs) Handles CmdFinalizar.Click
            ' Checks run in order: controls, all grid rows, non-empty preview, date, VAT regime,
            ' then header warehouse. The warehouse is required unless the company preference
            ' AlmacenPorLinea is set. Any failure returns without generating anything.
            If Not ValidateChildren() Then Exit Sub
            If Not DgvArticulos.ValidateAllRows() Then Exit Sub

            If LstPreview.Items.Count <= 0 Then
                MessageBox.Show("Debe seleccionar alguna linea de detalle antes de continuar.",
                                "Datos insuficientes", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If Not TxtFecha.DateValue.HasValue Then
                MessageBox.Show("No ha indicado la fecha de emisión de los albaranes", "Datos insuficientes",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If CmbRegimenIva.SelectedIndex < 0 Then
                MessageBox.Show("Debe seleccionar el régimen de IVA que se aplica al albarán", "Datos insuficientes",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If TxtAlmacen.Text = String.Empty AndAlso GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea = False Then
                MessageBox.Show("No ha indicado un código de almacén para la cabecera de los albaranes. Por favor, seleccione un almacén antes de continuar", "Datos insuficientes",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Each real row contributes article, warehouse, unit of measure and units to the list
            ' sent to CheckMaximoAlmacen. The rows it returns are the articles the user is warned
            ' about.
            Using Lines As New SqlDataTypes.LinesOnScreen
                Dim ColAlmacen As Integer = ClAlmacen.ColumnIndex
                Dim ColArticulo As Integer = CldArticulo.ColumnIndex
                Dim ColUdMedida As Integer = ClUdMedida.ColumnIndex
                Dim ColUnidades As Integer = CldUdsServir.ColumnIndex
                For Each Row As DGVRow In DgvArticulos.Rows
                    If Row.IsNewRow Then Continue For
                    Lines.AddRow(Row.Cells(ColArticulo).Value,
                                 Row.Cells(ColAlmacen).Value,
                                 Row.Cells(ColUdMedida).DataValue,
                                 Row.Cells(ColUnidades).Value)
                Next

                ' A Nothing reader means the check itself failed; the connection's last error
                ' message is shown and nothing is generated.
                Using Max As SqlDataReader = AlbaranesVenta.CheckMaximoAlmacen(Lines, String.Empty)
                    If Max Is Nothing Then
                        MessageBox.Show("Error de comprobación en la base de datos:" & vbNewLine & FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message,
                                        "Error de lectura en BBDD", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                        Exit Sub
                    End If

                    ' Each returned row needs its own confirmation. One No aborts the whole
                    ' operation, and Yes on every row lets generation proceed.
                    Do While Max.Read
                        If MessageBox.Show(String.Format("Si continua, el artículo {0} (""{1}"") se quedará por encima de su mñaximo ({2}) para el almacén {3} ({4})" &
                                                         vbNewLine & "¿Desea continuar de todos modos?", Max("Articulo"), Max("NombreArticulo"),
                                                         FormatNumber(Max("Minimo"), FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True),
                                                         Max("Almacen"), Max("NombreAlmacen")), "Infracción del máximo de almacén",
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub

                    Loop

                End Using
            End Using

            ' The preview items are copied into a List and bundled with the date, header warehouse
            ' code and VAT regime index into one object array for GeneraAlbaranes.
            Dim ListItems As New List(Of ListItem)
            For Each Item As ListItem In LstPreview.Items
                ListItems.Add(Item)
            Next
            Dim Params As Object = {ListItems, TxtFecha.DateValue, TxtAlmacen.Text, CmbRegimenIva.SelectedIndex}
            ' GeneraAlbaranes runs behind a progress dialog and returns the new document IDs. A
            ' Nothing result leaves the form open.
            Dim NewIDs As List(Of String) = New ProgressDialog(AddressOf GeneraAlbaranes, Me).Start("Generando Albaranes de compra...", True, Params)

            If NewIDs Is Nothing Then Exit Sub
            ' A single new document opens in FrmAlbaranesCompra, loaded by its ID. Several go
            ' together to the print dialog with the purchase delivery note template.
            If NewIDs.Count = 1 Then
                Dim Form As FrmAlbaranesCompra = Tools.Tools.ShowForm(GetType(FrmAlbaranesCompra))
                If Form Is Nothing Then Exit Sub
                Form.IDTextBox.Text = NewIDs(0)
                Form.IDTextBox.Validar()
                Form.LoadDBRow()
                Form.Show()
            Else
                Dim Print As New PrintHelper(FENLEREN.Data.Maestros.Otros.TipoPlantillas.AlbaranDeCompra)
                Tools.Tools.ShowForm(New DlgPrintDocuments(Print, NewIDs.ToArray()))
            End If

            ' The form closes and disposes only after the new documents have been handed to the
            ' edit form or the print dialog.
            Close()
            Dispose()

        End Sub
        ' ----------------------------------------------------------------------------------------------

        Private Sub CmdFilter_DropDownOpening(sender As Object, e As EventArgs) Handles CmdFilter.DropDownOpening
            ' The two menu ticks always mirror the stored ServirPedidosCompraViewAll preference,
            ' so exactly one of them is checked.
            TsLineasPendientes.Checked = Not FENLEREN.Data.GlobalCompoments.Preferences.UserPreferences.ServirPedidosCompraViewAll
            TsLineasTodas.Checked = FENLEREN.Data.GlobalCompoments.Preferences.UserPreferences.ServirPedidosCompraViewAll
        End Sub
        Private Sub TsLineasTodas_Click(sender As Object, e As EventArgs) Handles TsLineasTodas.Click
            ' The current user's preferences are re-read before the flag is set and saved.
            ' CmdNone.PerformClick then reloads the lines and clears the preview under the new
            ' view.
            FENLEREN.Data.GlobalCompoments.Preferences.UserPreferences.Read(FENLEREN.Data.GlobalCompoments.Preferences.UserPreferences.ID)
            FENLEREN.Data.GlobalCompoments.Preferences.UserPreferences.ServirPedidosCompraViewAll = True
            FENLEREN.Data.GlobalCompoments.Preferences.UserPreferences.Update()
            CmdNone.PerformClick()
        End Sub

        Private Sub TsLineasPendientes_Click(sender As Object, e As EventArgs) Handles TsLineasPendientes.Click
            ' Same sequence as TsLineasTodas_Click, with the flag set to False.
            FENLEREN.Data.GlobalCompoments.Preferences.UserPreferences.Read(FENLEREN.Data.GlobalCompoments.Preferences.UserPreferences.ID)
            FENLEREN.Data.GlobalCompoments.Preferences.UserPreferences.ServirPedidosCompraViewAll = False
            FENLEREN.Data.GlobalCompoments.Preferences.UserPreferences.Update()
            CmdNone.PerformClick()
        End Sub

        ''' <summary>
        ''' The search runs over PedidosAProveedor, aliased P, using the current schema and the
        ''' default connection.
        ''' </summary>
        Private Sub ConfigureReportDefinition()
            RD = New ReportDefinition(IConn.DefaultConnection, "PedidosAProveedor", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "P")
            RD.Title = "Búsqueda de Pedidos de Compra"

            Dim Proveedores As New FENLEREN.Data.Maestros.Clientes.Proveedores
            Dim Almacenes As New FENLEREN.Data.Maestros.Articulos.Almacenes
            Dim MVendedores As New FENLEREN.Data.Maestros.Otros.Vendedores
            Dim Articulos As New FENLEREN.Data.Maestros.Articulos.Articulos

            ' Left joins keep orders that lack a warehouse, vendor or payment form; those columns
            ' then fall back to empty strings through ISNULL.
            RD.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Almacenes", "Almacen", "ID", RelationType.LeftJoin, "A")
            RD.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Vendedores", "Vendedor", "ID", RelationType.LeftJoin, "V")
            RD.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "FPagos", "FPago", "ID", RelationType.LeftJoin, "F")
            ' Joining the order lines gives one row per line, which is why Distinct is set below
            ' so each order appears once in the result.
            RD.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "LineasPedidosAProveedor", "ID", "Pedido", RelationType.LeftJoin, "L")

            RD.AddTextFilter("Nombre Proveedor", SearchCondition.Contains, "P.PrNombreFiscal", "P.PrNombreComercial")
            ' The paired Desde/Hasta filters form inclusive ranges on the supplier code, each
            ' linked to the Proveedores table.
            RD.AddTextFilter("Desde Proveedor", SearchCondition.GreatherThanOrEqual, True,
                             6, "P.Proveedor").RelatedTable = Proveedores
            RD.AddTextFilter("Hasta Proveedor", SearchCondition.LessThanOrEqual, True,
                             6, "P.Proveedor").RelatedTable = Proveedores

            RD.Fields.Add(New SearchDateField("Desde Fecha", SearchCondition.GreatherThanOrEqual, "P.Fecha"))
            RD.Fields.Add(New SearchDateField("Hasta Fecha", SearchCondition.LessThanOrEqual, "P.Fecha"))
            RD.Fields.Add(New SearchDateField("Desde Fecha Entrega", SearchCondition.GreatherThanOrEqual, "P.FechaEntrega"))
            RD.Fields.Add(New SearchDateField("Hasta Fecha Entrega", SearchCondition.LessThanOrEqual, "P.FechaEntrega"))
            RD.AddTextFilter("Descripción del artículo", SearchCondition.Contains, "L.Descripcion")
            RD.AddTextFilter("Código del artículo", SearchCondition.Equal, "L.Articulo").RelatedTable = Articulos
            ' The expression yields 0 when the line has non-zero pending units and 1 when
            ' Pendientes is zero or null. For example, 3 gives 0, and null becomes 0 then 1.
            Dim Filter As SearchComboBoxField = RD.AddComboBoxFilter("¿Artículo Pendiente?", SearchCondition.Equal, New String() {"Si", "No"}, New String() {"iif(ISNULL(L.Pendientes,0) <> 0, 0, 1)"})
            Filter.ResultType = DbContentType.Boolean
            Filter.CanDelete = True
            RD.Distinct = True

            RD.AddTextFilter("Desde Vendedor", SearchCondition.GreatherThanOrEqual, True, 3, "P.Vendedor").RelatedTable = MVendedores
            RD.AddTextFilter("Hasta Vendedor", SearchCondition.LessThanOrEqual, True, 3, "P.Vendedor").RelatedTable = MVendedores
            RD.AddTextFilter("Desde Almacen", SearchCondition.GreatherThanOrEqual, True, 2, "P.Almacen").RelatedTable = Almacenes
            RD.AddTextFilter("Hasta Almacen", SearchCondition.LessThanOrEqual, True, 2, "P.Almacen").RelatedTable = Almacenes
            RD.AddTextFilter("Desde Número Pedido", SearchCondition.GreatherThanOrEqual, True, 10, "P.ID")
            RD.AddTextFilter("Hasta Número Pedido", SearchCondition.LessThanOrEqual, True, 10, "P.ID")
            ' The state filter is hidden from the user. The Estado column added below shows 0 as
            ' Pendiente and any other value as Parcial.
            CType(RD.AddNumericFilter("Estado del Pedido", SearchCondition.LessThanOrEqual, 0, "P.Estado", 1), SearchField).Hidden = True

            RD.AddColumn("P.ID")
            RD.AddColumn("P.Fecha")
            RD.AddColumn("P.FechaEntrega")
            RD.AddColumn("A.Nombre", "Almacen")
            RD.AddColumn("P.Neto")
            RD.AddColumn("P.Liquido")
            RD.AddColumn("P.Referencia")
            RD.AddColumn("ISNULL(V.Nombre, '')", "Vendedor")
            RD.AddColumn("CASE P.Estado WHEN 0 THEN 'Pendiente' ELSE 'Parcial' END", "Estado")
            RD.AddColumn("ISNULL(F.Nombre, '')", "FPago")
            RD.AddColumn("P.Proveedor")
            RD.AddColumn("P.PrNombreFiscal")
            RD.AddColumn("P.PrNombreComercial")
            RD.AddColumn("P.PrTelfs")
            ' Results sort by the supplier's fiscal name by default.
            RD.SortBy.Add(New SortField("Orden", False, SortField.SortType.NotSpecified, New ExtendedComboItem("Default", "P.PrNombreFiscal")))
        End Sub
        ''' <summary>
        ''' ShowDialog is passed straight to CreateDataSet. A Nothing result leaves LstPedidos as it
        ''' was.
        ''' </summary>
        Private Sub Busca(ShowDialog As Boolean)
            Dim Res As DataSet = RD.CreateDataSet(ShowDialog, Me, True)
            If Res Is Nothing Then Exit Sub

            LstPedidos.BeginUpdate()
            LstPedidos.DisableVirtualGroups()
            LstPedidos.SetVirtualData(Res.Tables.Item(0))
            ' Orders are grouped by supplier. Counting columns in AddColumn order, {10}, {11} and
            ' {13} in the header are the supplier code, fiscal name and phones.
            LstPedidos.EnableVirtualGroups("Proveedor", "{10}: {11} ({13})", "PrNombreFiscal")
            ' Columns are sized in two passes, first to their content and then to their headers.
            LstPedidos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            LstPedidos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            LstPedidos.EndUpdate()
        End Sub


#End Region

    End Class
End Namespace
