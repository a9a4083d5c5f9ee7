' Manages orders placed with suppliers (PedidosAProveedor) as a data table. The constructor
' registers each column with its size and defaults and sets up quick search, and the typed
' properties read and write those columns through the base indexer by name. The query helpers take
' a list of order numbers sent as the table parameter @Pedidos: one returns the data for serving
' the orders, one checks row versions, and one merges observations, the last two running inside
' the caller's transaction. A shared helper merges a report's filter conditions into a stored
' query. Overrides hook the base search, copy and insert steps, so a copied row brings its tax
' base rows with it and a new row with an empty or "." ID gets a number from a series.
Imports System.Data.SqlClient
Imports System.Windows.Forms


Namespace Movimientos.Almacen
''' <summary>
''' Each typed property below reads and writes through Me(name), so its string must match a name
''' registered in the constructor exactly. Two properties, RegimenIva and DtoPpg, do not share their
''' column's name.
''' </summary>
<FENLEREN.Data.Common.Auditable("Movimiento de Almacén", "Pedidos a Proveedor", "PedidosAProveedor")> _
Public Class PedidosAProveedor
    Inherits FENLEREN.Data.Common.DataTable
    ''' <summary>
    ''' Builds the column layout and the search setup. MaxIdLenght limits IDs to 10 characters, the
    ''' same length the number filters in OnSearchBegin use.
    ''' </summary>
    Sub New()
        MyBase.New()
        MaxIdLenght = 10
        ' Schema is read once here from the current preferences and kept by this instance.
        Schema = GlobalCompoments.Preferences.CurrentSchema
        TableName = "PedidosAProveedor"

        FieldCollection.AddDate("Fecha", False, False)
        FieldCollection.AddDate("FechaEntrega", False, True)
        FieldCollection.AddText("Almacen", 2, True)
        FieldCollection.AddText("Referencia", 40)
        FieldCollection.AddText("Vendedor", 3)

        FieldCollection.AddText("ObsPantalla", 2000)
        FieldCollection.AddText("ObsImprimir", 2000)
        ' Estado is an integer column. OnCopyRow resets it to EstadoPedidos.Pendiente, and the
        ' search combo in OnSearchBegin filters on it.
        FieldCollection.AddNumeric("Estado", 0)

        ' The Pr* columns after Proveedor keep the supplier's identity and address on the order
        ' row itself, so quick search by name or NIF runs on this table's own columns.
        FieldCollection.AddText("Proveedor", 8, True)

        FieldCollection.AddText("PrNif", 15)
        ' PrTipoNIF is exposed as a nullable enum and stored as a Byte by its property.
        FieldCollection.AddNumeric("PrTipoNIF", True)

        FieldCollection.AddText("PrNombre", 50)
        FieldCollection.AddText("PrApellido1", 40)
        FieldCollection.AddText("PrApellido2", 40)
        FieldCollection.AddText("PrNombreFiscal", 100)
        FieldCollection.AddText("PrNombreComercial", 100)
        FieldCollection.AddText("PrDomicilio", 100)
        FieldCollection.AddText("PrPoblacion", 40)
        FieldCollection.AddText("PrProvincia", 40)
        FieldCollection.AddText("PrCP", 10)
        FieldCollection.AddText("PrTelfs", 25)

        FieldCollection.AddText("Pais", 2, True)
        FieldCollection.AddNumeric("RegimenIVA", 0)
        FieldCollection.AddText("Tarifa", 2, True)
        ' DtoGen, DtoPp and Rappel hold rates, and the Total* columns below hold amounts. Nothing
        ' in this class computes either set; they are only stored and read.
        FieldCollection.AddNumeric("DtoGen", 2)
        FieldCollection.AddNumeric("DtoPp", 2)
        FieldCollection.AddNumeric("Rappel", 2)
        FieldCollection.AddText("FPago", 3)
        ' The three DiaVcto columns are exposed as Byte? so an unset day reads back as Nothing
        ' instead of 0.
        FieldCollection.AddNumeric("DiaVcto1", True)
        FieldCollection.AddNumeric("DiaVcto2", True)
        FieldCollection.AddNumeric("DiaVcto3", True)
        FieldCollection.AddNumeric("GasFinan", 2)
        FieldCollection.AddNumeric("IRPF", 2)

        FieldCollection.AddNumeric("Portes", 2)
        FieldCollection.AddNumeric("TipoPortes")
        FieldCollection.AddText("IvaPortes", 2, True)
        FieldCollection.AddNumeric("OtrosPortes", 2)
        FieldCollection.AddText("Transporte", 6, True)
        FieldCollection.AddNumeric("Paquetes", 0)
        FieldCollection.AddNumeric("Peso", 3)

        ' This block holds the order totals. Liquido is the value shown as Importe in search
        ' results and as Líquido in quick search.
        FieldCollection.AddNumeric("Bruto", 2)
        FieldCollection.AddNumeric("TotalDtoGen", 2)
        FieldCollection.AddNumeric("TotalDtoPP", 2)
        FieldCollection.AddNumeric("TotalRappel", 2)
        FieldCollection.AddNumeric("TotalGasFinan", 2)
        FieldCollection.AddNumeric("ImpuestosEspeciales", 2)
        FieldCollection.AddNumeric("Neto", 2)
        FieldCollection.AddNumeric("Impuestos", 2)
        FieldCollection.AddNumeric("TotalIRPF", 2)
        FieldCollection.AddNumeric("Liquido", 2)

        ' Defaults are assigned only when user preferences are loaded. Otherwise these fields keep
        ' whatever default FieldCollection gives them.
        If GlobalCompoments.Preferences.UserPreferences IsNot Nothing Then
            ' Fecha gets a function rather than a fixed value. The lambda reads WorkDate each time
            ' it is invoked, not when the table is built.
            FieldCollection("Fecha").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
            ' A new order starts without a delivery date, the same state OnCopyRow gives a copied
            ' order.
            FieldCollection("FechaEntrega").DefaultValue = Nothing
            FieldCollection("Almacen").DefaultValue = GlobalCompoments.Preferences.CurrentAlmacen
            ' The freight VAT code comes from the current company's settings, not from the user.
            FieldCollection("IvaPortes").DefaultValue = GlobalCompoments.Preferences.CurrentEmpresa.IvaPortes
            FieldCollection("Vendedor").DefaultValue = GlobalCompoments.Preferences.CurrentVendedor
        End If
        ' The quick search looks for the typed text in these four columns.
        QuickSearchFields.Add("PrNombreFiscal")
        QuickSearchFields.Add("PrNombreComercial")
        QuickSearchFields.Add("PrNIF")
        QuickSearchFields.Add("Referencia")

        QuickSearchResults.Add(New Pribeza.Data.SearchResult("Fecha"))
        ' The caption Líquido differs from the field name Liquido, so the field is passed as the
        ' second argument. The amount is right-aligned.
        QuickSearchResults.Add(New Pribeza.Data.SearchResult("Líquido", "Liquido", HorizontalAlignment.Right))
        QuickSearchResults.Add(New Pribeza.Data.SearchResult("DNI / NIF", "PrNIF"))
        QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre Fiscal", "PrNombreFiscal"))
        QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre Comercial", "PrNombreComercial"))
        QuickSearchResults.Add(New Pribeza.Data.SearchResult("Referencia"))
    End Sub

#Region " Declaración de campos "
    ''' <summary>
    ''' Every property in this region carries the Browsable(False) and ReadOnly(True) attributes
    ''' from System.ComponentModel. These hide it from property grids and mark it read-only for
    ''' designers, but code can still set it. CDate, CInt and CDec turn a Nothing value into
    ''' Date.MinValue, 0 and 0.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property Fecha() As Date
        Get
            Return CDate(Me("Fecha"))
        End Get
        Set(value As Date)
            Me("Fecha") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property Almacen() As String
        Get
            Return CStr(Me("Almacen"))
        End Get
        Set(value As String)
            Me("Almacen") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
   <System.ComponentModel.[ReadOnly](True)> _
    Public Property Vendedor() As String
        Get
            Return CStr(Me("Vendedor"))
        End Get
        Set(value As String)
            Me("Vendedor") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
   <System.ComponentModel.[ReadOnly](True)> _
    Public Property FechaEntrega() As Date?
        Get
            ' DirectCast to Date? lets a stored Nothing come back as no value, unlike Fecha. Any
            ' stored type other than Date or Nothing throws InvalidCastException.
            Return DirectCast(Me("FechaEntrega"), Date?)
        End Get
        Set(value As Date?)
            Me("FechaEntrega") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property Estado() As Integer
        Get
            Return CInt(Me("Estado"))
        End Get
        Set(value As Integer)
            Me("Estado") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
     <System.ComponentModel.[ReadOnly](True)> _
    Public Property Referencia() As String
        Get
            Return CStr(Me("Referencia"))
        End Get
        Set(value As String)
            Me("Referencia") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
     <System.ComponentModel.[ReadOnly](True)> _
    Public Property ObsPantalla() As String
        Get
            Return CStr(Me("ObsPantalla"))
        End Get
        Set(value As String)
            Me("ObsPantalla") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
     <System.ComponentModel.[ReadOnly](True)> _
    Public Property ObsImprimir() As String
        Get
            Return CStr(Me("ObsImprimir"))
        End Get
        Set(value As String)
            Me("ObsImprimir") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
     <System.ComponentModel.[ReadOnly](True)> _
    Public Property Proveedor() As String
        Get
            Return CStr(Me("Proveedor"))
        End Get
        Set(value As String)
            Me("Proveedor") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
     <System.ComponentModel.[ReadOnly](True)> _
    Public Property PrNif() As String
        Get
            Return CStr(Me("PrNif"))
        End Get
        Set(value As String)
            Me("PrNif") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
     <System.ComponentModel.[ReadOnly](True)> _
    Public Property PrTipoNIF() As FENLEREN.Data.Maestros.Clientes.TiposDeDocumentoIVA?
        Get
            ' The Nothing check comes first because CByte(Nothing) gives 0, which would turn an
            ' unset type into the enum member with value 0.
            If Me("PrTipoNIF") Is Nothing Then Return Nothing
            Return CType(CByte(Me("PrTipoNIF")), FENLEREN.Data.Maestros.Clientes.TiposDeDocumentoIVA)
        End Get
        Set(value As FENLEREN.Data.Maestros.Clientes.TiposDeDocumentoIVA?)
            ' The enum is stored as its Byte value, and an empty Nullable is stored as Nothing.
            If value.HasValue Then
                Me("PrTipoNIF") = CByte(value.Value)
            Else
                Me("PrTipoNIF") = Nothing
            End If
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property PrNombre() As String
        Get
            Return CStr(Me("PrNombre"))
        End Get
        Set(value As String)
            Me("PrNombre") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property PrApellido1() As String
        Get
            Return CStr(Me("PrApellido1"))
        End Get
        Set(value As String)
            Me("PrApellido1") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property PrApellido2() As String
        Get
            Return CStr(Me("PrApellido2"))
        End Get
        Set(value As String)
            Me("PrApellido2") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property PrNombreFiscal() As String
        Get
            Return CStr(Me("PrNombreFiscal"))
        End Get
        Set(value As String)
            Me("PrNombreFiscal") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property PrNombreComercial() As String
        Get
            Return CStr(Me("PrNombreComercial"))
        End Get
        Set(value As String)
            Me("PrNombreComercial") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property PrDomicilio() As String
        Get
            Return CStr(Me("PrDomicilio"))
        End Get
        Set(value As String)
            Me("PrDomicilio") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property PrPoblacion() As String
        Get
            Return CStr(Me("PrPoblacion"))
        End Get
        Set(value As String)
            Me("PrPoblacion") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property PrProvincia() As String
        Get
            Return CStr(Me("PrProvincia"))
        End Get
        Set(value As String)
            Me("PrProvincia") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property PrCP() As String
        Get
            Return CStr(Me("PrCP"))
        End Get
        Set(value As String)
            Me("PrCP") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property PrTelfs() As String
        Get
            Return CStr(Me("PrTelfs"))
        End Get
        Set(value As String)
            Me("PrTelfs") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property Pais() As String
        Get
            Return CStr(Me("Pais"))
        End Get
        Set(value As String)
            Me("Pais") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property RegimenIva() As Integer
        Get
            ' The property is spelled RegimenIva but the column is RegimenIVA. The string here
            ' must stay in step with the constructor.
            Return CInt(Me("RegimenIVA"))
        End Get
        Set(value As Integer)
            Me("RegimenIVA") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property FPago() As String
        Get
            Return CStr(Me("FPago"))
        End Get
        Set(value As String)
            Me("FPago") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
   <System.ComponentModel.[ReadOnly](True)> _
    Public Property DiaVcto1() As Byte?
        Get
            ' The same Nothing check as PrTipoNIF keeps an unset due day from reading as 0. The
            ' setter stores the nullable value unchanged.
            If Me("DiaVcto1") Is Nothing Then Return Nothing
            Return CByte(Me("DiaVcto1"))
        End Get
        Set(value As Byte?)
            Me("DiaVcto1") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
  <System.ComponentModel.[ReadOnly](True)> _
    Public Property DiaVcto2() As Byte?
        Get
            If Me("DiaVcto2") Is Nothing Then Return Nothing
            Return CByte(Me("DiaVcto2"))
        End Get
        Set(value As Byte?)
            Me("DiaVcto2") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
  <System.ComponentModel.[ReadOnly](True)> _
    Public Property DiaVcto3() As Byte?
        Get
            If Me("DiaVcto3") Is Nothing Then Return Nothing
            Return CByte(Me("DiaVcto3"))
        End Get
        Set(value As Byte?)
            Me("DiaVcto3") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property Tarifa() As String
        Get
            Return CStr(Me("Tarifa"))
        End Get
        Set(value As String)
            Me("Tarifa") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property DtoGen() As Decimal
        Get
            Return CDec(Me("DtoGen"))
        End Get
        Set(value As Decimal)
            Me("DtoGen") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property DtoPpg() As Decimal
        Get
            ' DtoPpg reads and writes the DtoPp column, so the property name and the column name
            ' differ.
            Return CDec(Me("DtoPp"))
        End Get
        Set(value As Decimal)
            Me("DtoPp") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property GasFinan() As Decimal
        Get
            Return CDec(Me("GasFinan"))
        End Get
        Set(value As Decimal)
            Me("GasFinan") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property Rappel() As Decimal
        Get
            Return CDec(Me("Rappel"))
        End Get
        Set(value As Decimal)
            Me("Rappel") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property IRPF() As Decimal
        Get
            Return CDec(Me("IRPF"))
        End Get
        Set(value As Decimal)
            Me("IRPF") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property Portes() As Decimal
        Get
            Return CDec(Me("Portes"))
        End Get
        Set(value As Decimal)
            Me("Portes") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property TipoPortes() As TiposDePortes
        Get
            ' The setter stores an Integer, but the getter reads it back through CByte. Only
            ' TiposDePortes values from 0 to 255 round-trip; a stored 300 throws
            ' OverflowException, and a stored Nothing reads as the member with value 0.
            Return CType(CByte(Me("TipoPortes")), TiposDePortes)
        End Get
        Set(value As TiposDePortes)
            ' Converting through CByte first makes an enum value outside 0 to 255 fail here
            ' instead of being written.
            Me("TipoPortes") = CInt(CByte(value))
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property OtrosPortes() As Decimal
        Get
            Return CDec(Me("OtrosPortes"))
        End Get
        Set(value As Decimal)
            Me("OtrosPortes") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property Paquetes() As Integer
        Get
            Return CInt(Me("Paquetes"))
        End Get
        Set(value As Integer)
            Me("Paquetes") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property Peso() As Decimal
        Get
            Return CDec(Me("Peso"))
        End Get
        Set(value As Decimal)
            Me("Peso") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property IvaPortes() As String
        Get
            Return CStr(Me("IvaPortes"))
        End Get
        Set(value As String)
            Me("IvaPortes") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property Transporte() As String
        Get
            Return CStr(Me("Transporte"))
        End Get
        Set(value As String)
            Me("Transporte") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property Bruto() As Decimal
        Get
            Return CDec(Me("Bruto"))
        End Get
        Set(value As Decimal)
            Me("Bruto") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property TotalDtoGen() As Decimal
        Get
            Return CDec(Me("TotalDtoGen"))
        End Get
        Set(value As Decimal)
            Me("TotalDtoGen") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property TotalDtoPP() As Decimal
        Get
            Return CDec(Me("TotalDtoPP"))
        End Get
        Set(value As Decimal)
            Me("TotalDtoPP") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property TotalRappel() As Decimal
        Get
            Return CDec(Me("TotalRappel"))
        End Get
        Set(value As Decimal)
            Me("TotalRappel") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property TotalGasFinan() As Decimal
        Get
            Return CDec(Me("TotalGasFinan"))
        End Get
        Set(value As Decimal)
            Me("TotalGasFinan") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property TotalIRPF() As Decimal
        Get
            Return CDec(Me("TotalIRPF"))
        End Get
        Set(value As Decimal)
            Me("TotalIRPF") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property ImpuestosEspeciales() As Decimal
        Get
            Return CDec(Me("ImpuestosEspeciales"))
        End Get
        Set(value As Decimal)
            Me("ImpuestosEspeciales") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property Neto() As Decimal
        Get
            Return CDec(Me("Neto"))
        End Get
        Set(value As Decimal)
            Me("Neto") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property Impuestos() As Decimal
        Get
            Return CDec(Me("Impuestos"))
        End Get
        Set(value As Decimal)
            Me("Impuestos") = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.[ReadOnly](True)> _
    Public Property Liquido() As Decimal
        Get
            Return CDec(Me("Liquido"))
        End Get
        Set(value As Decimal)
            Me("Liquido") = value
        End Set
    End Property
#End Region


#Region " Declaración de consultas "
    ''' <summary>
    ''' CalculaDatosAlbaran raises this just before running its query. Because Query is passed
    ''' ByRef, a handler can replace or extend the SQL that will run.
    ''' </summary>
    Public Event OnCalculaDatosAlbaran(ByVal Sender As Object, ByRef Query As String)

    ''' <summary>
    ''' Returns an open SqlDataReader with the data for serving the given orders, and the caller
    ''' must read and close it. The query runs without a transaction, unlike CheckVersions and
    ''' GetObservaciones.
    ''' </summary>
    Public Function CalculaDatosAlbaran(ParamArray Pedidos() As String) As SqlDataReader
        ' A Nothing or empty list is rejected before any query is built, so the stored query never
        ' runs with an empty @Pedidos.
        If Pedidos Is Nothing OrElse Pedidos.Length = 0 Then
            Throw New ArgumentException("Debe proporcionar al menos un número de pedido")
        End If
        Dim ListaPedidos As New SqlDataTypes.ListaDocumentos(Pedidos)
        ' The stored query text takes the schema as placeholder {0}. The order numbers go in as a
        ' parameter, not into the text.
        Dim Query As String = String.Format(My.Resources.DbQueriesAlmacen.ServirPedidoCompra, Schema)

        RaiseEvent OnCalculaDatosAlbaran(Me, Query)
        Return DirectCast(ICONN.ExecuteRead(Query, ListaPedidos.ToSqlParameter("@Pedidos")), SqlDataReader)
    End Function

    ''' <summary>
    ''' Returns False when at least one order still has a version different from the one in the
    ''' list. For example, the list holds ID X with Version 3 and the table has Version 4, so a row
    ''' matches, the scalar is "1" and the result is False. Table rows missing from the list give a
    ''' NULL B.Version, so the comparison is unknown and they are ignored. IDs in the list that are
    ''' missing from the table produce no row either.
    ''' </summary>
    Public Function CheckVersions(ByVal Pedidos As SqlDataTypes.ListaDocumentos, ByVal TRS As SqlTransaction) As Boolean
        Dim SQLSelect As String = String.Format("SELECT 1 FROM {0} A LEFT JOIN @Pedidos B ON B.ID = A.ID WHERE B.Version <> A.Version", SQLTableName)
        ' Runs on TRS, so the versions are read within the caller's transaction.
        Return Not ICONN.ExecuteScalar(SQLSelect, TRS, Pedidos.ToSqlParameter("@Pedidos")) = "1"
    End Function

    ''' <summary>
    ''' Merges the observations of several orders into the two ByRef outputs. Returns False only
    ''' when no reader comes back, and in that case both outputs are left untouched.
    ''' </summary>
    Public Function GetObservaciones(ByVal Pedidos() As String, ByVal TRS As SqlTransaction, ByRef ObsPantalla As String, ByRef ObsImprimir As String) As Boolean
        Dim Q As String = String.Format("SELECT ObsPantalla, ObsImprimir FROM {0} WHERE ID IN (SELECT ID FROM @Pedidos)", SQLTableName)
        Dim DOCS As New SqlDataTypes.ListaDocumentos(Pedidos)
        Dim TextoPantalla As New Text.StringBuilder, TextoImprimir As New Text.StringBuilder
        Using RD As SqlDataReader = DirectCast(ICONN.ExecuteRead(Q, TRS, DOCS.ToSqlParameter("@Pedidos")), SqlDataReader)
            If RD Is Nothing Then Return False
            While RD.Read
                ' Empty observations are skipped, so the merged text has no blank entries. Each
                ' kept one ends with a line break: orders with "A" and "B" give "A", a newline,
                ' "B" and a newline. The query has no ORDER BY, so the order is whatever the
                ' server returns.
                If RD("ObsPantalla") <> String.Empty Then
                    TextoPantalla.AppendLine(CStr(RD("obsPantalla")))
                End If
                If RD("ObsImprimir") <> String.Empty Then
                    TextoImprimir.AppendLine(CStr(RD("ObsImprimir")))
                End If
            End While
        End Using
        ' The outputs are assigned only after the reader is disposed, so every row has been read
        ' first.
        ObsPantalla = TextoPantalla.ToString
        ObsImprimir = TextoImprimir.ToString
        Return True
    End Function

    ''' <summary>
    ''' Adds six date parameters to e.Params and returns the stored query with the report's
    ''' conditions merged in, followed by the report's own SQL.
    ''' </summary>
    Public Shared Function FormatQueryEstimacion(RP As Pribeza.Data.ReportDefinition, e As Pribeza.Data.ReportDefinition.ResultPreviewEventArgs) As String
        ' If no field has the caption "Días de previsión", the index stays 0 and the dates are
        ' taken from positions 1 to 6.
        Dim PrevistasIndex As Integer = 0
        For Each F As Pribeza.Data.SearchField In RP.Fields
            If F.Text = "Días de previsión" Then
                PrevistasIndex = RP.Fields.IndexOf(F)
                Exit For
            End If
        Next
        ' The six date fields must come right after the caption field and in this order:
        ' before-period, after-period, then sale-period bounds. A field that is not a
        ' SearchDateField at any of these positions makes DirectCast throw.
        e.Params.Add(New SqlParameter("@DesdeAnterior", DirectCast(RP.Fields(PrevistasIndex + 1), Pribeza.Data.SearchDateField).Result))
        e.Params.Add(New SqlParameter("@HastaAnterior", DirectCast(RP.Fields(PrevistasIndex + 2), Pribeza.Data.SearchDateField).Result))
        e.Params.Add(New SqlParameter("@DesdePosterior", DirectCast(RP.Fields(PrevistasIndex + 3), Pribeza.Data.SearchDateField).Result))
        e.Params.Add(New SqlParameter("@HastaPosterior", DirectCast(RP.Fields(PrevistasIndex + 4), Pribeza.Data.SearchDateField).Result))
        e.Params.Add(New SqlParameter("@DesdeVenta", DirectCast(RP.Fields(PrevistasIndex + 5), Pribeza.Data.SearchDateField).Result))
        e.Params.Add(New SqlParameter("@HastaVenta", DirectCast(RP.Fields(PrevistasIndex + 6), Pribeza.Data.SearchDateField).Result))

        'Construimos el where
        Dim idx As Integer = 0
        ' Finds the last WHERE in the report SQL. Each pass searches from one past the previous
        ' hit, so WHEREs at 40 and 120 leave idx at 120. If the SQL has no WHERE, idx stays 0.
        While e.SQL.IndexOf("WHERE", idx + 1) >= 0
            idx = e.SQL.IndexOf("WHERE", idx + 1)
        End While
        ' Takes the text from that WHERE to the first GROUP BY, drops the five letters of WHERE
        ' and rewrites AM.ID as AM.Almacen. For example, "WHERE AM.ID = @p1 GROUP BY" becomes
        ' "AM.Almacen = @p1". The last WHERE must come before the first GROUP BY, or Substring
        ' gets a negative length and throws.
        Dim Condiciones As String = e.SQL.Substring(idx, e.SQL.IndexOf("GROUP BY") - idx).Substring(5).Replace("AM.ID", "AM.Almacen").Trim
        ' CODEMP becomes the current schema, and the --WHERE marker becomes "AND" plus the
        ' conditions. The report SQL is appended after a newline with [@Data] unwrapped to @Data,
        ' so the returned text holds both statements and uses the parameters added above.
        Return My.Resources.DbQueriesAlmacen.NecesidadCompra.Replace("CODEMP", GlobalCompoments.Preferences.CurrentSchema).Replace("--WHERE", "AND " & Condiciones) & vbNewLine & e.SQL.Replace("[@Data]", "@Data")
    End Function

#End Region

#Region " Sobrecarga de métodos "

    ''' <summary>
    ''' Defines the search dialog: title, joins, filters and result columns, then hands control to
    ''' the base.
    ''' </summary>
    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de Pedidos a proveedor"

        'Creamos los objetos relacionados.
        Dim CAlmacen As New FENLEREN.Data.Maestros.Articulos.Almacenes
        ' These instances are attached below as RelatedTable on the supplier and warehouse code
        ' filters.
        Dim CProveedor As New FENLEREN.Data.Maestros.Clientes.Proveedores
        'Definimos las relaciones con fichas.
        e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "LineasPedidosAProveedor", "ID", "Pedido", Pribeza.Data.RelationType.LeftJoin, "L", _
                           New Pribeza.Data.SearchRelation() {New Pribeza.Data.SearchRelation(Schema, "Articulos", "Articulo", "ID", Pribeza.Data.RelationType.LeftJoin, "A", _
                                        New Pribeza.Data.SearchRelation() {New Pribeza.Data.SearchRelation(Schema, "Variantes", "ID", "Articulo", Pribeza.Data.RelationType.LeftJoin, "V"), _
                                                            New Pribeza.Data.SearchRelation(Schema, "CodBarras", "ID", "Articulo", Pribeza.Data.RelationType.LeftJoin, "CB")})})

        ' Joins the warehouse as AM so the results can show its name.
        e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "Almacenes", "Almacen", "ID", Pribeza.Data.RelationType.LeftJoin, "AM")
        'Definimos los criterios de búsqueda.
        e.AddTextFilter("Nombre del Proveedor", Pribeza.Data.SearchCondition.Contains, New String() {TableName & ".PrNombreFiscal", TableName & ".PrNombreComercial"})
        ' CB, V and A are aliases from the nested relations added above, which reach articles
        ' through the order lines (L). Renaming an alias there breaks these filters.
        e.AddTextFilter("Referencia Artículo / Código Barras", Pribeza.Data.SearchCondition.Contains, New String() {"CB.CodBarras", "V.Referencia", "A.Referencia"})
        e.AddTextFilter("Referencia Pedido", Pribeza.Data.SearchCondition.Contains, New String() {TableName & ".Referencia"})
        e.AddTextFilter("Descripción del artículo", Pribeza.Data.SearchCondition.Contains, New String() {"L.Descripcion"})
        ' The article code filter matches by prefix, unlike the other text filters here, which
        ' match any part of the text.
        e.AddTextFilter("Código del artículo", Pribeza.Data.SearchCondition.StartsWith, New String() {"L.Articulo"})
        e.AddDatePickerFilter("Desde Fecha", Pribeza.Data.SearchCondition.DesdeInc, New String() {TableName & ".Fecha"})
        e.AddDatePickerFilter("Hasta Fecha", Pribeza.Data.SearchCondition.HastaInc, New String() {TableName & ".Fecha"})
        ' Both number bounds are inclusive and use length 10, the same as MaxIdLenght.
        e.AddTextFilter("Desde Número", Pribeza.Data.SearchCondition.DesdeInc, True, 10, New String() {TableName & ".ID"})
        e.AddTextFilter("Hasta Número", Pribeza.Data.SearchCondition.HastaInc, True, 10, New String() {TableName & ".ID"})
        ' The filter must match the supplier code exactly, and CProveedor is attached as its
        ' related table.
        e.AddTextFilter("Código de proveedor", Pribeza.Data.SearchCondition.Equals, True, 6, New String() {TableName & ".Proveedor"}).RelatedTable = CProveedor
        e.AddTextFilter("Código de almacén", Pribeza.Data.SearchCondition.Equals, True, 2, New String() {TableName & ".Almacen"}).RelatedTable = CAlmacen
        ' The three labels are matched against the numeric Estado column, with the result typed as
        ' Byte. CanDelete is set on this combo.
        Dim cmb As Pribeza.Data.SearchComboBoxField = e.AddComboBoxFilter("Estado del pedido", Pribeza.Data.SearchCondition.Equals, New String() {"Pendientes", "Parciales", "Finalizados"}, New String() {TableName & ".Estado"})
        cmb.ResultType = Pribeza.WinForms.DbContentType.[Byte]
        cmb.CanDelete = True

        e.AddColumn("Fecha", TableName & ".Fecha")
        e.AddColumn("Proveedor", TableName & ".Proveedor")
        e.AddColumn("Nombre Fiscal", TableName & ".PrNombreFiscal")
        e.AddColumn("Importe", TableName & ".Liquido")
        e.AddColumn("Referencia", TableName & ".Referencia")
        e.AddColumn("Estado", TableName & ".Estado_ToText")
        e.AddColumn("Almacén", "AM.Nombre")
        ' The base handler runs after the filters and columns are added, so it sees the full
        ' setup.
        MyBase.OnSearchBegin(e)
    End Sub

    ''' <summary>
    ''' Before the base copy runs, the copy gets today's work date, no delivery date and the pending
    ''' state, so it starts as a new open order instead of inheriting the source's progress.
    ''' </summary>
    Protected Overrides Sub OnCopyRow(e As Pribeza.Data.DbCancelEventArgs)
        'Modificamos los datos del registro que se va copiar
        'la fecha, la fecha de entrega y el estado.
        Fecha = GlobalCompoments.Preferences.WorkDate
        FechaEntrega = Nothing
        Estado = EstadoPedidos.Pendiente
        MyBase.OnCopyRow(e)
    End Sub

    ''' <summary>
    ''' After the row is copied, it copies the tax base rows and then the special tax rows from the
    ''' source ID to the new ID inside e.Transaction. Both tables link rows to the order through
    ''' their Albaran column.
    ''' </summary>
    Protected Overrides Sub OnAfterCopyRow(e As Pribeza.Data.AfterCopyEventArgs)
        'Copiamos las bases, en un principio.
        Dim IDD As New SqlClient.SqlParameter("@DestID", e.DestinationID)
        Dim IDS As New SqlClient.SqlParameter("@SourceID", e.SourceID)

        ' Both placeholders use the current schema, so source and destination rows live in the
        ' same schema.
        Dim Q As String = String.Format(
                        "INSERT INTO {0}.BasesPedidosAProveedor
                                (Albaran, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel, GasFin, ImpGasFin, ImpEsp,
                                 Porte, Centimo, Neto, Iva, ImpIva, Req, ImpReq, IRPF, ImpIRPF)
	                    SELECT   @DestID, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel,
		                         GasFin, ImpGasFin, ImpEsp, Porte, Centimo, Neto, Iva, ImpIva, Req, ImpReq, IRPF, ImpIRPF
		                FROM {1}.BasesPedidosAProveedor WHERE Albaran = @SourceID", GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema)
        ' If the first insert fails, the copy is cancelled, and neither the second insert nor the
        ' base handler runs.
        If Not ICONN.ExecuteNonQuery(Q, e.Transaction, IDD, IDS) Then
            e.Cancel = True
            Exit Sub
        End If

        Q = String.Format(
            "INSERT INTO {0}.ImpuestosEspPedProv (Albaran, Impuesto, Importe)
	                    SELECT @DestID, Impuesto, Importe FROM {1}.ImpuestosEspPedProv WHERE Albaran = @SourceID", GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema)
        ' A failure here cancels too. The base rows already inserted are in the same transaction
        ' as the rest of the copy.
        If Not ICONN.ExecuteNonQuery(Q, e.Transaction, IDD, IDS) Then
            e.Cancel = True
            Exit Sub
        End If
        ' The base handler runs only when both inserts succeeded.
        MyBase.OnAfterCopyRow(e)
    End Sub

    ''' <summary>
    ''' Gives a number to a new order whose ID is "." or empty; any other ID is kept as given.
    ''' </summary>
    Protected Overrides Sub OnBeforeInsertNew(ByVal e As Pribeza.Data.BeforeInsertNewEventArgs)
        ' The base runs first, so the ID check sees any change the base made to e.ID.
        MyBase.OnBeforeInsertNew(e)
        If e.ID = "." OrElse e.ID = "" Then
            Dim Serie As String = String.Empty
            Using A As New Maestros.Articulos.Almacenes
                ' Reads the order's warehouse within the insert transaction to get its purchase
                ' order series.
                A.Read(Almacen, e.Transaction)
                Serie = A.SeriePedidoCompra
            End Using
            ' Fallback chain: warehouse series, then user preference, then company. A warehouse
            ' with an empty series and a user series "PC" gives "PC". The company series is used
            ' only when both are empty.
            If Serie = "" Then Serie = GlobalCompoments.Preferences.UserPreferences.SeriePedidoCompra
            If Serie = "" Then Serie = GlobalCompoments.Preferences.CurrentEmpresa.SeriePedidoCompra
            ' The series is resolved with the order's date and warehouse, and the result becomes
            ' the new ID.
            e.ID = Validations.Validations.ResolveSerie(Serie, Fecha, Almacen, True)
        End If
    End Sub

#End Region
End Class
End Namespace
