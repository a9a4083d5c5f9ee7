Imports System.Data.SqlClient
Imports System.Windows.Forms

Namespace Movimientos.Almacen
''' <summary>
''' Customer order table in the current company schema: header with a snapshot of the customer
''' (Cl* fields), delivery address, terms and totals. The lines are in LPedidosCliente.
''' </summary>
<FENLEREN.Data.Common.Auditable("Movimiento de Almacén", "Pedidos de Venta", "PedidosCliente")> _
Public Class PedidosCliente
    Inherits FENLEREN.Data.Common.DataTable
    ''' <summary>
    ''' Codes are up to ten characters, the length that Documentos and Presupuesto use for
    ''' order-type references, and the schema is the one current at construction.
    ''' </summary>
    Sub New()
        MyBase.New()
        MaxIdLenght = 10
        Schema = GlobalCompoments.Preferences.CurrentSchema
        TableName = "PedidosCliente"

        FieldCollection.AddDate("Fecha", False, False)
        FieldCollection.AddDate("FechaEntrega", False, True)
        FieldCollection.AddText("Almacen", 2, True)
        FieldCollection.AddText("Referencia", 100)
        FieldCollection.AddText("CodPrv", 50)
        FieldCollection.AddText("Vendedor", 3, True)
        FieldCollection.AddText("ObsPantalla", 2000)
        FieldCollection.AddText("ObsImprimir", 2000)
        ' Estado is read and written through the Estado property, which stores it as the byte of
        ' EstadoPedidos.
        FieldCollection.AddNumeric("Estado", 0)
        FieldCollection.AddText("Presupuesto", 10, True)
        FieldCollection.AddText("FacturaVinculada", 10, True)

        FieldCollection.AddText("Cliente", 6)
        FieldCollection.AddText("Delegacion", 4, True)
        FieldCollection.AddText("ClNif", 15)
        FieldCollection.AddNumeric("ClTipoNIF", True)
        FieldCollection.AddText("ClNombre", 200)
        FieldCollection.AddText("ClApellido1", 100)
        FieldCollection.AddText("ClApellido2", 100)
        FieldCollection.AddText("ClNombreFiscal", 200)
        FieldCollection.AddText("ClNombreComercial", 200)
        FieldCollection.AddText("ClDomicilio", 200)
        FieldCollection.AddText("ClPoblacion", 100)
        FieldCollection.AddText("ClProvincia", 100)
        FieldCollection.AddText("ClCP", 10)
        FieldCollection.AddText("ClTelfs", 25)
        FieldCollection.AddText("Pais", 2, True)
        FieldCollection.AddText("Periodo", 2, True)
        FieldCollection.AddNumeric("RegimenIVA", 0)
        FieldCollection.AddText("IBAN", 40)
        FieldCollection.AddText("Banco", 4, True)

        ' The delivery address is kept apart from the fiscal one in ClDomicilio, so the two can
        ' differ.
        FieldCollection.AddText("DomicilioEnvio", 200)
        FieldCollection.AddText("CPEnvio", 10)
        FieldCollection.AddText("PoblacionEnvio", 100)
        FieldCollection.AddText("ProvinciaEnvio", 100)
        FieldCollection.AddText("PaisEnvio", 2, True)

        FieldCollection.AddText("Tarifa", 2, True)
        FieldCollection.AddNumeric("DtoGen", 2)
        FieldCollection.AddNumeric("DtoPp", 2)
        FieldCollection.AddNumeric("Rappel", 2)
        FieldCollection.AddText("FPago", 3)
        FieldCollection.AddNumeric("DiaVcto1", True)
        FieldCollection.AddNumeric("DiaVcto2", True)
        FieldCollection.AddNumeric("DiaVcto3", True)
        FieldCollection.AddNumeric("GasFinan", 2)
        FieldCollection.AddNumeric("IRPF", 2)

        FieldCollection.AddNumeric("Portes", 2)
        FieldCollection.AddNumeric("TipoPortes")
        FieldCollection.AddText("IvaPortes", 2, True)
        FieldCollection.AddText("Transporte", 6, True)
        FieldCollection.AddNumeric("Paquetes", 0)
        FieldCollection.AddNumeric("Peso", 3)

        ' These totals run from Bruto through the discounts and charges to Neto, Impuestos,
        ' TotalIRPF and Liquido; this class only stores them, and no shown method computes them.
        FieldCollection.AddNumeric("Bruto", 2)
        FieldCollection.AddNumeric("TotalDtoGen", 2)
        FieldCollection.AddNumeric("TotalDtoPP", 2)
        FieldCollection.AddNumeric("TotalRappel", 2)
        FieldCollection.AddNumeric("TotalGasFinan", 2)
        FieldCollection.AddNumeric("ImpuestosEspeciales", 2)
        FieldCollection.AddNumeric("Centimo", 2)
        FieldCollection.AddNumeric("Neto", 2)
        FieldCollection.AddNumeric("Impuestos", 2)
        FieldCollection.AddNumeric("TotalIRPF", 2)
        FieldCollection.AddNumeric("Liquido", 2)
        FieldCollection.AddNumeric("Coste", 2)
        ' Anticipo and AnticipoAlbaranado are both reset to 0 when an order is copied.
        FieldCollection.AddNumeric("Anticipo", 2)
        FieldCollection.AddNumeric("AnticipoAlbaranado", 2)
        FieldCollection.AddNumeric("TotalSinDtos", 2)
        FieldCollection.AddNumeric("BeneficioBruto", 2)

        ' Defaults are set only when user preferences exist; otherwise these fields get none.
        If GlobalCompoments.Preferences.UserPreferences IsNot Nothing Then
            ' DefaultFunction holds a lambda, so WorkDate is read when the lambda is invoked
            ' rather than now; the defaults set after it are values fixed when the object is
            ' built.
            FieldCollection("Fecha").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
            ' A new order starts with no delivery date.
            FieldCollection("FechaEntrega").DefaultValue = Nothing
            ' Almacen later chooses the numbering series in OnBeforeInsertNew, so this default
            ' also decides the series of a new order.
            FieldCollection("Almacen").DefaultValue = GlobalCompoments.Preferences.CurrentAlmacen
            FieldCollection("IvaPortes").DefaultValue = GlobalCompoments.Preferences.CurrentEmpresa.IvaPortes
            FieldCollection("Vendedor").DefaultValue = GlobalCompoments.Preferences.CurrentVendedor
        End If
        ' Quick search looks in both customer names, the NIF and the order reference.
        QuickSearchFields.Add("ClNombreFiscal")
        QuickSearchFields.Add("ClNombreComercial")
        QuickSearchFields.Add("ClNif")
        QuickSearchFields.Add("Referencia")

        QuickSearchResults.Add(New Pribeza.Data.SearchResult("Fecha"))
        ' The amount column is labelled Líquido, reads the Liquido field and is right-aligned.
        QuickSearchResults.Add(New Pribeza.Data.SearchResult("Líquido", "Liquido", HorizontalAlignment.Right))
        QuickSearchResults.Add(New Pribeza.Data.SearchResult("DNI / NIF", "ClNif"))
        QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre Fiscal", "ClNombreFiscal"))
        QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre Comercial", "ClNombreComercial"))
        QuickSearchResults.Add(New Pribeza.Data.SearchResult("Referencia"))
    End Sub

#Region " Declaración de campos "
    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Fecha As Date
        Get
            Return Me.Item("Fecha")
        End Get
        Set(ByVal value As Date)
            Me.Item("Fecha") = value
        End Set
    End Property

    ''' <summary>
    ''' Almacen must be set before an insert with an automatic ID, because OnBeforeInsertNew reads
    ''' the warehouse's series from it.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Almacen As String
        Get
            Return Me.Item("Almacen")
        End Get
        Set(ByVal value As String)
            Me.Item("Almacen") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Cliente As String
        Get
            Return Me.Item("Cliente")
        End Get
        Set(ByVal value As String)
            Me.Item("Cliente") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Presupuesto As String
        Get
            Return Me.Item("Presupuesto")
        End Get
        Set(ByVal value As String)
            Me.Item("Presupuesto") = value
        End Set
    End Property

    ''' <summary>
    ''' Cleared to Nothing when an order is copied.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property FacturaVinculada As String
        Get
            Return Me.Item("FacturaVinculada")
        End Get
        Set(ByVal value As String)
            Me.Item("FacturaVinculada") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Tarifa As String
        Get
            Return Me.Item("Tarifa")
        End Get
        Set(ByVal value As String)
            Me.Item("Tarifa") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Liquido As Decimal
        Get
            Return Me.Item("Liquido")
        End Get
        Set(ByVal value As Decimal)
            Me.Item("Liquido") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Anticipo As Decimal
        Get
            Return Me.Item("Anticipo")
        End Get
        Set(ByVal value As Decimal)
            Me.Item("Anticipo") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property ObsPantalla As String
        Get
            Return Me.Item("ObsPantalla")
        End Get
        Set(ByVal value As String)
            Me.Item("ObsPantalla") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property ObsImprimir As String
        Get
            Return Me.Item("ObsImprimir")
        End Get
        Set(ByVal value As String)
            Me.Item("ObsImprimir") = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a byte: CByte of the enum on write, converted back to EstadoPedidos on read.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Estado As EstadoPedidos
        Get
            Return CByte(Me.Item("Estado"))
        End Get
        Set(ByVal value As EstadoPedidos)
            Me.Item("Estado") = CByte(value)
        End Set
    End Property

    ''' <summary>
    ''' The property name differs from its field, so SQL, filters and quick search must use ClTelfs.
    ''' </summary>
    Public Property ClTelefonos As String
        Get
            Return MyBase.Item("ClTelfs")
        End Get
        Set(value As String)
            MyBase.Item("ClTelfs") = value
        End Set
    End Property
#End Region

#Region " Declaración de consultas "
    ''' <summary>
    ''' Query is passed ByRef, so a handler can rewrite the SQL before CalculaDatosAlbaran runs it.
    ''' </summary>
    Public Event OnCalculaDatosAlbaran(ByVal Sender As Object, ByRef Query As String)

    ''' <summary>
    ''' Runs the resource query ServirPedidoVenta over one or more orders, with the schema
    ''' substituted for {0}. At least one order number is required.
    ''' </summary>
    Public Function CalculaDatosAlbaran(ParamArray Pedidos() As String) As SqlDataReader
        ' Nothing or an empty list throws ArgumentException before any SQL is built.
        If Pedidos Is Nothing OrElse Pedidos.Length = 0 Then
            Throw New ArgumentException("Debe proporcionar al menos un número de pedido")
        End If
        ' The order numbers go in as one table parameter, @Pedidos, rather than one parameter per
        ' order.
        Dim ListaPedidos As New SqlDataTypes.ListaDocumentos(Pedidos)
        ' The resource text has {0} where the schema goes, and this instance's Schema fills it.
        Dim Query As String = String.Format(My.Resources.DbQueriesAlmacen.ServirPedidoVenta, Schema)

        ' The event is raised after the schema is substituted, so handlers see and edit the final
        ' SQL.
        RaiseEvent OnCalculaDatosAlbaran(Me, Query)
        ' The reader is returned open, and the caller is responsible for closing it.
        Return DirectCast(ICONN.ExecuteRead(Query, ListaPedidos.ToSqlParameter("@Pedidos")), SqlDataReader)
    End Function

    ''' <summary>
    ''' Returns False when at least one listed order has a different version, and True otherwise.
    ''' </summary>
    Public Function CheckVersions(ByVal Pedidos As SqlDataTypes.ListaDocumentos, ByVal TRS As SqlTransaction) As Boolean
        ' The WHERE on B.Version drops every row without a match, because their B.Version is NULL,
        ' so only listed orders whose stored Version differs remain; for example, an order listed
        ' with version 3 but stored with 4 yields a row.
        Dim SQLSelect As String = String.Format("SELECT 1 FROM {0} A LEFT JOIN @Pedidos B ON B.ID = A.ID WHERE B.Version <> A.Version", SQLTableName)
        ' Only a scalar equal to "1" makes this False, and any other result gives True, so a
        ' listed ID that is not in the table does not fail the check.
        Return Not ICONN.ExecuteScalar(SQLSelect, TRS, Pedidos.ToSqlParameter("@Pedidos")) = "1"
    End Function

    ''' <summary>
    ''' Joins the screen notes and print notes of all listed orders, one line per non-empty note.
    ''' </summary>
    Public Function GetObservaciones(ByVal Pedidos() As String, ByVal TRS As SqlTransaction, ByRef ObsPantalla As String, ByRef ObsImprimir As String) As Boolean
        ' There is no ORDER BY, so the notes are joined in the order the server returns the rows.
        Dim Q As String = String.Format("SELECT ObsPantalla, ObsImprimir FROM {0} WHERE ID IN (SELECT ID FROM @Pedidos)", SQLTableName)
        Dim DOCS As New SqlDataTypes.ListaDocumentos(Pedidos)
        Dim TextoPantalla As New Text.StringBuilder, TextoImprimir As New Text.StringBuilder
        ' The read runs inside the caller's transaction TRS.
        Using RD As SqlDataReader = DirectCast(ICONN.ExecuteRead(Q, TRS, DOCS.ToSqlParameter("@Pedidos")), SqlDataReader)
            ' On a failed read it returns False and leaves both ByRef strings as the caller passed
            ' them.
            If RD Is Nothing Then Return False
            While RD.Read
                ' Empty notes are skipped, and each kept note ends with a line break; notes "A",
                ' "" and "B" give "A", a newline, "B", a newline.
                If RD("ObsPantalla") <> String.Empty Then TextoPantalla.AppendLine(CStr(RD("ObsPantalla")))
                If RD("ObsImprimir") <> String.Empty Then TextoImprimir.AppendLine(CStr(RD("ObsImprimir")))
            End While
        End Using
        ' The outputs are written only after the whole reader is consumed.
        ObsPantalla = TextoPantalla.ToString
        ObsImprimir = TextoImprimir.ToString
        Return True
    End Function
#End Region

#Region " Sobrecarga de métodos "

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de Pedidos de cliente"

        ' These two tables are attached below as RelatedTable of the customer and warehouse code
        ' filters.
        Dim CAlmacen As New FENLEREN.Data.Maestros.Articulos.Almacenes
        Dim CCliente As New FENLEREN.Data.Maestros.Clientes.Clientes
        ' Joins the order lines as L on Pedido = ID and, under them, Articulos as A with its
        ' Variantes V and CodBarras CB, so filters can reach line descriptions, article references
        ' and barcodes.
        e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "LineasPedCli", "ID", "Pedido", Pribeza.Data.RelationType.LeftJoin, "L", _
                           New Pribeza.Data.SearchRelation() {New Pribeza.Data.SearchRelation(Schema, "Articulos", "Articulo", "ID", Pribeza.Data.RelationType.LeftJoin, "A", _
                                        New Pribeza.Data.SearchRelation() {New Pribeza.Data.SearchRelation(Schema, "Variantes", "ID", "Articulo", Pribeza.Data.RelationType.LeftJoin, "V"), _
                                                            New Pribeza.Data.SearchRelation(Schema, "CodBarras", "ID", "Articulo", Pribeza.Data.RelationType.LeftJoin, "CB")})})
        ' Almacenes joined as AM supplies the warehouse name for the Almacén column.
        e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "Almacenes", "Almacen", "ID", Pribeza.Data.RelationType.LeftJoin, "AM")

        ' Order fields are qualified with TableName because joined tables also have columns of the
        ' same name, such as Referencia in A and V.
        e.AddTextFilter("Nombre del Cliente", Pribeza.Data.SearchCondition.Contains, New String() {TableName & ".ClNombreFiscal", TableName & ".ClNombreComercial"})
        ' One text box searches the barcode, the variant reference and the article reference at
        ' once.
        e.AddTextFilter("Referencia Artículo / Código Barras", Pribeza.Data.SearchCondition.Contains, New String() {"CB.CodBarras", "V.Referencia", "A.Referencia"})
        e.AddTextFilter("Referencia Pedido", Pribeza.Data.SearchCondition.Contains, New String() {TableName & ".Referencia"})
        e.AddTextFilter("Descripción del artículo", Pribeza.Data.SearchCondition.Contains, New String() {"L.Descripcion"})
        ' The article code matches from its start, unlike the Contains filters around it.
        e.AddTextFilter("Código del artículo", Pribeza.Data.SearchCondition.StartsWith, New String() {"L.Articulo"})
        ' Both date bounds are inclusive, so an order dated on either bound is included.
        e.AddDatePickerFilter("Desde Fecha", Pribeza.Data.SearchCondition.DesdeInc, New String() {TableName & ".Fecha"})
        e.AddDatePickerFilter("Hasta Fecha", Pribeza.Data.SearchCondition.HastaInc, New String() {TableName & ".Fecha"})
        ' The number range uses the same inclusive conditions, on the order ID.
        e.AddTextFilter("Desde Número", Pribeza.Data.SearchCondition.DesdeInc, True, 10, New String() {TableName & ".ID"})
        e.AddTextFilter("Hasta Número", Pribeza.Data.SearchCondition.HastaInc, True, 10, New String() {TableName & ".ID"})
        e.AddTextFilter("Código de cliente", Pribeza.Data.SearchCondition.Equals, True, 6, New String() {TableName & ".Cliente"}).RelatedTable = CCliente
        e.AddTextFilter("Código de almacén", Pribeza.Data.SearchCondition.Equals, True, 2, New String() {TableName & ".Almacen"}).RelatedTable = CAlmacen
        Dim cmb As Pribeza.Data.SearchComboBoxField = e.AddComboBoxFilter("Estado del pedido", Pribeza.Data.SearchCondition.Equals, New String() {"Pendientes", "Parciales", "Finalizados"}, New String() {TableName & ".Estado"})
        ' TinyInt matches the byte in which Estado is stored.
        cmb.ResultType = Pribeza.WinForms.DbContentType.TinyInt
        cmb.CanDelete = True

        e.AddColumn("Fecha", TableName & ".Fecha")
        e.AddColumn("Cliente", TableName & ".Cliente")
        e.AddColumn("Nombre Fiscal", TableName & ".ClNombreFiscal")
        ' The Importe column shows the Liquido total.
        e.AddColumn("Importe", TableName & ".Liquido")
        e.AddColumn("Referencia", TableName & ".Referencia")
        e.AddColumn("Estado", TableName & ".Estado_ToText")
        e.AddColumn("Almacén", "AM.Nombre")
        MyBase.OnSearchBegin(e)
    End Sub

    ''' <summary>
    ''' The copy gets the current work date, no delivery date, Estado 0 and no advances nor linked
    ''' invoice, instead of the source order's.
    ''' </summary>
    Protected Overrides Sub OnCopyRow(e As Pribeza.Data.DbCancelEventArgs)
        ' The copy's date comes from WorkDate directly, not through Fecha's default function.
        Fecha = GlobalCompoments.Preferences.WorkDate
        ' Fields without a typed property are cleared through the default indexer.
        Me("FechaEntrega") = Nothing
        Estado = EstadoPedidos.Pendiente
        Anticipo = 0
        Me("AnticipoAlbaranado") = 0
        FacturaVinculada = Nothing
        ' The base runs after the resets, so it sees the new values.
        MyBase.OnCopyRow(e)
    End Sub

    ''' <summary>
    ''' Copies the source order's tax bases and special taxes to the new order inside the copy's
    ''' transaction. The Albaran column holds the order ID.
    ''' </summary>
    Protected Overrides Sub OnAfterCopyRow(e As Pribeza.Data.AfterCopyEventArgs)
        ' The same two parameters are passed to both inserts.
        Dim IDD As New SqlClient.SqlParameter("@DestID", e.DestinationID)
        Dim IDS As New SqlClient.SqlParameter("@SourceID", e.SourceID)

        ' Both placeholders get the current schema, so the bases are copied within that one
        ' schema.
        Dim Q As String = String.Format(
                        "INSERT INTO {0}.BasesPedidosCliente
                                (Albaran, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel, GasFin, ImpGasFin, ImpEsp,
                                 Porte, Centimo, Neto, Iva, ImpIva, Req, ImpReq, IRPF, ImpIRPF)
	                    SELECT   @DestID, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel,
		                         GasFin, ImpGasFin, ImpEsp, Porte, Centimo, Neto, Iva, ImpIva, Req, ImpReq, IRPF, ImpIRPF
		                FROM {1}.BasesPedidosCliente WHERE Albaran = @SourceID", GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema)
        ' A failed insert sets Cancel and returns, so the special taxes are not copied and the
        ' base handler is not called.
        If Not ICONN.ExecuteNonQuery(Q, e.Transaction, IDD, IDS) Then
            e.Cancel = True
            Exit Sub
        End If

        ' Special taxes are copied only after the bases succeed, and in the same transaction.
        Q = String.Format(
            "INSERT INTO {0}.ImpuestosEspPedCli (Albaran, Impuesto, Importe)
	                    SELECT @DestID, Impuesto, Importe FROM {1}.ImpuestosEspPedCli WHERE Albaran = @SourceID", GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema)
        If Not ICONN.ExecuteNonQuery(Q, e.Transaction, IDD, IDS) Then
            e.Cancel = True
            Exit Sub
        End If
        ' The base handler runs only when both inserts succeed.
        MyBase.OnAfterCopyRow(e)
    End Sub

    ''' <summary>
    ''' An ID of "." or "" takes the next number of the sales-order series: the warehouse's, then
    ''' the user's, then the company's.
    ''' </summary>
    Protected Overrides Sub OnBeforeInsertNew(ByVal e As Pribeza.Data.BeforeInsertNewEventArgs)
        ' The base runs first, so the ID checked here is the one it leaves.
        MyBase.OnBeforeInsertNew(e)
        If e.ID = "." OrElse e.ID = "" Then
            Dim Serie As String = String.Empty
            ' The order's warehouse is read inside the insert's transaction, and Using disposes
            ' the Almacenes object once its series is taken.
            Using A As New Maestros.Articulos.Almacenes
                A.Read(Almacen, e.Transaction)
                Serie = A.SeriePedidoVenta
            End Using
            ' Each fallback applies only while Serie is still empty; a warehouse series of "" and
            ' a user series of "PV" give "PV", and the company's series is never read.
            If Serie = "" Then Serie = GlobalCompoments.Preferences.UserPreferences.SeriePedidoVenta
            If Serie = "" Then Serie = GlobalCompoments.Preferences.CurrentEmpresa.SeriePedidoVenta
            ' Fecha and Almacen must already be set here, since they feed both the warehouse
            ' lookup and ResolveSerie.
            e.ID = Validations.Validations.ResolveSerie(Serie, Fecha, Almacen, True)
        End If
    End Sub

#End Region
End Class
End Namespace
