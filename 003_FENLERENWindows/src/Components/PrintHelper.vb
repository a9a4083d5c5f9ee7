Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Windows.Cache.Plantillas
Imports Recipient = Pribeza.IO.MAPI.Recipient

Namespace Components
''' <summary>
''' Imprime, muestra, exporta y envía por correo los documentos de un tipo (TipoPlantillas). Para
''' cada documento se toma la plantilla pedida o, si no se indica, la de su cliente, la de su serie
''' o la primera de ese tipo; la plantilla se rellena con la cabecera y las líneas del documento.
''' El correo sale por SMTP (System.Net.Mail) a los destinatarios indicados; sin destinatarios, o
''' cuando se pide la ventana de correo, se usa el cliente de correo del equipo (MAPI).
''' </summary>
Public Class PrintHelper

    ''' <summary>
    ''' Lo lanza OnConfigureSearchCallback con la búsqueda de documentos de DlgPrintDocuments, que el
    ''' manejador puede cambiar o sustituir (e.Report).
    ''' </summary>
    Public Event ConfigureSearch(ByVal sender As Object, ByVal e As ConfigureSearchEventArgs)

    Private ReadOnly _Type As TipoPlantillas
    Private _InitialDirectory As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

    Public Sub New(ByVal Tipo As TipoPlantillas)
        _Type = Tipo
    End Sub

    ''' <summary>
    ''' Tipo de documento (y de plantilla) que maneja.
    ''' </summary>
    Public ReadOnly Property Type As TipoPlantillas
        Get
            Return _Type
        End Get
    End Property

    ''' <summary>
    ''' Carpeta desde la que se empiezan a elegir los archivos exportados; guarda la última usada.
    ''' </summary>
    Public Property InitialDirectory As String
        Get
            Return _InitialDirectory
        End Get
        Set(value As String)
            _InitialDirectory = value
        End Set
    End Property

    ''' <summary>
    ''' Limita el detalle del documento a una de sus líneas (en el modelo 347, el número de
    ''' operador). Vacío: todas.
    ''' </summary>
    Public Property FiltroEspecial As String = String.Empty

#Region " Definición de cada tipo de documento "

    ''' <summary>
    ''' Tablas de un tipo de documento: cabecera, líneas (y su campo de enlace) y tercero.
    ''' </summary>
    Private Class Definicion
        Public Tabla As String
        Public TablaLineas As String
        Public CampoLineas As String
        Public Titulo As String
        Public Plural As String
        ''' <summary>"Cliente", "Proveedor" o Nothing.</summary>
        Public Tercero As String
        ''' <summary>Columna de Clientes con la plantilla propia del cliente, o Nothing.</summary>
        Public PlantillaCliente As String
        ''' <summary>Columna de la cabecera con el importe total, o Nothing.</summary>
        Public Total As String
        ''' <summary>Columna del detalle que FiltroEspecial limita, o Nothing.</summary>
        Public CampoFiltro As String
        ''' <summary>Columna de la fecha del documento, o Nothing.</summary>
        Public Fecha As String = "Fecha"
        ''' <summary>Si la cabecera tiene la columna Referencia.</summary>
        Public Referencia As Boolean = True

        Sub New(Tabla As String, TablaLineas As String, CampoLineas As String, Titulo As String, Plural As String,
                Optional Tercero As String = Nothing, Optional PlantillaCliente As String = Nothing,
                Optional Total As String = Nothing, Optional CampoFiltro As String = Nothing)
            Me.Tabla = Tabla
            Me.TablaLineas = TablaLineas
            Me.CampoLineas = CampoLineas
            Me.Titulo = Titulo
            Me.Plural = Plural
            Me.Tercero = Tercero
            Me.PlantillaCliente = PlantillaCliente
            Me.Total = Total
            Me.CampoFiltro = CampoFiltro
        End Sub
    End Class

    Private Shared Function GetDefinicion(ByVal Tipo As TipoPlantillas) As Definicion
        Select Case Tipo
            Case TipoPlantillas.Ticket, TipoPlantillas.TicketA4, TipoPlantillas.TicketRegalo
                Return New Definicion("Tickets", "LineasTickets", "Ticket", "Ticket", "Tickets", "Cliente", Nothing, "Total")
            Case TipoPlantillas.Vale
                Return New Definicion("ValesAbono", Nothing, Nothing, "Vale", "Vales") With {.Referencia = False}
            Case TipoPlantillas.Reserva
                Return New Definicion("Reservas", "LineasReservas", "Reserva", "Reserva", "Reservas", "Cliente", Nothing, "Total")
            Case TipoPlantillas.PresupuestoDeVenta
                Return New Definicion("Presupuestos", "LineasPresupuestos", "Presupuesto", "Presupuesto", "Presupuestos", "Cliente", "PlantillaPresupuesto", "Liquido")
            Case TipoPlantillas.PedidoDeCliente
                Return New Definicion("PedidosCliente", "LineasPedCli", "Pedido", "Pedido", "Pedidos", "Cliente", "PlantillaPedido", "Liquido")
            Case TipoPlantillas.AlbaranDeVenta
                Return New Definicion("AlbaranesVenta", "LineasAlbaranesVenta", "Albaran", "Albarán", "Albaranes", "Cliente", "PlantillaAlbaran", "Liquido")
            Case TipoPlantillas.FacturaDeVenta
                Return New Definicion("FacturasVenta", "LineasFacturasVenta", "Factura", "Factura", "Facturas", "Cliente", "PlantillaFactura", "Liquido")
            Case TipoPlantillas.PedidoAProveedor
                Return New Definicion("PedidosAProveedor", "LineasPedidosAProveedor", "Pedido", "Pedido a proveedor", "Pedidos a proveedor", "Proveedor", Nothing, "Liquido")
            Case TipoPlantillas.AlbaranDeCompra
                Return New Definicion("AlbaranesCompra", "LineasAlbaranesCompra", "Albaran", "Albarán de compra", "Albaranes de compra", "Proveedor", Nothing, "Liquido")
            Case TipoPlantillas.DevolucionDeCompra
                Return New Definicion("DevolucionesCompra", "LineasDevolucionesCompra", "Devolucion", "Devolución de compra", "Devoluciones de compra", "Proveedor", Nothing, "Liquido")
            Case TipoPlantillas.MovimientoDeAlmacen
                Return New Definicion("MovimientosAlmacen", "LineasMovimientosAlmacen", "Movimiento", "Movimiento de almacén", "Movimientos de almacén")
            Case TipoPlantillas.TraspasoDeAlmacen
                Return New Definicion("TraspasosAlmacen", "LineasTraspasosAlmacen", "Movimiento", "Traspaso de almacén", "Traspasos de almacén")
            Case TipoPlantillas.RegularizacionAlmacen
                Return New Definicion("RegularizacionesAlmacen", "LineasRegularizacionesAlmacen", "Regularizacion", "Regularización de almacén", "Regularizaciones de almacén") With {.Referencia = False}
            Case TipoPlantillas.Remesa
                Return New Definicion("Remesas", "DetalleRemesas", "Remesa", "Remesa", "Remesas") With {.Referencia = False}
            Case TipoPlantillas.ReciboCobro
                Return New Definicion("RecibosCobro", Nothing, Nothing, "Recibo", "Recibos", "Cliente", Nothing, "Importe") With {.Fecha = "FechaEmision", .Referencia = False}
            Case TipoPlantillas.Transferencia
                Return New Definicion("Transferencias", "DetalleTransferencias", "Transferencia", "Transferencia", "Transferencias")
            Case TipoPlantillas.OrdenProduccion
                Return New Definicion("OrdenesProduccion", Nothing, Nothing, "Orden de producción", "Órdenes de producción") With {.Fecha = "FechaAlta", .Referencia = False}
            Case TipoPlantillas.Carta347
                Return New Definicion("Modelo347", "DetalleOperadores347", "Mod347", "Modelo 347", "Modelos 347", Nothing, Nothing, Nothing, "Numero") With {.Fecha = Nothing, .Referencia = False}
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Columnas que se muestran de la cabecera y de las líneas cuando la tabla las tiene; una tabla
    ''' que tiene menos de tres se muestra entera.
    ''' </summary>
    Private Shared ReadOnly ColumnasCabecera As String() = {"ID", "Fecha", "Cliente", "Proveedor", "ClNombreFiscal", "PrNombreFiscal", "ClNif", "PrNif",
        "ClDomicilio", "PrDomicilio", "ClPoblacion", "PrPoblacion", "Almacen", "Referencia", "Concepto", "Bruto", "Neto", "Impuestos", "Liquido", "Total", "Importe"}
    Private Shared ReadOnly ColumnasLineas As String() = {"Articulo", "Descripcion", "Lote", "Unidades", "Precio", "Dto1", "Dto2", "Dto3", "Iva",
        "Importe", "Recibo", "Referencia", "Nombre", "Nif", "Iban", "Tercero", "Numero", "ImporteOperaciones"}

#End Region

#Region " Datos del documento "

    Private Function GetDefinicionOrError() As Definicion
        Dim Def As Definicion = GetDefinicion(_Type)
        If Def Is Nothing Then
            MessageBox.Show("No se pueden imprimir documentos de este tipo (" & CInt(_Type).ToString & ").", "Tipo de documento no admitido", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        Return Def
    End Function

    Private Shared Sub ShowDbError()
        Dim Msg As String = String.Empty
        If Preferences.CurrentConection IsNot Nothing AndAlso Preferences.CurrentConection.LastErrorMsg IsNot Nothing Then Msg = Preferences.CurrentConection.LastErrorMsg.Message
        MessageBox.Show("Se ha producido un error leyendo el documento de la base de datos:" & vbCrLf & Msg, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Cabecera y líneas de los documentos, en dos tablas con el nombre de su tabla en la base de
    ''' datos. Nothing si falla la lectura.
    ''' </summary>
    Private Function CreateDataSet(ByVal Def As Definicion, ByVal IDs As String()) As DataSet
        Dim Schema As String = Preferences.CurrentSchema
        Dim Nombres As New List(Of String)
        For i As Integer = 0 To IDs.Length - 1
            Nombres.Add("@ID" & i.ToString)
        Next
        Dim Lista As String = String.Join(", ", Nombres)

        Dim DS As New DataSet("Documentos")
        Dim Cabecera As System.Data.DataTable = Preferences.CurrentConection.ExecuteReadToTable(
            String.Format("SELECT * FROM {0}.{1} WHERE ID IN ({2})", Schema, Def.Tabla, Lista), Parametros(IDs).ToArray)
        If Cabecera Is Nothing Then Return Nothing
        Cabecera.TableName = Def.Tabla
        DS.Tables.Add(Compactar(Ordenar(Cabecera, "ID", IDs), ColumnasCabecera))

        If Def.TablaLineas IsNot Nothing Then
            Dim Params As List(Of SqlParameter) = Parametros(IDs)
            Dim SQL As String = String.Format("SELECT * FROM {0}.{1} WHERE {2} IN ({3})", Schema, Def.TablaLineas, Def.CampoLineas, Lista)
            If Def.CampoFiltro IsNot Nothing AndAlso Not String.IsNullOrEmpty(FiltroEspecial) Then
                SQL &= String.Format(" AND {0} = @Filtro", Def.CampoFiltro)
                Params.Add(New SqlParameter("@Filtro", FiltroEspecial))
            End If
            Dim Lineas As System.Data.DataTable = Preferences.CurrentConection.ExecuteReadToTable(SQL, Params.ToArray)
            If Lineas Is Nothing Then Return Nothing
            Lineas.TableName = Def.TablaLineas
            Dim Orden As String = If(Lineas.Columns.Contains("SortIndex"), "SortIndex", Nothing)
            Dim Tabla As System.Data.DataTable = Ordenar(Lineas, Def.CampoLineas, IDs, Orden)
            ' With several documents the link column tells which one each line belongs to.
            Dim Columnas As New List(Of String)(ColumnasLineas)
            If IDs.Length > 1 Then Columnas.Insert(0, Def.CampoLineas)
            DS.Tables.Add(Compactar(Tabla, Columnas.ToArray))
        End If
        Return DS
    End Function

    Private Shared Function Parametros(ByVal IDs As String()) As List(Of SqlParameter)
        Dim Params As New List(Of SqlParameter)
        For i As Integer = 0 To IDs.Length - 1
            Params.Add(New SqlParameter("@ID" & i.ToString, IDs(i)))
        Next
        Return Params
    End Function

    ''' <summary>
    ''' Filas en el orden de los IDs pedidos y, dentro de cada documento, por la columna Orden.
    ''' </summary>
    Private Shared Function Ordenar(ByVal Tabla As System.Data.DataTable, ByVal Campo As String, ByVal IDs As String(), Optional ByVal Orden As String = Nothing) As System.Data.DataTable
        Dim Resultado As System.Data.DataTable = Tabla.Clone()
        For Each ID As String In IDs.Distinct()
            Dim Filas = Tabla.Rows.Cast(Of DataRow).Where(Function(R) String.Equals(R(Campo).ToString.Trim, ID.Trim, StringComparison.OrdinalIgnoreCase))
            If Orden IsNot Nothing Then Filas = Filas.OrderBy(Function(R) If(IsDBNull(R(Orden)), 0D, Convert.ToDecimal(R(Orden))))
            For Each R As DataRow In Filas
                Resultado.ImportRow(R)
            Next
        Next
        Return Resultado
    End Function

    Private Shared Function Compactar(ByVal Tabla As System.Data.DataTable, ByVal Columnas As String()) As System.Data.DataTable
        Dim Presentes = Columnas.Where(Function(C) Tabla.Columns.Contains(C)).Distinct(StringComparer.OrdinalIgnoreCase).ToList
        If Presentes.Count < 3 Then Return Tabla
        Dim Vista As New DataView(Tabla)
        Return Vista.ToTable(Tabla.TableName, False, Presentes.ToArray)
    End Function

    ''' <summary>
    ''' Plantilla de un documento cuando no se indica ninguna: la del cliente, la de la serie del
    ''' documento o la primera de su tipo.
    ''' </summary>
    Private Function GetPlantillaDocumento(ByVal Def As Definicion, ByVal ID As String) As ReportDocument
        Dim IdPlantilla As String = String.Empty
        If Def.PlantillaCliente IsNot Nothing Then
            Dim Valor As Object = Preferences.CurrentConection.ExecuteScalar(
                String.Format("SELECT C.{0} FROM {1}.{2} D INNER JOIN {1}.Clientes C ON C.ID = D.Cliente WHERE D.ID = @ID", Def.PlantillaCliente, Preferences.CurrentSchema, Def.Tabla),
                New SqlParameter("@ID", ID))
            If Valor IsNot Nothing AndAlso Not IsDBNull(Valor) Then IdPlantilla = Valor.ToString.Trim
        End If
        If IdPlantilla = String.Empty Then IdPlantilla = CachePlantillas.GetPlantillaSerie(ID, _Type)
        If IdPlantilla = String.Empty Then
            Dim Lista = CachePlantillas.GetPlantillas(_Type)
            If Lista.Count > 0 Then IdPlantilla = Lista(0).Key
        End If
        Return CachePlantillas.GetPlantilla(IdPlantilla)
    End Function

    ''' <summary>
    ''' La plantilla (la indicada o la del primer documento) rellena con los documentos. Nothing si
    ''' no hay plantilla o falla la lectura; el motivo ya se ha mostrado.
    ''' </summary>
    Private Function PrepareReport(ByVal IDs As String(), ByVal Plantilla As ReportDocument) As ReportDocument
        If IDs Is Nothing OrElse IDs.Length = 0 OrElse IDs.All(Function(I) String.IsNullOrEmpty(I)) Then
            MessageBox.Show("No hay ningún documento seleccionado.", "Sin documentos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return Nothing
        End If
        Dim Def As Definicion = GetDefinicionOrError()
        If Def Is Nothing Then Return Nothing
        If Plantilla Is Nothing Then Plantilla = GetPlantillaDocumento(Def, IDs(0))
        If Plantilla Is Nothing Then
            MessageBox.Show("No hay ninguna plantilla de impresión definida para este tipo de documento." & vbCrLf &
                            "Puede añadirla en Herramientas > Definición de Plantillas.", "Falta la plantilla", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If
        Dim DS As DataSet = CreateDataSet(Def, IDs)
        If DS Is Nothing Then
            ShowDbError()
            Return Nothing
        End If
        Plantilla.SetDataSource(DS)
        Plantilla.SummaryInfo.ReportTitle = DocumentTitle(IDs)
        SetText(Plantilla, "TxtEmpresa", Preferences.CurrentEmpresa.NombreFiscal)
        SetText(Plantilla, "TxtPrintDate", Format(Date.Today, "dd/MM/yyyy"))
        Return Plantilla
    End Function

    Private Shared Sub SetText(ByVal Report As ReportDocument, ByVal Key As String, ByVal Value As String)
        Try
            Dim Obj As TextObject = TryCast(Report.ReportDefinition.ReportObjects(Key), TextObject)
            If Obj IsNot Nothing Then Obj.Text = Value
        Catch
            ' A template without that text object keeps its own text.
        End Try
    End Sub

    ''' <summary>
    ''' Título del documento, p.ej. "Factura 000012"; con varios, "Facturas 000012, 000013".
    ''' </summary>
    Public Function DocumentTitle(ByVal ID As String) As String
        Return DocumentTitle(New String() {ID})
    End Function

    Public Function DocumentTitle(ByVal IDs As String()) As String
        Dim Def As Definicion = GetDefinicion(_Type)
        Dim Lista As List(Of String) = If(IDs, New String() {}).Where(Function(I) Not String.IsNullOrEmpty(I)).Select(Function(I) I.Trim).Distinct().ToList
        Dim Titulo As String = If(Def Is Nothing, "Documento", Def.Titulo)
        Dim Plural As String = If(Def Is Nothing, "Documentos", Def.Plural)
        If Lista.Count = 0 Then Return Titulo
        If Lista.Count = 1 Then Return Titulo & " " & Lista(0)
        If Lista.Count <= 5 Then Return Plural & " " & String.Join(", ", Lista)
        Return Plural & " " & Lista(0) & " - " & Lista(Lista.Count - 1) & " (" & Lista.Count.ToString & ")"
    End Function

#End Region

#Region " Imprimir "

    Public Sub Print(ByVal ID As String)
        Print(New String() {ID}, Nothing, Nothing)
    End Sub

    Public Sub Print(ByVal ID As String, ByVal Plantilla As ReportDocument)
        Print(New String() {ID}, Plantilla, Nothing)
    End Sub

    Public Sub Print(ByVal IDs As String(), ByVal Plantilla As ReportDocument)
        Print(IDs, Plantilla, Nothing)
    End Sub

    ''' <summary>
    ''' Imprime en la impresora dada o, si no, en la de la serie del documento o en la que elija el
    ''' usuario.
    ''' </summary>
    Public Sub Print(ByVal IDs As String(), ByVal Plantilla As ReportDocument, ByVal Printer As PrinterSettings)
        Dim Report As ReportDocument = PrepareReport(IDs, Plantilla)
        If Report Is Nothing Then Exit Sub
        Try
            If Printer Is Nothing Then Printer = CachePlantillas.GetPrinter(IDs(0), _Type)
            If Printer Is Nothing Then Printer = CachePlantillas.SelectPrinter()
            If Printer Is Nothing Then Exit Sub
            Report.PrintToPrinter(Printer, Printer.DefaultPageSettings, False)
        Catch ex As Exception
            MessageBox.Show("Error de impresión: " & ex.Message, "Error de impresión", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' A template passed in belongs to the caller, which may use it again.
            If Plantilla Is Nothing Then Report.Dispose()
        End Try
    End Sub

    Public Sub PrintPreview(ByVal ID As String)
        PrintPreview(New String() {ID}, Nothing)
    End Sub

    Public Sub PrintPreview(ByVal ID As String, ByVal Plantilla As ReportDocument)
        PrintPreview(New String() {ID}, Plantilla)
    End Sub

    ''' <summary>
    ''' Muestra los documentos en el visor de informes.
    ''' </summary>
    Public Sub PrintPreview(ByVal IDs As String(), ByVal Plantilla As ReportDocument)
        Dim Report As ReportDocument = PrepareReport(IDs, Plantilla)
        If Report Is Nothing Then Exit Sub
        Try
            Dim Viewer As New Global.FENLEREN.Windows.CommonDialogs.FrmReportWindow
            Viewer.LocalReport = Report
            Viewer.ShowDocument(Report.SummaryInfo.ReportTitle)
        Catch ex As Exception
            MessageBox.Show("Error de impresión: " & ex.Message, "Error de impresión", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Abre la impresión de varios documentos de este tipo.
    ''' </summary>
    Public Sub PrintMany()
        Tools.Tools.ShowForm(New Global.FENLEREN.Windows.Movimientos.CommonDialogs.DlgPrintDocuments(Me))
    End Sub

#End Region

#Region " Exportar "

    Public Function ExportToDisk(ByVal ID As String, ByVal Formato As ExportFormatType) As Boolean
        Return ExportToDisk(New String() {ID}, Formato, Nothing, True, Nothing)
    End Function

    Public Function ExportToDisk(ByVal ID As String, ByVal Formato As ExportFormatType, ByVal Plantilla As ReportDocument) As Boolean
        Return ExportToDisk(New String() {ID}, Formato, Plantilla, True, Nothing)
    End Function

    ''' <summary>
    ''' Exporta el documento al archivo indicado, sin preguntar.
    ''' </summary>
    Public Function ExportToDisk(ByVal ID As String, ByVal Formato As ExportFormatType, ByVal Plantilla As ReportDocument, ByVal FileName As String) As Boolean
        Return ExportToDisk(New String() {ID}, Formato, Plantilla, False, FileName)
    End Function

    Public Function ExportToDisk(ByVal IDs As String(), ByVal Formato As ExportFormatType, ByVal Plantilla As ReportDocument, ByVal AskFileName As Boolean) As Boolean
        Return ExportToDisk(IDs, Formato, Plantilla, AskFileName, Nothing)
    End Function

    ''' <summary>
    ''' Exporta los documentos a un archivo. Con AskFileName se pide el archivo (empezando en
    ''' InitialDirectory, con el título del documento); si no, se escribe en FileName.
    ''' Devuelve False si el usuario cancela o algo falla (el error se muestra).
    ''' </summary>
    Public Function ExportToDisk(ByVal IDs As String(), ByVal Formato As ExportFormatType, ByVal Plantilla As ReportDocument, ByVal AskFileName As Boolean, ByVal FileName As String) As Boolean
        If AskFileName OrElse String.IsNullOrEmpty(FileName) Then
            Using Dialog As New SaveFileDialog
                Dialog.InitialDirectory = InitialDirectory
                Dialog.FileName = Pribeza.IO.Path.Path.ClearPath(DocumentTitle(IDs)) & Extension(Formato)
                Dialog.Filter = FiltroArchivo(Formato)
                Dialog.OverwritePrompt = True
                If Dialog.ShowDialog() <> DialogResult.OK Then Return False
                FileName = Dialog.FileName
                InitialDirectory = IO.Path.GetDirectoryName(FileName)
            End Using
        End If
        Dim Report As ReportDocument = PrepareReport(IDs, Plantilla)
        If Report Is Nothing Then Return False
        Try
            Report.ExportToDisk(Formato, FileName)
            Return True
        Catch ex As Exception
            MessageBox.Show("No se ha podido exportar el documento:" & vbCrLf & ex.Message, "Error exportando", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            ' A template passed in belongs to the caller, which may use it again.
            If Plantilla Is Nothing Then Report.Dispose()
        End Try
    End Function

    Private Shared Function Extension(ByVal Formato As ExportFormatType) As String
        Select Case Formato
            Case ExportFormatType.Excel : Return ".xls"
            Case ExportFormatType.WordForWindows : Return ".doc"
        End Select
        Return ".pdf"
    End Function

    Private Shared Function FiltroArchivo(ByVal Formato As ExportFormatType) As String
        Select Case Formato
            Case ExportFormatType.Excel : Return "Microsoft Excel (*.xls)|*.xls"
            Case ExportFormatType.WordForWindows : Return "Microsoft Word (*.doc)|*.doc"
        End Select
        Return "Adobe Acrobat (*.pdf)|*.pdf"
    End Function

#End Region

#Region " Correo "

    Public Sub SendByEmail(ByVal ID As String, ByVal Formato As ExportFormatType)
        SendByEmail(New String() {ID}, Formato, Nothing, False, New Recipient() {})
    End Sub

    Public Sub SendByEmail(ByVal ID As String, ByVal Formato As ExportFormatType, ByVal Recipients As Recipient())
        SendByEmail(New String() {ID}, Formato, Nothing, False, Recipients)
    End Sub

    Public Sub SendByEmail(ByVal ID As String, ByVal Formato As ExportFormatType, ByVal Plantilla As ReportDocument)
        SendByEmail(New String() {ID}, Formato, Plantilla, False, New Recipient() {})
    End Sub

    Public Sub SendByEmail(ByVal ID As String, ByVal Formato As ExportFormatType, ByVal Plantilla As ReportDocument, ByVal Recipients As Recipient())
        SendByEmail(New String() {ID}, Formato, Plantilla, False, Recipients)
    End Sub

    Public Sub SendByEmail(ByVal IDs As String(), ByVal Formato As ExportFormatType, ByVal Plantilla As ReportDocument)
        SendByEmail(IDs, Formato, Plantilla, False, New Recipient() {})
    End Sub

    Public Sub SendByEmail(ByVal ID As String, ByVal Formato As ExportFormatType, ByVal Plantilla As ReportDocument, ByVal ShowMailWindow As Boolean, ByVal Recipients As Recipient())
        SendByEmail(New String() {ID}, Formato, Plantilla, ShowMailWindow, Recipients)
    End Sub

    ''' <summary>
    ''' Exporta los documentos a un archivo temporal y lo envía adjunto. Con destinatarios, el
    ''' correo sale por SMTP; sin ellos, o con ShowMailWindow, se abre la ventana del cliente de
    ''' correo del equipo (MAPI) para que el usuario lo complete.
    ''' </summary>
    Public Sub SendByEmail(ByVal IDs As String(), ByVal Formato As ExportFormatType, ByVal Plantilla As ReportDocument, ByVal ShowMailWindow As Boolean, ByVal Recipients As Recipient())
        Dim Titulo As String = DocumentTitle(IDs)
        Dim Archivo As String = Pribeza.IO.Path.Path.GetTempFileName(Pribeza.IO.Path.Path.ClearPath(Titulo) & Extension(Formato))
        If Not ExportToDisk(IDs, Formato, Plantilla, False, Archivo) Then Exit Sub
        Dim Cuerpo As String = "Le adjuntamos la siguiente información: """ & Titulo & ControlChars.Quote
        Dim Destinos As List(Of Recipient) = If(Recipients, New Recipient() {}).Where(Function(R) R IsNot Nothing AndAlso Not String.IsNullOrEmpty(R.Address)).ToList
        Try
            If ShowMailWindow OrElse Destinos.Count = 0 Then
                Dim MAPI As New Pribeza.IO.MAPI
                For Each R As Recipient In Destinos
                    MAPI.AddRecipientTo(R.Address)
                Next
                MAPI.AddAttachment(Archivo)
                ' Simple MAPI answers 0 when sent and 1 when the user cancels; anything else
                ' (no mail client here) is a failure.
                Dim Resultado As Integer = MAPI.SendMailPopup(Titulo, Cuerpo)
                If Resultado <> 0 AndAlso Resultado <> 1 Then
                    MessageBox.Show("No se ha podido abrir el cliente de correo del equipo (MAPI, código " & Resultado.ToString & ")." & vbCrLf &
                                    "El documento está en " & Archivo, "Error enviando el correo", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                SendSmtp(Destinos, Titulo, Cuerpo, Archivo)
            End If
        Catch ex As Exception
            MessageBox.Show("No se ha podido enviar el correo:" & vbCrLf & ex.Message, "Error enviando el correo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Envía el correo por SMTP. El servidor es el ajuste SmtpServidor ("host[:puerto]", en
    ''' appSettings del programa o, si falta, la variable de entorno SMTP_SERVIDOR); sin ajuste, el
    ''' de system.net/mailSettings de la configuración. El remitente es el de mailSettings o, si
    ''' no hay, el correo de la empresa o el del usuario.
    ''' </summary>
    Private Shared Sub SendSmtp(ByVal Destinos As List(Of Recipient), ByVal Asunto As String, ByVal Cuerpo As String, ByVal Archivo As String)
        Using Client As New SmtpClient()
            Dim Servidor As String = Configuration.ConfigurationManager.AppSettings("SmtpServidor")
            If String.IsNullOrEmpty(Servidor) Then Servidor = Environment.GetEnvironmentVariable("SMTP_SERVIDOR")
            If Not String.IsNullOrEmpty(Servidor) Then
                Dim Partes As String() = Servidor.Trim.Split(":"c)
                Client.Host = Partes(0)
                If Partes.Length > 1 Then Client.Port = CInt(Partes(1))
            End If
            Dim Remitente As String = Nothing
            Try
                Dim Seccion = TryCast(Configuration.ConfigurationManager.GetSection("system.net/mailSettings/smtp"), Net.Configuration.SmtpSection)
                If Seccion IsNot Nothing Then Remitente = Seccion.From
            Catch
            End Try
            If String.IsNullOrEmpty(Remitente) Then Remitente = Preferences.CurrentEmpresa.Email
            If String.IsNullOrEmpty(Remitente) Then Remitente = Preferences.CurrentUser.email
            If String.IsNullOrEmpty(Remitente) Then Throw New InvalidOperationException("La empresa no tiene dirección de correo para enviar el mensaje.")
            Using Mensaje As New MailMessage()
                Mensaje.From = New MailAddress(Remitente, Preferences.CurrentEmpresa.NombreFiscal)
                For Each R As Recipient In Destinos
                    Mensaje.To.Add(If(String.IsNullOrEmpty(R.Name), New MailAddress(R.Address), New MailAddress(R.Address, R.Name)))
                Next
                Mensaje.Subject = Asunto
                Mensaje.Body = Cuerpo
                Mensaje.Attachments.Add(New Attachment(Archivo))
                Client.Send(Mensaje)
            End Using
        End Using
    End Sub

#End Region

#Region " Búsqueda de documentos (DlgPrintDocuments) "

    ''' <summary>
    ''' Crea la búsqueda de documentos de este tipo que lista DlgPrintDocuments: ID, Fecha, Tercero,
    ''' NombreFiscal, NombreComercial, Referencia, Liquido, Plantilla, Impresora, email e
    ''' IDPlantilla, con la tabla principal como "A". Lanza ConfigureSearch antes de devolverla.
    ''' </summary>
    Public Sub OnConfigureSearchCallback(ByVal Dialogo As Global.FENLEREN.Windows.Movimientos.CommonDialogs.DlgPrintDocuments, ByRef RD As Pribeza.Data.ReportDefinition)
        Dim Def As Definicion = GetDefinicion(_Type)
        Dim Schema As String = Preferences.CurrentSchema
        RD = New Pribeza.Data.ReportDefinition(Preferences.CurrentConection, "Comando", Schema, "A")
        RD.Title = "Búsqueda de documentos"
        If Def Is Nothing Then
            ' A type with no table lists nothing.
            RD.CustomQuery = "SELECT CAST(NULL AS nvarchar(10)) AS ID, CAST(NULL AS datetime) AS Fecha, CAST(NULL AS nvarchar(6)) AS Tercero, CAST(NULL AS nvarchar(200)) AS NombreFiscal, " &
                             "CAST(NULL AS nvarchar(200)) AS NombreComercial, CAST(NULL AS nvarchar(100)) AS Referencia, CAST(NULL AS decimal(18,2)) AS Liquido, " &
                             "CAST(NULL AS nvarchar(100)) AS Plantilla, CAST(NULL AS nvarchar(200)) AS Impresora, CAST(NULL AS nvarchar(200)) AS email, CAST(NULL AS nvarchar(3)) AS IDPlantilla WHERE 1 = 0"
        Else
            Dim Prefijo As String = If(Def.Tercero = "Proveedor", "Pr", "Cl")
            ' DlgPrintDocuments puts these texts straight into the list, so none may be NULL.
            Dim Tercero As String = If(Def.Tercero Is Nothing, "''", "ISNULL(D." & Def.Tercero & ", '')")
            Dim NombreFiscal As String = If(Def.Tercero Is Nothing, "''", "ISNULL(D." & Prefijo & "NombreFiscal, '')")
            Dim NombreComercial As String = If(Def.Tercero Is Nothing, "''", "ISNULL(D." & Prefijo & "NombreComercial, '')")
            Dim Referencia As String = If(Def.Referencia, "ISNULL(D.Referencia, '')", "''")
            Dim Fecha As String = If(Def.Fecha Is Nothing, "CAST(NULL AS date)", "D." & Def.Fecha)
            Dim Liquido As String = If(Def.Total Is Nothing, "CAST(NULL AS decimal(18,2))", "D." & Def.Total)
            Dim Email As String = "''"
            Dim PlantillaCliente As String = "CAST(NULL AS nvarchar(3))"
            If Def.Tercero = "Cliente" Then
                Email = String.Format("ISNULL((SELECT TOP 1 ISNULL(NULLIF(C.EmailFacturas, ''), C.Email) FROM {0}.Clientes C WHERE C.ID = D.Cliente), '')", Schema)
                If Def.PlantillaCliente IsNot Nothing Then PlantillaCliente = String.Format("(SELECT TOP 1 NULLIF(C.{0}, '') FROM {1}.Clientes C WHERE C.ID = D.Cliente)", Def.PlantillaCliente, Schema)
            ElseIf Def.Tercero = "Proveedor" Then
                Email = String.Format("ISNULL((SELECT TOP 1 P.Email FROM {0}.Proveedores P WHERE P.ID = D.Proveedor), '')", Schema)
            End If
            ' The series of a document is the one whose ID is the longest start of the document's ID;
            ' it gives the printer, and the template when the customer has none (as in Print).
            Dim Impresora As String = "CAST(NULL AS nvarchar(200))"
            Dim PlantillaSerie As String = "CAST(NULL AS nvarchar(3))"
            Dim Sufijo As String = CachePlantillas.SufijoSerie(_Type)
            If Sufijo IsNot Nothing Then
                Dim SerieDe As String = String.Format("FROM {0}.Series S WHERE D.ID LIKE RTRIM(S.ID) + '%' ORDER BY LEN(S.ID) DESC", Schema)
                If _Type <> TipoPlantillas.TicketRegalo Then Impresora = String.Format("(SELECT TOP 1 NULLIF(S.Impresora_{0}, '') {1})", Sufijo, SerieDe)
                PlantillaSerie = String.Format("(SELECT TOP 1 NULLIF(S.Plantilla_{0}, '') {1})", Sufijo, SerieDe)
            End If
            RD.CustomQuery = String.Format(
                "SELECT X.*, (SELECT PL.Nombre FROM {0}.Plantillas PL WHERE PL.ID = X.IDPlantilla) AS Plantilla FROM (" &
                "SELECT D.ID, {9} AS Fecha, {1} AS Tercero, {2} AS NombreFiscal, {3} AS NombreComercial, {4} AS Referencia, {5} AS Liquido, " &
                "{10} AS Impresora, {6} AS email, " &
                "COALESCE({7}, {11}, (SELECT TOP 1 PT.ID FROM {0}.Plantillas PT WHERE PT.Tipo = @TipoPlantilla ORDER BY PT.ID)) AS IDPlantilla " &
                "FROM {0}.{8} D) X",
                Schema, Tercero, NombreFiscal, NombreComercial, Referencia, Liquido, Email, PlantillaCliente, Def.Tabla, Fecha, Impresora, PlantillaSerie)
            RD.CustomParams.Add(New SqlParameter("@TipoPlantilla", CInt(_Type)))
            If Def.Fecha IsNot Nothing Then
                RD.AddDatePickerFilter("Desde Fecha", Pribeza.Data.SearchCondition.GreaterEqualThanDateOf, "A.Fecha")
                RD.AddDatePickerFilter("Hasta Fecha", Pribeza.Data.SearchCondition.LessEqualThanDateOf, "A.Fecha")
            End If
            RD.AddTextFilter("Documento", Pribeza.Data.SearchCondition.EqualTo, "A.ID")
            If Def.Tercero IsNot Nothing Then
                RD.AddTextFilter(Def.Tercero, Pribeza.Data.SearchCondition.EqualTo, "A.Tercero")
                RD.AddTextFilter("Nombre Fiscal", Pribeza.Data.SearchCondition.StartWith, "A.NombreFiscal")
            End If
        End If
        RD.AddColumn("A.*")
        Dim e As New ConfigureSearchEventArgs(Dialogo, RD)
        RaiseEvent ConfigureSearch(Me, e)
        RD = e.Report
    End Sub

#End Region

End Class
End Namespace
