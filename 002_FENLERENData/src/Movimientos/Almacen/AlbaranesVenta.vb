' Maps the sales delivery note header table onto typed properties over the base table's named
' field collection, and connects that table to the generic search, copy, insert and invoicing
' flows. The constructor declares every column, its width and its default, and each property then
' reads or writes one of those columns by name, so names here and in the SQL strings must stay in
' step. OnSearchBegin joins delegations, note lines, articles, variants and barcodes so that
' filters can reach them. OnCopyRow and OnAfterCopyRow reset invoice and payment data and
' duplicate the source note's tax rows inside the copy's transaction. OnBeforeInsertNew picks the
' numbering series when no number was given, and both Facturar overloads run the Facturacion
' procedure and then record the resulting invoice through RegistraFactura on the same transaction.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports GlobalCompoments
Imports FENLEREN.Data.Common.AuditTrail
Imports Pribeza.Data
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.SqlDataTypes

Namespace Movimientos.Almacen

<Data.Common.Auditable("Movimiento de Almacén", "Albaranes de Venta", "AlbaranesVenta")>
Public Class AlbaranesVenta
    Inherits Data.Common.DataTable

    ''' <summary>
    ''' Declares every header column in the base field collection before anything reads it. The
    ''' property accessors below, the search filters and the SQL strings all address these columns
    ''' by name, so renaming or resizing one here means changing it in each of those places too.
    ''' </summary>
    Public Sub New()
        ' Note numbers are at most 10 characters. The Factura, FacturaAnterior and Presupuesto
        ' columns use the same width, and so does the @Factura input-output parameter in both
        ' Facturar overloads.
        MyBase.MaxIdLenght = 10
        ' Captured once from Preferences when the table is built. OnSearchBegin, Facturar and
        ' AddAnticipoPedido use MyBase.Schema, while OnAfterCopyRow and the shared functions read
        ' Preferences.CurrentSchema at the moment they run.
        MyBase.Schema = Preferences.CurrentSchema
        MyBase.TableName = "AlbaranesVenta"
        MyBase.FieldCollection.AddDate("Fecha")
        MyBase.FieldCollection.AddText("Almacen", 2)
        MyBase.FieldCollection.AddText("Referencia", 100)
        MyBase.FieldCollection.AddText("Vendedor", 3)
        MyBase.FieldCollection.AddText("ObsPantalla", 2000)
        MyBase.FieldCollection.AddText("ObsImprimir", 2000)
        ' Factura stays empty until the note is invoiced. The Facturados search filter splits
        ' notes on whether this column is NULL, and OnCopyRow clears it so that a copy starts out
        ' uninvoiced.
        MyBase.FieldCollection.AddText("Factura", 10, True)
        MyBase.FieldCollection.AddText("FacturaAnterior", 10, True)
        MyBase.FieldCollection.AddDate("FechaFra", False, True)
        MyBase.FieldCollection.AddDate("FechaFraAnterior", False, True)
        MyBase.FieldCollection.AddBoolean("NoFacturable")
        MyBase.FieldCollection.AddText("Presupuesto", 10, True)
        ' Apartado cliente. Los almacena todos como campos desnormalizados
        MyBase.FieldCollection.AddText("Cliente", 6)
        ' Cliente and Delegacion together form the key into Delegaciones. Both the search relation
        ' and the ListAlbaranes query join on this pair of columns.
        MyBase.FieldCollection.AddText("Delegacion", 4, True)
        MyBase.FieldCollection.AddText("ClNif", 15)
        ' The document type is stored as a number, and the ClTipoNIF property converts it to and
        ' from the TiposDeDocumentoIVA enum through a Byte.
        MyBase.FieldCollection.AddNumeric("ClTipoNIF", True)
        MyBase.FieldCollection.AddText("ClNombre", 200)
        MyBase.FieldCollection.AddText("ClApellido1", 100)
        MyBase.FieldCollection.AddText("ClApellido2", 100)
        MyBase.FieldCollection.AddText("ClNombreFiscal", 200)
        MyBase.FieldCollection.AddText("ClNombreComercial", 200)
        MyBase.FieldCollection.AddText("ClDomicilio", 200)
        MyBase.FieldCollection.AddText("ClPoblacion", 100)
        MyBase.FieldCollection.AddText("ClProvincia", 100)
        MyBase.FieldCollection.AddText("ClCP", 10)
        MyBase.FieldCollection.AddText("ClTelfs", 25)
        MyBase.FieldCollection.AddText("Pais", 2, True)
        MyBase.FieldCollection.AddText("Periodo", 2, True)
        ' Written through CInt and read back through CByte by the RegimenIVA property, so the
        ' stored value must lie between 0 and 255 or the getter throws an OverflowException.
        MyBase.FieldCollection.AddNumeric("RegimenIVA")
        MyBase.FieldCollection.AddText("IBAN", 40, False)
        MyBase.FieldCollection.AddText("Banco", 4, True)
        ' Fin de datos de cliente
        MyBase.FieldCollection.AddText("DomicilioEnvio", 200)
        MyBase.FieldCollection.AddText("CPEnvio", 10)
        MyBase.FieldCollection.AddText("PoblacionEnvio", 100)
        MyBase.FieldCollection.AddText("ProvinciaEnvio", 100)
        MyBase.FieldCollection.AddText("PaisEnvio", 2, True)
        MyBase.FieldCollection.AddBoolean("IvaIncluido")
        MyBase.FieldCollection.AddText("Tarifa", 2)
        MyBase.FieldCollection.AddNumeric("DtoGen", 2)
        MyBase.FieldCollection.AddNumeric("DtoPp", 2)
        MyBase.FieldCollection.AddNumeric("Rappel", 2)
        MyBase.FieldCollection.AddText("FPago", 3)
        MyBase.FieldCollection.AddNumeric("DiaVcto1", True)
        MyBase.FieldCollection.AddNumeric("DiaVcto2", True)
        MyBase.FieldCollection.AddNumeric("DiaVcto3", True)
        MyBase.FieldCollection.AddNumeric("GasFinan", 2)
        MyBase.FieldCollection.AddNumeric("IRPF", 2)
        MyBase.FieldCollection.AddNumeric("Puntos")
        MyBase.FieldCollection.AddNumeric("Portes", 2)
        MyBase.FieldCollection.AddNumeric("TipoPortes")
        MyBase.FieldCollection.AddText("IvaPortes", 2, True)
        MyBase.FieldCollection.AddNumeric("Paquetes")
        MyBase.FieldCollection.AddNumeric("Peso", 3)
        MyBase.FieldCollection.AddText("Transporte", 6, True)
        MyBase.FieldCollection.AddText("Matricula", 10)
        MyBase.FieldCollection.AddText("RetiradoPor", 40)
        MyBase.FieldCollection.AddDate("FechaEnvio", True, True)

        MyBase.FieldCollection.AddNumeric("Bruto", 2)
        MyBase.FieldCollection.AddNumeric("TotalDtoGen", 2)
        MyBase.FieldCollection.AddNumeric("TotalDtoPp", 2)
        MyBase.FieldCollection.AddNumeric("TotalRappel", 2)
        MyBase.FieldCollection.AddNumeric("TotalGasFinan", 2)
        MyBase.FieldCollection.AddNumeric("ImpuestosEspeciales", 2)
        MyBase.FieldCollection.AddNumeric("Centimo", 2)
        MyBase.FieldCollection.AddNumeric("Neto", 2)
        MyBase.FieldCollection.AddNumeric("Impuestos", 2)
        MyBase.FieldCollection.AddNumeric("TotalIRPF", 2)
        MyBase.FieldCollection.AddNumeric("Liquido", 2)
        MyBase.FieldCollection.AddNumeric("Coste", 2)
        MyBase.FieldCollection.AddNumeric("AnticipoPedido", 2)
        MyBase.FieldCollection.AddNumeric("Anticipo", 2)
        MyBase.FieldCollection.AddNumeric("Pagado", 2)
        ' These three columns are flagged read-only in the collection. Their properties below do
        ' not read the stored value at all and instead compute it from other fields each time they
        ' are called.
        MyBase.FieldCollection.AddNumeric("Pendiente", 2).ReadOnly = True
        MyBase.FieldCollection.AddNumeric("TotalSinDtos", 2).ReadOnly = True
        MyBase.FieldCollection.AddNumeric("BeneficioBruto", 2).ReadOnly = True
        ' Defaults are set only when user preferences are loaded. Without them, none of these six
        ' columns gets any default at all.
        If Preferences.UserPreferences IsNot Nothing Then
            ' A delegate is used here rather than a fixed value, so the work date is read when the
            ' default is actually applied, not when the table object is built.
            MyBase.FieldCollection.Item("Fecha").DefaultFunction = Function() Preferences.WorkDate
            ' Unlike Fecha, these are plain values copied once at construction. A table built
            ' earlier keeps the warehouse, seller, freight tax, payment method and rate that were
            ' current at that time.
            MyBase.FieldCollection.Item("Almacen").DefaultValue = Preferences.CurrentAlmacen
            MyBase.FieldCollection.Item("IvaPortes").DefaultValue = Preferences.CurrentEmpresa.IvaPortes
            MyBase.FieldCollection.Item("Vendedor").DefaultValue = Preferences.CurrentVendedor
            MyBase.FieldCollection.Item("FPago").DefaultValue = Preferences.CurrentEmpresa.FPago
            MyBase.FieldCollection.Item("Tarifa").DefaultValue = Preferences.CurrentEmpresa.Tarifa
        End If
        ' Quick search matches the typed text against the fiscal name, the trade name, the tax id
        ' and the note reference. The list that follows defines the columns shown for each hit.
        MyBase.QuickSearchFields.Add("ClNombreFiscal")
        MyBase.QuickSearchFields.Add("ClNombreComercial")
        MyBase.QuickSearchFields.Add("ClNIF")
        MyBase.QuickSearchFields.Add("Referencia")
        ' Campos de resultados de la búsqueda rápida
        MyBase.QuickSearchResults.Add(New SearchResult("Fecha"))
        ' The caption and the field name differ for this entry, and the amount is right-aligned,
        ' just as the Importe Líquido column in the full search.
        MyBase.QuickSearchResults.Add(New SearchResult("Líquido", "Liquido", HorizontalAlignment.Right))
        MyBase.QuickSearchResults.Add(New SearchResult("DNI / NIF", "ClNIF"))
        MyBase.QuickSearchResults.Add(New SearchResult("Nombre Fiscal", "ClNombreFiscal"))
        MyBase.QuickSearchResults.Add(New SearchResult("Nombre Comercial", "ClNombreComercial"))
        MyBase.QuickSearchResults.Add(New SearchResult("Referencia"))
    End Sub

#Region "Campos"

    '=========================================
    '  Cabecera Albarán
    '=========================================

    ' El campo fecha tiene que ser insertable para que todos los asistentes puedan crear un albarán con fecha tope de ese día.
    <Browsable(False), [ReadOnly](True)>
    Public Property Fecha As Date
        Get
            ' No null check is made here, because Fecha always receives the work date as its
            ' default when preferences are loaded.
            Return CDate(MyBase.Item("Fecha"))
        End Get
        Set(value As Date)
            MyBase.Item("fecha") = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) keeps the property out of property grids, and ReadOnly(True) is only a
    ''' component-model hint. The setter still writes to the row, as OnCopyRow relies on when it
    ''' resets fields.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)>
    Public Property Almacen() As String
        Get
            Return CStr(MyBase.Item("Almacen"))
        End Get
        Set(ByVal Value As String)
            MyBase.Item("Almacen") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Referencia() As String
        Get
            Return CStr(MyBase.Item("Referencia"))
        End Get
        Set(ByVal Value As String)
            MyBase.Item("Referencia") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Vendedor() As String
        Get
            Return CStr(MyBase.Item("Vendedor"))
        End Get
        Set(ByVal Value As String)
            MyBase.Item("Vendedor") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property ObsPantalla() As String
        Get
            Return CStr(MyBase.Item("ObsPantalla"))
        End Get
        Set(ByVal Value As String)
            MyBase.Item("ObsPantalla") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property ObsImprimir() As String
        Get
            Return CStr(MyBase.Item("ObsImprimir"))
        End Get
        Set(ByVal Value As String)
            MyBase.Item("ObsImprimir") = Value
        End Set
    End Property


    '=========================================
    '  Datos de facturación
    '=========================================
    <Browsable(False), [ReadOnly](True)>
    Public Property FechaFraAnterior As Date?
        Get
            ' A stored Nothing is returned as an empty Date?, so a note that was never invoiced
            ' before reads as having no date.
            If MyBase.Item("FechaFraAnterior") Is Nothing Then Return Nothing
            Return MyBase.Item("FechaFraAnterior")
        End Get
        Set(value As Date?)
            MyBase.Item("FechaFraAnterior") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property FechaFra As Date?
        Get
            Return MyBase.Item("FechaFra")
        End Get
        Set(value As Date?)
            MyBase.Item("FechaFra") = value
        End Set
    End Property

#Region " Facturación"

    <Browsable(False), [ReadOnly](True)>
    Public Property FacturaAnterior As String
        Get
            Return MyBase.Item("FacturaAnterior")

        End Get
        Set(value As String)
            MyBase.Item("FacturaAnterior") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Factura As String
        Get
            Return MyBase.Item("Factura")

        End Get
        Set(value As String)
            MyBase.Item("Factura") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property NoFacturable As Boolean
        Get
            ' NoFacturable is the same column that the Filtro Facturables search combo compares
            ' against.
            Return CBool(MyBase.Item("NoFacturable"))
        End Get
        Set(value As Boolean)
            MyBase.Item("NoFacturable") = value
        End Set
    End Property


    '=========================================
    '  Seccion COM/SCM
    '=========================================
    Public Property Presupuesto As String
        Get
            ' This property has no Browsable(False), so property grids list it, unlike most of the
            ' properties in this class.
            Return CStr(MyBase.Item("Presupuesto"))
        End Get
        Set(value As String)
            MyBase.Item("Presupuesto") = value
        End Set
    End Property

#End Region

    '=========================================
    '  Cliente
    '=========================================
#Region " Campos de Cliente"

    <Browsable(False), [ReadOnly](True)>
    Public Property Cliente As String
        Get
            ' Cliente is paired with Delegacion for lookups. Facturar sends this value to the
            ' procedure when no other client is given.
            Return MyBase.Item("Cliente")
        End Get
        Set(value As String)
            MyBase.Item("Cliente") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Delegacion As String
        Get
            Return MyBase.Item("Delegacion")
        End Get
        Set(value As String)
            MyBase.Item("Delegacion") = value
        End Set
    End Property


    <Browsable(False), [ReadOnly](True)>
    Public Property ClNif As String
        Get
            Return MyBase.Item("ClNif")
        End Get
        Set(value As String)
            MyBase.Item("ClNif") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property ClTipoNIF As TiposDeDocumentoIVA?
        Get
            ' An empty column maps to Nothing. Any other value passes through CByte first, so it
            ' must fit in 0 to 255 before it is cast to the enum.
            If MyBase.Item("ClTipoNIF") Is Nothing Then
                Return Nothing
            Else
                Return CType(CByte(MyBase.Item("ClTipoNIF")), TiposDeDocumentoIVA)
            End If
        End Get
        Set(value As TiposDeDocumentoIVA?)
            ' The setter mirrors the getter. Nothing clears the column, and any other value is
            ' stored as its Byte code.
            If value.HasValue Then
                MyBase.Item("ClTipoNIF") = CByte(value.Value)
            Else
                MyBase.Item("ClTipoNIF") = Nothing
            End If
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property ClNombre As String
        Get
            Return MyBase.Item("ClNombre")
        End Get
        Set(value As String)
            MyBase.Item("ClNombre") = value
        End Set
    End Property


    <Browsable(False), [ReadOnly](True)>
    Public Property ClApellido1 As String
        Get
            Return MyBase.Item("ClApellido1")
        End Get
        Set(value As String)
            MyBase.Item("ClApellido1") = value
        End Set
    End Property


    <Browsable(False), [ReadOnly](True)>
    Public Property ClApellido2 As String
        Get
            Return MyBase.Item("ClApellido2")
        End Get
        Set(value As String)
            MyBase.Item("ClApellido2") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property ClNombreFiscal As String
        Get
            Return MyBase.Item("ClNombreFiscal")
        End Get
        Set(value As String)
            MyBase.Item("ClNombreFiscal") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property ClNombreComercial As String
        Get
            Return MyBase.Item("ClNombreComercial")
        End Get
        Set(value As String)
            MyBase.Item("ClNombreComercial") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property ClDomicilio As String
        Get
            Return MyBase.Item("ClDomicilio")
        End Get
        Set(value As String)
            MyBase.Item("ClDomicilio") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property ClPoblacion As String
        Get
            Return MyBase.Item("ClPoblacion")
        End Get
        Set(value As String)
            MyBase.Item("ClPoblacion") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property ClProvincia As String
        Get
            Return MyBase.Item("ClProvincia")
        End Get
        Set(value As String)
            MyBase.Item("ClProvincia") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property ClCp As String
        Get
            Return MyBase.Item("ClCp")
        End Get
        Set(value As String)
            MyBase.Item("ClCp") = value
        End Set
    End Property

    ''' <summary>
    ''' The property name differs from its column, which is ClTelfs. Any SQL or search that refers
    ''' to this data must use the column name.
    ''' </summary>
    Public Property ClTelefonos As String
        Get
            Return MyBase.Item("ClTelfs")
        End Get
        Set(value As String)
            MyBase.Item("ClTelfs") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property RegimenIVA As RegimenesDeIva
        Get
            ' The stored number is read through CByte. For example, a stored value of 2 returns
            ' the RegimenesDeIva member whose underlying value is 2.
            Return CType(CByte(MyBase.Item("RegimenIVA")), RegimenesDeIva)
        End Get
        Set(value As RegimenesDeIva)
            MyBase.Item("RegimenIVA") = CInt(value)
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Pais As String
        Get
            Return MyBase.Item("Pais")
        End Get
        Set(value As String)
            MyBase.Item("Pais") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Periodo As String
        Get
            Return MyBase.Item("Periodo")
        End Get
        Set(value As String)
            MyBase.Item("Periodo") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property IBAN As String
        Get
            Return MyBase.Item("IBAN")
        End Get
        Set(value As String)
            MyBase.Item("IBAN") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Banco As String
        Get
            Return MyBase.Item("Banco")
        End Get
        Set(value As String)
            MyBase.Item("Banco") = value
        End Set
    End Property

#End Region

    <[ReadOnly](True), Browsable(False)>
    Public Property DomicilioEnvio As String
        Get
            Return MyBase.Item("DomicilioEnvio")
        End Get
        Set(value As String)
            MyBase.Item("DomicilioEnvio") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)>
    Public Property CPEnvio As String
        Get
            Return MyBase.Item("CPEnvio")
        End Get
        Set(value As String)
            MyBase.Item("CPEnvio") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)>
    Public Property PoblacionEnvio As String
        Get
            Return MyBase.Item("PoblacionEnvio")
        End Get
        Set(value As String)
            MyBase.Item("PoblacionEnvio") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)>
    Public Property ProvinciaEnvio As String
        Get
            Return MyBase.Item("ProvinciaEnvio")
        End Get
        Set(value As String)
            MyBase.Item("ProvinciaEnvio") = value
        End Set
    End Property
    <[ReadOnly](True), Browsable(False)>
    Public Property PaisEnvio As String
        Get
            Return MyBase.Item("PaisEnvio")
        End Get
        Set(value As String)
            MyBase.Item("PaisEnvio") = value
        End Set
    End Property

    '=========================================
    '  Saltos de PIE
    '=========================================

    <Browsable(False), [ReadOnly](True)>
    Public Property IvaIncluido As Boolean
        Get
            Return CBool(MyBase.Item("IvaIncluido"))
        End Get
        Set(value As Boolean)
            MyBase.Item("IvaIncluido") = value
        End Set
    End Property

    Public Property Tarifa As String
        Get
            Return MyBase.Item("Tarifa")

        End Get
        Set(value As String)
            MyBase.Item("Tarifa") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property DtoGen As Decimal
        Get
            Return CDec(MyBase.Item("DtoGen"))
        End Get
        Set(value As Decimal)
            MyBase.Item("DtoGen") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property DtoPp As Decimal
        Get
            Return CDec(MyBase.Item("DtoPp"))
        End Get
        Set(value As Decimal)
            MyBase.Item("DtoPp") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Rappel As Decimal
        Get
            Return CDec(MyBase.Item("Rappel"))
        End Get
        Set(value As Decimal)
            MyBase.Item("Rappel") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property FPago As String
        Get
            Return MyBase.Item("Fpago")
        End Get
        Set(value As String)
            MyBase.Item("Fpago") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property DiaVcto1 As Byte?
        Get
            ' An empty column returns Nothing, meaning no fixed due day is set. Any stored value
            ' must fit a Byte, or CByte throws.
            If MyBase.Item("DiaVcto1") Is Nothing Then Return Nothing
            Return CByte(MyBase.Item("DiaVcto1"))
        End Get
        Set(value As Byte?)
            MyBase.Item("DiaVcto1") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property DiaVcto2 As Byte?
        Get
            If MyBase.Item("DiaVcto2") Is Nothing Then Return Nothing
            Return CByte(MyBase.Item("DiaVcto2"))
        End Get
        Set(value As Byte?)
            MyBase.Item("DiaVcto2") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property DiaVcto3 As Byte?
        Get
            If MyBase.Item("DiaVcto3") Is Nothing Then Return Nothing
            Return CByte(MyBase.Item("DiaVcto3"))
        End Get
        Set(value As Byte?)
            MyBase.Item("DiaVcto3") = value
        End Set
    End Property


    <Browsable(False), [ReadOnly](True)>
    Public Property GasFinan As Decimal
        Get
            Return CDec(MyBase.Item("GasFinan"))
        End Get
        Set(value As Decimal)
            MyBase.Item("GasFinan") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property IRPF() As Decimal
        Get
            Return CDec(MyBase.Item("IRPF"))
        End Get
        Set(ByVal Value As Decimal)
            MyBase.Item("IRPF") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Puntos() As Int32
        Get
            ' CInt rounds a fractional stored value to the nearest whole number rather than
            ' truncating it.
            Return CInt(MyBase.Item("Puntos"))
        End Get
        Set(ByVal Value As Int32)
            MyBase.Item("Puntos") = Value
        End Set
    End Property

#End Region

    '=========================================
    '  Otra seccion
    '=========================================
    <Browsable(False), [ReadOnly](True)>
    Public Property Portes As Decimal
        Get
            Return CDec(MyBase.Item("Portes"))
        End Get
        Set(value As Decimal)
            MyBase.Item("Portes") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property TipoPortes As TiposDePortes
        Get
            ' The getter converts through CByte, while the setter stores the enum as it is, so
            ' enum values must stay in the range 0 to 255.
            Return CType(CByte(MyBase.Item("TipoPortes")), TiposDePortes)
        End Get
        Set(value As TiposDePortes)
            MyBase.Item("TipoPortes") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property IvaPortes As String
        Get
            Return CStr(MyBase.Item("IvaPortes"))
        End Get
        Set(value As String)
            MyBase.Item("IvaPortes") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Paquetes As Int16
        Get
            ' CShort limits the stored package count to the range -32768 to 32767.
            Return CShort(MyBase.Item("Paquetes"))
        End Get
        Set(value As Int16)
            MyBase.Item("Paquetes") = value
        End Set
    End Property


    <Browsable(False), [ReadOnly](True)>
    Public Property Peso As Decimal
        Get
            Return CDec(MyBase.Item("Peso"))
        End Get
        Set(value As Decimal)
            MyBase.Item("Peso") = value
        End Set
    End Property


    <Browsable(False), [ReadOnly](True)>
    Public Property Transporte As String
        Get
            Return CStr(MyBase.Item("Transporte"))
        End Get
        Set(value As String)
            MyBase.Item("Transporte") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property RetiradoPor As String
        Get
            Return CStr(MyBase.Item("RetiradoPor"))
        End Get
        Set(value As String)
            MyBase.Item("RetiradoPor") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Matricula As String
        Get
            Return CStr(MyBase.Item("Matricula"))
        End Get
        Set(value As String)
            MyBase.Item("Matricula") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property FechaEnvio As Date?
        Get
            ' The setter accepts Nothing, which leaves the shipping date empty for notes that have
            ' not been sent.
            Return MyBase.Item("FechaEnvio")
        End Get
        Set(ByVal value As Date?)
            MyBase.Item("FechaEnvio") = value
        End Set
    End Property

#Region " Resumen"
    <Browsable(False), [ReadOnly](True)>
    Public Property Bruto As Decimal
        Get
            ' The summary amounts from here down are plain stored values. TotalSinDtos,
            ' BeneficioBruto and Pendiente are derived from them.
            Return CDec(MyBase.Item("Bruto"))
        End Get
        Set(value As Decimal)
            MyBase.Item("Bruto") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property TotalDtoGen As Decimal
        Get
            Return CDec(MyBase.Item("TotalDtoGen"))
        End Get
        Set(value As Decimal)
            MyBase.Item("TotalDtoGen") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property TotalDtoPp As Decimal
        Get
            Return CDec(MyBase.Item("TotalDtoPp"))
        End Get
        Set(value As Decimal)
            MyBase.Item("TotalDtoPp") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property TotalRappel As Decimal
        Get
            Return CDec(MyBase.Item("TotalRappel"))
        End Get
        Set(value As Decimal)
            MyBase.Item("TotalRappel") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property TotalGasFinan As Decimal
        Get
            Return CDec(MyBase.Item("TotalGasFinan"))
        End Get
        Set(value As Decimal)
            MyBase.Item("TotalGasFinan") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property ImpuestosEspeciales As Decimal
        Get
            Return CDec(MyBase.Item("ImpuestosEspeciales"))
        End Get
        Set(value As Decimal)
            MyBase.Item("ImpuestosEspeciales") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Neto As Decimal
        Get
            Return CDec(MyBase.Item("Neto"))
        End Get
        Set(value As Decimal)
            MyBase.Item("Neto") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Impuestos As Decimal
        Get
            Return CDec(MyBase.Item("Impuestos"))
        End Get
        Set(value As Decimal)
            MyBase.Item("Impuestos") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property TotalIRPF As Decimal
        Get
            Return CDec(MyBase.Item("TotalIRPF"))
        End Get
        Set(value As Decimal)
            MyBase.Item("TotalIRPF") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Liquido As Decimal
        Get
            Return CDec(MyBase.Item("Liquido"))
        End Get
        Set(value As Decimal)
            MyBase.Item("liquido") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Coste As Decimal
        Get
            Return CDec(MyBase.Item("Coste"))
        End Get
        Set(value As Decimal)
            MyBase.Item("Coste") = value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Centimo As Decimal
        Get
            Return CDec(MyBase.Item("Centimo"))
        End Get
        Set(value As Decimal)
            MyBase.Item("Centimo") = value
        End Set
    End Property

    Public ReadOnly Property TotalSinDtos As Decimal
        Get
            ' Subtracts the three discount amounts from the gross amount. For example, with Bruto
            ' 1000.00, TotalDtoGen 50.00, TotalDtoPp 19.00 and TotalRappel 9.31, the result is
            ' 921.69. Financial charges, special taxes and taxes are not part of this value.
            Return Me.Bruto - Me.TotalDtoGen - Me.TotalDtoPp - Me.TotalRappel
        End Get
    End Property

    Public ReadOnly Property BeneficioBruto As Decimal
        Get
            ' Builds on TotalSinDtos. Continuing the example above, 921.69 minus a Coste of 700.00
            ' gives 221.69.
            Return Me.TotalSinDtos - Me.Coste
        End Get
    End Property


#End Region

#Region " Pagos"
    <Browsable(False), [ReadOnly](True)>
    Public Property AnticipoPedido As Decimal
        Get
            Return CDec(MyBase.Item("AnticipoPedido"))
        End Get
        Set(value As Decimal)
            MyBase.Item("AnticipoPedido") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Anticipo As Decimal
        Get
            Return CDec(MyBase.Item("Anticipo"))
        End Get
        Set(value As Decimal)
            MyBase.Item("Anticipo") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public Property Pagado As Decimal
        Get
            Return CDec(MyBase.Item("Pagado"))
        End Get
        Set(value As Decimal)
            MyBase.Item("Pagado") = value
        End Set
    End Property
    <Browsable(False), [ReadOnly](True)>
    Public ReadOnly Property Pendiente As Decimal
        Get
            ' For example, a Liquido of 121.00 with a Pagado of 100.00 gives 21.00. The search's
            ' Filtro por cobro and ListAlbaranes read the stored Pendiente column instead of this
            ' property.
            Return Me.Liquido - Me.Pagado
        End Get
    End Property

#End Region



    ''' <summary>
    ''' Configures the generic search before the base handler runs. It adds the joined tables, then
    ''' the filters, then the result columns, and every filter or column that names an alias depends
    ''' on the relation that defines it.
    ''' </summary>
    Protected Overrides Sub OnSearchBegin(e As SearchEventArgs)
        e.Title = "Buscar Albaranes de Venta"

        ' These instances exist only as RelatedTable lookups for the code filters below.
        Dim ClientesDT As New Maestros.Clientes.Clientes
        Dim AlmacenesDT As New Almacenes
        Dim ArticulosDT As New Maestros.Articulos.Articulos
        Dim FacturasDT As New FacturasVenta

        Dim DelegacionesRel As SearchRelation
        ' The left join matches two columns at once, Cliente to Cliente and Delegacion to ID.
        ' Notes with no delegation still appear, and their D.Nombre is NULL.
        DelegacionesRel = e.AddRelation(MyBase.Schema, "Delegaciones", RelationType.LeftJoin, "D")
        DelegacionesRel.LeftFields.Add(New SearchRelationField("Cliente"))
        DelegacionesRel.LeftFields.Add(New SearchRelationField("Delegacion"))
        DelegacionesRel.RightFields.Add(New SearchRelationField("Cliente"))
        DelegacionesRel.RightFields.Add(New SearchRelationField("ID"))
        ' The lines are joined on the note ID, and articles are joined from each line's Articulo.
        ' Variants and barcodes are then joined from each article. Because every join is a left
        ' join, notes without lines, and lines without a matching article, are kept.
        e.AddRelation(MyBase.Schema, "LineasAlbaranesVenta", "ID", "Albaran", RelationType.LeftJoin, "L",
                New SearchRelation() {
                    New SearchRelation(MyBase.Schema, "Articulos", "Articulo", "ID", RelationType.LeftJoin, "A", New SearchRelation() {
                        New SearchRelation(MyBase.Schema, "Variantes", "ID", "Articulo", RelationType.LeftJoin, "V"),
                        New SearchRelation(MyBase.Schema, "CodBarras", "ID", "Articulo", RelationType.LeftJoin, "CB")
                    })
                })

        ' Column names are qualified with the table name because the joined tables also have
        ' Cliente, Referencia and ID columns, so an unqualified name could be ambiguous.
        e.AddTextFilter("Nombre del Cliente", SearchCondition.Contiene, New String() {MyBase.TableName & ".ClNombreFiscal", MyBase.TableName & ".ClNombreComercial"})
        e.AddTextFilter("Nombre de la Delegación", SearchCondition.Contiene, New String() {"D.Nombre"})
        e.AddTextFilter("CIF/NIF", SearchCondition.Contiene, New String() {MyBase.TableName & ".clNif"})
        e.AddTextFilter("Descripción del Artículo", SearchCondition.Contiene, New String() {"L.Descripcion"})
        e.AddTextFilter("Código del artículo", SearchCondition.EmpiezaPor, New String() {"L.Articulo"})
        ' A single text is matched against the barcode, the variant reference and the article
        ' reference, which lets any one of the three identify the article.
        e.AddTextFilter("Referencia Artículo / Código Barras", SearchCondition.Contiene, New String() {"CB.CodBarras", "V.Referencia", "A.Referencia"})
        e.AddTextFilter("Referencia Albarán de Venta", SearchCondition.Contiene, New String() {MyBase.TableName & ".Referencia"})
        ' Inclusive date range on the note date. Either bound can be used on its own.
        e.AddDatePickerFilter("Desde Fecha", SearchCondition.MayorIgual, New String() {MyBase.TableName & ".Fecha"})
        e.AddDatePickerFilter("Hasta Fecha", SearchCondition.MenorIgual, New String() {MyBase.TableName & ".Fecha"})
        ' The note number range compares the ID text, so the order is textual, not numeric.
        e.AddTextFilter("Desde Nº Albarán de Venta", SearchCondition.MayorIgual, New String() {MyBase.TableName & ".ID"})
        e.AddTextFilter("Hasta Nº Albarán de Venta", SearchCondition.MenorIgual, New String() {MyBase.TableName & ".ID"})
        ' The length passed matches the width declared in the constructor: 6 for Cliente and 2 for
        ' Almacen. RelatedTable supplies the lookup table for each filter.
        e.AddTextFilter("Código de Cliente", SearchCondition.Igual, True, 6, New String() {MyBase.TableName & ".Cliente"}).RelatedTable = ClientesDT
        e.AddTextFilter("Código de Almacén", SearchCondition.Igual, True, 2, New String() {MyBase.TableName & ".Almacen"}).RelatedTable = AlmacenesDT
        e.AddTextFilter("Contiene el Artículo", SearchCondition.Igual, New String() {"L.Articulo"}).RelatedTable = ArticulosDT
        ' Each combo item pairs a caption with NULL or NOT NULL. With the Es condition on Factura,
        ' the filter splits invoiced notes from notes still waiting to be invoiced.
        Dim Facturados As Pribeza.WinForms.ExtendedComboItem() = New Pribeza.WinForms.ExtendedComboItem() {
            New Pribeza.WinForms.ExtendedComboItem("Facturados", "NOT NULL"),
            New Pribeza.WinForms.ExtendedComboItem("Pendientes de Facturar", "NULL")
        }
        Dim FacturadosFilter As SearchComboBoxField = e.AddComboBoxFilter("Filtro Facturados", SearchCondition.Es, Facturados, {MyBase.TableName & ".Factura"})
        FacturadosFilter.ResultType = Pribeza.WinForms.DbContentType.IndexID
        FacturadosFilter.CanDelete = True
        ' The two captions are compared with the NoFacturable column, and CanDelete lets the user
        ' remove the filter again.
        Dim FacturableFilter As SearchComboBoxField = e.AddComboBoxFilter("Filtro Facturables", SearchCondition.Igual, New String() {"Facturables", "NO Facturables"}, {MyBase.TableName & ".NoFacturable"})
        FacturableFilter.ResultType = Pribeza.WinForms.DbContentType.TextValue
        FacturableFilter.CanDelete = True
        ' Invoice number range, with width 10 to match the Factura column, and with FacturasVenta
        ' as the lookup.
        e.AddTextFilter("Desde Nº Factura", SearchCondition.MayorIgual, True, 10, New String() {MyBase.TableName & ".Factura"}).RelatedTable = FacturasDT
        e.AddTextFilter("Hasta Nº Factura", SearchCondition.MenorIgual, True, 10, New String() {MyBase.TableName & ".Factura"}).RelatedTable = FacturasDT
        e.AddDatePickerFilter("Desde Fecha Factura", SearchCondition.MayorIgual, New String() {MyBase.TableName & ".FechaFra"})
        e.AddDatePickerFilter("Hasta Fecha Factura", SearchCondition.MenorIgual, New String() {MyBase.TableName & ".FechaFra"})
        Dim FiltroCobro As SearchComboBoxField
        ' The CASE expression maps any amount within a cent of zero to 0 and every other amount to
        ' 1. For example, a Pendiente of 0.004 counts as paid, while 0.01 or -0.02 counts as
        ' pending.
        FiltroCobro = e.AddComboBoxFilter("Filtro por cobro", SearchCondition.Igual, New String() {"Solo Pagados", "Solo Pendientes de cobro"},
            {"CASE WHEN ABS(Pendiente) < 0.01 THEN 0 ELSE 1 END"})
        FiltroCobro.ResultType = Pribeza.WinForms.DbContentType.TextValue
        FiltroCobro.CanDelete = True
        ' Campos de salida
        e.AddColumn("Fecha", MyBase.TableName & ".Fecha")
        e.AddColumn("Código Cliente", MyBase.TableName & ".Cliente")
        e.AddColumn("Nombre Fiscal", MyBase.TableName & ".ClNombreFiscal")
        e.AddColumn("Delegación", "D.Nombre")
        e.AddColumn("Importe Líquido", MyBase.TableName & ".Liquido", HorizontalAlignment.Right)
        e.AddColumn("Referencia", MyBase.TableName & ".Referencia")
        e.AddColumn("Factura", MyBase.TableName & ".Factura")
        e.AddColumn("Fecha Factura", MyBase.TableName & ".FechaFra")
        ' The expression yields the same qualified column name as the other entries, written with
        ' String.Format instead of concatenation.
        e.AddColumn("Pendiente", String.Format("{0}.Pendiente", MyBase.TableName))

        ' The base handler runs only after all relations, filters and columns have been added.
        MyBase.OnSearchBegin(e)
    End Sub

    ''' <summary>
    ''' Prepares the copied row before the base handler copies it. The new note is dated on the work
    ''' date and starts uninvoiced, with no advance and nothing paid.
    ''' </summary>
    Protected Overrides Sub OnCopyRow(e As DbCancelEventArgs)
        Me.Fecha = Preferences.WorkDate
        Me.Factura = String.Empty
        Me.FacturaAnterior = String.Empty
        Me.FechaFra = Nothing
        Me.FechaFraAnterior = Nothing
        ' With Anticipo and Pagado set to zero, the copy's Pendiente equals its Liquido.
        ' AnticipoPedido is left as it was.
        Me.Anticipo = 0
        Me.Pagado = 0
        MyBase.OnCopyRow(e)
    End Sub

    ''' <summary>
    ''' Runs after the copied header exists. It duplicates the source note's tax-base rows and
    ''' special-tax rows under the new ID, inside the copy's own transaction.
    ''' </summary>
    Protected Overrides Sub OnAfterCopyRow(e As AfterCopyEventArgs)
        ' The same two parameters are passed to both INSERT statements, where @DestID is the new
        ' note and @SourceID is the original.
        Dim DestinationId As New SqlClient.SqlParameter("@DestID", e.DestinationID)
        Dim SourceId As New SqlClient.SqlParameter("@SourceID", e.SourceID)
        ' Copies every tax-base row of the source note column for column, changing only the
        ' Albaran key to the new note.
        Dim sSql As String = $"INSERT INTO {Preferences.CurrentSchema}.BasesAlbaranesVenta
                                (Albaran, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel, GasFin, ImpGasFin, ImpEsp,
                                 Porte, Centimo, Neto, Iva, ImpIva, Req, ImpReq, IRPF, ImpIRPF)
	                    SELECT   @DestID, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel,
		                         GasFin, ImpGasFin, ImpEsp, Porte, Centimo, Neto, Iva, ImpIva, Req, ImpReq, IRPF, ImpIRPF
		                FROM {Preferences.CurrentSchema}.BasesAlbaranesVenta WHERE Albaran = @SourceID"
        ' On a failed insert the copy is cancelled and the method returns at once, so the base
        ' handler never runs.
        If ICONN.ExecuteNonQuery(sSql, e.Transaction, DestinationId, SourceId) = False Then
            e.Cancel = True
            Exit Sub
        End If
        ' The special tax amounts are copied in the same way, again keyed by the new note.
        sSql = $"INSERT INTO {Preferences.CurrentSchema}.ImpuestosEspAlbVenta (Albaran, Impuesto, Importe)
	                    SELECT @DestID, Impuesto, Importe FROM {Preferences.CurrentSchema}.ImpuestosEspAlbVenta WHERE Albaran = @SourceID"
        If ICONN.ExecuteNonQuery(sSql, e.Transaction, DestinationId, SourceId) = False Then
            e.Cancel = True
            Exit Sub
        End If
        ' The base handler is reached only after both inserts have succeeded.
        MyBase.OnAfterCopyRow(e)
    End Sub

    ''' <summary>
    ''' Assigns a number to a new note when the caller left the ID blank or set it to ".". A number
    ''' the caller supplied is kept.
    ''' </summary>
    Protected Overrides Sub OnBeforeInsertNew(e As BeforeInsertNewEventArgs)
        ' The base handler runs first, so its outcome, including any ID it sets, is what gets
        ' checked below.
        MyBase.OnBeforeInsertNew(e)
        If e.ID = "." OrElse e.ID = "" Then
            Dim serie As String = String.Empty
            ' The warehouse is read inside the insert's transaction, and it is disposed as soon as
            ' its series has been taken.
            Using DTA As New Almacenes
                DTA.Read(Me.Almacen, e.Transaction)
                serie = DTA.SerieAlbaranVenta
            End Using
            ' Si tiene una serie asignada en el almacen, la usará.
            ' Si no tiene, fallará debido a que lo deja en blanco, miraremos si hay una serie de venta de albaranes en las preferencias de usuario
            If serie = "" Then serie = Preferences.UserPreferences.SerieAlbaranVenta
            ' Si la serie en las preferencias no esta puesta, ya se limita a usar la serie de la empresa
            If serie = "" Then serie = Preferences.CurrentEmpresa.SerieAlbaranVenta
            ' Example: if the warehouse has no series and the user preference is also blank, the
            ' company's series is used. The series, the note date and the warehouse then produce
            ' the new ID.
            e.ID = Validations.Validations.ResolveSerie(serie, Me.Fecha, Me.Almacen, True)
        End If
    End Sub

    ''' <summary>
    ''' Runs the stored minimum-stock query for the lines currently on screen. It returns the reader
    ''' open, so the caller owns it and must close it.
    ''' </summary>
    Public Shared Function CheckMinimoAlmacen(DT As LinesOnScreen, ID As String) As SqlClient.SqlDataReader
        ' The resource query is filled in with the schema, the lines table and that table's note
        ' key column. This lets the same text be shared with other document types.
        Dim SQLText As String = String.Format(My.Resources.DbQueriesAlmacen.CheckMinimoAlmacen, Preferences.CurrentSchema, "LineasAlbaranesVenta", "Albaran")
        Return CType(CType(Preferences.CurrentConection, Pribeza.Data.IConn).ExecuteRead(SQLText,
                            New SqlClient.SqlParameter("@Albaran", ID), DT.ToSqlParameter("@MiTabla")), SqlClient.SqlDataReader)
    End Function

    Public Shared Function CheckMaximoAlmacen(DT As LinesOnScreen, ID As String) As SqlClient.SqlDataReader
        Dim SQLText As String = String.Format(My.Resources.DbQueriesAlmacen.CheckMaximoAlmacen, Preferences.CurrentSchema)
        Return CType(CType(Preferences.CurrentConection, Pribeza.Data.IConn).ExecuteRead(SQLText,
                             New SqlClient.SqlParameter("@Albaran", ID), DT.ToSqlParameter("@MiTabla")), SqlClient.SqlDataReader)
    End Function
    ''' <summary>
    ''' This lists the notes attached to one invoice. Delegation and seller names fall back to empty
    ''' strings for a note without a matching delegation or seller.
    ''' </summary>
    Public Shared Function ListAlbaranes(Factura As String) As Object
        ' Besides the note data, the query returns the stored Liquido and Pendiente amounts and
        ' the note reference. The seller name is joined from Vendedores by ID.
        Dim sSql As String = "SELECT A.ID, A.Fecha, A.Cliente, A.ClNombreFiscal, ISNULL(A.Delegacion, '') AS Delegacion, ISNULL(B.Nombre, '') AS NombreDelegacion,
A.Vendedor, ISNULL(C.Nombre, '') AS NombreVendedor, A.Liquido, A.Pendiente, A.Referencia FROM {0}.AlbaranesVenta A
LEFT JOIN {0}.Delegaciones B ON B.Cliente = A.Cliente AND B.ID = A.Delegacion LEFT JOIN {0}.Vendedores C ON C.ID = A.Vendedor WHERE Factura = @Value"
        Dim P1 As New SqlClient.SqlParameter("@Value", Factura)
        ' The schema is formatted into the text, while the invoice number goes in as a parameter.
        ' The open reader is returned typed as Object.
        Return CType(Preferences.CurrentConection, Pribeza.Data.IConn).ExecuteRead(String.Format(sSql, Preferences.CurrentSchema), P1)
    End Function

    ''' <summary>
    ''' Invoices this single note. When Cliente is empty, the note's own client and delegation are
    ''' used. Factura goes to the procedure as input and receives the resulting number only on
    ''' success.
    ''' </summary>
    Public Function Facturar(ByRef Factura As String, Fecha As Date, Cliente As String, Observaciones As Boolean) As Boolean
        Dim Lista As New ListaDocumentos
        ' The note is passed with its RowVersion, so the procedure gets this note's row version
        ' along with its ID.
        Lista.AddRow(Me.ID, CType(Me.RowVersion, Byte()))
        Dim ListaParam As New List(Of SqlClient.SqlParameter)
        ListaParam.Add(New SqlClient.SqlParameter("@Factura", Factura))
        ListaParam.Add(New SqlClient.SqlParameter("@Fecha", Fecha))
        ListaParam.Add(New SqlClient.SqlParameter("@ConservaObservaciones", Observaciones))

        ' An empty Cliente keeps the note's own client, delegation and data, so both destination
        ' flags are False. A named client switches both flags to True and sends an empty
        ' delegation.
        If String.IsNullOrEmpty(Cliente) Then
            ListaParam.Add(New SqlClient.SqlParameter("@Cliente", Me.Cliente))
            ' A Nothing delegation is sent as DBNull.Value, so the procedure receives SQL NULL
            ' instead of a missing value.
            ListaParam.Add(New SqlClient.SqlParameter("@Delegacion", If(Me.Delegacion, DBNull.Value)))
            ListaParam.Add(New SqlClient.SqlParameter("@DatosFiscalesClienteDestino", False))
            ListaParam.Add(New SqlClient.SqlParameter("@CondicionesClienteDestino", False))
        Else
            ListaParam.Add(New SqlClient.SqlParameter("@Cliente", Cliente))
            ListaParam.Add(New SqlClient.SqlParameter("@Delegacion", String.Empty))
            ListaParam.Add(New SqlClient.SqlParameter("@DatosFiscalesClienteDestino", True))
            ListaParam.Add(New SqlClient.SqlParameter("@CondicionesClienteDestino", True))
        End If
        ' The note list is sent as a table-valued parameter, the same shape the batch overload
        ' gets from FactData.Albaranes.
        ListaParam.Add(Lista.ToSqlParameter("@Albaranes"))
        ' Index 0 is @Factura because it was added first. It is sized to the 10-character column
        ' and made input-output so that the procedure can hand back the invoice number.
        ListaParam(0).Size = 10
        ListaParam(0).Direction = ParameterDirection.InputOutput
        ' This runs in its own transaction, and the invoice is committed only when the procedure
        ' and its register row succeed. On False, or on an exception, the Using block disposes the
        ' uncommitted transaction, which rolls it back.
        Using TRS As SqlClient.SqlTransaction = CType(MyBase.ICONN.NewTransaction, SqlClient.SqlTransaction)
            ' Called on the new transaction before the procedure runs, with a description of this
            ' single-note invoicing.
            AuditTrail.EnsureAuditID(TRS, "Facturación de un único albarán")
            ' AndAlso means the register step runs only if the procedure succeeded. It reads the
            ' number from the output value on the same transaction.
            If ICONN.ExecuteNonQuery(MyBase.Schema & ".Facturacion", TRS, CommandType.StoredProcedure, ListaParam.ToArray) AndAlso RegistraFactura(CStr(ListaParam(0).Value), TRS) Then
                ' The caller's variable is updated only after both steps succeed. On failure it
                ' keeps the value it came in with.
                Factura = CStr(ListaParam(0).Value)
                TRS.Commit()
                Return True
            End If
            Return False
        End Using
    End Function

    ''' <summary>
    ''' The batch form invoices whatever notes FactData.Albaranes lists, not this instance's own
    ''' row. It uses the caller's transaction and never commits, so the caller decides whether to
    ''' commit or roll back.
    ''' </summary>
    Public Function Facturar(ByRef Factura As String, Fecha As Date, FactData As FactItem, TRS As SqlClient.SqlTransaction) As Boolean
        Dim ListaParam = New List(Of SqlClient.SqlParameter) From {
            New SqlClient.SqlParameter("@Factura", Factura),
            New SqlClient.SqlParameter("@Fecha", Fecha),
            New SqlClient.SqlParameter("@Cliente", FactData.Cliente)
        }
        ' As in the single-note overload, a Nothing delegation becomes SQL NULL.
        ListaParam.Add(New SqlClient.SqlParameter("@Delegacion", If(FactData.Delegacion, DBNull.Value)))
        ListaParam.Add(New SqlClient.SqlParameter("@ConservaObservaciones", FactData.CopiarObservaciones))
        ListaParam.Add(New SqlClient.SqlParameter("@DatosFiscalesClienteDestino", FactData.UsarDatosFiscalesCliente))
        ListaParam.Add(New SqlClient.SqlParameter("@CondicionesClienteDestino", FactData.UsarCondicionesCliente))
        ' The list of notes and the client and data flags all come from FactData, which the caller
        ' prepares.
        ListaParam.Add(FactData.Albaranes.ToSqlParameter("@Albaranes"))
        With ListaParam
            ' @Factura is the first item in the initializer, so Item(0) is the parameter that
            ' carries the number in and back out.
            .Item(0).Size = 10
            .Item(0).Direction = ParameterDirection.InputOutput
        End With

        ' Same two steps as the single-note overload, except that nothing is committed here.
        If ICONN.ExecuteNonQuery(MyBase.Schema & ".Facturacion", TRS, CommandType.StoredProcedure, ListaParam.ToArray) AndAlso RegistraFactura(CStr(ListaParam(0).Value), TRS) Then
            Factura = CStr(ListaParam(0).Value)
            Return True
        End If
        ' Factura is left unchanged on failure. Anything already written stays in the caller's
        ' transaction.
        Return False
    End Function

    ''' <summary>
    ''' Gives the invoice just made its row in the issued-invoice register (FacturasEmitidas and its detail) in the
    ''' same transaction, as FrmFacturasVinculadas does on saving: the register is what is posted, declared and sent.
    ''' </summary>
    Private Shared Function RegistraFactura(Factura As String, TRS As SqlClient.SqlTransaction) As Boolean
        ' The invoice is read on the given transaction because it exists only there until commit.
        ' A failed read returns False without updating the register.
        Using Fra As New FacturasVenta
            Return Fra.Read(Factura, TRS) AndAlso Fra.UpdateFactEmi(TRS)
        End Using
    End Function

    ''' <summary>
    ''' Añade  un anticipo registrado en el pedido
    ''' </summary>
    ''' <param name="Pedido">Numero de pedido asociado</param>
    ''' <param name="Importe">Importe del anticipo</param>
    ''' <param name="TRS">Transaccion en curso (obligatoria)</param>
    ''' <returns></returns>
    Public Function AddAnticipoPedido(Pedido As String, Importe As Decimal, TRS As SqlClient.SqlTransaction) As Boolean
        ' Records the advance against this note's ID in the caller's transaction. The result is
        ' whatever ExecuteNonQuery reports.
        Dim SQL As String = $"INSERT INTO {MyBase.Schema}.DetalleAnticipoPedAlb (Albaran, Pedido, Importe) VALUES (@Albaran, @Pedido, @Importe)"
        Return ICONN.ExecuteNonQuery(SQL, TRS, New SqlClient.SqlParameter("@Albaran", Me.ID),
                                     New SqlClient.SqlParameter("@Pedido", Pedido),
                                     New SqlClient.SqlParameter("@Importe", Importe))
    End Function

    Public Function AddAnticipoPedido(Positivo As String, Negativo As String, Importe As Decimal, TRS As SqlClient.SqlTransaction) As Boolean
        ' Inserts two rows in one statement, the amount for Positivo and its negation for
        ' Negativo. For example, an Importe of 50 writes +50 and -50, so the two rows add up to
        ' zero for this note.
        Dim SQL As String = $"INSERT INTO {MyBase.Schema}.DetalleAnticipoPedAlb (Albaran, Pedido, Importe) VALUES (@Albaran, @Positivo, @Importe), (@Albaran, @Negativo, @Importe * -1)"
        Return ICONN.ExecuteNonQuery(SQL, TRS, New SqlClient.SqlParameter("@Albaran", Me.ID),
                                     New SqlClient.SqlParameter("@Positivo", Positivo),
                                     New SqlClient.SqlParameter("@Negativo", Negativo),
                                     New SqlClient.SqlParameter("@Importe", Importe))
    End Function

End Class
End Namespace
