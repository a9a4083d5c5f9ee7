' Loads order lines into the DgvArticulos grid, shows stock for the selected row and rebuilds one
' LstPreview entry per CheckSum group. LoadLineasPedidos filters the Lineas table and hands each
' kept row to LoadLineaPedido, which fills the cells later read by CalculaTotales. CalculaTotales
' groups grid rows by the ClChecksum cell and loads that group's header values from HeadKeys into
' Bases. It then runs Bases.ComputeTotals between two overridable hooks and copies the results
' into a ListItem keyed by the CheckSum.
Imports FENLEREN.Data.Movimientos.Almacen
Imports Pribeza.WinForms
Imports Pribeza.Language
Imports FENLEREN.Data.Consultas
Imports FENLEREN.Data.Comunes.DataTableExtensions
Imports FENLEREN.Data
Imports FENLEREN.Data.Maestros.Clientes
Imports System.Windows.Forms
Imports FENLEREN.Data.Excepciones
Imports FENLEREN.Data.GlobalCompoments

Namespace Movimientos.Compras
    Partial Public Class FrmPasaPedidoCompra : Inherits Pribeza.Language.LanguageForm

        ''' <summary>
        ''' Stock is looked up from the row's article and warehouse cells and shown in the
        ''' description column's summary cell, formatted with the company's unit decimals and digit
        ''' grouping.
        ''' </summary>
        Private Sub UdpateStockInfo(ByVal RowIndex As Integer)
            Dim ArticuloID As String = DgvArticulos.Rows(RowIndex).Cells(CldArticulo).Value

            Dim Stock As Decimal = TArticulos.GetStock(ArticuloID, CStr(DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value))

            Me.CldDescripción.SummaryCell.Value = FormatNumber(Stock, Preferences.CurrentEmpresa.DecimalesUnidades, True, False, True) & " Unidades en Stock"

            ' A second lookup that also passes the variant ID runs only when the variant column is
            ' visible.
            If Me.ClVariante.Visible Then
                Dim StockVar As Decimal = TArticulos.GetStock(ArticuloID, CStr(DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value), CStr(DgvArticulos.Rows(RowIndex).Cells(ClIDVariante).Value))
                Me.ClVariante.SummaryCell.Value = FormatNumber(StockVar, Preferences.CurrentEmpresa.DecimalesUnidades, True, False, True) & " Uds en Stock"
            End If
        End Sub

        Private Sub LoadLineasPedidos()
            ' AvoidCallStack stays True while the grid is cleared and refilled and is reset after
            ' the last row.
            AvoidCallStack = True
            Me.DgvArticulos.Rows.Clear()
            For Each DR As DataRow In Lineas.Rows

                ' Unless the user prefers to see every line, lines with zero pending units or
                ' marked cancelled are skipped. For example, a line with Pendientes = 5 and
                ' Cancelado = False is loaded, and one with Pendientes = 0 is not.
                If Not Preferences.UserPreferences.ServirPedidosCompraViewAll AndAlso (DR("Pendientes") = 0 OrElse DR("Cancelado")) Then Continue For

                LoadLineaPedido(Me.DgvArticulos.Rows.Add(), DR)
            Next
            AvoidCallStack = False
        End Sub

        ''' <summary>
        ''' Copies one order line into the grid row by column name. Overriders can extend the
        ''' mapping.
        ''' </summary>
        Protected Overridable Sub LoadLineaPedido(ByVal Item As DGVRow, ByVal DR As DataRow)
            Item.Cells(CldPedido).Value = DR.Item("Pedido")
            Item.Cells(ClSortIndex).Value = DR.Item("SortIndex")
            Item.Cells(CldLineaPedido).Value = DR.Item("ID")
            Item.Cells(CldArticulo).Value = DR.Item("Articulo")
            Item.Cells(CldDescripción).Value = DR.Item("Descripcion")
            Item.Cells(ClVariante).Value = DR.Item("NombreVariante")
            ' The variant ID is trimmed before it is stored.
            Item.Cells(ClIDVariante).Value = DR.Item("Variante").ToString.Trim
            Item.Cells(ClUdMedida).DataValue = DR.Item("UndMedida")
            Item.Cells(CldUdsPedido).Value = DR.Item("Unidades")
            Item.Cells(CldUdsServido).Value = DR.Item("Servidas")
            Item.Cells(CldUdsPendiente).Value = DR.Item("Pendientes")
            Item.Cells(ClAlmacen).Value = DR.Item("Almacen")
            Item.Cells(ClNombreAlmacen).Value = DR.Item("NombreAlmacen")
            ' Ubicacion is read from the DataRow only when its column is visible.
            If Me.ClUbicacion.Visible Then Item.Cells(ClUbicacion).Value = DR.Item("Ubicacion")
            Item.Cells(CldPvp).Value = DR.Item("Precio")
            Item.Cells(CldDto1).Value = DR.Item("Dto1")
            Item.Cells(CldDto2).Value = DR.Item("Dto2")
            Item.Cells(CldDto3).Value = DR.Item("Dto3")
            Item.Cells(CldIVA).Value = DR.Item("IVA")
            ' The CheckSum cell is the key that CalculaTotales uses to group rows.
            Item.Cells(ClChecksum).Value = DR.Item("CheckSum")
            Item.Cells(ClCancelado).Value = DR.Item("Cancelado")
            ' Cancelled lines can appear here only when the view-all preference is set, and they
            ' are painted PeachPuff.
            If DR.Item("Cancelado") Then Item.DefaultCellStyle.BackColor = Color.PeachPuff
        End Sub

        ''' <summary>
        ''' Empty hook that runs after Bases.RequiredValues is filled and just before ComputeTotals,
        ''' with the same arguments.
        ''' </summary>
        Protected Overridable Sub BeforeCalculaTotales(ByVal CheckSum As Integer, ByVal RegIva As RegimenesDeIva, ByVal UpdateScreen As Boolean)

        End Sub

        ''' <summary>
        ''' Empty hook that runs right after ComputeTotals and before the results are copied to the
        ''' preview.
        ''' </summary>
        Protected Overridable Sub AfterCalculaTotales(ByVal CheckSum As Integer, ByVal RegIva As RegimenesDeIva, ByVal UpdateScreen As Boolean)

        End Sub

#Disable Warning IDE1006 ' Estilos de nombres
        Protected Overridable Sub CalculaTotales(ByVal CheckSum As Integer, ByVal RegIva As RegimenesDeIva, ByVal UpdateScreen As Boolean)
#Enable Warning IDE1006 ' Estilos de nombres
            ' A CheckSum of 0 is never totalled.
            If Me.DisableTotales OrElse CheckSum = 0 Then Exit Sub
            ' The group's old entry is removed first, so a recalculation replaces it rather than
            ' adding a duplicate.
            If UpdateScreen Then Me.LstPreview.Items.RemoveByKey(CheckSum)

            Dim I As New ListItem(CheckSum)

            For Each R As DGVRow In Me.DgvArticulos.Rows
                ' Only rows in this group with a nonzero quantity to serve add their order to the
                ' item.
                If R.IsNewRow OrElse R.Cells(ClChecksum).Value <> CheckSum OrElse R.Cells(CldUdsServir).Value = 0 Then Continue For

                Dim Ped As String = R.Cells(CldPedido).Value
                I.AppendPedido(Ped)
            Next

            ' Uses today's date when the date box is empty.
            Bases.RequiredValues.Fecha = If(Me.TxtFecha.DateValue, Today)
            Bases.RequiredValues.Centimo = 0

            ' Discounts, rappel, financing costs, IRPF and shipping all come from the group's
            ' HeadKeys entry. An unknown CheckSum will fail here.
            Bases.RequiredValues.DtoGral = HeadKeys.Item(CheckSum).Item("DtoGen")
            Bases.RequiredValues.DtoPp = HeadKeys.Item(CheckSum).Item("DtoPp")
            Bases.RequiredValues.Rappel = HeadKeys.Item(CheckSum).Item("Rappel")
            Bases.RequiredValues.GasFin = HeadKeys.Item(CheckSum).Item("GasFinan")
            Bases.RequiredValues.IRPF = HeadKeys.Item(CheckSum).Item("IRPF")
            Bases.RequiredValues.IvaPortes = HeadKeys.Item(CheckSum).Item("IvaPortes")
            Bases.RequiredValues.Portes = HeadKeys.Item(CheckSum).Item("Portes")
            Bases.RequiredValues.OtrosPortes = HeadKeys.Item(CheckSum).Item("OtrosPortes")
            Bases.RequiredValues.Regimen = RegIva
            Bases.RequiredValues.TipoPortes = CType(HeadKeys.Item(CheckSum).Item("TipoPortes"), TiposDePortes)

            BeforeCalculaTotales(CheckSum, RegIva, UpdateScreen)
            ' The group key is passed to ComputeTotals as a Decimal.
            Bases.ComputeTotals(CDec(CheckSum))
            AfterCalculaTotales(CheckSum, RegIva, UpdateScreen)

            If UpdateScreen Then
                I.Importe = Bases.TotalLiquido
                I.DtoGen = Bases.RequiredValues.DtoGral
                I.DtoPp = Bases.RequiredValues.DtoPp
                I.Rappel = Bases.RequiredValues.Rappel
                I.BaseImponible = Bases.TotalNeto
                I.Impuestos = Bases.TotalImpuestos

                ' An item whose text is still empty is not re-added, so the group's entry stays
                ' removed from the list.
                If I.Text <> String.Empty Then
                    Me.LstPreview.Items.Add(I)
                    Me.LstPreview.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
                    Me.LstPreview.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                End If
            End If
        End Sub



    End Class


End Namespace
