' Shows one supplier's purchase documents (orders, returns, delivery notes, invoices), a purchase
' history and a per-period purchase chart, on top of the FrmAcreedores form it inherits.
' LoadDocuments queries only the lists on the active tab, all filtered by TProveedores.ID.
' Double-clicking an item opens the matching document form and writes the document key into its
' IDTextBox. The chart is rebuilt from the groups and rows of LstComprasAnuales. Its settings are
' stored in Preferences.CurrentUser, and IsLoading keeps setup-time events from saving or
' reloading. ConGrafico gates every chart call, and ChartMouseLocation carries a 3D drag from
' mouse-down through move to mouse-up.
Imports FENLEREN.Data.GlobalCompoments

Namespace Maestros.Clientes
Partial Public Class FrmProveedores
    Inherits FrmAcreedores
    ' Mono's Chart (DataVisualization) implements no ChartAreas, Legends, Series nor BeginInit/EndInit: the diagram is left empty there.
    Private Shared ReadOnly ConGrafico As Boolean = Type.GetType("Mono.Runtime") Is Nothing

    ''' <summary>
    ''' InitializeComponent must run first because every later line writes to designer controls. The
    ''' rest restores the user's chart settings and default filters.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        ' The chart starts at the current year and compares as many years as the user last chose.
        TxtEjercicioInicial.Value = Today.Year
        TxtEjerciciosAComparar.Value = Preferences.CurrentUser.ChartYears
        RbgChartContent.SelectedIndex = Preferences.CurrentUser.ChartValue
        RbgChartStyle.SelectedIndex = Preferences.CurrentUser.ChartStyle
        ChkChart3D.Checked = Preferences.CurrentUser.Chart3D
        ' Rotation and inclination saved by MainChart_MouseUp are restored here, so the 3D view
        ' reopens at the last dragged angle.
        If ConGrafico Then MainChart.ChartAreas(0).Area3DStyle.Inclination = Preferences.CurrentUser.ChartInclination
        If ConGrafico Then MainChart.ChartAreas(0).Area3DStyle.Rotation = Preferences.CurrentUser.ChartRotation
        LblCuentaCliente.Text = "Cuenta Proveedor"
        ' Selecting the first grouping also raises CmbAgrupar_SelectedIndexChanged, which copies
        ' the option's text into ClDgvFiltro.
        CmbAgrupar.SelectedIndex = 0
        ' An X interval of 1 makes every period label appear instead of letting the chart skip
        ' labels.
        If ConGrafico Then MainChart.ChartAreas("ChartArea1").AxisX.Interval = 1
        If ConGrafico Then MainChart.ChartAreas("ChartArea1").AxisY.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.VariableCount
    End Sub
    ''' <summary>
    ''' Builds the queries for every tab, with Preferences.CurrentSchema as the table prefix, but
    ''' runs only those for the selected tab. Because of that, callers that change a filter simply
    ''' call it again.
    ''' </summary>
    Protected Overrides Sub LoadDocuments()
        ' Estado 0 reads as Pendiente and 1 as Parcial; any other value reads as Finalizado. The
        ' newest orders come first.
        Dim C_CONSULTA_PEDIDOS As String = String.Format("SELECT ID, Fecha, Neto, Impuestos, Liquido, CASE ESTADO WHEN 0 THEN 'Pendiente' WHEN 1 THEN 'Parcial' ELSE 'Finalizado' END AS Estado, Referencia 
                                        FROM {0}.PedidosAProveedor WHERE Proveedor = @Proveedor ORDER BY Fecha DESC", Preferences.CurrentSchema)

        ' OUTER APPLY takes the first Conformacion row, the one with the lowest A.ID, that links
        ' the return to a received invoice line. Returns with no such link still appear, with
        ' Factura '' and a NULL FechaFactura. All four placeholders get the same schema.
        Dim C_CONSULTA_DEVOLUCIONES As String = String.Format("SELECT ID, SuDevolucion, Fecha, Neto, Impuestos, Liquido, ISNULL(M.Nfra, '') AS Factura, M.FechaFactura, Referencia
	                                    FROM {0}.DevolucionesCompra AS N
	                                    OUTER APPLY (
		                                    SELECT TOP(1) C.Nfra, C.FechaFactura
			                                    FROM {1}.Conformacion A
			                                    LEFT JOIN {2}.DetalleFacturasRecibidas B ON B.ID = A.DetalleFactura
			                                    LEFT JOIN {3}.FacturasRecibidas C ON C.ID = B.FacturaRecibida AND C.Ejercicio = B.Ejercicio
			                                    WHERE A.Devolucion = N.ID ORDER BY A.ID ASC) AS M
	                                    WHERE N.Proveedor = @Proveedor ORDER BY Fecha DESC",
                                 Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema)

        ' Same shape as the returns query, but the Conformacion rows are matched on Albaran, so
        ' each delivery note shows its first linked invoice, if any.
        Dim C_CONSULTA_ALBARANES As String = String.Format("SELECT ID, SuAlbaran, Fecha, Neto, Impuestos, Liquido, ISNULL(M.Nfra, '') AS Factura, M.FechaFactura, Referencia
	                                        FROM {0}.AlbaranesCompra AS N
	                                        OUTER APPLY (
		                                        SELECT TOP(1) C.Nfra, C.FechaFactura
			                                        FROM {1}.Conformacion A
			                                        LEFT JOIN {2}.DetalleFacturasRecibidas B ON B.ID = A.DetalleFactura
			                                        LEFT JOIN {3}.FacturasRecibidas C ON C.ID = B.FacturaRecibida AND C.Ejercicio = B.Ejercicio
			                                        WHERE A.Albaran = N.ID ORDER BY A.ID ASC) AS M
	                                        WHERE N.Proveedor = @Proveedor ORDER BY Fecha DESC",
                                   Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema)

        ' Only invoices with EsAcreedor = 0 are listed. The tax column is VAT plus surcharge.
        ' Ejercicio comes first because LstFacturasCompra_ItemActivate reads it back through
        ' ClCpsEjercicio together with the ID.
        Dim C_CONSULTA_FACTURAS As String = String.Format("SELECT Ejercicio, ID, Nfra, FechaFactura, ImporteBase, ImporteIva + ImporteReq, ImporteTotal, Comentario
	                                        FROM {0}.FacturasRecibidas 
                                            WHERE Proveedor = @Proveedor AND EsAcreedor = 0 ORDER BY FechaFactura DESC",
                                    Preferences.CurrentSchema)

        ' The base class loads its own data before the supplier-specific lists.
        MyBase.LoadDocuments()

        ' One parameter holding the supplier ID is passed to both queries of whichever branch
        ' runs.
        Dim Param As New System.Data.SqlClient.SqlParameter("@Proveedor", TProveedores.ID)

        If MainTab.SelectedTab Is TbpPedDev Then
            ' Both lists are frozen while their data is swapped and their columns are sized to
            ' content and then to header text. EndUpdate redraws them once.
            LstPedidos.BeginUpdate()
            LstDevoluciones.BeginUpdate()
            LstPedidos.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(C_CONSULTA_PEDIDOS, Param))
            LstDevoluciones.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(C_CONSULTA_DEVOLUCIONES, Param))
            LstPedidos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            LstPedidos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            LstDevoluciones.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            LstDevoluciones.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            LstPedidos.EndUpdate()
            LstDevoluciones.EndUpdate()
            ' The detail lines of a previously selected return are cleared, since they may not
            ' belong to the reloaded list. LstDevoluciones_SelectedIndexChanged refills them when
            ' a return is selected.
            LstDetallePD.VirtualListSize = 0
        ElseIf MainTab.SelectedTab Is TbpAlbFact Then
            LstAlbaranesCompra.BeginUpdate()
            LstFacturasCompra.BeginUpdate()
            LstAlbaranesCompra.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(C_CONSULTA_ALBARANES, Param))
            LstFacturasCompra.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(C_CONSULTA_FACTURAS, Param))
            LstAlbaranesCompra.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            LstAlbaranesCompra.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            LstFacturasCompra.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            LstFacturasCompra.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            LstAlbaranesCompra.EndUpdate()
            LstFacturasCompra.EndUpdate()
            ' The detail list of the delivery-note tab is emptied for the same reason after its
            ' lists are reloaded.
            LstDetalleAlbFact.VirtualListSize = 0
        ElseIf MainTab.SelectedTab Is TbpHistorico Then
            ' The history summary is reloaded and the detail list is cleared until a summary row
            ' is selected.
            TProveedores.FillHistCompras(LstHistoricoCompras)
            LstDetalleCompras.Items.Clear()
        ElseIf MainTab.SelectedTab Is TbpDiagrama Then
            ' The call without a month argument fills the per-period list. The call with
            ' String.Empty fills LstComprasAnuales, which DibujaDiagrama then turns into series.
            TProveedores.FillDiagCompras(LstDiagramaCompras, TxtEjercicioInicial.Value, TxtEjerciciosAComparar.Value, CmbAgrupar.SelectedIndex)
            TProveedores.FillDiagCompras(LstComprasAnuales, TxtEjercicioInicial.Value, TxtEjerciciosAComparar.Value, String.Empty, CmbAgrupar.SelectedIndex)
            DibujaDiagrama()
        End If
    End Sub

    '==============================================================================
    ' EVENTOS DE LISTAS (Handles en declaración)
    '==============================================================================
    Private Sub ShowCompra(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles LstAlbaranesCompra.ItemActivate, LstDetalleCompras.ItemActivate, LstHistoricoCompras.ItemActivate
        ' Handler shared by three lists, which keep the delivery-note reference in different
        ' columns. The history list keeps it in sub-item 2; the others keep it in the item text.
        Dim Lista As Pribeza.WinForms.ListView = sender
        ' ItemActivate can fire with nothing selected; in that case nothing is opened.
        If Lista.SelectedIndices.Count = 0 Then Exit Sub
        Dim Referencia As String = String.Empty
        If Lista Is LstAlbaranesCompra Then
            Referencia = Lista.GetVirtualItem(Lista.SelectedIndices(0)).Text
        ElseIf Lista Is LstHistoricoCompras Then
            Referencia = Lista.GetVirtualItem(Lista.SelectedIndices(0)).SubItems(2).Text
        Else
            Referencia = Lista.GetVirtualItem(Lista.SelectedIndices(0)).Text
        End If

        ' If ShowForm returns Nothing, the reference is dropped and no form is filled.
        Dim F As Movimientos.Compras.FrmAlbaranesCompra = Tools.Tools.ShowForm(GetType(Movimientos.Compras.FrmAlbaranesCompra))
        If Not F Is Nothing Then
            F.IDTextBox.Text = Referencia
            F.IDTextBox.Validar()
        End If
    End Sub

    ''' <summary>
    ''' Invoice IDs are looked up together with their exercise. The exercise column is converted
    ''' with CShort and passed to ShowForm, and the ID column goes into IDTextBox. A non-numeric
    ''' exercise text makes CShort throw.
    ''' </summary>
    Private Sub LstFacturasCompra_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstFacturasCompra.ItemActivate
        If LstFacturasCompra.SelectedIndices.Count = 0 Then Exit Sub

        Dim LstItem As ListViewItem = LstFacturasCompra.GetVirtualItem(LstFacturasCompra.SelectedIndices(0))

        Dim F As Movimientos.Contabilidad.FrmFacturasRecibidas = Tools.Tools.ShowForm(GetType(Movimientos.Contabilidad.FrmFacturasRecibidas), CShort(LstItem.SubItems(ClCpsEjercicio.Index).Text))
        If Not F Is Nothing Then
            F.IDTextBox.Text = LstItem.SubItems(ClCpsIDFra.Index).Text
            F.IDTextBox.Validar()
        End If
    End Sub

    ''' <summary>
    ''' The return's ID is the first column of the selected row. It is written into the opened form
    ''' and validated there.
    ''' </summary>
    Private Sub LstDevoluciones_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstDevoluciones.ItemActivate
        If LstDevoluciones.SelectedIndices.Count = 0 Then Exit Sub
        Dim F As Movimientos.Compras.FrmDevolucionesCompra = Tools.Tools.ShowForm(GetType(Movimientos.Compras.FrmDevolucionesCompra))
        If Not F Is Nothing Then
            F.IDTextBox.Text = LstDevoluciones.GetVirtualItem(LstDevoluciones.SelectedIndices(0)).Text
            F.IDTextBox.Validar()
        End If
    End Sub
    ''' <summary>
    ''' Orders are opened the same way, keyed by the first column of the selected row.
    ''' </summary>
    Private Sub LstPedidos_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstPedidos.ItemActivate
        If LstPedidos.SelectedIndices.Count = 0 Then Exit Sub
        Dim F As Movimientos.Compras.FrmPedidosAProveedores = Tools.Tools.ShowForm(GetType(Movimientos.Compras.FrmPedidosAProveedores))
        If Not F Is Nothing Then
            F.IDTextBox.Text = LstPedidos.GetVirtualItem(LstPedidos.SelectedIndices(0)).Text
            F.IDTextBox.Validar()
        End If
    End Sub
    ''' <summary>
    ''' The detail list follows the selected history row, using that row's first column as the key.
    ''' Clearing the selection empties it through SetVirtualData(Nothing).
    ''' </summary>
    Private Sub LstHistoricoCompras_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstHistoricoCompras.SelectedIndexChanged
        If LstHistoricoCompras.SelectedIndices.Count = 0 Then
            LstDetalleCompras.SetVirtualData(Nothing)
        Else
            Dim LstItem As ListViewItem = LstHistoricoCompras.GetVirtualItem(LstHistoricoCompras.SelectedIndices(0))
            TProveedores.FillHistCompras(LstDetalleCompras, LstItem.Text)
        End If
    End Sub
    '==============================================================================
    ' EVENTOS CONTROLES
    '==============================================================================
    Private Sub LstDiagramaCompras_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstDiagramaCompras.SelectedIndexChanged
        ' The month argument has three cases. With no selection it stays String.Empty. A row whose
        ' first two columns are both empty gives Nothing. Any other row gives its own text; for
        ' example, a row reading "Marzo" passes "Marzo".
        Dim pMes As String = String.Empty

        If LstDiagramaCompras.SelectedIndices.Count > 0 Then
            Dim LstItem As ListViewItem = LstDiagramaCompras.Items(LstDiagramaCompras.SelectedIndices(0))

            If LstItem.Text = String.Empty AndAlso LstItem.SubItems(1).Text = String.Empty Then
                pMes = Nothing
            Else
                pMes = LstItem.Text
            End If
        End If

        ' Only the yearly list is refilled here; the per-period list keeps its rows and selection.
        TProveedores.FillDiagCompras(LstComprasAnuales, TxtEjercicioInicial.Value, TxtEjerciciosAComparar.Value, pMes, CmbAgrupar.SelectedIndex)
        DibujaDiagrama()
    End Sub

    ''' <summary>
    ''' Either year control reloads everything, but only the number of years to compare is saved as
    ''' a preference. The initial year always starts at the current year.
    ''' </summary>
    Private Sub Ejercicio_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TxtEjercicioInicial.ValueChanged, TxtEjerciciosAComparar.ValueChanged
        If Not Me.IsLoading Then
            Preferences.CurrentUser.ChartYears = TxtEjerciciosAComparar.Value
            ' The user preferences are written by casting to Pribeza.Data.DataTable, which throws if
            ' CurrentUser is not one.
            DirectCast(Preferences.CurrentUser, Pribeza.Data.DataTable).Update()
            LoadDocuments()
        End If
    End Sub

    ''' <summary>
    ''' The column caption follows the combo even while loading. The reload waits until loading has
    ''' finished.
    ''' </summary>
    Private Sub CmbAgrupar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAgrupar.SelectedIndexChanged
        ClDgvFiltro.Text = CmbAgrupar.Text
        If Not Me.IsLoading Then LoadDocuments()
    End Sub
    ''' <summary>
    ''' Builds one series per group of LstComprasAnuales, named by the group header. Series are
    ''' inserted at position 0, so they end up in reverse group order. Style index 0 gives columns,
    ''' 1 lines and 2 areas; any other index keeps the default type.
    ''' </summary>
    Private Sub DibujaDiagrama()
        If Not ConGrafico Then Exit Sub
        MainChart.Series.Clear()

        For Each G As ListViewGroup In LstComprasAnuales.Groups
            Dim Serie As New DataVisualization.Charting.Series(G.Header)
            Select Case RbgChartStyle.SelectedIndex
                Case 0
                    Serie.ChartType = DataVisualization.Charting.SeriesChartType.Column
                Case 1
                    Serie.ChartType = DataVisualization.Charting.SeriesChartType.Line
                Case 2
                    Serie.ChartType = DataVisualization.Charting.SeriesChartType.Area
            End Select
            MainChart.Series.Insert(0, Serie)
        Next

        ' Every row except TOTAL becomes a point in the series named after its group. The X label
        ' is the first three characters of the row text, so "Enero" becomes "Ene". The Y value
        ' comes from sub-item RbgChartContent.SelectedIndex + 1, so content option 0 reads
        ' sub-item 1. Text shorter than three characters makes Substring throw, and non-numeric
        ' text makes CDec throw.
        For Each LstItem As ListViewItem In LstComprasAnuales.Items
            If LstItem.Text <> "TOTAL" Then
                MainChart.Series(LstItem.Group.Header).Points.AddXY(LstItem.Text.Substring(0, 3),
                                 CDec(LstItem.SubItems(RbgChartContent.SelectedIndex + 1).Text))
            End If
        Next

        ' The axes are rescaled so the new points fit after the old series were cleared.
        MainChart.ChartAreas(0).RecalculateAxesScale()
    End Sub

    ''' <summary>
    ''' The 3D flag is saved only after loading, but it is applied to the chart in every case, so
    ''' the constructor's restored value takes effect.
    ''' </summary>
    Private Sub ChkChart3D_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkChart3D.CheckedChanged
        If Not Me.IsLoading Then
            Preferences.CurrentUser.Chart3D = ChkChart3D.Checked
            DirectCast(Preferences.CurrentUser, Pribeza.Data.DataTable).Update()
        End If
        If ConGrafico Then MainChart.ChartAreas(0).Area3DStyle.Enable3D = ChkChart3D.Checked
    End Sub
    ''' <summary>
    ''' A negative index means no option is selected, and it is not stored. The chart is redrawn
    ''' with whatever the current selections give.
    ''' </summary>
    Private Sub ChartChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles RbgChartContent.SelectedIndexChanged, RbgChartStyle.SelectedIndexChanged
        If Not Me.IsLoading Then
            If RbgChartContent.SelectedIndex >= 0 Then Preferences.CurrentUser.ChartValue = RbgChartContent.SelectedIndex
            If RbgChartStyle.SelectedIndex >= 0 Then Preferences.CurrentUser.ChartStyle = RbgChartStyle.SelectedIndex
            DirectCast(Preferences.CurrentUser, Pribeza.Data.DataTable).Update()
            DibujaDiagrama()
        End If
    End Sub
    ''' <summary>
    ''' A drag starts only with the left button and only when 3D is on. Recording ChartMouseLocation
    ''' is what lets MouseMove act.
    ''' </summary>
    Private Sub MainChart_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MainChart.MouseDown
        If Not ConGrafico Then Exit Sub
        If e.Button = MouseButtons.Left AndAlso MainChart.ChartAreas(0).Area3DStyle.Enable3D Then
            ChartMouseLocation = e.Location
        End If
    End Sub

    ''' <summary>
    ''' This handler needs no ConGrafico check because ChartMouseLocation is only set after
    ''' MouseDown has passed one. Pixels per degree is floor(size / 360) for width and floor(size /
    ''' 180) for height, at least 1. With an 800 px width that gives 2, so a 10 px drag to the right
    ''' adds 5 degrees. Rotation is clamped to 0 to 180 and inclination to 0 to 90. The anchor then
    ''' moves to the current point, so each move is measured from the previous one.
    ''' </summary>
    Private Sub MainChart_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MainChart.MouseMove
        If ChartMouseLocation IsNot Nothing Then
            Dim MouseSensitivity_X As Decimal = Math.Max(1.0, Math.Floor(MainChart.Size.Width / 360.0))
            Dim MouseSensitivity_Y As Decimal = Math.Max(1.0, Math.Floor(MainChart.Size.Height / 180.0))
            Dim Rotation As Decimal = MainChart.ChartAreas(0).Area3DStyle.Rotation + _
                Math.Truncate((e.Location.X - ChartMouseLocation.Value.X) / MouseSensitivity_X)

            Dim Inclination As Decimal = MainChart.ChartAreas(0).Area3DStyle.Inclination + _
                Math.Truncate((e.Location.Y - ChartMouseLocation.Value.Y) / MouseSensitivity_Y)
            MainChart.ChartAreas(0).Area3DStyle.Rotation = Math.Max(Math.Min(Rotation, 180), 0)
            MainChart.ChartAreas(0).Area3DStyle.Inclination = Math.Max(Math.Min(Inclination, 90), 0)
            ChartMouseLocation = e.Location
        End If
    End Sub

    ''' <summary>
    ''' Any mouse-up saves the current angles, even without a drag, and ends the drag by clearing
    ''' the anchor.
    ''' </summary>
    Private Sub MainChart_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MainChart.MouseUp
        If Not ConGrafico Then Exit Sub
        Preferences.CurrentUser.ChartRotation = MainChart.ChartAreas(0).Area3DStyle.Rotation
        Preferences.CurrentUser.ChartInclination = MainChart.ChartAreas(0).Area3DStyle.Inclination
        DirectCast(Preferences.CurrentUser, Pribeza.Data.DataTable).Update()
        ChartMouseLocation = Nothing
    End Sub
    Private Sub LstDiagramaCompras_RetrieveVirtualItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles LstDiagramaCompras.RetrieveVirtualItem
        ' Rows with an empty first column but a non-empty second column are shaded light blue.
        ' Selecting such a row passes an empty month to FillDiagCompras.
        If e.Item.Text = String.Empty AndAlso e.Item.SubItems(1).Text <> String.Empty Then
            e.Item.BackColor = Drawing.Color.LightBlue
        End If
    End Sub

    '==============================================================================
    ' DECLARACIÓN DE VARIABLES DE CLASE
    '==============================================================================

    Private Sub LstDevoluciones_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstDevoluciones.SelectedIndexChanged, LstDevoluciones.GotFocus
        ' Runs both on selection change and when the list gets focus. With nothing selected, the
        ' return lines are cleared.
        If LstDevoluciones.SelectedIndices.Count = 0 Then
            LstDetallePD.VirtualListSize = 0
            Exit Sub
        End If
        ' The LEFT JOINs keep lines that have no variant or unit, showing NULL names for them. The
        ' parameter is named @Albaran but carries the return's ID.
        Dim C_CONSULTA As String = String.Format("SELECT A.Articulo, Descripcion, B.Nombre, C.Nombre, A.Unidades, A.Precio, A.Dto1, A.Dto2, A.Dto3, A.Importe
	                                FROM {0}.LineasDevolucionesCompra A
	                                LEFT JOIN {1}.Variantes B ON B.Articulo = A.Articulo AND B.ID = A.Variante
	                                LEFT JOIN {2}.UnidMedidas C ON C.ID = A.UndMedida
	                                WHERE Devolucion = @Albaran",
            Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema)

        ' One format entry is created per column so that the column indexes below are valid. Units
        ' and price then get the company's decimal places.
        Dim Formatos As New List(Of Pribeza.Data.SearchResult.ResultFormat)
        For I As Integer = 0 To LstDetallePD.Columns.Count - 1
            Formatos.Add(New Pribeza.Data.SearchResult.ResultFormat)
        Next I
        Formatos(ClPdUnidades.Index).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        Formatos(ClPdPrecio.Index).Decimals = Preferences.CurrentEmpresa.DecimalesVenta

        ' The return ID is the first column of the selected row.
        Dim Param As System.Data.SqlClient.SqlParameter = New System.Data.SqlClient.SqlParameter("@Albaran", LstDevoluciones.GetVirtualItem(LstDevoluciones.SelectedIndices(0)).Text)

        LstDetallePD.BeginUpdate()
        LstDetallePD.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(C_CONSULTA, Param), Formatos)
        LstDetallePD.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        LstDetallePD.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        LstDetallePD.EndUpdate()

    End Sub
End Class
End Namespace
