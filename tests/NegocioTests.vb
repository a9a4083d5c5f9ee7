Imports System.Data.SqlClient
Imports Xunit
Imports Pribeza.Data
Imports FENLEREN.Data

''' <summary>
''' The business jobs of the data layer against the SQL Server stand-in: the stock recalculation, the kept queries
''' (DbQueriesAlmacen, DbQueriesContabilidad, Informes) as their callers fill them, document totals, due dates,
''' accounting entries and the Facturae signature. Codes made here start with "D".
''' </summary>
Public Class NegocioTests
    Implements IDisposable

    Private ReadOnly Ventanas As New List(Of System.Windows.Forms.Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each V In Ventanas
            V.Dispose()
        Next
    End Sub

    Private Shared ReadOnly Property Cnn As IConn
        Get
            Return GlobalCompoments.Preferences.CurrentConection
        End Get
    End Property

    Private Shared ReadOnly Property Esquema As String
        Get
            Return GlobalCompoments.Preferences.CurrentSchema
        End Get
    End Property

    ''' <summary>Runs each caller; gives the ones that failed with the error they left.</summary>
    Private Shared Function Fallos(Llamadas As Dictionary(Of String, Action)) As List(Of String)
        Dim Lista As New List(Of String)
        For Each Llamada In Llamadas
            Cnn.LastErrorMsg = Nothing
            Try
                Llamada.Value.Invoke()
                If Cnn.LastErrorMsg IsNot Nothing Then Lista.Add(Llamada.Key & ": " & Cnn.LastErrorMsg.Message)
            Catch Ex As Exception
                Lista.Add(Llamada.Key & ": " & Ex.ToString)
            End Try
        Next
        Return Lista
    End Function

    ''' <summary>A list as the forms' designers make them: virtual where the caller fills it with SetVirtualData.</summary>
    Private Function Lista(Columnas As Integer, Optional Virtual As Boolean = True) As Pribeza.WinForms.ListView
        Dim L As New Pribeza.WinForms.ListView With {.VirtualMode = Virtual, .View = System.Windows.Forms.View.Details, .Dock = System.Windows.Forms.DockStyle.Fill}
        Dim Ventana As New System.Windows.Forms.Form
        Ventana.Controls.Add(L)
        Ventana.Show()
        Ventanas.Add(Ventana)
        For I = 1 To Columnas
            L.Columns.Add("C" & I)
        Next
        Return L
    End Function

    Private Shared Sub Lee(Reader As System.Data.Common.DbDataReader)
        If Reader Is Nothing Then Return
        Using Reader
            While Reader.Read
            End While
        End Using
    End Sub

    <Fact>
    Public Sub CadaConsultaDeAlmacenCorreComoLaLlamaSuMetodo()
        BaseDeDatos.EmpresaDePrueba()
        Dim Tipos = [Enum].GetValues(GetType(Maestros.Clientes.TipoDiagramaHistorico)).Cast(Of Maestros.Clientes.TipoDiagramaHistorico)
        Using Art As New Maestros.Articulos.Articulos, Cli As New Maestros.Clientes.Clientes, Prv As New Maestros.Clientes.Proveedores,
              PedC As New Movimientos.Almacen.PedidosCliente, PedP As New Movimientos.Almacen.PedidosAProveedor
            Art.ID = "DART1"
            Cli.ID = "D00001"
            Prv.ID = "D00001"
            Dim Pantalla As New SqlDataTypes.LinesOnScreen
            Pantalla.AddRow("DART1", "01", Nothing, Nothing, 0)
            Dim L As New Dictionary(Of String, Action) From {
                {"GetHistCompraArt", Sub() Art.FillHistCompras(Lista(20))},
                {"GetHistCompraArt_Det", Sub() Art.FillHistCompras(Lista(20), "D00001")},
                {"GetHistVentaArt", Sub() Art.FillHistVentas(Lista(20))},
                {"GetHistVentaArt_Det", Sub() Art.FillHistVentas(Lista(20), "D00001", "")},
                {"GetDiagVentaArt", Sub() Art.FillDiagVentas(Lista(6, False), 2026, 3)},
                {"GetDiagVentaArt_Det", Sub() Art.FillDiagVentas(Lista(6, False), 2026, 3, "D00001")},
                {"GetExistencias", Sub() Art.FillExistencias(Lista(12, False), 0D, 0D, Nothing, Nothing)},
                {"GetPmpOnScreen", Sub() Lee(Art.GetPmpDataGrid(Pantalla, False))},
                {"GetPmpOnScreenDetailed", Sub() Lee(Art.GetPmpDataGrid(Pantalla, True))},
                {"GetHistVentaCli", Sub() Cli.FillHistVentas(Lista(20))},
                {"GetHistVentaArt_Det (cliente)", Sub() Cli.FillHistVentas(Lista(20), "DART1")},
                {"GetHistPresupuestoArt_Det", Sub() Cli.FillHistPresupuestos(Lista(20), "DART1")},
                {"GetHistCompraProv", Sub() Prv.FillHistCompras(Lista(20))},
                {"GetHistCompraPrv_Det", Sub() Prv.FillHistCompras(Lista(20), "DART1")},
                {"CheckMinimoAlmacen", Sub() Lee(Movimientos.Almacen.AlbaranesVenta.CheckMinimoAlmacen(Pantalla, "DALB"))},
                {"CheckMaximoAlmacen", Sub() Lee(Movimientos.Almacen.AlbaranesVenta.CheckMaximoAlmacen(Pantalla, "DALB"))},
                {"CheckMinimoAlmacen (tickets)", Sub() Lee(Movimientos.Almacen.Tickets.CheckMinimoAlmacen(Pantalla, "DTCK"))},
                {"CheckMinimoAlmacen (movimientos)", Sub() Lee(Movimientos.Almacen.MovimientosAlmacen.CheckStock(Pantalla, "DMOV"))},
                {"ServirPedidoVenta", Sub() Lee(PedC.CalculaDatosAlbaran("DPED1"))},
                {"ServirPedidoCompra", Sub() Lee(PedP.CalculaDatosAlbaran("DPED1"))}
            }
            For Each T In Tipos
                Dim Tipo = T
                L.Add("GetDiagVentaCli " & Tipo.ToString, Sub() Cli.FillDiagVentas(Lista(6), 2026, 3, Tipo))
                L.Add("GetDiagVentaArt_Det (cliente) " & Tipo.ToString, Sub() Cli.FillDiagVentas(Lista(6, False), 2026, 3, "X", Tipo))
                L.Add("GetDiagCompraProv " & Tipo.ToString, Sub() Prv.FillDiagCompras(Lista(6), 2026, 3, Tipo))
                L.Add("GetDiagCompraArt_Det " & Tipo.ToString, Sub() Prv.FillDiagCompras(Lista(6, False), 2026, 3, "X", Tipo))
            Next
            Dim F = Fallos(L)
            Assert.True(F.Count = 0, String.Join(vbLf, F))
        End Using
    End Sub

    ''' <summary>A delivery note with one line per article (units), made through the program's classes.</summary>
    Private Shared Sub Albaran(Id As String, Fecha As Date, Cliente As String, ParamArray Lineas As Object())
        Using Alb As New Movimientos.Almacen.AlbaranesVenta, Lin As New Movimientos.Almacen.LineasAlbaranesVenta
            Alb.Clear()
            Alb.ID = Id
            Alb.Item("Fecha") = Fecha
            Alb.Item("Almacen") = "01"
            Alb.Item("Cliente") = Cliente
            Alb.Item("ClNombreFiscal") = "CLIENTE " & Cliente
            Assert.True(Alb.Update(), Alb.ICONN.LastErrorMsg?.Message)
            For I = 0 To Lineas.Length - 1 Step 2
                Lin.Clear()
                Lin.ID = Id.Substring(1) & (I \ 2).ToString
                Lin.Item("Albaran") = Id
                Lin.Item("Articulo") = Lineas(I)
                Lin.Item("Almacen") = "01"
                Lin.Item("Unidades") = Lineas(I + 1)
                Lin.Item("Precio") = 10
                Assert.True(Lin.Update(), Lin.ICONN.LastErrorMsg?.Message)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The stock at a date (FrmStockToDate's path, Articulos.RecalStock into a ## table through the RecalStock
    ''' procedure) counts only the moves up to that date; the sales history lists, per article, the customer's last
    ''' note of that article only.
    ''' </summary>
    <Fact>
    Public Sub RecalculaElStockAUnaFechaYFiltraElHistoricoPorArticulo()
        BaseDeDatos.EmpresaDePrueba()
        Using Art As New Maestros.Articulos.Articulos
            For Each Id In {"DREC1", "DREC2"}
                Art.Clear()
                Art.ID = Id
                Art.Item("Nombre") = "Artículo " & Id
                Assert.True(Art.Update(), Art.ICONN.LastErrorMsg?.Message)
            Next
            Albaran("DAL0000001", New Date(2026, 11, 5), "D00001", "DREC1", 5)
            Albaran("DAL0000002", New Date(2026, 12, 10), "D00001", "DREC1", 2, "DREC2", 1)

            Dim Tabla As String = Nothing
            Assert.True(Maestros.Articulos.Articulos.RecalStock(Cnn, Esquema, New Date(2026, 11, 30), Tabla), Cnn.LastErrorMsg?.Message)
            Assert.StartsWith("##T", Tabla)
            Assert.True(Art.Read("DREC1"))
            Assert.Equal(-5D, Art.GetStock("DREC1", "01", TablaExistencias:=Tabla))
            Assert.Equal(0D, Art.GetStock("DREC2", "01", TablaExistencias:=Tabla))
            Assert.Equal(-7D, Art.GetStock("01"))

            Dim L = Lista(20)
            Art.FillHistVentas(L)
            Assert.Equal(1, L.VirtualListSize)
            Assert.Equal("DAL0000002", L.GetVirtualItem(0).SubItems(4).Text.Trim)
            Assert.Equal(2D, CDec(L.GetVirtualItem(0).SubItems(9).Text))
        End Using
    End Sub

End Class
