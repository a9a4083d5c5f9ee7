' Fills the detail list views of the supplier form with the lines of whichever supplier order or
' purchase delivery note is selected in the list above them. Both handlers work the same way: on
' an empty selection they empty the detail list, otherwise they read the selected document's
' number from its first column, query that document's lines in the current schema and load the
' resulting table into the virtual list with per-column number formats. The two handlers share no
' state beyond the global connection and preferences.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports Pribeza.Data
Imports FENLEREN.Data
Imports FENLEREN.Windows.Components

Namespace Maestros.Clientes
Partial Public Class FrmProveedores
    Inherits FrmAcreedores

#Region " Methods "

    ''' <summary>
    ''' Also runs on GotFocus, so the order's lines are reloaded from the database each time the
    ''' list regains focus.
    ''' </summary>
    Private Sub LstPedidos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstPedidos.SelectedIndexChanged, LstPedidos.GotFocus

        ' With no order selected, setting the virtual size to zero empties the detail list instead
        ' of leaving the previous order's lines visible.
        If LstPedidos.SelectedIndices.Count = 0 Then
            LstDetallePD.VirtualListSize = 0
            Return
        End If

        ' Only the document number is passed as a parameter; the schema name is inserted into the
        ' text, and all three placeholders take the same schema.
        Dim sQuery As String = String.Format("SELECT A.Articulo, Descripcion, B.Nombre, C.Nombre, A.Unidades, A.Precio, A.Dto1, A.Dto2, A.Dto3, A.Importe
	                                FROM {0}.LineasPedidosAProveedor A
	                                LEFT JOIN {1}.Variantes B ON B.Articulo = A.Articulo AND B.ID = A.Variante
	                                LEFT JOIN {2}.UnidMedidas C ON C.ID = A.UndMedida
	                                WHERE Pedido = @Albaran",
                                GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema)

        Dim lstFormats As New List(Of SearchResult.ResultFormat)
        ' One default format per detail column keeps the list aligned with column Index, so the
        ' two assignments below can address formats through the column objects.
        For i As Integer = 0 To LstDetallePD.Columns.Count - 1
            lstFormats.Add(New SearchResult.ResultFormat)
        Next

        lstFormats(ClPdUnidades.Index).Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
        lstFormats(ClPdPrecio.Index).Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta

        ' The key is the Text of the first selected item, that is its first column, even when
        ' several rows are selected.
        Dim parameters() As DbParameter = {New SqlParameter("@Albaran", LstPedidos.GetVirtualItem(LstPedidos.SelectedIndices(0)).Text)}

        LstDetallePD.BeginUpdate()
        LstDetallePD.SetVirtualData(GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(sQuery, parameters), lstFormats)
        LstDetallePD.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        LstDetallePD.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        LstDetallePD.EndUpdate()

    End Sub

    Private Sub LstAlbaranesCompra_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstAlbaranesCompra.SelectedIndexChanged

        If LstAlbaranesCompra.SelectedIndices.Count = 0 Then
            LstDetalleAlbFact.VirtualListSize = 0
            Return
        End If

        ' Filters on Albaran and also returns Lote and Caducidad, so the detail columns here
        ' number two more than for orders.
        Dim sQuery As String = String.Format("SELECT A.Articulo, Descripcion, B.Nombre, C.Nombre, A.Unidades, A.Precio, A.Dto1, A.Dto2, A.Dto3, A.Importe, A.Lote, A.Caducidad
	                                FROM {0}.LineasAlbaranesCompra A
	                                LEFT JOIN {1}.Variantes B ON B.Articulo = A.Articulo AND B.ID = A.Variante
	                                LEFT JOIN {2}.UnidMedidas C ON C.ID = A.UndMedida
	                                WHERE Albaran = @Albaran",
                                GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema)

        Dim lstFormats As New List(Of SearchResult.ResultFormat)
        For i As Integer = 0 To LstDetalleAlbFact.Columns.Count - 1
            lstFormats.Add(New SearchResult.ResultFormat)
        Next

        lstFormats(ClCpsUds.Index).Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
        lstFormats(ClCpsPrecio.Index).Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta

        ' Same key lookup as for orders, taken from the first selected delivery note.
        Dim parameters() As DbParameter = {New SqlParameter("@Albaran", LstAlbaranesCompra.GetVirtualItem(LstAlbaranesCompra.SelectedIndices(0)).Text)}

        LstDetalleAlbFact.BeginUpdate()
        LstDetalleAlbFact.SetVirtualData(GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(sQuery, parameters), lstFormats)
        ' Columns are sized to their content first and then to their headers.
        LstDetalleAlbFact.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        LstDetalleAlbFact.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        LstDetalleAlbFact.EndUpdate()

    End Sub


#End Region


End Class
End Namespace
