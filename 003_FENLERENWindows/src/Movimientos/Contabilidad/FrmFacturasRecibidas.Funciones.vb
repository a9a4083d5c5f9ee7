Imports FENLEREN.Data
Imports FENLEREN.Windows.Movimientos.Compras

Namespace Movimientos.Contabilidad
Partial Public Class FrmFacturasRecibidas

    ' Routines of the received invoice written after FrmFacturasEmitidas, its sibling.

#Region "Datos tributarios"

    Private Sub CmdSearchPobla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSearchPobla.Click
        If Me.Validate() Then
            Call TxtCodPostal.Select()
            Call TPoblaciones.Search()
        End If
    End Sub

    Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
        e.Handled = True
        If e.Item Is Nothing Then Exit Sub
        ' Subitems 1, 2 and 3 are the postal code, town and province.
        TxtCodPostal.Text = e.Item.SubItems(1).Text : CmbPoblacion.Text = e.Item.SubItems(2).Text : CmbProvincia.Text = e.Item.SubItems(3).Text
    End Sub

#End Region

#Region "Listado"

    Private Sub UpdateListaApuntes()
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
        If MainTabControl.SelectedTab IsNot TbpDatos Then Exit Sub

        Dim Schema As String = GlobalCompoments.Preferences.CurrentSchema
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
        Using RDR As System.Data.Common.DbDataReader = GlobalCompoments.Preferences.CurrentConection.ExecuteRead(SQL,
                    New SqlClient.SqlParameter("@Ejercicio", TFacturasRecibidas.Ejercicio),
                    New SqlClient.SqlParameter("@ID", IDTextBox.Text))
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
        CmbContabilizar.Enabled = (TFacturasRecibidas.NumeroAsiento = String.Empty)

        CmdDelete.Enabled = (TFacturasRecibidas.NumeroAsiento = String.Empty AndAlso TFacturasRecibidas.IdModelo303 = String.Empty)

    End Sub

    ''' <summary>
    ''' The invoice total is its detail lines plus outlays and customs duties.
    ''' </summary>
    Private Sub CalculaTotal()

        Dim Total As Decimal

        For Each item As Pribeza.WinForms.DGVRow In DgvDetalle.Rows
            If Not item.IsNewRow Then
                Total += item.Cells(ClImpTotal).Value
            End If
        Next
        TxtTotal.Value = Total + TxtSuplidos.Value.GetValueOrDefault() + TxtAranceles.Value.GetValueOrDefault()
    End Sub

End Class
End Namespace
