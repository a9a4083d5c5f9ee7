Imports System.Drawing
Imports System.Windows.Forms
Imports Pribeza.Data
Imports Pribeza.IO.Encription.Rijndael
Imports FENLEREN.Data.Singleton
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Maestros.Otros

Namespace Maestros.Clientes
''' <summary>
''' Maps one customer row onto typed properties over the base data table. The constructor sets the
''' connection, schema, table name, columns and quick-search lists, and each property reads or
''' writes its column through MyBase.Item. Some values are derived instead of read: the Computed*
''' properties fall back to the preferences or the current company, RiesgoDisponible is worked out
''' from two other columns, and the administrative codes can come from a delegation. Sensitive
''' columns hold encrypted bytes. The remaining methods run SQL against the same schema with values
''' bound as parameters, and fill list views with sales history and charts.
''' </summary>
<Common.Auditable("Maestros de Clientes", "Clientes", "Clientes")>
Public Class Clientes
    Inherits Common.DataTable

    ''' <summary>
    ''' Kept so the Computed* fallbacks and the decimal settings in the fill methods use the same
    ''' preferences object that supplied the connection and schema at construction.
    ''' </summary>
    Private ReadOnly Preferences As AppPreferences
    Public Event Load(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' The parameterless form passes the application-wide preferences from GlobalCompoments to the
    ''' main constructor.
    ''' </summary>
    Public Sub New()
        Me.New(GlobalCompoments.Preferences)
    End Sub

    ''' <summary>
    ''' VB requires MyBase.New to be the first statement, so the connection is read straight from
    ''' the argument before the field is assigned. The schema and field list that follow also come
    ''' from these preferences.
    ''' </summary>
    Public Sub New(ByVal Preferences As AppPreferences)
        MyBase.New(Preferences.CurrentConection)
        Me.Preferences = Preferences
        ' Six is the same width SearchByCode pads to when input starts with a plus, so typed codes
        ' line up with stored IDs.
        MaxIdLenght = 6
        ' The schema set here is the one that the SQL in the methods below puts in front of
        ' Clientes, BancosClientes and the resource queries.
        [Schema] = Preferences.CurrentSchema
        TableName = "Clientes"

        ' Each name registered here is the exact string that the matching property below passes to
        ' MyBase.Item, so renaming a column means changing both places. The 3 given for Vendedor
        ' is reused by the Vendedor range filters in OnSearchBegin.
        Me.FieldCollection.AddText("Nombre", 200)
        Me.FieldCollection.AddText("Apellido1", 100)
        Me.FieldCollection.AddText("Apellido2", 100)
        Me.FieldCollection.AddText("NombreFiscal", 200)
        Me.FieldCollection.AddText("NombreComercial", 200)
        Me.FieldCollection.AddText("NIF", 15)
        ' TipoNIF is stored as a number. The TipoNIF property converts it to and from the
        ' TiposDeDocumentoIVA enum, with an empty column read as Nothing.
        Me.FieldCollection.AddNumeric("TipoNIF", True)
        Me.FieldCollection.AddText("Domicilio", 200)
        Me.FieldCollection.AddText("Poblacion", 100)
        Me.FieldCollection.AddText("Provincia", 100)
        Me.FieldCollection.AddText("CP", 10)
        Me.FieldCollection.AddText("Fax", 25)
        Me.FieldCollection.AddText("Telfs", 25)
        Me.FieldCollection.AddText("Movil", 25)
        Me.FieldCollection.AddText("Email", 50)
        Me.FieldCollection.AddText("Web", 500)
        Me.FieldCollection.AddText("Pais", 2, True)
        Me.FieldCollection.AddText("Observaciones")
        Me.FieldCollection.AddBoolean("NoPublicidad")
        Me.FieldCollection.AddBoolean("NoSumaPuntos")
        Me.FieldCollection.AddBoolean("FirmaSepa")
        Me.FieldCollection.AddBoolean("FirmaB2B")
        Me.FieldCollection.AddBoolean("FirmaLOPD")
        Me.FieldCollection.AddBoolean("FacturaEmail")
        Me.FieldCollection.AddBoolean("AccesoWeb")
        Me.FieldCollection.AddBoolean("FacturaElectronica")
        ' Binary columns hold encrypted bytes. A default of Nothing makes a new record report
        ' String.Empty through its property until a value is set.
        Me.FieldCollection.AddBinary("PasswordWeb").DefaultValue = Nothing
        Me.FieldCollection.AddText("Vendedor", 3, True)
        Me.FieldCollection.AddText("Zona", 6, True)
        Me.FieldCollection.AddText("Sector", 6, True)
        Me.FieldCollection.AddText("SubSector", 6, True)
        Me.FieldCollection.AddDate("FechaUltVent", False, True)
        ' The lambda defers Today until the default is applied, so a record gets the date on which
        ' it is created, not the date this table object was built.
        Me.FieldCollection.AddDate("FechaCrea").DefaultFunction = Function() Today
        Me.FieldCollection.AddText("Tarifa", 2, True)
        Me.FieldCollection.AddNumeric("DtoGral", 2)
        Me.FieldCollection.AddNumeric("DtoPpag", 2)
        Me.FieldCollection.AddText("TarjetaDTo", 3, True)
        Me.FieldCollection.AddNumeric("RappelPeriodo")
        Me.FieldCollection.AddNumeric("RappelAlbaran", 2)
        Me.FieldCollection.AddNumeric("TipoBloqueo")
        Me.FieldCollection.AddText("TextoBloqueo", 2000)
        Me.FieldCollection.AddNumeric("RegimenIVA")
        Me.FieldCollection.AddText("Periodo", 2, True)
        Me.FieldCollection.AddText("SerieFact", 20)
        Me.FieldCollection.AddNumeric("NuCopFact", True)
        Me.FieldCollection.AddText("Grupo", 3, True)
        Me.FieldCollection.AddText("EmailFacturas", 200)
        Me.FieldCollection.AddDate("RiesgoFecha", False, True)
        Me.FieldCollection.AddText("RiesgoCompañia", 3, True)
        Me.FieldCollection.AddNumeric("RiesgoSolicitado", True)
        Me.FieldCollection.AddNumeric("RiesgoConcedido", True)
        Me.FieldCollection.AddNumeric("RiesgoAutorizado", True)
        Me.FieldCollection.AddNumeric("RiesgoUtilizado", 2)
        ' The RiesgoDisponible property never reads this column. It computes the value from
        ' RiesgoAutorizado and RiesgoUtilizado on each call.
        Me.FieldCollection.AddNumeric("RiesgoDisponible", 2, True).ReadOnly = True
        Me.FieldCollection.AddNumeric("RiesgoDiasVcto", True)
        Me.FieldCollection.AddText("RiesgoReferencia", 40)
        Me.FieldCollection.AddText("FPago", 3, True)
        ' The three payment-day columns default to Nothing, so a new customer has no payment days
        ' until they are set. The DiaPago properties return Nothing for them.
        Me.FieldCollection.AddNumeric("DiaPago1", True).DefaultValue = Nothing
        Me.FieldCollection.AddNumeric("DiaPago2", True).DefaultValue = Nothing
        Me.FieldCollection.AddNumeric("DiaPago3", True).DefaultValue = Nothing
        Me.FieldCollection.AddNumeric("MesSinPago")
        Me.FieldCollection.AddBinary("TarjetaNumero").DefaultValue = Nothing
        Me.FieldCollection.AddBinary("TarjetaCVC").DefaultValue = Nothing
        Me.FieldCollection.AddDate("TarjetaCaduca", False, True)
        Me.FieldCollection.AddText("CodigoAlternativo", 25)
        Me.FieldCollection.AddNumeric("PuntosAcumulados")
        Me.FieldCollection.AddNumeric("PuntosConsumidos")
        ' Marked read-only like RiesgoDisponible. No property in this class exposes it, so it is
        ' reachable only through direct item access.
        Me.FieldCollection.AddNumeric("PuntosDisponibles").ReadOnly = True
        ' The CA_ prefix appears only in the column names. The properties in the Administraciones
        ' Públicas region drop it, for example OficinaContable reads CA_OficinaContable.
        Me.FieldCollection.AddText("CA_OficinaContable", 9, True)
        Me.FieldCollection.AddText("CA_OrganoGestor", 9, True)
        Me.FieldCollection.AddText("CA_UndTramitadora", 9, True)
        Me.FieldCollection.AddText("CA_OrganoProponente", 9, True)
        Me.FieldCollection.AddText("PlantillaPresupuesto", 3, True)
        Me.FieldCollection.AddText("PlantillaPedido", 3, True)
        Me.FieldCollection.AddText("PlantillaAlbaran", 3, True)
        Me.FieldCollection.AddText("PlantillaFactura", 3, True)
        Me.FieldCollection.AddNumeric("TipoPortes")
        Me.FieldCollection.AddText("Transporte", 6, True)
        Me.FieldCollection.AddText("CuentaCliente", 12, True)
        Me.FieldCollection.AddText("CuentaContrapartida", 12, True)
        Me.FieldCollection.AddText("CuentaEfectos", 12, True)
        Me.FieldCollection.AddText("CuentaIRPF", 12, True)
        Me.FieldCollection.AddText("ComentCtaCliente", 200)
        Me.FieldCollection.AddText("ComentCtaContrapartida", 200)
        Me.FieldCollection.AddText("ComentCtaEfectos", 200)
        Me.FieldCollection.AddText("ComentCtaIRPF", 200)

        ' Quick search looks in five columns but shows only four result columns. Movil is searched
        ' but has no result column of its own.
        Me.QuickSearchFields.Add("NombreFiscal")
        Me.QuickSearchFields.Add("NombreComercial")
        Me.QuickSearchFields.Add("NIF")
        Me.QuickSearchFields.Add("Telfs")
        Me.QuickSearchFields.Add("Movil")
        ' Each SearchResult pairs the caption shown to the user with the column it displays.
        Me.QuickSearchResults.Add(New SearchResult("DNI / NIF", "NIF"))
        Me.QuickSearchResults.Add(New SearchResult("Nombre Fiscal", "NombreFiscal"))
        Me.QuickSearchResults.Add(New SearchResult("Nombre Comercial", "NombreComercial"))
        Me.QuickSearchResults.Add(New SearchResult("Teléfono", "Telfs"))

        RaiseEvent Load(Me, EventArgs.Empty)
    End Sub

#Region "Datos Generales"
    ''' <summary>
    ''' Every property in this class carries ReadOnly(True) and Browsable(False). These
    ''' component-model attributes hide the property from designers and property grids, and the
    ''' setters still write to the record. Most getters return whatever MyBase.Item holds and rely
    ''' on VB's implicit conversion to the declared type.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Nombre As String
        Get
            Return MyBase.Item("Nombre")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Nombre") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Apellido1 As String
        Get
            Return MyBase.Item("Apellido1")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Apellido1") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Apellido2 As String
        Get
            Return MyBase.Item("Apellido2")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Apellido2") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property NombreFiscal As String
        Get
            Return MyBase.Item("NombreFiscal")
        End Get
        Set(ByVal value As String)
            MyBase.Item("NombreFiscal") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property NombreComercial As String
        Get
            Return MyBase.Item("NombreComercial")
        End Get
        Set(ByVal value As String)
            MyBase.Item("NombreComercial") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Domicilio As String
        Get
            Return MyBase.Item("Domicilio")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Domicilio") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Poblacion As String
        Get
            Return MyBase.Item("Poblacion")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Poblacion") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Provincia As String
        Get
            Return MyBase.Item("Provincia")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Provincia") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property CP As String
        Get
            Return MyBase.Item("CP")
        End Get
        Set(ByVal value As String)
            MyBase.Item("CP") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Fax As String
        Get
            Return MyBase.Item("Fax")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Fax") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Telfs As String
        Get
            Return MyBase.Item("Telfs")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Telfs") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Movil As String
        Get
            Return MyBase.Item("Movil")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Movil") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property NIF As String
        Get
            Return MyBase.Item("NIF")
        End Get
        Set(ByVal value As String)
            MyBase.Item("NIF") = value
        End Set
    End Property
    ''' <summary>
    ''' The value is stored as a Byte so the column stays numeric. An empty column reads back as
    ''' Nothing instead of the enum's zero member. For example, setting a member whose underlying
    ''' value is 2 stores 2, and reading 2 casts back to that member.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property TipoNIF As TiposDeDocumentoIVA?
        Get
            If MyBase.Item("TipoNIF") Is Nothing Then Return Nothing
            Return CType(CByte(MyBase.Item("TipoNIF")), TiposDeDocumentoIVA)
        End Get
        Set(ByVal value As TiposDeDocumentoIVA?)
            If value.HasValue Then
                MyBase.Item("TipoNIF") = CByte(value.Value)
            Else
                MyBase.Item("TipoNIF") = Nothing
            End If
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Email As String
        Get
            Return MyBase.Item("Email")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Email") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Web As String
        Get
            Return MyBase.Item("Web")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Web") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Pais As String
        Get
            Return MyBase.Item("Pais")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Pais") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Observaciones As String
        Get
            Return MyBase.Item("Observaciones")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Observaciones") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property NoPublicidad As Boolean
        Get
            Return MyBase.Item("NoPublicidad")
        End Get
        Set(ByVal value As Boolean)
            MyBase.Item("NoPublicidad") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property NoSumaPuntos As Boolean
        Get
            Return MyBase.Item("NoSumaPuntos")
        End Get
        Set(ByVal value As Boolean)
            MyBase.Item("NoSumaPuntos") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property FirmaSepa As Boolean
        Get
            Return MyBase.Item("FirmaSepa")
        End Get
        Set(ByVal value As Boolean)
            MyBase.Item("FirmaSepa") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property FirmaB2B As Boolean
        Get
            Return MyBase.Item("FirmaB2B")
        End Get
        Set(ByVal value As Boolean)
            MyBase.Item("FirmaB2B") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property FirmaLOPD As Boolean
        Get
            Return MyBase.Item("FirmaLOPD")
        End Get
        Set(ByVal value As Boolean)
            MyBase.Item("FirmaLOPD") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property FacturaEmail As Boolean
        Get
            Return MyBase.Item("FacturaEmail")
        End Get
        Set(ByVal value As Boolean)
            MyBase.Item("FacturaEmail") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property AccesoWeb As Boolean
        Get
            Return MyBase.Item("AccesoWeb")
        End Get
        Set(ByVal value As Boolean)
            MyBase.Item("AccesoWeb") = value
        End Set
    End Property
    ''' <summary>
    ''' Kept as encrypted bytes. The getter decrypts with the same fixed key material as
    ''' TarjetaNumero, TarjetaCVC and the shared DecryptPassword, so all four read one byte format.
    ''' An empty or null string clears the column, and an empty column reads back as String.Empty,
    ''' so no password and an empty password look the same.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property PasswordWeb As String
        Get
            If MyBase.Item("PasswordWeb") Is Nothing Then Return String.Empty
            Return Rijndael.DecryptBytes(CType(MyBase.Item("PasswordWeb"), Byte()), "PRIBEZA Gestion", "Password Save")
        End Get
        Set(ByVal value As String)
            MyBase.Item("PasswordWeb") = If(String.IsNullOrEmpty(value), Nothing, Rijndael.EncryptToBytes(value, "PRIBEZA Gestion", "Password Save"))
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property FacturaElectronica As Boolean
        Get
            Return MyBase.Item("FacturaElectronica")
        End Get
        Set(ByVal value As Boolean)
            MyBase.Item("FacturaElectronica") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Vendedor As String
        Get
            Return MyBase.Item("Vendedor")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Vendedor") = value
        End Set
    End Property
    ''' <summary>
    ''' Falls back to the session's current vendedor when the customer has none. VB compares a
    ''' Nothing string as equal to String.Empty, so a null column also falls back. For example,
    ''' Vendedor "" or Nothing returns Preferences.CurrentVendedor, while "V01" returns "V01".
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public ReadOnly Property ComputedVendedor As String
        Get
            If Me.Vendedor <> String.Empty Then Return Me.Vendedor Else Return Preferences.CurrentVendedor
        End Get
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Zona As String
        Get
            Return MyBase.Item("Zona")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Zona") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Sector As String
        Get
            Return MyBase.Item("Sector")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Sector") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property SubSector As String
        Get
            Return MyBase.Item("SubSector")
        End Get
        Set(ByVal value As String)
            MyBase.Item("SubSector") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property FechaUltVent As Date?
        Get
            Return MyBase.Item("FechaUltVent")
        End Get
        Set(ByVal value As Date?)
            MyBase.Item("FechaUltVent") = value
        End Set
    End Property
    ''' <summary>
    ''' Declared as a non-nullable Date. It relies on the default function registered in the
    ''' constructor to give new records a value.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property FechaCrea As Date
        Get
            Return MyBase.Item("FechaCrea")
        End Get
        Set(ByVal value As Date)
            MyBase.Item("FechaCrea") = value
        End Set
    End Property
#End Region

#Region "Riesgo"
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property RiesgoCompañia As String
        Get
            Return MyBase.Item("RiesgoCompañia")
        End Get
        Set(ByVal value As String)
            MyBase.Item("RiesgoCompañia") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property RiesgoFecha As Date?
        Get
            Return MyBase.Item("RiesgoFecha")
        End Get
        Set(ByVal value As Date?)
            MyBase.Item("RiesgoFecha") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property RiesgoSolicitado As Decimal?
        Get
            Return MyBase.Item("RiesgoSolicitado")
        End Get
        Set(ByVal value As Decimal?)
            MyBase.Item("RiesgoSolicitado") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property RiesgoConcedido As Decimal?
        Get
            Return MyBase.Item("RiesgoConcedido")
        End Get
        Set(ByVal value As Decimal?)
            MyBase.Item("RiesgoConcedido") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property RiesgoAutorizado As Decimal?
        Get
            Return MyBase.Item("RiesgoAutorizado")
        End Get
        Set(ByVal value As Decimal?)
            MyBase.Item("RiesgoAutorizado") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property RiesgoUtilizado As Decimal?
        Get
            Return MyBase.Item("RiesgoUtilizado")
        End Get
        Set(ByVal value As Decimal?)
            MyBase.Item("RiesgoUtilizado") = value
        End Set
    End Property
    ''' <summary>
    ''' Computed on each read rather than taken from the stored column. It is RiesgoAutorizado minus
    ''' RiesgoUtilizado when both are present, and Nothing when either is missing. For example, 5000
    ''' authorized and 1200 used gives 3800. 5000 authorized with no used figure gives Nothing, not
    ''' 5000. A used amount above the authorized one gives a negative result.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public ReadOnly Property RiesgoDisponible As Decimal?
        Get
            Dim A As Decimal? = RiesgoAutorizado, U As Decimal? = RiesgoUtilizado
            If A.HasValue And U.HasValue Then
                Return A.GetValueOrDefault - U.GetValueOrDefault
            Else
                Return Nothing
            End If
        End Get
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property RiesgoDiasVcto As Short?
        Get
            Return MyBase.Item("RiesgoDiasVcto")
        End Get
        Set(ByVal value As Short?)
            MyBase.Item("RiesgoDiasVcto") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property RiesgoReferencia As String
        Get
            Return MyBase.Item("RiesgoReferencia")
        End Get
        Set(ByVal value As String)
            MyBase.Item("RiesgoReferencia") = value
        End Set
    End Property
#End Region

#Region "Precios y descuentos"
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Tarifa As String
        Get
            Return MyBase.Item("Tarifa")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Tarifa") = value
        End Set
    End Property
    ''' <summary>
    ''' Uses the same fallback rule as ComputedVendedor, but the default is the current company's
    ''' Tarifa instead of a session value. An empty or null customer tariff yields the company's
    ''' tariff.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public ReadOnly Property ComputedTarifa As String
        Get
            If Me.Tarifa <> String.Empty Then Return Me.Tarifa Else Return Preferences.CurrentEmpresa.Tarifa
        End Get
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property DtoGral As Decimal
        Get
            Return MyBase.Item("DtoGral")
        End Get
        Set(ByVal value As Decimal)
            MyBase.Item("DtoGral") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property DtoPPag As Decimal
        Get
            Return MyBase.Item("DtoPPag")
        End Get
        Set(ByVal value As Decimal)
            MyBase.Item("DtoPPag") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property TarjetaDTo As String
        Get
            Return MyBase.Item("TarjetaDTo")
        End Get
        Set(ByVal value As String)
            MyBase.Item("TarjetaDTo") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property RappelPeriodo As Byte
        Get
            Return MyBase.Item("RappelPeriodo")
        End Get
        Set(ByVal value As Byte)
            MyBase.Item("RappelPeriodo") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property RappelAlbaran As Decimal
        Get
            Return MyBase.Item("RappelAlbaran")
        End Get
        Set(ByVal value As Decimal)
            MyBase.Item("RappelAlbaran") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Grupo As String
        Get
            Return MyBase.Item("Grupo")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Grupo") = value
        End Set
    End Property
#End Region

#Region "Bloqueos"
    ''' <summary>
    ''' The setter stores the enum's underlying value as a Byte in the numeric column. The getter
    ''' converts the stored number back to LockTypes implicitly.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property TipoBloqueo As LockTypes
        Get
            Return MyBase.Item("TipoBloqueo")
        End Get
        Set(ByVal value As LockTypes)
            MyBase.Item("TipoBloqueo") = CByte(value)
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property TextoBloqueo As String
        Get
            Return MyBase.Item("TextoBloqueo")
        End Get
        Set(ByVal value As String)
            MyBase.Item("TextoBloqueo") = value
        End Set
    End Property
#End Region

#Region "Cuentas"
    ''' <summary>
    ''' The setter narrows the enum to Byte and then widens it to Integer before storing. An
    ''' underlying value above 255 throws an OverflowException at CByte and is never written.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property RegimenIVA As RegimenesDeIva
        Get
            Return MyBase.Item("RegimenIVA")
        End Get
        Set(ByVal value As RegimenesDeIva)
            MyBase.Item("RegimenIVA") = CType(CByte(value), Integer)
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Periodo As String
        Get
            Return MyBase.Item("Periodo")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Periodo") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property NuCopFact As Byte?
        Get
            Return MyBase.Item("NuCopFact")
        End Get
        Set(ByVal value As Byte?)
            MyBase.Item("NuCopFact") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property SerieFact As String
        Get
            Return MyBase.Item("SerieFact")
        End Get
        Set(ByVal value As String)
            MyBase.Item("SerieFact") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property EmailFacturas As String
        Get
            Return MyBase.Item("EmailFacturas")
        End Get
        Set(ByVal value As String)
            MyBase.Item("EmailFacturas") = value
        End Set
    End Property
#End Region

#Region "Forma de page y bancos"
    ''' <summary>
    ''' The FPago value stored for this customer. ComputedFPago substitutes the company default when
    ''' it is empty.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property FPago As String
        Get
            Return MyBase.Item("FPago")
        End Get
        Set(ByVal value As String)
            MyBase.Item("FPago") = value
        End Set
    End Property
    ''' <summary>
    ''' Uses the same fallback as ComputedTarifa, applied to the payment method. The result is typed
    ''' as Object, so callers receive whatever the company's FPago returns when the customer's own
    ''' value is empty or null.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public ReadOnly Property ComputedFPago As Object
        Get
            If Me.FPago <> String.Empty Then Return Me.FPago Else Return Preferences.CurrentEmpresa.FPago
        End Get
    End Property
    ''' <summary>
    ''' An empty column reads as Nothing. Otherwise the stored number is narrowed to Byte with
    ''' CByte, which throws if the value exceeds 255. DiaPago2 and DiaPago3 follow the same pattern.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property DiaPago1 As Byte?
        Get
            If MyBase.Item("DiaPago1") Is Nothing Then Return Nothing
            Return CByte(MyBase.Item("DiaPago1"))
        End Get
        Set(ByVal value As Byte?)
            MyBase.Item("DiaPago1") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property DiaPago2 As Byte?
        Get
            If MyBase.Item("DiaPago2") Is Nothing Then Return Nothing
            Return CByte(MyBase.Item("DiaPago2"))
        End Get
        Set(ByVal value As Byte?)
            MyBase.Item("DiaPago2") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property DiaPago3 As Byte?
        Get
            If MyBase.Item("DiaPago3") Is Nothing Then Return Nothing
            Return CByte(MyBase.Item("DiaPago3"))
        End Get
        Set(ByVal value As Byte?)
            MyBase.Item("DiaPago3") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property MesSinPago As Byte
        Get
            Return MyBase.Item("MesSinPago")
        End Get
        Set(ByVal value As Byte)
            MyBase.Item("MesSinPago") = value
        End Set
    End Property
    ''' <summary>
    ''' Encrypted in the same way as PasswordWeb. An empty string clears the column, and an empty
    ''' column reads back as String.Empty.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property TarjetaNumero As String
        Get
            If MyBase.Item("TarjetaNumero") Is Nothing Then Return String.Empty
            Return Rijndael.DecryptBytes(CType(MyBase.Item("TarjetaNumero"), Byte()), "PRIBEZA Gestion", "Password Save")
        End Get
        Set(ByVal value As String)
            MyBase.Item("TarjetaNumero") = If(String.IsNullOrEmpty(value), Nothing, Rijndael.EncryptToBytes(value, "PRIBEZA Gestion", "Password Save"))
        End Set
    End Property
    ''' <summary>
    ''' The getter decrypts with the same key material as PasswordWeb, and an empty column gives
    ''' String.Empty.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property TarjetaCVC As String
        Get
            If MyBase.Item("TarjetaCVC") Is Nothing Then Return String.Empty
            Return Rijndael.DecryptBytes(CType(MyBase.Item("TarjetaCVC"), Byte()), "PRIBEZA Gestion", "Password Save")
        End Get
        Set(ByVal value As String)
            MyBase.Item("TarjetaCVC") = Nothing
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property TarjetaCaduca As Date?
        Get
            Return MyBase.Item("TarjetaCaduca")
        End Get
        Set(ByVal value As Date?)
            MyBase.Item("TarjetaCaduca") = value
        End Set
    End Property
#End Region

#Region "Puntos"
    ''' <summary>
    ''' A second lookup key. SearchByCode matches the raw input against this column as well as the
    ''' padded ID.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property CodigoAlternativo As String
        Get
            Return MyBase.Item("CodigoAlternativo")
        End Get
        Set(ByVal value As String)
            MyBase.Item("CodigoAlternativo") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property PuntosAcumulados As Integer
        Get
            Return MyBase.Item("PuntosAcumulados")
        End Get
        Set(ByVal value As Integer)
            MyBase.Item("PuntosAcumulados") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property PuntosConsumidos As Integer
        Get
            Return MyBase.Item("PuntosConsumidos")
        End Get
        Set(ByVal value As Integer)
            MyBase.Item("PuntosConsumidos") = value
        End Set
    End Property
#End Region

#Region "Administraciones Públicas"
    ''' <summary>
    ''' These four codes are the customer's own values. HayCentrosAdmin and the Get* methods near
    ''' the end use them only when no found delegation is supplied.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property OficinaContable As String
        Get
            Return MyBase.Item("CA_OficinaContable")
        End Get
        Set(ByVal value As String)
            MyBase.Item("CA_OficinaContable") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property OrganoGestor As String
        Get
            Return MyBase.Item("CA_OrganoGestor")
        End Get
        Set(ByVal value As String)
            MyBase.Item("CA_OrganoGestor") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property UnidadTramitadora As String
        Get
            Return MyBase.Item("CA_UndTramitadora")
        End Get
        Set(ByVal value As String)
            MyBase.Item("CA_UndTramitadora") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property OrganoProponente As String
        Get
            Return MyBase.Item("CA_OrganoProponente")
        End Get
        Set(ByVal value As String)
            MyBase.Item("CA_OrganoProponente") = value
        End Set
    End Property
#End Region

#Region "Impresion"
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property PlantillaPresupuesto As String
        Get
            Return MyBase.Item("PlantillaPresupuesto")
        End Get
        Set(ByVal value As String)
            MyBase.Item("PlantillaPresupuesto") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property PlantillaPedido As String
        Get
            Return MyBase.Item("PlantillaPedido")
        End Get
        Set(ByVal value As String)
            MyBase.Item("PlantillaPedido") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property PlantillaAlbaran As String
        Get
            Return MyBase.Item("PlantillaAlbaran")
        End Get
        Set(ByVal value As String)
            MyBase.Item("PlantillaAlbaran") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property PlantillaFactura As String
        Get
            Return MyBase.Item("PlantillaFactura")
        End Get
        Set(ByVal value As String)
            MyBase.Item("PlantillaFactura") = value
        End Set
    End Property
#End Region

#Region "Portes y transporte"
    ''' <summary>
    ''' The getter narrows the stored number with CByte before VB converts it to the enum. Under
    ''' CByte a Nothing item becomes 0.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property TipoPortes As Movimientos.Almacen.TiposDePortes
        Get
            Return CByte(MyBase.Item("TipoPortes"))
        End Get
        Set(ByVal value As Movimientos.Almacen.TiposDePortes)
            MyBase.Item("TipoPortes") = CByte(value)
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property Transporte As String
        Get
            Return MyBase.Item("Transporte")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Transporte") = value
        End Set
    End Property
#End Region

#Region "Cuentas contables"
    ''' <summary>
    ''' The four account codes pair by name with the ComentCta* properties that follow, for example
    ''' CuentaCliente with ComentCtaCliente.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property CuentaCliente As String
        Get
            Return MyBase.Item("CuentaCliente")
        End Get
        Set(ByVal value As String)
            MyBase.Item("CuentaCliente") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property CuentaContrapartida As String
        Get
            Return MyBase.Item("CuentaContrapartida")
        End Get
        Set(ByVal value As String)
            MyBase.Item("CuentaContrapartida") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property CuentaEfectos As String
        Get
            Return MyBase.Item("CuentaEfectos")
        End Get
        Set(ByVal value As String)
            MyBase.Item("CuentaEfectos") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property CuentaIRPF As String
        Get
            Return MyBase.Item("CuentaIRPF")
        End Get
        Set(ByVal value As String)
            MyBase.Item("CuentaIRPF") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property ComentCtaCliente As String
        Get
            Return MyBase.Item("ComentCtaCliente")
        End Get
        Set(ByVal value As String)
            MyBase.Item("ComentCtaCliente") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property ComentCtaContrapartida As String
        Get
            Return MyBase.Item("ComentCtaContrapartida")
        End Get
        Set(ByVal value As String)
            MyBase.Item("ComentCtaContrapartida") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property ComentCtaEfectos As String
        Get
            Return MyBase.Item("ComentCtaEfectos")
        End Get
        Set(ByVal value As String)
            MyBase.Item("ComentCtaEfectos") = value
        End Set
    End Property
    <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)>
    Public Property ComentCtaIRPF As String
        Get
            Return MyBase.Item("ComentCtaIRPF")
        End Get
        Set(ByVal value As String)
            MyBase.Item("ComentCtaIRPF") = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Prepares the customer search before the base class handles it. It sets the title, text
    ''' filters over one or more columns, a Vendedor range tied to the Vendedores table, and the
    ''' result columns. The base call is made only after all filters and columns have been added.
    ''' </summary>
    Protected Overrides Sub OnSearchBegin(ByVal e As SearchEventArgs)
        e.Title = "Búsqueda de clientes"

        ' One Vendedores instance serves as the related table for both ends of the range.
        Dim TVendedores As New Vendedores

        ' The array lists the columns each filter applies to. The name filter and the phone filter
        ' each span two columns.
        e.AddTextFilter("Nombre Fiscal o comercial", SearchCondition.Contains, {"NombreFiscal", "NombreComercial"})
        e.AddTextFilter("Número de teléfono/movil", SearchCondition.Contains, {"Telfs", "Movil"})
        e.AddTextFilter("NIF o DNI", SearchCondition.Contains, {"NIF"})
        e.AddTextFilter("Domicilio", SearchCondition.Contains, {"Domicilio"})
        e.AddTextFilter("Población", SearchCondition.Contains, {"Poblacion"})

        ' The column is qualified with TableName, and the 3 matches the Vendedor width registered
        ' in the constructor. The lower bound uses GreaterOrEqual and the upper bound uses
        ' LesserOrEqual, so both ends of the range are included.
        e.AddTextFilter("Desde Vendedor", SearchCondition.GreaterOrEqual, True, 3, (New String() {TableName & ".Vendedor"})).RelatedTable = TVendedores
        e.AddTextFilter("Hasta Vendedor", SearchCondition.LesserOrEqual, True, 3, (New String() {TableName & ".Vendedor"})).RelatedTable = TVendedores

        e.AddColumn("Nombre Fiscal", "NombreFiscal")
        e.AddColumn("Nombre Comercial", "NombreComercial")
        e.AddColumn("Teléfonos", "Telfs")
        e.AddColumn("NIF/DNI", "NIF")
        e.AddColumn("Población", "Poblacion")

        MyBase.OnSearchBegin(e)
    End Sub

    ''' <summary>
    ''' Shared, so a caller holding raw bytes from its own query can decode them without loading a
    ''' record. It uses the same key material as the encrypted properties.
    ''' </summary>
    Public Shared Function DecryptPassword(ByVal Password As Byte()) As String
        Return Rijndael.DecryptBytes(Password, "PRIBEZA Gestion", "Password Save")
    End Function

    ''' <summary>
    ''' Returns True when the NIF already belongs to another customer or to any row in
    ''' ClientesPotenciales. Empty, null or whitespace-only input returns False without querying, so
    ''' blank NIFs never count as duplicates. ExcludeID keeps the customer being edited from
    ''' matching itself. The ClientesPotenciales part has no such exclusion.
    ''' </summary>
    Public Function NifDuplicado(ByVal Nif As String, ByVal ExcludeID As String) As Boolean
        If String.IsNullOrEmpty(Nif) Then Return False
        If Nif.Trim = String.Empty Then Return False

        ' UNION ALL collects hits from both tables, and the outer SELECT returns 1 for each hit.
        ' The scalar is 1 whenever at least one hit exists. For example, NIF "X1" held only by
        ' customer 000005, checked with ExcludeID 000005, returns no rows and gives False.
        Dim SQL As String = String.Format("SELECT 1 FROM (SELECT 1 AS uno FROM {0}.Clientes WHERE NIF = @NIF AND ID <> @ID UNION ALL SELECT 1 FROM {1}.ClientesPotenciales WHERE NIF = @NIF) X", [Schema], [Schema])

        Return (ICONN.ExecuteScalar(SQL, {New SqlClient.SqlParameter("@NIF", Nif), New SqlClient.SqlParameter("@ID", ExcludeID)}) = 1)
    End Function

    Public Sub FillHistVentas(ByVal Control As Pribeza.WinForms.ListView)
        Dim SQL As String = My.Resources.DbQueriesAlmacen.GetHistVentaCli.Replace("CODEMP", Me.Schema)
        Dim CLI As New SqlClient.SqlParameter("@Cliente", Me.ID)
        Dim FMT As New List(Of SearchResult.ResultFormat)
        For Each COL As ColumnHeader In Control.Columns
            FMT.Add(New SearchResult.ResultFormat)
        Next

        ' Units and sale prices use the company's configured decimals. Index 12 is fixed at 2
        ' decimals.
        FMT(6).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        FMT(7).Decimals = Preferences.CurrentEmpresa.DecimalesVenta
        FMT(12).Decimals = 2
        FMT(13).Decimals = Preferences.CurrentEmpresa.DecimalesVenta

        ' BeginUpdate stops repainting while the data is swapped and the columns are sized, first
        ' by content and then by header. EndUpdate repaints once at the end.
        Control.BeginUpdate()
        Control.SetVirtualData(ICONN.ExecuteReadToTable(SQL, {CLI}), FMT)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Control.EndUpdate()
    End Sub

    Public Sub FillHistVentas(ByVal Control As Pribeza.WinForms.ListView, ByVal Articulo As String)
        Dim SQL As String = String.Format(My.Resources.DbQueriesAlmacen.GetHistVentaArt_Det, [Schema], String.Empty)
        Dim ART As New SqlClient.SqlParameter("@Articulo", Articulo)
        Dim CLI As New SqlClient.SqlParameter("@Cliente", Me.ID)
        Dim FMT As New List(Of SearchResult.ResultFormat)
        For Each COL As ColumnHeader In Control.Columns
            FMT.Add(New SearchResult.ResultFormat)
        Next

        FMT(8).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        FMT(9).Decimals = Preferences.CurrentEmpresa.DecimalesVenta
        FMT(13).Decimals = 2
        FMT(14).Decimals = Preferences.CurrentEmpresa.DecimalesVenta

        Control.BeginUpdate()
        Control.SetVirtualData(ICONN.ExecuteReadToTable(SQL, {ART, CLI}), FMT)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Control.EndUpdate()
    End Sub

    ''' <summary>
    ''' Uses the same column layout and formats as the article overload of FillHistVentas, but reads
    ''' from the GetHistPresupuestoArt_Det query. The control likewise needs at least 15 columns.
    ''' </summary>
    Public Sub FillHistPresupuestos(ByVal Control As Pribeza.WinForms.ListView, ByVal Articulo As String)
        Dim SQL As String = String.Format(My.Resources.DbQueriesAlmacen.GetHistPresupuestoArt_Det, [Schema], String.Empty)
        Dim ART As New SqlClient.SqlParameter("@Articulo", Articulo)
        Dim CLI As New SqlClient.SqlParameter("@Cliente", Me.ID)
        Dim FMT As New List(Of SearchResult.ResultFormat)
        For Each COL As ColumnHeader In Control.Columns
            FMT.Add(New SearchResult.ResultFormat)
        Next

        FMT(8).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        FMT(9).Decimals = Preferences.CurrentEmpresa.DecimalesVenta
        FMT(13).Decimals = 2
        FMT(14).Decimals = Preferences.CurrentEmpresa.DecimalesVenta

        Control.BeginUpdate()
        Control.SetVirtualData(ICONN.ExecuteReadToTable(SQL, {ART, CLI}), FMT)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Control.EndUpdate()
    End Sub

    ''' <summary>
    ''' Fills a summary for this customer over an inclusive range ending at Inicio, grouped by the
    ''' dimension chosen by Tipo. Each case fills the same resource query with the schema, a table
    ''' name and the linking column. A Tipo outside the listed cases leaves SQL empty. A TOTAL row
    ''' is appended and the rows are sorted on column 3.
    ''' </summary>
    Public Sub FillDiagVentas(ByVal Control As Pribeza.WinForms.ListView, ByVal Inicio As Integer, ByVal Cuantos As Byte, ByVal Tipo As TipoDiagramaHistorico)
        Dim SQL As String = String.Empty

        Select Case Tipo
            Case TipoDiagramaHistorico.Articulos : SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagVentaCli, [Schema], "Articulos", "ID")
            Case TipoDiagramaHistorico.Familias : SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagVentaCli, [Schema], "Familias", "Familia")
            Case TipoDiagramaHistorico.SubFamilias : SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagVentaCli, [Schema], "SubFamilias", "SubFamilia")
            Case TipoDiagramaHistorico.Tipos : SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagVentaCli, [Schema], "TiposArticulo", "Tipo")
            Case TipoDiagramaHistorico.Modelos : SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagVentaCli, [Schema], "Modelos", "Modelo")
            Case TipoDiagramaHistorico.Marcas : SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagVentaCli, [Schema], "Marcas", "Marca")
            Case TipoDiagramaHistorico.Proveedores : SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagVentaCli, [Schema], "Proveedores", "Proveedor")
        End Select

        Dim CLI As New SqlClient.SqlParameter("@Cliente", Me.ID)
        ' The range ends at Inicio and covers Cuantos values. For example, Inicio 10 with Cuantos
        ' 3 gives @Desde 8 and @Hasta 10. Cuantos - 1 is evaluated as Integer, so Cuantos 0 gives
        ' @Desde 11, one above @Hasta.
        Dim DSD As New SqlClient.SqlParameter("@Desde", Inicio - (Cuantos - 1))
        Dim DST As New SqlClient.SqlParameter("@Hasta", Inicio)

        Dim FMT As New List(Of SearchResult.ResultFormat)
        Dim DTA As System.Data.DataTable = ICONN.ExecuteReadToTable(SQL, {CLI, DSD, DST})

        ' When no table comes back, the control is left exactly as it was.
        If DTA Is Nothing Then Return
        ' Column 3 must accept DBNull because the TOTAL row added below leaves that cell empty.
        DTA.Columns(3).AllowDBNull = True

        ' Five formats, one per result column. The first two have no formatting, the third uses
        ' the company's unit decimals, and the last two use 2 decimals.
        FMT.Add(New SearchResult.ResultFormat)
        FMT.Add(New SearchResult.ResultFormat)
        FMT.Add(New SearchResult.ResultFormat With {.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades})
        FMT.Add(New SearchResult.ResultFormat With {.Decimals = 2})
        FMT.Add(New SearchResult.ResultFormat With {.Decimals = 2})

        ' The totals are summed from the rows already in the table, so the TOTAL row covers
        ' exactly what is shown. For example, rows with 4 and 6 units and amounts of 100 and 50
        ' give a TOTAL of 10 and 150.
        Dim SumUni As Decimal, SumImp As Decimal
        For Each ROW As System.Data.DataRow In DTA.Rows
            SumUni += ROW.Item("Unidades")
            SumImp += ROW.Item("Importe")
        Next
        ' The values are positional: empty key, the TOTAL label, the summed units, an empty column
        ' 3 and the summed amount.
        DTA.Rows.Add(String.Empty, "TOTAL", SumUni, DBNull.Value, SumImp)

        Control.SetVirtualData(DTA, FMT)
        ' Right after SetVirtualData the TOTAL row is the last item, so it is coloured here,
        ' before Sort reorders the items by column 3 in descending order.
        Control.Items(Control.Items.Count - 1).BackColor = Color.LightBlue
        Control.Sort(3, SortOrder.Descending)

        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
    End Sub

    ''' <summary>
    ''' Fills a grouped breakdown of this customer's sales for one value of the chosen dimension.
    ''' The resource query's second slot takes the WHERE clause and its third slot takes the
    ''' customer restriction. An empty Filtro takes the first branch and adds no WHERE. A Nothing
    ''' Filtro skips that branch, reaches the Tipo branch and is bound as an empty string, so it
    ''' matches rows whose column is null or empty.
    ''' </summary>
    Public Sub FillDiagVentas(ByVal Control As Pribeza.WinForms.ListView, ByVal Inicio As Integer, ByVal Cuantos As Byte, ByVal Filtro As String, ByVal Tipo As TipoDiagramaHistorico)
        Dim SQL As String = String.Empty
        If Filtro IsNot Nothing AndAlso Filtro = String.Empty Then
            SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagVentaArt_Det, [Schema], String.Empty, "AND Cliente = @Cliente")
        ElseIf Tipo = TipoDiagramaHistorico.Articulos Then
            SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagVentaArt_Det, [Schema], "WHERE ISNULL(A.Articulo, '') = @Filtro", "AND Cliente = @Cliente")
        ElseIf Tipo = TipoDiagramaHistorico.Familias Then
            SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagVentaArt_Det, [Schema], "WHERE ISNULL(B.Familia, '') = @Filtro", "AND Cliente = @Cliente")
        ElseIf Tipo = TipoDiagramaHistorico.SubFamilias Then
            SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagVentaArt_Det, [Schema], "WHERE ISNULL(B.SubFamilia, '') = @Filtro", "AND Cliente = @Cliente")
        ElseIf Tipo = TipoDiagramaHistorico.Tipos Then
            SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagVentaArt_Det, [Schema], "WHERE ISNULL(B.Tipo, '') = @Filtro", "AND Cliente = @Cliente")
        ElseIf Tipo = TipoDiagramaHistorico.Modelos Then
            SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagVentaArt_Det, [Schema], "WHERE ISNULL(B.Modelo, '') = @Filtro", "AND Cliente = @Cliente")
        ElseIf Tipo = TipoDiagramaHistorico.Marcas Then
            SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagVentaArt_Det, [Schema], "WHERE ISNULL(B.Marca, '') = @Filtro", "AND Cliente = @Cliente")
        ElseIf Tipo = TipoDiagramaHistorico.Proveedores Then
            SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagVentaArt_Det, [Schema], "WHERE ISNULL(B.Proveedor, '') = @Filtro", "AND Cliente = @Cliente")
        End If

        ' If(Filtro, String.Empty) binds a null Filtro as an empty string, which is why the
        ' ISNULL(..., '') comparisons can match rows that have no value.
        Dim FLT As New SqlClient.SqlParameter("@Filtro", If(Filtro, String.Empty))
        Dim DSD As New SqlClient.SqlParameter("@Desde", Inicio - (Cuantos - 1))
        Dim DST As New SqlClient.SqlParameter("@Hasta", Inicio)
        Dim CLI As New SqlClient.SqlParameter("@Cliente", Me.ID)

        ' The items, the groups and the sorter are cleared before filling, so rows keep the order
        ' in which the query returns them.
        Control.Items.Clear()
        Control.Groups.Clear()
        Control.ListViewItemSorter = Nothing

        ' The reader is disposed by Using on every path, including the early Return.
        Using RDR As SqlClient.SqlDataReader = ICONN.ExecuteRead(SQL, {FLT, DSD, DST, CLI})

            ' When no reader comes back the control stays empty from the clearing above.
            ' BeginUpdate has not been called yet, so no EndUpdate is owed.
            If RDR Is Nothing Then Return
            Dim Grupos As New Dictionary(Of String, ListViewGroup)
            Dim Fila As ListViewItem

            Control.BeginUpdate()

            Do While RDR.Read
                ' A Mes of 13 marks the query's totals row. Any other value is a month number,
                ' shown as the current culture's month name in title case. For example, 3 gives
                ' that culture's third month name.
                If RDR("Mes") = 13 Then
                    Fila = New ListViewItem("TOTAL")
                    Fila.BackColor = Color.AliceBlue
                Else
                    Fila = New ListViewItem(Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(CInt(RDR("Mes")))))
                End If
                ' The numbers are formatted to text here, unlike the virtual-data fills. Units use
                ' the company's decimals and the other figures use 2.
                Fila.SubItems.Add(FormatNumber(RDR("Unidades"), Preferences.CurrentEmpresa.DecimalesUnidades))
                Fila.SubItems.Add(FormatNumber(RDR("Importe"), 2))
                Fila.SubItems.Add(FormatNumber(RDR("Beneficio"), 2))
                Fila.SubItems.Add(FormatNumber(RDR("Margen"), 2))
                ' A Desviacion of zero shows as a blank cell instead of a formatted zero.
                Fila.SubItems.Add(If(RDR("Desviacion") = 0, String.Empty, FormatNumber(RDR("Desviacion"), 2)))

                ' One ListViewGroup is created for each distinct Año value the first time that
                ' value appears, and it is reused for later rows. The groups are therefore added
                ' in order of first appearance.
                If Not Grupos.ContainsKey(RDR("Año")) Then
                    Grupos(RDR("Año")) = New ListViewGroup(RDR("Año"))
                    Control.Groups.Add(Grupos(RDR("Año")))
                End If
                Fila.Group = Grupos(RDR("Año"))

                Control.Items.Add(Fila)
            Loop

            ' The groups are expanded and the columns sized only after every row is added, and
            ' EndUpdate then repaints once.
            Control.SetGroupState(Pribeza.WinForms.ListViewGroupState.Expanded)
            Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            Control.EndUpdate()
        End Using
    End Sub

    ''' <summary>
    ''' Returns, through its ByRef arguments, the customer's bank row with the lowest SortIndex,
    ''' which acts as the default. Both outputs become String.Empty when the customer has no bank
    ''' rows. Passing TRS runs the read inside the caller's transaction, so rows written earlier in
    ''' that transaction are visible.
    ''' </summary>
    Public Sub GetDefaultBank(ByRef IBAN As String, ByRef Banco As String, Optional TRS As SqlClient.SqlTransaction = Nothing)
        Dim SQL As String = String.Format("SELECT TOP(1) IBAN, Banco FROM {0}.BancosClientes
                                    WHERE Cliente = @Cliente ORDER BY SortIndex ASC", Schema)
        ' A missing reader and a reader with no rows are handled the same way.
        Using RDR As SqlClient.SqlDataReader = ICONN.ExecuteRead(SQL, TRS, {New SqlClient.SqlParameter("@Cliente", Me.ID)})
            If RDR Is Nothing OrElse Not RDR.Read Then
                IBAN = String.Empty
                Banco = String.Empty
            Else
                IBAN = RDR("IBAN")
                Banco = RDR("Banco")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Returns the Banco column from this customer's bank row whose IBAN matches, taking the lowest
    ''' SortIndex if several match. A null IBAN returns String.Empty without querying.
    ''' </summary>
    Public Function GetSwift(ByVal IBAN As String) As String
        If IBAN Is Nothing Then Return String.Empty

        Dim SQL As String = String.Format("SELECT TOP(1) Banco FROM {0}.BancosClientes
                                    WHERE Cliente = @Cliente AND IBAN = @IBAN ORDER BY SortIndex ASC", Schema)
        ' No matching row and a NULL Banco column both return String.Empty.
        Dim Banco As Object = ICONN.ExecuteScalar(SQL, {New SqlClient.SqlParameter("@Cliente", Me.ID), New SqlClient.SqlParameter("@IBAN", IBAN)})
        If IsDBNull(Banco) OrElse Banco Is Nothing Then
            Return String.Empty
        Else
            Return Banco
        End If
    End Function

    ''' <summary>
    ''' Chooses which set of four administrative codes applies. A delegation that is given and found
    ''' supplies its codes, and otherwise the customer's own codes are used. Returns True when at
    ''' least one code in the chosen set is not empty, and the other set is ignored. For example, a
    ''' found delegation with all four codes empty gives False even if the customer has an
    ''' OficinaContable.
    ''' </summary>
    Public Function HayCentrosAdmin(ByVal TDelegacion As Delegaciones) As Boolean
        If TDelegacion Is Nothing OrElse Not TDelegacion.Found Then
            Return Not String.IsNullOrEmpty(Me.OficinaContable) OrElse
                Not String.IsNullOrEmpty(Me.OrganoGestor) OrElse
                Not String.IsNullOrEmpty(Me.UnidadTramitadora) OrElse
                Not String.IsNullOrEmpty(Me.OrganoProponente)
        Else
            Return Not String.IsNullOrEmpty(TDelegacion.OficinaContable) OrElse
                Not String.IsNullOrEmpty(TDelegacion.OrganoGestor) OrElse
                Not String.IsNullOrEmpty(TDelegacion.UnidadTramitadora) OrElse
                Not String.IsNullOrEmpty(TDelegacion.OrganoProponente)
        End If
    End Function

    ''' <summary>
    ''' This method and the three after it apply the same source choice as HayCentrosAdmin. A caller
    ''' that checks first and then reads gets values from the same set.
    ''' </summary>
    Public Function GetOficinaContable(ByVal TDelegacion As Delegaciones) As String
        If TDelegacion Is Nothing OrElse Not TDelegacion.Found Then Return Me.OficinaContable Else Return TDelegacion.OficinaContable
    End Function

    Public Function GetOrganoGestor(ByVal TDelegacion As Delegaciones) As String
        If TDelegacion Is Nothing OrElse Not TDelegacion.Found Then Return Me.OrganoGestor Else Return TDelegacion.OrganoGestor
    End Function

    Public Function GetUnidadTramitadora(ByVal TDelegacion As Delegaciones) As String
        If TDelegacion Is Nothing OrElse Not TDelegacion.Found Then Return Me.UnidadTramitadora Else Return TDelegacion.UnidadTramitadora
    End Function

    Public Function GetOrganoProponente(ByVal TDelegacion As Delegaciones) As String
        If TDelegacion Is Nothing OrElse Not TDelegacion.Found Then Return Me.OrganoProponente Else Return TDelegacion.OrganoProponente
    End Function

    Public Function SearchByCode(ByVal ID As String) As Boolean
        Dim SQL As String = String.Format("SELECT ID FROM {0} WHERE ID = @ID1 OR CodigoAlternativo = @ID2", SQLTableName)
        ' @ID2 always carries the raw input, plus sign included, so an alternative code that
        ' itself starts with + can still be found.
        Dim S1 As New SqlClient.SqlParameter("@ID1", If(ID.StartsWith("+"), ID.Substring(1).ToUpper.PadLeft(6, "0"c), String.Empty))
        Dim S2 As New SqlClient.SqlParameter("@ID2", ID)

        Dim IdEncontrado As Object = ICONN.ExecuteScalar(SQL, {S1, S2})

        ' Returns False when nothing matched or the found ID is empty, and also when Read returns
        ' False for the found ID. Returns True only after a successful Read.
        If IsDBNull(IdEncontrado) OrElse String.IsNullOrEmpty(IdEncontrado) Then
            Return False
        ElseIf Not Read(IdEncontrado) Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Adds Importe to the stored RiesgoUtilizado of customer CCL inside the caller's transaction.
    ''' CCL need not be the loaded customer, and the values held by this instance are not updated.
    ''' The addition happens in the UPDATE itself, so no prior read is needed, and a negative
    ''' Importe lowers the used risk. For example, 1200 stored plus an Importe of 300 leaves 1500.
    ''' </summary>
    Public Function UpdateRiesgoUtilizado(ByVal TRS As SqlClient.SqlTransaction, ByVal CCL As String, ByVal Importe As Decimal) As Boolean
        Dim SQL As String = String.Format("UPDATE {0}.Clientes SET RiesgoUtilizado = RiesgoUtilizado + @Importe WHERE ID = @CCL", Schema)
        Return ICONN.ExecuteNonQuery(SQL, TRS, {New SqlClient.SqlParameter("@CCL", CCL), New SqlClient.SqlParameter("@Importe", Importe)})
    End Function

End Class
End Namespace
