' Turns pending sales-order lines into delivery notes (albaranes). ConfigureReportDefinition
' builds the order search, and Busca loads its results into LstPedidos, grouped by client.
' LoadLineasPedidos copies the Lineas table into DgvArticulos. CalculaTotales then totals each
' group of rows that share a CheckSum, using HeadKeys, Pedidos and Bases, and shows the result as
' a preview item in LstPreview. CmdFinalizar_Click validates the form, asks about warehouse
' minimums and runs GeneraAlbaranes in a progress dialog. With the returned IDs it either opens
' the single note or offers to print them all.
Imports Pribeza.Data
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.SqlDataTypes
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Movimientos.CommonDialogs

Namespace Movimientos.Ventas
    Partial Public Class FrmPasaPedidoVenta
        Inherits BaseDialog


#Region "Declaraciones"
#End Region

        ' EventHandlers para la pestaña de menús
        Private Sub CmdFinalizar_Click(sender As Object, e As EventArgs) Handles CmdFinalizar.Click
            ' AndAlso short-circuits, so row validation runs only after the form's own validation
            ' passes; if either fails the handler exits without a message.
            If MyBase.ValidateChildren AndAlso DgvArticulos.ValidateAllRows Then
                ' LstPreview holds one item per delivery-note header built by CalculaTotales, so
                ' an empty list means no row has units to serve.
                If LstPreview.Items.Count <= 0 Then
                    MessageBox.Show("Debe seleccionar alguna linea de detalle antes de continuar.", "Datos insuficientes", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                ElseIf Not TxtFecha.DateValue.HasValue Then
                    MessageBox.Show("No ha indicado la fecha de emisión de los albaranes", "Datos insuficientes", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                ElseIf CmbRegimenIva.SelectedIndex < 0 Then
                    MessageBox.Show("Debe seleccionar el régimen de IVA que se aplica al albarán", "Datos insuficientes", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                ElseIf TxtAlmacen.Text = String.Empty AndAlso Not Preferences.CurrentEmpresa.AlmacenPorLinea Then
                    MessageBox.Show("No ha indicado un código de almacén para la cabecera de los albaranes. Por favor, seleccione un almacén antes de continuar", "Datos insuficientes", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                Else
                    ' Collects article, warehouse, unit and units to serve for each grid row so
                    ' the minimum-stock check can run in one call; the Using block disposes it
                    ' afterwards.
                    Using Lineas As New LinesOnScreen
                        Dim AlmIndex As Integer = ClAlmacen.ColumnIndex
                        Dim ArtIndex As Integer = CldArticulo.ColumnIndex
                        Dim UdmIndex As Integer = ClUdMedida.ColumnIndex
                        Dim UdsIndex As Integer = CldUdsServir.ColumnIndex

                        For Each DR As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                            ' The grid's placeholder row for new entries holds no data and must
                            ' not be sent to the stock check.
                            If DR.IsNewRow Then Continue For
                            ' The unit column is read through DataValue, the same way
                            ' LoadLineaPedido writes it, while the other cells use Value.
                            Lineas.AddRow(DR.Cells(ArtIndex).Value, DR.Cells(AlmIndex).Value, DR.Cells(UdmIndex).DataValue, DR.Cells(UdsIndex).Value)
                        Next

                        ' A reader that is Nothing is treated as a database error and reported
                        ' with the connection's last error message.
                        Using RDR = AlbaranesVenta.CheckMinimoAlmacen(Lineas, String.Empty)
                            If RDR Is Nothing Then
                                MessageBox.Show("Error de comprobación en la base de datos:" & vbCrLf & Preferences.CurrentConection.LastErrorMsg.Message, "Error de lectura en BBDD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return
                            Else
                                ' Each returned row is an article that would fall below its
                                ' minimum and is confirmed on its own; the first No returns before
                                ' anything is generated, and only answering Yes to every row lets
                                ' the process go on.
                                While RDR.Read
                                    ' The minimum is formatted with the company's unit decimal
                                    ' places.
                                    If MessageBox.Show(String.Format("Si continua, el artículo {0} (""{1}"") se quedará por debajo de su mínimo ({2}) para el almacén {3} ({4})" & vbCrLf & "¿Desea continuar de todos modos?", RDR("Articulo"), RDR("NombreArticulo"), FormatNumber(RDR("Minimo"), Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True), RDR("Almacen"), RDR("NombreAlmacen")), "Infracción del mínimo de almacén", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Return
                                End While
                            End If
                        End Using
                    End Using
                End If
            Else
                Exit Sub
            End If

            ' ComprobacionesPrevias is a further check; when it returns False the handler stops
            ' here and the form stays open.
            If ComprobacionesPrevias() Then
                ' The preview items are copied into a plain List so the progress dialog receives a
                ' list separate from the ListView's own collection.
                Dim DeLineas As New List(Of ListItem)

                For Each LI As ListItem In LstPreview.Items
                    DeLineas.Add(LI)
                Next

                Dim PD As New Pribeza.Threading.ProgressDialog(AddressOf Me.GeneraAlbaranes, Me)
                ' The lines, date, header warehouse text and IVA regime index travel as one object
                ' array, so the receiving method has to unpack them in this same order.
                Dim PDArgs As Object = New Object() {DeLineas, TxtFecha.DateValue, TxtAlmacen.Text, CmbRegimenIva.SelectedIndex}
                ' The returned list holds the IDs of the notes that were created; Nothing leads to
                ' the exit below and leaves this dialog open.
                Dim IDs As List(Of String) = PD.Start("Generando Albaranes de venta...", True, PDArgs)

                If IDs IsNot Nothing Then
                    ' With exactly one note, the note form is opened on it: the ID is set and
                    ' validated, then the row is loaded before the form is shown. With several
                    ' notes, a print dialog is offered for all of them instead.
                    If IDs.Count = 1 Then
                        Dim FrmAlb As FrmAlbaranesVenta = Tools.Tools.ShowForm(GetType(FrmAlbaranesVenta))
                        FrmAlb.IDTextBox.Text = IDs(0)
                        FrmAlb.IDTextBox.Validar()
                        FrmAlb.LoadDBRow()
                        FrmAlb.Show()
                    Else
                        Dim PH = New PrintHelper(TipoPlantillas.AlbaranDeVenta)
                        Dim PDD As New DlgPrintDocuments(PH, IDs.ToArray)
                        Tools.Tools.ShowForm(PDD)
                    End If
                Else
                    Exit Sub
                End If

                ' The form is closed and disposed only after notes have been generated.
                Me.Close()
                Me.Dispose()
            End If
        End Sub

        Private Sub CmdFilter_DropDownOpening(sender As Object, e As EventArgs) Handles CmdFilter.DropDownOpening
            ' The two check marks always mirror the stored preference when the menu opens, so
            ' exactly one of them is checked.
            TsLineasPendientes.Checked = Not Preferences.UserPreferences.ServirPedidosVentaViewAll
            TsLineasTodas.Checked = Preferences.UserPreferences.ServirPedidosVentaViewAll
        End Sub

        Private Sub TsLineasTodas_Click(sender As Object, e As EventArgs) Handles TsLineasTodas.Click
            ' Rereads the user's preference record before changing the flag, so that Update writes
            ' the current stored values along with the new setting.
            Preferences.UserPreferences.Read(Preferences.UserPreferences.ID)
            Preferences.UserPreferences.ServirPedidosVentaViewAll = True
            Preferences.UserPreferences.Update()
            ' Raises CmdNone's Click handler once the new setting has been saved.
            CmdNone.PerformClick()
        End Sub

        Private Sub TsLineasPendientes_Click(sender As Object, e As EventArgs) Handles TsLineasPendientes.Click
            Preferences.UserPreferences.Read(Preferences.UserPreferences.ID)
            Preferences.UserPreferences.ServirPedidosVentaViewAll = False
            Preferences.UserPreferences.Update()
            CmdNone.PerformClick()
        End Sub

        Private Sub ConfigureReportDefinition()
            ' The base table is PedidosCliente with alias P; every filter and column below is
            ' written against that alias and the join aliases.
            RD = New ReportDefinition(IConn.DefaultConnection, "PedidosCliente", Preferences.CurrentSchema, "P")
            RD.Title = "Búsqueda de Pedidos de Venta"

            Dim TblClientes As New FENLEREN.Data.Maestros.Clientes.Clientes
            Dim tAlmacenes As New Almacenes
            Dim tVendedores As New Vendedores
            Dim TblArticulos As New Articulos
            ' Inner joins drop orders with no matching warehouse, payment method or lines, while
            ' left joins keep orders without a delegation or salesperson. The delegation join
            ' matches on both client and delegation.
            RD.AddRelation(Preferences.CurrentSchema, "Almacenes", "Almacen", "ID", RelationType.Inner, "A")
            RD.AddRelation(Preferences.CurrentSchema, "Delegaciones", {"Cliente", "Delegacion"}, {"Cliente", "ID"}, RelationType.LeftJoin, "D")
            RD.AddRelation(Preferences.CurrentSchema, "Vendedores", "Vendedor", "ID", RelationType.LeftJoin, "V")
            RD.AddRelation(Preferences.CurrentSchema, "FPagos", "FPago", "ID", RelationType.Inner, "F")
            ' Joining to LineasPedCli gives one row per order line, which is why Distinct is set
            ' further down.
            RD.AddRelation(Preferences.CurrentSchema, "LineasPedCli", "ID", "Pedido", RelationType.Inner, "L")

            RD.AddTextFilter("Código de Cliente", SearchCondition.Equal, True, 6, "P.Cliente").RelatedTable = TblClientes
            RD.AddTextFilter("Nombre Cliente", SearchCondition.Contains, "P.ClNombreFiscal", "P.ClNombreComercial")

            RD.Fields.Add(New SearchDateField("Desde Fecha", SearchCondition.GreaterThanEqual, "P.Fecha"))
            RD.Fields.Add(New SearchDateField("Hasta Fecha", SearchCondition.LessThanEqual, "P.Fecha"))

            RD.Fields.Add(New SearchDateField("Desde Fecha Entrega", SearchCondition.GreaterThanEqual, "P.FechaEntrega"))
            RD.Fields.Add(New SearchDateField("Hasta Fecha Entrega", SearchCondition.LessThanEqual, "P.FechaEntrega"))

            RD.AddTextFilter("Descripción del artículo", SearchCondition.Contains, "L.Descripcion")
            RD.AddTextFilter("Código del artículo", SearchCondition.Equal, "L.Articulo").RelatedTable = TblArticulos

            ' The expression gives 0 when the line still has pending units and 1 otherwise; a NULL
            ' Pendientes counts as 0, so it yields 1.
            Dim Search As SearchComboBoxField = RD.AddComboBoxFilter("¿Artículo Pendiente?", SearchCondition.Equal, {"Si", "No"}, {"iif(ISNULL(L.Pendientes,0) <> 0, 0, 1)"})
            Search.ResultType = Pribeza.WinForms.DbContentType.Boolean
            Search.CanDelete = True

            RD.AddTextFilter("Desde Vendedor", SearchCondition.GreaterThanEqual, True, 3, "P.Vendedor").RelatedTable = tVendedores
            RD.AddTextFilter("Hasta Vendedor", SearchCondition.LessThanEqual, True, 3, "P.Vendedor").RelatedTable = tVendedores

            RD.AddTextFilter("Desde Almacen", SearchCondition.GreaterThanEqual, True, 2, "P.Almacen").RelatedTable = tAlmacenes
            RD.AddTextFilter("Hasta Almacen", SearchCondition.LessThanEqual, True, 2, "P.Almacen").RelatedTable = tAlmacenes

            RD.AddTextFilter("Desde Número Pedido", SearchCondition.GreaterThanEqual, True, 10, "P.ID")
            RD.AddTextFilter("Hasta Número Pedido", SearchCondition.LessThanEqual, True, 10, "P.ID")

            ' Hidden, so the user cannot change or clear this condition on P.Estado; the Estado
            ' column below shows 0 as "Pendiente" and any other value as "Parcial".
            Dim SrcSoloPendientes As SearchField = RD.AddNumericFilter("Estado del Pedido", SearchCondition.LessThanEqual, 0, "P.Estado", 1)
            SrcSoloPendientes.Hidden = True

            ' Collapses the repeated order rows produced by the join to LineasPedCli.
            RD.Distinct = True
            RD.AddColumn("P.ID")
            RD.AddColumn("P.Fecha")
            RD.AddColumn("P.FechaEntrega")
            RD.AddColumn("A.Nombre", "Almacen")
            RD.AddColumn("P.Delegacion")
            RD.AddColumn("ISNULL(D.Nombre, '')", "NombreDelegacion")
            RD.AddColumn("P.Neto")
            RD.AddColumn("P.Liquido")
            RD.AddColumn("P.Referencia")
            RD.AddColumn("ISNULL(V.Nombre, '')", "Vendedor")
            RD.AddColumn("CASE P.Estado WHEN 0 THEN 'Pendiente' ELSE 'Parcial' END", "Estado")
            RD.AddColumn("ISNULL(F.Nombre, '')", "FPago")
            RD.AddColumn("P.Cliente")
            RD.AddColumn("P.ClNombreFiscal")
            RD.AddColumn("P.ClNombreComercial")
            RD.AddColumn("P.ClTelfs")

            ' The default ordering is by the client's fiscal name.
            RD.SortBy.Add(New SortField("Orden", False, SortField.SortType.NotSpecified, New Pribeza.WinForms.ExtendedComboItem("Default", "P.ClNombreFiscal")))
        End Sub

        Private Sub Busca(ByVal ShowDialog As Boolean)
            ' A Nothing dataset leaves the current list as it was.
            Dim DS As DataSet = RD.CreateDataSet(ShowDialog, Me, True)
            If DS IsNot Nothing Then
                LstPedidos.BeginUpdate()
                ' Grouping is turned off before the new data is set and rebuilt after it, all
                ' inside BeginUpdate/EndUpdate.
                LstPedidos.DisableVirtualGroups()

                LstPedidos.SetVirtualData(DS.Tables(0))

                ' The placeholders follow the AddColumn order in ConfigureReportDefinition: 12 is
                ' P.Cliente, 13 is P.ClNombreFiscal and 15 is P.ClTelfs, so a group header reads
                ' client code, fiscal name and phones.
                LstPedidos.EnableVirtualGroups("Cliente", "{12}: {13} ({15})", "ClNombreFiscal")
                LstPedidos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
                LstPedidos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

                LstPedidos.EndUpdate()
            End If
        End Sub

        Private Sub UdpateStockInfo(ByVal RowIndex As Integer)
            Dim Art As String = DgvArticulos.Rows(RowIndex).Cells(CldArticulo).Value

            ' Total stock of the row's article in the row's warehouse, shown in the description
            ' column's summary cell.
            Dim [Global] As Decimal = TArticulos.GetStock(Art, DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value, StockKind.TotalStock)
            CldDescripción.SummaryCell.Value = FormatNumber([Global], Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True) & " Unidades en Stock"

            ' Per-variant stock is looked up only when the variant column is visible.
            If ClVariante.Visible Then
                Dim Parcial As Decimal = TArticulos.GetStock(Art, DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value, DgvArticulos.Rows(RowIndex).Cells(ClIDVariante).Value, Nothing, Nothing, Nothing, StockKind.TotalStock)
                ClVariante.SummaryCell.Value = FormatNumber(Parcial, Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True) & " Uds en Stock"
            End If
        End Sub

        Protected Overridable Sub LoadLineasPedidos()
            ' The flag stays True while the grid is cleared and refilled, and is reset once every
            ' line has been added.
            AvoidCallStack = True
            DgvArticulos.Rows.Clear()

            For Each DR As DataRow In Lineas.Rows
                ' A line is loaded when all lines are to be shown; otherwise it must still have
                ' pending units and not be cancelled. For example, with ViewAll off, a line with
                ' Pendientes = 0 is skipped.
                If Not (Not Preferences.UserPreferences.ServirPedidosVentaViewAll AndAlso (DR("Pendientes") = 0 OrElse DR("Cancelado"))) Then
                    LoadLineaPedido(DgvArticulos.Rows.Add(), DR)
                End If
            Next
            AvoidCallStack = False
        End Sub

        Protected Overridable Sub LoadLineaPedido(ByVal Item As Pribeza.WinForms.DGVRow, ByVal DR As DataRow)
            Item.Cells(CldPedido).Value = DR("Pedido")
            Item.Cells(ClSortIndex).Value = DR("SortIndex")
            Item.Cells(CldLineaPedido).Value = DR("ID")
            Item.Cells(CldArticulo).Value = DR("Articulo")
            Item.Cells(CldDescripción).Value = DR("Descripcion")
            Item.Cells(ClVariante).Value = DR("NombreVariante")
            ' The variant ID is stored trimmed.
            Item.Cells(ClIDVariante).Value = DR("Variante").ToString.Trim
            ' Written through DataValue, matching how CmdFinalizar_Click reads this column.
            Item.Cells(ClUdMedida).DataValue = DR("UndMedida")
            Item.Cells(CldUdsPedido).Value = DR("Unidades")
            Item.Cells(CldUdsServido).Value = DR("Servidas")
            Item.Cells(CldUdsPendiente).Value = DR("Pendientes")
            Item.Cells(ClAlmacen).Value = DR("Almacen")
            Item.Cells(ClNombreAlmacen).Value = DR("NombreAlmacen")
            Item.Cells(CldPvp).Value = DR("Precio")
            Item.Cells(CldDto1).Value = DR("Dto1")
            Item.Cells(CldDto2).Value = DR("Dto2")
            Item.Cells(CldDto3).Value = DR("Dto3")
            Item.Cells(CldIVA).Value = DR("IVA")
            Item.Cells(CldCoste).Value = DR("Coste")
            ' Rows that share this CheckSum are totalled together into one delivery-note header by
            ' CalculaTotales.
            Item.Cells(ClChecksum).Value = DR("CheckSum")
            Item.Cells(ClCancelado).Value = DR("Cancelado")

            ' Cancelled lines stay visible only when all lines are shown, and get a tinted
            ' background.
            If DR("Cancelado") Then
                Item.DefaultCellStyle.BackColor = Color.PeachPuff
            End If

            ' When the company option is on, a price that differs from the tariff price is shown
            ' in red.
            If Preferences.CurrentEmpresa.ColoreaPreciosManuales AndAlso DR("Precio") <> DR("PrecioTarifa") Then
                Item.Cells(CldPvp).Style.ForeColor = Color.Red
            End If
        End Sub

        ''' <summary>
        ''' Empty hook called just before Bases.ComputeTotals, once RequiredValues is filled, so a
        ''' derived form can adjust the inputs.
        ''' </summary>
        Protected Overridable Sub BeforeCalculaTotales(ByVal CheckSum As Integer, ByVal RegIva As RegimenesDeIva, ByVal UpdateScreen As Boolean)
        End Sub

        ''' <summary>
        ''' Empty hook called right after Bases.ComputeTotals and before the preview item is filled
        ''' from its results.
        ''' </summary>
        Protected Overridable Sub AfterCalculaTotales(ByVal CheckSum As Integer, ByVal RegIva As RegimenesDeIva, ByVal UpdateScreen As Boolean)
        End Sub

        Protected Overridable Sub CalculaTotales(ByVal CheckSum As Integer, ByVal RegIva As RegimenesDeIva, ByVal UpdateScreen As Boolean)
            ' A CheckSum of 0 is never totalled, and nothing runs while DisableTotales is set.
            If Not DisableTotales AndAlso CheckSum <> 0 Then         ' Si está permitido calcular los totales...
                If UpdateScreen Then
                    ' Quitamos la linea de preview para esta misma cabecera por si ya existe
                    LstPreview.Items.RemoveByKey(CheckSum)
                End If

                ' Obtenemos un vector con los pedidos que contienen las líneas que se van
                ' a servir para este albarán único
                Dim Pedido As New ListItem(CheckSum)
                ' Only rows of this header with a non-zero number of units to serve add their
                ' order to the preview item.
                For Each DR As Pribeza.WinForms.DGVRow In DgvArticulos.Rows
                    If Not DR.IsNewRow AndAlso DR.Cells(ClChecksum).Value = CheckSum AndAlso DR.Cells(CldUdsServir).Value <> 0 Then
                        Dim PEDNUM As String = DR.Cells(CldPedido).Value
                        Pedido.AppendPedido(PEDNUM, Pedidos(PEDNUM).Value2)
                    End If
                Next

                ' Header values such as discounts, rappel, financing costs, IRPF, carriage and its
                ' IVA come from the HeadKeys entry for this CheckSum; the IVA regime is the one
                ' passed in.
                With Bases.RequiredValues
                    .AcumulaPuntos = Not TClientes.NoSumaPuntos
                    ' With no date entered, today's date is used.
                    .Fecha = If(TxtFecha.DateValue.HasValue, TxtFecha.DateValue, Today)
                    .Centimo = 0                          ' En las facturas no hay Total Comercial
                    .DtoGral = HeadKeys(CheckSum)("DtoGen")
                    .DtoPp = HeadKeys(CheckSum)("DtoPp")
                    .Rappel = HeadKeys(CheckSum)("Rappel")
                    .GasFin = HeadKeys(CheckSum)("GasFinan")
                    .IRPF = HeadKeys(CheckSum)("IRPF")
                    .IvaPortes = HeadKeys(CheckSum)("IvaPortes")
                    .Portes = HeadKeys(CheckSum)("Portes")
                    .Regimen = RegIva
                    .TipoPortes = CByte(HeadKeys(CheckSum)("TipoPortes"))
                End With

                BeforeCalculaTotales(CheckSum, RegIva, UpdateScreen)

                ' Totals are computed for the group identified by the CheckSum, passed as a
                ' Decimal.
                Bases.ComputeTotals(CDec(CheckSum))

                AfterCalculaTotales(CheckSum, RegIva, UpdateScreen)

                ' With UpdateScreen False the totals are still computed, but the preview is
                ' neither cleared nor refilled.
                If UpdateScreen Then
                    Pedido.Importe = Bases.TotalLiquido
                    Pedido.DtoGen = Bases.RequiredValues.DtoGral
                    Pedido.DtoPp = Bases.RequiredValues.DtoPp
                    Pedido.Rappel = Bases.RequiredValues.Rappel
                    Pedido.BaseImponible = Bases.TotalNeto
                    Pedido.Impuestos = Bases.TotalImpuestos

                    If Pedido.Text <> String.Empty Then ' Si tiene líneas que servir, añadimos el preview para ese pedido
                        LstPreview.Items.Add(Pedido)
                        LstPreview.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
                        LstPreview.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                End If
            End If
        End Sub

    End Class
End Namespace
