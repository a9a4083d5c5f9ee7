Imports System.Windows.Forms
Imports Xunit
Imports CrystalDecisions.Shared
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.CommonDialogs

''' <summary>
''' The Informes menu (a menu item runs its ReportFunctions method: the filter window FindWindow, then FrmReportWindow
''' with the data the ReportDefinition computed, shown by the Crystal Reports stand-in) and document printing
''' (Components.PrintHelper with the company's template from Plantillas: preview, PDF, mail through the SMTP sink).
''' Codes of this file start with "I".
''' </summary>
Public Class InformesTests

#Region " Helpers "

    ''' <summary>
    ''' Clicks the report's menu item; when its filter window opens, the filters named get their values, the sort
    ''' row (if given) its item, and the window is accepted with its own button (CmdBuscar). Any other modal window
    ''' (a message) is closed and fails the test. Gives the report window opened.
    ''' </summary>
    Private Shared Function Informe(Menu As String, Filtros As Dictionary(Of String, Object), Optional Orden As String = Nothing) As FrmReportWindow
        Programa.VentanaPrincipal()
        Dim Mensajes As New List(Of String)
        Dim Faltan As New List(Of String)
        Dim Reloj As New Timer With {.Interval = 200}
        AddHandler Reloj.Tick,
            Sub()
                For Each Modal In Application.OpenForms.Cast(Of Form).Where(Function(F) F.Modal).ToList
                    Dim Busqueda = TryCast(Modal, FENLEREN.Windows.Components.FindWindow)
                    If Busqueda Is Nothing Then
                        Mensajes.Add(Modal.Text & ": " & TextoDe(Modal))
                        Modal.Close()
                        Continue For
                    End If
                    Dim Usados As New List(Of String)
                    For Each Fila As Pribeza.WinForms.DGVRow In Busqueda.DgvFiltros.Rows
                        Dim Nombre = CStr(Fila.Cells(0).Value)
                        If Filtros.ContainsKey(Nombre) Then
                            Fila.Cells(2).Value = Filtros(Nombre) : Usados.Add(Nombre)
                        ElseIf Orden IsNot Nothing AndAlso Nombre.StartsWith("Ordenar") AndAlso TypeOf Fila.Cells(2) Is Pribeza.WinForms.DGVComboBoxCell Then
                            Dim Items = DirectCast(Fila.Cells(2), Pribeza.WinForms.DGVComboBoxCell).Items
                            Dim Item = Items.FirstOrDefault(Function(I) I.ToString = Orden)
                            If Item IsNot Nothing Then Fila.Cells(2).Value = Item : Usados.Add(Orden)
                        End If
                    Next
                    Faltan.AddRange(Filtros.Keys.Except(Usados))
                    If Orden IsNot Nothing AndAlso Not Usados.Contains(Orden) Then Faltan.Add(Orden)
                    Miembro(Of ToolStripButton)(Busqueda, "CmdBuscar").PerformClick()
                Next
            End Sub
        Dim Antes = Application.OpenForms.OfType(Of FrmReportWindow).ToList
        Reloj.Start()
        Try
            Programa.Opcion(Menu).PerformClick()
            Application.DoEvents()
        Finally
            Reloj.Stop()
            Reloj.Dispose()
        End Try
        Assert.True(Faltan.Count = 0, "Filtros que no están en " & Menu & ": " & String.Join(", ", Faltan))
        Assert.True(Mensajes.Count = 0, String.Join(vbLf, Mensajes))
        Dim Ventana = Application.OpenForms.OfType(Of FrmReportWindow).Except(Antes).FirstOrDefault
        Assert.True(Ventana IsNot Nothing, Menu & " no abrió la ventana del informe")
        Return Ventana
    End Function

    ''' <summary>Runs the action closing each message it shows; gives their titles and texts.</summary>
    Private Shared Function Mensajes(Accion As Action) As List(Of String)
        Dim Lista As New List(Of String)
        Dim Reloj As New Timer With {.Interval = 200}
        AddHandler Reloj.Tick, Sub()
                                   For Each Modal In Application.OpenForms.Cast(Of Form).Where(Function(F) F.Modal).ToList
                                       Lista.Add(Modal.Text & ": " & TextoDe(Modal)) : Modal.Close()
                                   Next
                               End Sub
        Reloj.Start()
        Try
            Accion()
        Finally
            Reloj.Stop()
            Reloj.Dispose()
        End Try
        Return Lista
    End Function

    ''' <summary>The data the viewer shows: the data set handed to the report (SetDataSource).</summary>
    Private Shared Function Datos(Report As CrystalDecisions.CrystalReports.Engine.ReportDocument) As DataSet
        Return DirectCast(Miembro(Of Object)(Report, "Data"), DataSet)
    End Function

    Private Shared Function Miembro(Of T)(Objeto As Object, Nombre As String) As T
        Dim Tipo = Objeto.GetType
        Const Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic
        While Tipo IsNot Nothing
            Dim P = Tipo.GetProperty(Nombre, Flags Or Reflection.BindingFlags.DeclaredOnly)
            If P IsNot Nothing Then Return CType(P.GetValue(Objeto), T)
            Tipo = Tipo.BaseType
        End While
        Throw New MissingMemberException(Objeto.GetType.Name, Nombre)
    End Function

    ''' <summary>The text of a message box (Mono keeps it in a private field).</summary>
    Private Shared Function TextoDe(F As Form) As String
        Return String.Join(" ", F.GetType.GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                           Where(Function(C) C.FieldType Is GetType(String)).Select(Function(C) CStr(C.GetValue(F))))
    End Function

    Private Shared Function Columna(Tabla As DataTable, Nombre As String) As List(Of String)
        Return Tabla.Rows.Cast(Of DataRow).Select(Function(R) R(Nombre).ToString.Trim).ToList
    End Function

    Private Shared Sub Cliente(ID As String, Nombre As String, Poblacion As String)
        Using C As New Maestros.Clientes.Clientes
            If C.Read(ID) AndAlso C.Found Then Return
            C.Clear()
            C.ID = ID
            C.Item("NombreFiscal") = Nombre
            C.Item("Nombre") = Nombre
            C.Item("Poblacion") = Poblacion
            C.Item("Email") = ID.ToLower & "@cliente.test"
            Assert.True(C.Update(), C.ICONN.LastErrorMsg?.Message)
        End Using
    End Sub

    Private Shared ReadOnly ClientesCreados As New Lazy(Of Boolean)(
        Function()
            BaseDeDatos.EmpresaDePrueba()
            Cliente("IC0001", "ZAPATERIA IRUN", "IRUN")
            Cliente("IC0002", "ALFARERIA IBIZA", "IBIZA")
            Cliente("IC0003", "MERCERIA ITZIAR", "ITZIAR")
            Using D As New Maestros.Clientes.Delegaciones
                D.Clear()
                D.Item("Cliente") = "IC0001"
                D.ID = "I001"
                D.Item("Nombre") = "TIENDA IRUN"
                Assert.True(D.Update(), D.ICONN.LastErrorMsg?.Message)
                D.Clear()
                D.Item("Cliente") = "IC0002"
                D.ID = "I001"
                D.Item("Nombre") = "TIENDA IBIZA"
                Assert.True(D.Update(), D.ICONN.LastErrorMsg?.Message)
            End Using
            Return True
        End Function)

    ''' <summary>A delivery note of customer IC0001 with two lines, made with the data classes.</summary>
    Private Shared Sub Albaran(ID As String, Primera As String, Optional Cliente As String = "IC0001")
        Using Alb As New Movimientos.Almacen.AlbaranesVenta, Lin As New Movimientos.Almacen.LineasAlbaranesVenta
            If Alb.Read(ID) AndAlso Alb.Found Then Return
            Alb.Clear()
            Alb.ID = ID
            Alb.Item("Fecha") = New Date(2026, 11, 20)
            Alb.Item("Almacen") = "01"
            Alb.Item("Cliente") = Cliente
            Alb.Item("Delegacion") = "I001"
            Alb.Item("ClNombreFiscal") = If(Cliente = "IC0001", "ZAPATERIA IRUN", "OTRO")
            Assert.True(Alb.Update(), Alb.ICONN.LastErrorMsg?.Message)
            Dim N = 0
            For Each Articulo In {Primera, "IARTICULO DOS"}
                N += 1
                Lin.Clear()
                Lin.ID = ID.Substring(ID.Length - 8) & N.ToString("00")
                Lin.Item("Albaran") = ID
                Lin.Item("Articulo") = "IA" & N
                Lin.Item("Descripcion") = Articulo
                Lin.Item("Almacen") = "01"
                Lin.Item("Unidades") = N * 2
                Lin.Item("Precio") = 10
                Assert.True(Lin.Update(), Lin.ICONN.LastErrorMsg?.Message)
            Next
        End Using
    End Sub

    ''' <summary>A template of that kind in the company's Plantillas (its content is the .rpt file FrmPlantillas loads).</summary>
    Private Shared Sub Plantilla(ID As String, Nombre As String, Tipo As Maestros.Otros.TipoPlantillas)
        Dim Cnn = Preferences.CurrentConection
        If CInt(Cnn.ExecuteScalar("SELECT COUNT(*) FROM " & Preferences.CurrentSchema & ".Plantillas WHERE ID = @ID", New SqlClient.SqlParameter("@ID", ID))) > 0 Then Return
        Cnn.ExecuteNonQuery("INSERT INTO " & Preferences.CurrentSchema & ".Plantillas (ID, Nombre, Tipo, Content) VALUES (@ID, @Nombre, @Tipo, @Content)",
                            New SqlClient.SqlParameter("@ID", ID), New SqlClient.SqlParameter("@Nombre", Nombre),
                            New SqlClient.SqlParameter("@Tipo", CInt(Tipo)), New SqlClient.SqlParameter("@Content", New Byte() {1, 2, 3}))
    End Sub

    Private Shared Function Carpeta() As String
        Dim Dir = IO.Path.Combine(IO.Path.GetTempPath(), "fenleren-informes-" & Guid.NewGuid.ToString("N").Substring(0, 6))
        IO.Directory.CreateDirectory(Dir)
        Return Dir
    End Function

    ''' <summary>The cells of every sheet of an exported workbook (a sheet per table), row by row.</summary>
    Private Shared Function Celdas(Archivo As String) As List(Of String)
        Using P As New OfficeOpenXml.ExcelPackage(New IO.FileInfo(Archivo))
            Dim Filas As New List(Of String)
            For Each Hoja In P.Workbook.Worksheets
            For F = 1 To Hoja.Dimension.End.Row
                Dim Fila As New List(Of String)
                For C = 1 To Hoja.Dimension.End.Column
                    Fila.Add(If(Hoja.Cells(F, C).Value?.ToString, ""))
                Next
                Filas.Add(String.Join("|", Fila))
            Next
            Next
            Return Filas
        End Using
    End Function

    Private Shared Function PaginasPdf(Archivo As String) As PdfSharp.Pdf.PdfDocument
        Return PdfSharp.Pdf.IO.PdfReader.Open(Archivo, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
    End Function

    ''' <summary>Exports the report window to PDF and to Excel; the PDF must bear that title. Gives the workbook's rows.</summary>
    Private Shared Function Exporta(Ventana As FrmReportWindow, Titulo As String) As List(Of String)
        Dim Dir = Carpeta()
        Ventana.LocalReport.ExportToDisk(ExportFormatType.PortableDocFormat, IO.Path.Combine(Dir, "informe.pdf"))
        Ventana.LocalReport.ExportToDisk(ExportFormatType.Excel, IO.Path.Combine(Dir, "informe.xls"))
        Using Pdf = PaginasPdf(IO.Path.Combine(Dir, "informe.pdf"))
            Assert.True(Pdf.PageCount >= 1)
            Assert.Equal(Titulo, Pdf.Info.Title)
        End Using
        Return Celdas(IO.Path.Combine(Dir, "informe.xls"))
    End Function

#End Region

#Region " Informes "

    ''' <summary>
    ''' Listado general de clientes from the menu: the code range given in the filter window limits the rows, the sort
    ''' chosen orders them, the viewer shows them under the report's title and the export writes them to PDF and Excel.
    ''' </summary>
    <Fact>
    Public Sub ListadoDeClientesFiltraOrdenaYExporta()
        Assert.True(ClientesCreados.Value)
        Dim Ventana = Informe("MnuListadoClientesGeneral", New Dictionary(Of String, Object) From {{"Desde Codigo", "IC0001"}, {"Hasta Codigo", "IC0002"}}, "Código")
        Try
            Dim Tabla = Datos(Ventana.LocalReport).Tables("Clientes")
            Assert.Equal({"IC0001", "IC0002"}, Columna(Tabla, "ID"))
            Assert.Equal({"ZAPATERIA IRUN", "ALFARERIA IBIZA"}, Columna(Tabla, "NombreFiscal"))
            Assert.Equal("Listado general de clientes", Ventana.Text)

            Dim Dir = Carpeta()
            Ventana.LocalReport.ExportToDisk(ExportFormatType.PortableDocFormat, IO.Path.Combine(Dir, "clientes.pdf"))
            Ventana.LocalReport.ExportToDisk(ExportFormatType.Excel, IO.Path.Combine(Dir, "clientes.xls"))
            Using Pdf = PaginasPdf(IO.Path.Combine(Dir, "clientes.pdf"))
                Assert.True(Pdf.PageCount >= 1)
                Assert.Equal("Listado general de clientes", Pdf.Info.Title)
            End Using
            Dim Filas = Celdas(IO.Path.Combine(Dir, "clientes.xls"))
            Assert.Contains(Filas, Function(F) F.StartsWith("IC0001|ZAPATERIA IRUN"))
            Assert.Contains(Filas, Function(F) F.StartsWith("IC0002|ALFARERIA IBIZA"))
            Assert.DoesNotContain(Filas, Function(F) F.Contains("IC0003"))
        Finally
            Programa.Cierra(Ventana)
        End Try

        ' The default sort (Nombre Fiscal) and a filter that matches nothing: the window opens with no rows.
        Ventana = Informe("MnuListadoClientesGeneral", New Dictionary(Of String, Object) From {{"Desde Codigo", "IC0001"}, {"Hasta Codigo", "IC0003"}})
        Try
            Assert.Equal({"IC0002", "IC0003", "IC0001"}, Columna(Datos(Ventana.LocalReport).Tables("Clientes"), "ID"))
        Finally
            Programa.Cierra(Ventana)
        End Try
        Ventana = Informe("MnuListadoClientesGeneral", New Dictionary(Of String, Object) From {{"Desde Codigo", "IC0001"}, {"Hasta Codigo", "IC0003"}, {"Población", "NINGUNA"}})
        Try
            Assert.Equal(0, Datos(Ventana.LocalReport).Tables("Clientes").Rows.Count)
        Finally
            Programa.Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' A sales report joined over the document tables (Listado general de albaranes): the customer range gives the
    ''' notes of that customer only, with the customer's name kept on each note; another customer's note is left out.
    ''' The listing exports them to PDF and Excel.
    ''' </summary>
    <Fact>
    Public Sub ListadoDeAlbaranesDeUnCliente()
        Assert.True(ClientesCreados.Value)
        Albaran("IALB000001", "IARTICULO UNO")
        Albaran("IALB000002", "IARTICULO TRES")
        Albaran("IALB000003", "IARTICULO CUATRO", "IC0002")
        Dim Ventana = Informe("MnuInformeGeneral", New Dictionary(Of String, Object) From {{"Desde Cliente", "IC0001"}, {"Hasta Cliente", "IC0001"}})
        Try
            Dim Tabla = Datos(Ventana.LocalReport).Tables(0)
            Assert.Equal({"IALB000001", "IALB000002"}, Columna(Tabla, "ID"))
            Assert.Equal({"ZAPATERIA IRUN", "ZAPATERIA IRUN"}, Columna(Tabla, "ClNombreFiscal"))
            Dim Filas = Exporta(Ventana, "Listado general de albaranes de venta")
            Assert.Contains(Filas, Function(F) F.StartsWith("IALB000001|"))
            Assert.Contains(Filas, Function(F) F.StartsWith("IALB000002|"))
            Assert.DoesNotContain(Filas, Function(F) F.Contains("IALB000003"))
        Finally
            Programa.Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' The other areas' listings from the menu, each over its own table: article families (Artículos) in a code range,
    ''' and purchase delivery notes (Compras) in a number range sorted by the supplier's name; each exports to PDF and Excel.
    ''' </summary>
    <Fact>
    Public Sub ListadosDeFamiliasYDeAlbaranesDeCompra()
        BaseDeDatos.EmpresaDePrueba()
        Using F As New Maestros.Articulos.Familias
            For Each Par In {({"IF0001", "CALZADO"}), ({"IF0002", "BOLSOS"}), ({"IF0003", "CINTURONES"})}
                If F.Read(Par(0)) AndAlso F.Found Then Continue For
                F.Clear()
                F.ID = Par(0)
                F.Item("Nombre") = Par(1)
                Assert.True(F.Update(), F.ICONN.LastErrorMsg?.Message)
            Next
        End Using
        Using A As New Movimientos.Almacen.AlbaranesCompra
            For Each Par In {({"IALC000001", "IP0001", "ZURRADOS IRUN"}), ({"IALC000002", "IP0002", "ALMACENES ILLA"}), ({"IALC000003", "IP0003", "MOLINOS ISABA"})}
                If A.Read(Par(0)) AndAlso A.Found Then Continue For
                A.Clear()
                A.ID = Par(0)
                A.Item("Fecha") = New Date(2026, 11, 25)
                A.Item("Almacen") = "01"
                A.Item("Proveedor") = Par(1)
                A.Item("PrNombreFiscal") = Par(2)
                Assert.True(A.Update(), A.ICONN.LastErrorMsg?.Message)
            Next
        End Using

        Dim Ventana = Informe("MnuListadoFamilias", New Dictionary(Of String, Object) From {{"Desde Código", "IF0001"}, {"Hasta Código", "IF0002"}})
        Try
            Assert.Equal({"IF0001", "IF0002"}, Columna(Datos(Ventana.LocalReport).Tables(0), "ID").OrderBy(Function(I) I))
            Dim Filas = Exporta(Ventana, "Listado de Familias")
            Assert.Contains(Filas, Function(F) F.StartsWith("IF0001|CALZADO"))
            Assert.Contains(Filas, Function(F) F.StartsWith("IF0002|BOLSOS"))
            Assert.DoesNotContain(Filas, Function(F) F.Contains("IF0003"))
        Finally
            Programa.Cierra(Ventana)
        End Try
        Ventana = Informe("MnuInformesAlbaranesDecompra", New Dictionary(Of String, Object) From {{"Desde Nº Albarán", "IALC000001"}, {"Hasta Nº Albarán", "IALC000003"}}, "Nombre Proveedor")
        Try
            Dim Tabla = Datos(Ventana.LocalReport).Tables(0)
            Assert.Equal({"IALC000002", "IALC000003", "IALC000001"}, Columna(Tabla, "ID"))
            Assert.Equal({"IP0002", "IP0003", "IP0001"}, Columna(Tabla, "Proveedor"))
            Dim Filas = Exporta(Ventana, "Listado general de albaranes de compra")
            For Each Id In {"IALC000001", "IALC000002", "IALC000003"}
                Assert.Contains(Filas, Function(F) F.StartsWith(Id & "|"))
            Next
        Finally
            Programa.Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' ReportDefinition's query as the listings build it (CreateDataTable without the dialog): a related table joined
    ''' under its alias, a code range from two filters, a count grouped by the related table's name, and the order
    ''' the sort field gives (descending); the range bounds are included and a note outside it is not counted.
    ''' </summary>
    <Fact>
    Public Sub ReportDefinitionRelacionaFiltraAgrupaYOrdena()
        Assert.True(ClientesCreados.Value)
        Albaran("IALB000001", "IARTICULO UNO")
        Albaran("IALB000002", "IARTICULO TRES")
        Albaran("IALB000003", "IARTICULO CUATRO", "IC0002")
        Albaran("IALB000004", "IARTICULO CINCO", "IC0002")
        Using R As New Pribeza.Data.ReportDefinition(Preferences.CurrentConection, "AlbaranesVenta", Preferences.CurrentSchema, "AV")
            R.AddRelation(Preferences.CurrentSchema, "Clientes", "Cliente", "ID", Pribeza.Data.RelationType.Inner, "C")
            R.AddTextFilter("Desde", Pribeza.Data.SearchCondition.GreaterOrEqual, "AV.ID").Resultado = "IALB000001"
            R.AddTextFilter("Hasta", Pribeza.Data.SearchCondition.LessOrEqual, "AV.ID").Resultado = "IALB000003"
            R.AddColumn("C.NombreFiscal", "Nombre")
            R.AddColumn("COUNT(*)", "Albaranes")
            R.GroupBy.Add("C.NombreFiscal")
            R.SortBy.Add(New Pribeza.Data.SortField("Orden", True, Pribeza.Data.SortField.SortType.Descending, New Pribeza.WinForms.ExtendedComboItem("Nombre", "C.NombreFiscal")))
            Using Tabla = R.CreateDataTable(False)
                Assert.True(Tabla IsNot Nothing, Preferences.CurrentConection.LastErrorMsg?.Message)
                Assert.Equal({"ZAPATERIA IRUN", "ALFARERIA IBIZA"}, Columna(Tabla, "Nombre"))
                Assert.Equal({"2", "1"}, Columna(Tabla, "Albaranes"))
            End Using
        End Using
    End Sub

#End Region

#Region " Documentos "

    ''' <summary>
    ''' A delivery note through PrintHelper, as the form's buttons call it: the preview shows its lines with the
    ''' company's template, the PDF is written where asked, and the mail reaches the SMTP sink with that PDF attached.
    ''' Two notes at once (as DlgPrintDocuments prints them) give one document with the lines of both.
    ''' </summary>
    <Fact>
    Public Sub AlbaranSeVeSeExportaYSeEnviaPorCorreo()
        Assert.True(ClientesCreados.Value)
        Programa.VentanaPrincipal()
        Albaran("IALB000001", "IARTICULO UNO")
        Albaran("IALB000002", "IARTICULO TRES")
        Plantilla("IAV", "Albarán de prueba", Maestros.Otros.TipoPlantillas.AlbaranDeVenta)
        Dim Helper As New FENLEREN.Windows.Components.PrintHelper(Maestros.Otros.TipoPlantillas.AlbaranDeVenta)

        Dim Antes = Application.OpenForms.OfType(Of FrmReportWindow).ToList
        Helper.PrintPreview("IALB000001")
        Application.DoEvents()
        Dim Vista = Application.OpenForms.OfType(Of FrmReportWindow).Except(Antes).Single
        Try
            Assert.Equal("Albarán IALB000001", Vista.Text)
            Dim Lineas = Datos(Vista.LocalReport).Tables("LineasAlbaranesVenta")
            Assert.Equal({"IARTICULO UNO", "IARTICULO DOS"}, Columna(Lineas, "Descripcion"))
        Finally
            Programa.Cierra(Vista)
        End Try

        Dim Dir = Carpeta()
        Dim Pdf = IO.Path.Combine(Dir, "albaran.pdf")
        Assert.True(Helper.ExportToDisk("IALB000001", ExportFormatType.PortableDocFormat, Nothing, Pdf))
        Using Doc = PaginasPdf(Pdf)
            Assert.Equal("Albarán IALB000001", Doc.Info.Title)
        End Using
        Dim Xls = IO.Path.Combine(Dir, "albaranes.xls")
        Assert.True(Helper.ExportToDisk({"IALB000001", "IALB000002"}, ExportFormatType.Excel, Nothing, False, Xls))
        Dim Filas = Celdas(Xls)
        Assert.Contains(Filas, Function(F) F.Contains("IARTICULO UNO"))
        Assert.Contains(Filas, Function(F) F.Contains("IARTICULO TRES"))

        Dim Buzon = SmtpSink.Buzon()
        ' The company sends from its own address (Empresas.Email), saved as FrmEmpresas saves it.
        Dim Empresa = Preferences.CurrentEmpresa
        Empresa.Email = "informes@empresa.test"
        Assert.True(Empresa.Update(), Empresa.ICONN.LastErrorMsg?.Message)
        Dim Avisos = Mensajes(Sub() Helper.SendByEmail("IALB000001", ExportFormatType.PortableDocFormat, {New Pribeza.IO.MAPI.Recipient("Zapatería", "ic0001@cliente.test")}))
        Assert.True(Avisos.Count = 0, String.Join(vbLf, Avisos))
        Dim Correo = SmtpSink.Espera(Buzon, "ic0001@cliente.test")
        Assert.Contains("Subject: =?utf-8?", Correo, StringComparison.OrdinalIgnoreCase)
        Assert.Contains("application/pdf", Correo)
        Assert.Contains("Albar", Correo)

        ' The note invoiced (AlbaranesVenta.Facturar): the invoice prints with its own kind of template and the note's lines.
        Plantilla("IFV", "Factura de prueba", Maestros.Otros.TipoPlantillas.FacturaDeVenta)
        Dim Factura As String = ""
        Using Alb As New Movimientos.Almacen.AlbaranesVenta
            Assert.True(Alb.Read("IALB000002"))
            If IsDBNull(Alb.Item("Factura")) OrElse String.IsNullOrEmpty(CStr(Alb.Item("Factura"))) Then
                ' Its base, as the note's form saves it: the invoice's row in the issued-invoice register is made from it.
                Sql("INSERT INTO {E}.BasesAlbaranesVenta (Albaran, IDIVA, Bruto, Neto) VALUES ('IALB000002', '01', 60, 60)")
                Assert.True(Alb.Facturar(Factura, New Date(2026, 11, 30), "", False), Alb.ICONN.LastErrorMsg?.Message)
            Else
                Factura = CStr(Alb.Item("Factura"))
            End If
        End Using
        Dim Facturas As New FENLEREN.Windows.Components.PrintHelper(Maestros.Otros.TipoPlantillas.FacturaDeVenta)
        Dim PdfFactura = IO.Path.Combine(Dir, "factura.pdf")
        Assert.True(Facturas.ExportToDisk(Factura.Trim, ExportFormatType.PortableDocFormat, Nothing, PdfFactura))
        Using Doc = PaginasPdf(PdfFactura)
            Assert.Equal("Factura " & Factura.Trim, Doc.Info.Title)
        End Using
        Dim XlsFactura = IO.Path.Combine(Dir, "factura.xls")
        Assert.True(Facturas.ExportToDisk({Factura.Trim}, ExportFormatType.Excel, Nothing, False, XlsFactura))
        Assert.Contains(Celdas(XlsFactura), Function(F) F.Contains("IARTICULO TRES"))
    End Sub

    ''' <summary>
    ''' Several documents at once (the forms' CmdPrintMany: PrintHelper.PrintMany opens DlgPrintDocuments): a search
    ''' (Buscar) for one customer lists both of its delivery notes with their template, and the preview of both shows
    ''' the lines of each.
    ''' </summary>
    <Fact>
    Public Sub VariosAlbaranesSeImprimenJuntos()
        Assert.True(ClientesCreados.Value)
        Programa.VentanaPrincipal()
        Albaran("IALB000001", "IARTICULO UNO")
        Albaran("IALB000002", "IARTICULO TRES")
        Plantilla("IAV", "Albarán de prueba", Maestros.Otros.TipoPlantillas.AlbaranDeVenta)
        Dim Helper As New FENLEREN.Windows.Components.PrintHelper(Maestros.Otros.TipoPlantillas.AlbaranDeVenta)
        Dim Antes = Application.OpenForms.Cast(Of Form).ToList
        Dim Avisos As New List(Of String)
        Dim Reloj As New Timer With {.Interval = 200}
        AddHandler Reloj.Tick,
            Sub()
                For Each Modal In Application.OpenForms.Cast(Of Form).Where(Function(F) F.Modal).ToList
                    ' The document search uses Pribeza's own filter window.
                    Dim Busqueda = TryCast(Modal, Pribeza.Data.IFindWindow)
                    If Busqueda Is Nothing Then Avisos.Add(Modal.Text & ": " & TextoDe(Modal)) : Modal.Close() : Continue For
                    For Each Fila As Pribeza.WinForms.DGVRow In Busqueda.DgvFiltros.Rows
                        If CStr(Fila.Cells(0).Value) = "Cliente" Then Fila.Cells(2).Value = "IC0001"
                    Next
                    CallByName(Miembro(Of Object)(Busqueda, "CmdBuscar"), "PerformClick", CallType.Method)
                Next
            End Sub
        Reloj.Start()
        Try
            Helper.PrintMany()
            Application.DoEvents()
        Finally
            Reloj.Stop()
        End Try
        Assert.True(Avisos.Count = 0, String.Join(vbLf, Avisos))
        Dim Dialogo = Application.OpenForms.OfType(Of FENLEREN.Windows.Movimientos.CommonDialogs.DlgPrintDocuments).Single
        Try
            ' The user searches again (Buscar) with the customer as filter.
            Reloj.Start()
            Try
                Miembro(Of ToolStripButton)(Dialogo, "TsBuscar").PerformClick()
                Application.DoEvents()
            Finally
                Reloj.Stop()
            End Try
            Assert.True(Avisos.Count = 0, String.Join(vbLf, Avisos))
            Dim Lista = Miembro(Of ListView)(Dialogo, "LstDocumentos")
            Assert.Equal({"IALB000001", "IALB000002"}, Lista.Items.Cast(Of ListViewItem).Select(Function(I) I.Text.Trim).OrderBy(Function(I) I))
            For Each Item As ListViewItem In Lista.Items
                Item.Selected = True
            Next
            Application.DoEvents()
            Dim Vistas = Application.OpenForms.OfType(Of FrmReportWindow).ToList
            Miembro(Of ToolStripButton)(Dialogo, "TsPrintPreview").PerformClick()
            Application.DoEvents()
            Dim Vista = Application.OpenForms.OfType(Of FrmReportWindow).Except(Vistas).Single
            Try
                Dim Lineas = Datos(Vista.LocalReport).Tables("LineasAlbaranesVenta")
                Dim De = Function(Alb As String) Lineas.Rows.Cast(Of DataRow).Where(Function(R) R("Albaran").ToString.Trim = Alb).Select(Function(R) R("Descripcion").ToString).ToList
                Assert.Equal(4, Lineas.Rows.Count)
                Assert.Equal({"IARTICULO UNO", "IARTICULO DOS"}, De("IALB000001"))
                Assert.Equal({"IARTICULO TRES", "IARTICULO DOS"}, De("IALB000002"))
            Finally
                Programa.Cierra(Vista)
            End Try
        Finally
            Programa.Cierra(Dialogo)
        End Try
    End Sub

    ''' <summary>
    ''' Labels of an article (FrmArticulos' TsImpEtiquetas opens DlgImprimirEtiquetasArt): with the article's row and a
    ''' label template, the preview shows the label data Articulos.GetEtiquetas computed, one per copy.
    ''' </summary>
    <Fact>
    Public Sub EtiquetasDeUnArticulo()
        Assert.True(ClientesCreados.Value)
        Programa.VentanaPrincipal()
        Dim Unidad As String
        Using Art As New Maestros.Articulos.Articulos
            If Not (Art.Read("IET01") AndAlso Art.Found) Then
                Art.Clear()
                Art.ID = "IET01"
                Art.Item("Nombre") = "ETIQUETA DE PRUEBA"
                ' The seeded unit (FillInitialValues); the label dialog requires one.
                Art.Item("UndMedida") = "01"
                Assert.True(Art.Update(), Art.ICONN.LastErrorMsg?.Message)
                Assert.True(Art.Read("IET01"))
            End If
            Unidad = CStr(Art.Item("UndMedida"))
        End Using
        Plantilla("IET", "Etiqueta de prueba", CType(100, Maestros.Otros.TipoPlantillas))
        Dim Etiquetas As DataSet = Nothing
        Dim Avisos As New List(Of String)
        Dim Reloj As New Timer With {.Interval = 200}
        AddHandler Reloj.Tick,
            Sub()
                For Each Modal In Application.OpenForms.Cast(Of Form).Where(Function(F) F.Modal).ToList
                    Dim Vista = TryCast(Modal, FrmReportWindow)
                    If Vista IsNot Nothing Then Etiquetas = Datos(Vista.LocalReport) Else Avisos.Add(Modal.Text & ": " & TextoDe(Modal))
                    Modal.Close()
                Next
            End Sub
        Using Dlg As New FENLEREN.Windows.Maestros.Articulos.Dialogos.DlgImprimirEtiquetasArt
            Dlg.Show()
            Dlg.AddRow("IET01", "ETIQUETA DE PRUEBA", String.Empty, String.Empty, Unidad, String.Empty, Nothing, 2)
            Miembro(Of FENLEREN.Windows.BaseControls.ComboBox)(Dlg, "CmbPlantilla").IdValue = "IET"
            Reloj.Start()
            Try
                Miembro(Of Button)(Dlg, "CmdPreview").PerformClick()
                Application.DoEvents()
            Finally
                Reloj.Stop()
            End Try
            Dlg.Close()
        End Using
        Assert.True(Avisos.Count = 0, String.Join(vbLf, Avisos))
        Assert.True(Etiquetas IsNot Nothing, "No se mostró la vista previa de las etiquetas")
        Dim Filas = Etiquetas.Tables(0).Rows.Cast(Of DataRow).ToList
        Assert.Equal(2, Filas.Count)
        Assert.All(Filas, Sub(R) Assert.Contains("IET01", String.Join("|", R.ItemArray.Select(Function(V) V.ToString.Trim))))
    End Sub

    ''' <summary>
    ''' The fixed-asset listings read each asset's purchase date and amount, its state, account and cost centre: an
    ''' asset kept with the data class is listed with them (and exported to PDF and Excel), and the listing grouped by cost
    ''' centre runs.
    ''' </summary>
    <Fact>
    Public Sub ListadosDeInmovilizado()
        BaseDeDatos.EmpresaDePrueba()
        Using I As New Maestros.Contabilidad.Inmovilizado
            If Not (I.Read("IIN001") AndAlso I.Found) Then
                I.Clear()
                I.ID = "IIN001"
                I.Item("Nombre") = "FURGONETA DE REPARTO"
                I.Item("FCompra") = New Date(2026, 3, 1)
                I.Item("ImporteCompra") = 18000D
                Assert.True(I.Update(), I.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        Dim Ventana = Informe("MnuInformeListadoDeInmovilizado", New Dictionary(Of String, Object) From {{"Desde Código", "IIN001"}, {"Hasta Código", "IIN001"}})
        Try
            Dim Tabla = Datos(Ventana.LocalReport).Tables(0)
            Assert.Equal({"IIN001"}, Columna(Tabla, "ID"))
            Assert.Equal({"Alta"}, Columna(Tabla, "Estado"))
            Assert.Equal(18000D, CDec(Tabla.Rows(0)("ImporteCompra")))
            Assert.Contains(Exporta(Ventana, "Listado de inmovilizado"), Function(F) F.StartsWith("IIN001|FURGONETA DE REPARTO"))
        Finally
            Programa.Cierra(Ventana)
        End Try
        Programa.Cierra(Informe("MnuInformeListadoDeInmovilizadoAgrupado", New Dictionary(Of String, Object)))
    End Sub

    ''' <summary>
    ''' Suppliers and creditors share their table: the supplier listing keeps only the suppliers (its hidden filter
    ''' compares the EsAcreedor bit with the combo's position).
    ''' </summary>
    <Fact>
    Public Sub ListadoDeProveedoresSinAcreedores()
        BaseDeDatos.EmpresaDePrueba()
        For Each Par In {({"IPR001", False}), ({"IPR002", True})}
            Using P As New Maestros.Clientes.Proveedores
                P.EsAcreedor = CBool(Par(1))
                If P.Read(CStr(Par(0))) AndAlso P.Found Then Continue For
                P.Clear()
                P.EsAcreedor = CBool(Par(1))
                P.ID = CStr(Par(0))
                P.Item("Nombre") = "PROVEEDOR " & CStr(Par(0))
                P.Item("NombreFiscal") = "PROVEEDOR " & CStr(Par(0))
                Assert.True(P.Update(), P.ICONN.LastErrorMsg?.Message)
            End Using
        Next
        Dim Ventana = Informe("MnuListadoProveedoresGeneral", New Dictionary(Of String, Object))
        Try
            Dim Ids = Columna(Datos(Ventana.LocalReport).Tables(0), "ID")
            Assert.Contains("IPR001", Ids)
            Assert.DoesNotContain("IPR002", Ids)
        Finally
            Programa.Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' The received invoices' summary by date (Resumen Facturas Recibidas por fecha) filtered by the accounting date
    ''' lists the invoice booked in that range, under its invoice date, with its base.
    ''' </summary>
    <Fact>
    Public Sub ResumenDeFacturasRecibidasPorFechaContable()
        BaseDeDatos.EmpresaDePrueba()
        Dim Ej = Preferences.CurrentEjercicio
        Sql("IF NOT EXISTS (SELECT 1 FROM {E}.FacturasRecibidas WHERE Ejercicio = @p1 AND ID = @p0)" &
            " BEGIN INSERT INTO {E}.FacturasRecibidas (ID, Ejercicio, FechaFactura, FechaValor, FechaContable, Nfra, ImporteBase, ImporteIVA, ImporteTotal) VALUES (@p0, @p1, @p2, @p2, @p3, @p0, 100, 21, 121);" &
            " INSERT INTO {E}.DetalleFacturasRecibidas (ID, Ejercicio, FacturaRecibida, IDIva, BaseImponible, ImpIVA, Total) VALUES (@p0, @p1, @p0, '01', 100, 21, 121) END",
            "IFR001", Ej, New Date(Ej, 2, 27), New Date(Ej, 3, 2))
        Dim Ventana = Informe("MnuInformeResumenFactRecPorFecha", New Dictionary(Of String, Object) From {{"Desde Fecha Contable", New Date(Ej, 3, 2)}, {"Hasta Fecha Contable", New Date(Ej, 3, 3)}})
        Try
            Dim Fila = Datos(Ventana.LocalReport).Tables(0).Rows.Cast(Of DataRow).Single(Function(R) CDate(R("FechaFactura")) = New Date(Ej, 2, 27))
            Assert.Equal(1, CInt(Fila("NFact")))
            Assert.Equal(100D, CDec(Fila("ImporteBase")))
        Finally
            Programa.Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>Our bank IB01 (the company's Bancos), which the treasury listings join each receipt's bank to.</summary>
    Private Shared Sub NuestroBancoIB01()
        Using B As New Maestros.Tesoreria.NuestrosBancos
            If Not (B.Read("IB01") AndAlso B.Found) Then
                B.Clear()
                B.ID = "IB01"
                B.Item("Nombre") = "BANCO INFORMES"
                Assert.True(B.Update(), B.ICONN.LastErrorMsg?.Message)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' A treasury listing (Recibos Pagos por Proveedor) over two payment receipts of a supplier made with the data
    ''' classes: the supplier range gives them, with the supplier's name, and they export to PDF and Excel.
    ''' </summary>
    <Fact>
    Public Sub ListadoDeRecibosDePagoDeUnProveedor()
        BaseDeDatos.EmpresaDePrueba()
        ' The listing joins the receipt's bank to ours (the company's Bancos).
        NuestroBancoIB01()
        Using P As New Maestros.Clientes.Proveedores
            P.EsAcreedor = False
            If Not (P.Read("IPT001") AndAlso P.Found) Then
                P.Clear()
                P.EsAcreedor = False
                P.ID = "IPT001"
                P.Item("Nombre") = "CURTIDOS IGUELDO"
                P.Item("NombreFiscal") = "CURTIDOS IGUELDO"
                Assert.True(P.Update(), P.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        Using R As New Movimientos.Tesoreria.RecibosPago
            For Each Par In {({"IRP0000001", "IFP-1"}), ({"IRP0000002", "IFP-2"})}
                If R.Read(Par(0)) AndAlso R.Found Then Continue For
                R.Clear()
                R.ID = Par(0)
                R.Item("Proveedor") = "IPT001"
                R.Item("EsAcreedor") = False
                R.Item("SuFactura") = Par(1)
                R.Item("FechaEmision") = New Date(2026, 11, 1)
                R.Item("FechaVcto") = New Date(2026, 12, 1)
                R.Item("NumeroVcto") = 1
                R.Item("FPago") = "001"
                R.Item("Banco") = "IB01"
                R.Item("Importe") = 150D
                Assert.True(R.Update(), R.ICONN.LastErrorMsg?.Message)
            Next
        End Using
        Dim Ventana = Informe("MnuRecibosPagosPorProveedor", New Dictionary(Of String, Object) From {{"Desde Proveedor", "IPT001"}, {"Hasta Proveedor", "IPT001"}})
        Try
            Dim Tabla = Datos(Ventana.LocalReport).Tables(0)
            Assert.Equal({"IRP0000001", "IRP0000002"}, Columna(Tabla, "ID").OrderBy(Function(I) I))
            Assert.Equal({"CURTIDOS IGUELDO", "CURTIDOS IGUELDO"}, Columna(Tabla, "NombProveedor"))
            Dim Filas = Exporta(Ventana, "Listado de Previsión de Pagos por Proveedores")
            Assert.Contains(Filas, Function(F) F.StartsWith("IRP0000001|") AndAlso F.Contains("|IFP-1|CURTIDOS IGUELDO|"))
            Assert.Contains(Filas, Function(F) F.StartsWith("IRP0000002|") AndAlso F.Contains("|IFP-2|CURTIDOS IGUELDO|"))
        Finally
            Programa.Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' The collection-receipt listings (Recibos Cobro by due date and by customer) over a receipt of a customer with no
    ''' invoice linked, as a grouped or hand-made one is: the customer range gives it, with the customer's name.
    ''' </summary>
    <Fact>
    Public Sub ListadosDeRecibosDeCobroSinFactura()
        Assert.True(ClientesCreados.Value)
        NuestroBancoIB01()
        Using R As New Movimientos.Tesoreria.RecibosCobro
            If Not (R.Read("IRC0000001") AndAlso R.Found) Then
                R.Clear()
                R.ID = "IRC0000001"
                R.Item("Cliente") = "IC0003"
                R.Item("SuFactura") = "IFC-1"
                R.Item("FechaEmision") = New Date(2026, 11, 1)
                R.Item("FechaVcto") = New Date(2026, 12, 1)
                R.Item("NumeroVcto") = 1
                R.Item("FPago") = "001"
                R.Item("Banco") = "IB01"
                R.Item("Importe") = 80D
                Assert.True(R.Update(), R.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        For Each Menu In {"MnuRecibosCobrosPorFechaVto", "MnuRecibosCobroPorCliente"}
            Dim Ventana = Informe(Menu, New Dictionary(Of String, Object) From {{"Desde Cliente", "IC0003"}, {"Hasta Cliente", "IC0003"}})
            Try
                Dim Tabla = Datos(Ventana.LocalReport).Tables(0)
                Assert.Equal({"IRC0000001"}, Columna(Tabla, "ID"))
                Assert.Equal({"MERCERIA ITZIAR"}, Columna(Tabla, "Nombcliente"))
            Finally
                Programa.Cierra(Ventana)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' CRM's listing (Listado de Oportunidades Comerciales) over two opportunities of a customer made with the data
    ''' class: the description filter gives them, sorted by code and with the customer's name, and they export to
    ''' PDF and Excel.
    ''' </summary>
    <Fact>
    Public Sub ListadoDeOportunidadesComerciales()
        Assert.True(ClientesCreados.Value)
        Using O As New Maestros.CRM.Oportunidades
            For Each Par In {({"IOP00001", "IOPORTUNIDAD ZAPATOS"}), ({"IOP00002", "IOPORTUNIDAD BOTAS"})}
                If O.Read(Par(0)) AndAlso O.Found Then Continue For
                O.Clear()
                O.ID = Par(0)
                O.Item("Fecha") = New Date(2026, 11, 10)
                O.Item("Descripcion") = Par(1)
                O.Item("TipoCliente") = 0
                O.Item("Cliente") = "IC0001"
                O.Item("Probabilidad") = 50
                O.Item("Importe") = 1200D
                Assert.True(O.Update(), O.ICONN.LastErrorMsg?.Message)
            Next
        End Using
        Dim Ventana = Informe("MnuInformeOportunidadesComerciales", New Dictionary(Of String, Object) From {{"Descripción Oportunidad", "IOPORTUNIDAD"}}, "Código")
        Try
            Dim Tabla = Datos(Ventana.LocalReport).Tables(0)
            Assert.Equal({"IOP00001", "IOP00002"}, Columna(Tabla, "ID"))
            Assert.Equal({"ZAPATERIA IRUN", "ZAPATERIA IRUN"}, Columna(Tabla, "NombreFiscal"))
            Dim Filas = Exporta(Ventana, "Listado de Oportunidades Comerciales")
            Assert.Contains(Filas, Function(F) F.Contains("|IOP00001|IOPORTUNIDAD ZAPATOS|||ZAPATERIA IRUN|"))
            Assert.Contains(Filas, Function(F) F.Contains("|IOP00002|IOPORTUNIDAD BOTAS|||ZAPATERIA IRUN|"))
        Finally
            Programa.Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' The three listings of articles pending to serve (by customer, by customer and variant, by variant) over an order
    ''' of two lines made with the data classes: the line with 5 of its 8 units served is listed with 3 pending, the
    ''' line served in full is left out.
    ''' </summary>
    <Fact>
    Public Sub ArticulosPendientesDeServir()
        Assert.True(ClientesCreados.Value)
        Using Ped As New Movimientos.Almacen.PedidosCliente, Lin As New Movimientos.Almacen.LPedidosCliente
            If Not (Ped.Read("IPED000001") AndAlso Ped.Found) Then
                Ped.Clear()
                Ped.ID = "IPED000001"
                Ped.Item("Fecha") = New Date(2026, 11, 20)
                Ped.Item("Almacen") = "01"
                Ped.Item("Cliente") = "IC0001"
                Ped.Item("ClNombreFiscal") = "ZAPATERIA IRUN"
                Assert.True(Ped.Update(), Ped.ICONN.LastErrorMsg?.Message)
                For Each Par In {({"IPED000101", "IA1", 8, 5}), ({"IPED000102", "IA2", 4, 4})}
                    Lin.Clear()
                    Lin.ID = CStr(Par(0))
                    Lin.Item("Pedido") = "IPED000001"
                    Lin.Item("Articulo") = Par(1)
                    Lin.Item("Almacen") = "01"
                    Lin.Item("Unidades") = Par(2)
                    Lin.Item("Servidas") = Par(3)
                    Assert.True(Lin.Update(), Lin.ICONN.LastErrorMsg?.Message)
                Next
            End If
        End Using
        For Each Menu In {"MnuInformeArtículosPendientesServir", "MnuInformeArtículosPendientesServir_Cliente_Variante", "MnuInformeArtículosPendientesServir_Variante"}
            Dim Ventana = Informe(Menu, New Dictionary(Of String, Object) From {{"Desde Nº Pedido", "IPED000001"}, {"Hasta Nº Pedido", "IPED000001"}})
            Try
                Dim Tabla = Datos(Ventana.LocalReport).Tables(0)
                Assert.Equal({"IA1"}, Columna(Tabla, "Articulo"))
                Assert.Equal(3D, CDec(Tabla.Rows(0)("Pendientes")))
            Finally
                Programa.Cierra(Ventana)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Listado de formas de pago from the menu: the code range 002 to 003 gives the two seeded methods, and the window
    ''' and the PDF bear the listing's title.
    ''' </summary>
    <Fact>
    Public Sub ListadoDeFormasDePagoEnUnRango()
        BaseDeDatos.EmpresaDePrueba()
        Dim Ventana = Informe("MnuListadoFormasdePago", New Dictionary(Of String, Object) From {{"Desde Codigo", "002"}, {"Hasta Codigo", "003"}}, "Codigo")
        Try
            Assert.Equal({"002", "003"}, Columna(Datos(Ventana.LocalReport).Tables(0), "ID"))
            Assert.Equal("Listado de formas de pago", Ventana.Text)
            Assert.Contains(Exporta(Ventana, "Listado de formas de pago"), Function(F) F.StartsWith("003|Transferencia a 30 días"))
        Finally
            Programa.Cierra(Ventana)
        End Try
    End Sub

    ''' <summary>
    ''' Every item of the Informes menu (each one whose Report names a ReportFunctions method) asks for its filters and,
    ''' accepted with their defaults and then with each choice of each of its lists (sorting, state, kind…) in turn,
    ''' computes its data over the customers and delivery notes made here and opens its report window. The items that
    ''' raise an error, show a message, ask for nothing or open no window are listed with the choice made.
    ''' </summary>
    <Fact>
    Public Sub CadaInformeDelMenuPideSusFiltrosYAbreSuVentana()
        Assert.True(ClientesCreados.Value)
        Albaran("IALB000001", "IARTICULO UNO")
        Albaran("IALB000003", "IARTICULO CUATRO", "IC0002")
        Dim Items = Programa.Opciones(Programa.VentanaPrincipal().MainMenuStrip.Items).Where(Function(I) Not String.IsNullOrEmpty(I.Report)).ToList
        Assert.True(Items.Count >= 158, Items.Count & " informes en el menú")
        Dim Fallos As New List(Of String)
        For Each Item In Items
            ' The lists of its filter window (row, number of choices, name), seen with the defaults.
            Dim Listas As New List(Of Tuple(Of Integer, Integer, String))
            Dim Casos As New Queue(Of Tuple(Of Integer, Integer))
            Casos.Enqueue(Nothing)
            While Casos.Count > 0
                Dim Caso = Casos.Dequeue
                Dim Notas As New List(Of String)
                Dim Filtros = False
                Dim Ventana As FrmReportWindow = Nothing
                ' A window closed by another test's closer of modal windows before it was answered leaves no trace: tried again.
                For Intento = 1 To 3
                    Ventana = Lanza(Item, Caso, Listas, Notas, Filtros)
                    If Ventana IsNot Nothing OrElse Notas.Count > 0 Then Exit For
                Next
                If Not Filtros Then Notas.Add("no pidió sus filtros")
                If Ventana Is Nothing Then Notas.Add("no abrió su ventana") Else Programa.Cierra(Ventana)
                If Caso Is Nothing Then
                    For Each Lista In Listas
                        For Eleccion = 0 To Lista.Item2 - 1
                            Casos.Enqueue(Tuple.Create(Lista.Item1, Eleccion))
                        Next
                    Next
                End If
                Dim Eligio = If(Caso Is Nothing, "", " [" & Listas.First(Function(L) L.Item1 = Caso.Item1).Item3 & " #" & Caso.Item2 & "]")
                If Notas.Count > 0 Then Fallos.Add(Item.Name & Eligio & " (" & Item.Report & "): " & String.Join("; ", Notas))
            End While
        Next
        Assert.True(Fallos.Count = 0, String.Join(vbLf, Fallos))
    End Sub

    ''' <summary>
    ''' Clicks the item; its filter window is accepted after the tick has returned (with the list's choice given in
    ''' Caso, a required date left empty taking the widest range), any other modal window is noted and closed, an
    ''' error is noted. Without a Caso the window's lists are given in Listas. Gives the report window opened.
    ''' </summary>
    Private Shared Function Lanza(Item As FENLEREN.Windows.Components.AutomatedMenuItem, Caso As Tuple(Of Integer, Integer), Listas As List(Of Tuple(Of Integer, Integer, String)), Notas As List(Of String), ByRef Filtros As Boolean) As FrmReportWindow
        Dim Vistos As New HashSet(Of Form)
        Dim Pedidos = False
        Dim Errores As Threading.ThreadExceptionEventHandler = Sub(s, e) Notas.Add(e.Exception.GetBaseException.Message)
        Dim Reloj As New Timer With {.Interval = 50}
        AddHandler Reloj.Tick,
            Sub()
                For Each Modal In Application.OpenForms.Cast(Of Form).Where(Function(F) F.Modal AndAlso F.Visible AndAlso Not Vistos.Contains(F)).ToList
                    Vistos.Add(Modal)
                    Dim Busqueda = TryCast(Modal, FENLEREN.Windows.Components.FindWindow)
                    If Busqueda Is Nothing Then
                        Notas.Add(Modal.Text & ": " & TextoDe(Modal))
                        Modal.Close()
                        Continue For
                    End If
                    Pedidos = True
                    Busqueda.BeginInvoke(New Action(
                        Sub()
                            If Busqueda.IsDisposed OrElse Not Busqueda.Visible Then Return
                            If Caso Is Nothing Then Listas.Clear()
                            For Each Fila As Pribeza.WinForms.DGVRow In Busqueda.DgvFiltros.Rows
                                Dim Lista = TryCast(Fila.Cells(2), Pribeza.WinForms.DGVComboBoxCell)
                                If Lista IsNot Nothing AndAlso Caso Is Nothing Then Listas.Add(Tuple.Create(Fila.RowIndex, Lista.Items.Count, CStr(Fila.Cells(0).Value)))
                                If Lista IsNot Nothing AndAlso Caso IsNot Nothing AndAlso Caso.Item1 = Fila.RowIndex Then Lista.Value = Lista.Items(Caso.Item2)
                                Dim Fecha = TryCast(Fila.Cells(2), Pribeza.WinForms.DGVDatePickerCell)
                                If Fecha IsNot Nothing AndAlso Fecha.IsRequired AndAlso String.IsNullOrEmpty(Fecha.Value?.ToString) Then
                                    Fecha.Value = If(CStr(Fila.Cells(0).Value).StartsWith("Hasta"), New Date(2099, 12, 31), New Date(2000, 1, 1))
                                End If
                            Next
                            Miembro(Of ToolStripButton)(Busqueda, "CmdBuscar").PerformClick()
                            If Busqueda.Visible Then
                                Notas.Add("no aceptó sus filtros")
                                Busqueda.Close()
                            End If
                        End Sub))
                Next
            End Sub
        Dim Antes = Application.OpenForms.OfType(Of FrmReportWindow).ToList
        AddHandler Application.ThreadException, Errores
        Reloj.Start()
        Try
            Item.PerformClick()
            Application.DoEvents()
        Catch ex As Exception
            Notas.Add(ex.GetBaseException.Message)
        Finally
            Reloj.Stop()
            Reloj.Dispose()
            RemoveHandler Application.ThreadException, Errores
        End Try
        Filtros = Filtros OrElse Pedidos
        Return Application.OpenForms.OfType(Of FrmReportWindow).Except(Antes).FirstOrDefault
    End Function

    ''' <summary>Without a template of the document's kind nothing is made, and the user is told so.</summary>
    <Fact>
    Public Sub SinPlantillaNoSeExporta()
        Assert.True(ClientesCreados.Value)
        Programa.VentanaPrincipal()
        Dim Archivo = IO.Path.Combine(Carpeta(), "devolucion.pdf")
        Dim Helper As New FENLEREN.Windows.Components.PrintHelper(Maestros.Otros.TipoPlantillas.DevolucionDeCompra)
        Dim Hecho As Boolean = True
        Dim Avisos = Mensajes(Sub() Hecho = Helper.ExportToDisk("IDEV000001", ExportFormatType.PortableDocFormat, Nothing, Archivo))
        Assert.False(Hecho)
        Assert.Single(Avisos)
        Assert.StartsWith("Falta la plantilla: ", Avisos(0))
        Assert.False(IO.File.Exists(Archivo))
    End Sub

#End Region

End Class

''' <summary>
''' The SMTP sink of stubs/SmtpSink (its messages in ${SMTP_STATE:-/tmp/fenleren-smtp}/mail), started once for these
''' tests on ${SMTP_PORT:-2525} unless SMTP_SERVIDOR names a running one.
''' </summary>
Friend Module SmtpSink

    Private Carpeta As String

    Friend Function Buzon() As String
        If Carpeta IsNot Nothing Then Return Carpeta
        Dim Estado = If(Environment.GetEnvironmentVariable("SMTP_STATE"), IO.Path.Combine(IO.Path.GetTempPath(), "fenleren-smtp"))
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable("SMTP_SERVIDOR")) Then
            Dim Puerto = If(Environment.GetEnvironmentVariable("SMTP_PORT"), "2525")
            Dim Raiz = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
            Dim Info As New ProcessStartInfo("sh", IO.Path.Combine(Raiz, "stubs", "SmtpSink", "start-smtp.sh")) With {.UseShellExecute = False}
            Info.EnvironmentVariables("SMTP_PORT") = Puerto
            Info.EnvironmentVariables("SMTP_STATE") = Estado
            Using P = Process.Start(Info)
                P.WaitForExit()
                Assert.Equal(0, P.ExitCode)
            End Using
            Environment.SetEnvironmentVariable("SMTP_SERVIDOR", "127.0.0.1:" & Puerto)
        End If
        Carpeta = IO.Path.Combine(Estado, "mail")
        Return Carpeta
    End Function

    ''' <summary>The message that reached the sink for that address.</summary>
    Friend Function Espera(Carpeta As String, Direccion As String) As String
        For i = 1 To 50
            For Each Archivo In IO.Directory.GetFiles(Carpeta, "*.eml")
                Dim Texto = IO.File.ReadAllText(Archivo)
                If Texto.Contains(Direccion) Then Return Texto
            Next
            Threading.Thread.Sleep(100)
        Next
        Throw New Xunit.Sdk.XunitException("No ha llegado ningún correo para " & Direccion)
    End Function

End Module
