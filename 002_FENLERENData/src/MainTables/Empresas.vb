' Maps the Main.Empresas table, one row per company, onto a typed data-table class. The
' constructor registers every column with its size and default. Each property then reads or writes
' one column through the base class's string indexer, converting types on the way. A few
' properties do more: the logo is kept as PNG bytes and rebuilt as an Image, decimal and discount
' counts are capped, and the certificate password is stored encrypted. Inserting a company creates
' a database schema named EMP plus its ID and fills it by running embedded SQL scripts in
' sequence, and deleting a company calls a cleanup procedure for that schema, while GetEmpresas
' lists the companies the current user may see after user and group permission filtering.
Imports Pribeza.Data
Imports IO = System.IO
Imports System.Drawing
Imports FENLEREN.Data.Singleton
Imports System.Data.SqlClient
Imports Pribeza.IO.Encription.Rijndael.Rijndael
Imports FENLEREN.Data.Common

Namespace MainTables
'******************************************************************************
'* Clase: Empresas
'* Descripcion: Esquema Principal - Tabla de Empresas
'******************************************************************************


<Auditable("Esquema Principal",
           "Definición de empresas",
           "Empresas")>
Public Class Empresas
	Inherits Common.DataTable

    ''' <summary>
    ''' Kept from the constructor so GetEmpresas can read the current user's ID and group; the base
    ''' class receives only the connection taken from these preferences.
    ''' </summary>
    Private Preferences As AppPreferences

    ''' <summary>
    ''' Uses the application-wide preferences, so callers need not pass any; it chains to the
    ''' constructor below, which does all the setup.
    ''' </summary>
    Public Sub New()
        Me.New(GlobalCompoments.Preferences)
    End Sub

    ''' <summary>
    ''' Every column must be registered here before a property reads or writes it, because each
    ''' accessor below reaches its column only through the base indexer with the same string key
    ''' used in these Add calls.
    ''' </summary>
    Public Sub New(Preferences As AppPreferences)
        ' The base table is bound to whatever connection the preferences hold as current at
        ' construction time; a later change of current connection does not move an existing
        ' instance.
        MyBase.New(Preferences.CurrentConection)
        Me.Preferences = Preferences
        MaxIdLenght = 3
		' Schema and TableName together name Main.Empresas, the same table GetEmpresas queries;
		' the Main schema also holds the CleanUpSchema procedure called on delete.
		Schema = 	 "Main"
		TableName = "Empresas"
		' Text fields take the column name and a maximum length, so for example CP holds at most
		' 10 characters and CIF at most 15.
		FieldCollection.AddText (	 "Grupo", 2, True)
		FieldCollection.AddNumeric (	 "TipoPersona")
		FieldCollection.AddText (	 "Nombre", 100)
		FieldCollection.AddText (	 "Apellido1", 50)
		FieldCollection.AddText (	 "Apellido2", 50)
        FieldCollection.AddText(	 "NombreFiscal", 200)
        FieldCollection.AddText(	 "NombreComercial", 200)
        FieldCollection.AddText (	 "Domicilio", 100)
		FieldCollection.AddText (	 "CP", 10)
		FieldCollection.AddText (	 "Poblacion", 100)
		FieldCollection.AddText (	 "Provincia", 100)
		' The column is named CIF but is exposed through the NIF property further down; there is
		' no NIF column.
		FieldCollection.AddText (	 "CIF", 15)
		FieldCollection.AddText (	 "Tlf", 25)
		FieldCollection.AddText (	 "Fax", 15)
		FieldCollection.AddText (	 "Email", 50)
		FieldCollection.AddText (	 "Web", 50)
		FieldCollection.AddText(	 "NombreContacto", "Contacto", 50)
		FieldCollection.AddText (	 "TelfContacto", 15)
		FieldCollection.AddText (	 "RegMercantil", 500)
		FieldCollection.AddText (	 "LOPD", 2000)
		' Binary column that holds the logo as the PNG bytes written by the Logotipo property.
		FieldCollection.AddBinary (	 "Logotipo")
		' The properties for these numeric columns expose enum types; their setters narrow the
		' enum to Byte before storing, except TipoDtoClientes, which stores an Integer.
		FieldCollection.AddNumeric (	 "TipoNombreFiscal")
		FieldCollection.AddNumeric (	 "TipoCalculoDtos")
		FieldCollection.AddBoolean (	 "GestionaUdMedida")
		FieldCollection.AddBoolean (	 "GestionaLotes")
		FieldCollection.AddBoolean (	 "GestionaCaducidad")
		FieldCollection.AddBoolean (	 "GestionaVariantes")
		FieldCollection.AddBoolean (	 "AlmacenPorLinea")
		FieldCollection.AddBoolean (	 "ServirPedido_Sin_AlmacenAutomatico")
		FieldCollection.AddBoolean (	 "UbicacionesCaoticas")
		FieldCollection.AddNumeric (	 "LoteAutomatico")
		' DefaultValue is set on the field object each Add call returns, e.g. CdArChars defaults
		' to 6, and the decimal counts below default to 2, 3 and 0, all within the caps enforced
		' by DecimalesVenta, DecimalesCompra and DecimalesUnidades.
		FieldCollection.AddBoolean (	 "CdArFixed").DefaultValue = True
		FieldCollection.AddNumeric (	 "CdArChars").DefaultValue = 6
		FieldCollection.AddNumeric (	 "DecVenta").DefaultValue = 2
		FieldCollection.AddNumeric (	 "DecCompra").DefaultValue = 3
		FieldCollection.AddNumeric (	 "DecUds").DefaultValue = 0
		' Discount counts default to 1; the DescuentosCompra and DescuentosVenta properties cap
		' them at 3 on both read and write.
		FieldCollection.AddNumeric (	 "DtosCompra").DefaultValue = 1
		FieldCollection.AddNumeric (	 "DtosVenta").DefaultValue = 1
		FieldCollection.AddNumeric (	 "DefaultImageFormat").DefaultValue = 0
		FieldCollection.AddText (	 "IvaPortes", true)
		FieldCollection.AddBoolean (	 "BloqueoRoturaStock")
		FieldCollection.AddNumeric (	 "TipoDtoClientes")
		FieldCollection.AddBoolean (	 "IvaIncluidoAlbaranes")
		FieldCollection.AddBoolean (	 "MostrarMargenesMovimientos")
		FieldCollection.AddBoolean (	 "PrecioPorCantidad")
		FieldCollection.AddBoolean (	 "ColoreaPreciosManuales")
		FieldCollection.AddBoolean (	 "BloqueCambioArticuloTickets")
		' One series field per document type, each up to 20 characters.
		FieldCollection.AddText (	 "SerieTicket", 20)
		FieldCollection.AddText (	 "SeriePresupVenta", 20)
		FieldCollection.AddText (	 "SeriePedidoVenta", 20)
		FieldCollection.AddText (	 "SerieAlbaranVenta", 20)
		FieldCollection.AddText (	 "SerieFacturaVenta", 20)
		FieldCollection.AddText (	 "SeriePresupCompra", 20)
		FieldCollection.AddText (	 "SeriePedidoCompra", 20)
		FieldCollection.AddText (	 "SerieAlbaranCompra", 20)
		FieldCollection.AddText (	 "SerieDevCompra", 20)
		' DefaultCustomer is limited to 6 characters.
		FieldCollection.AddText (	 "DefaultCustomer", 6)
		FieldCollection.AddBoolean (	 "LineaRapida").DefaultValue = True
		FieldCollection.AddBoolean (	 "UnirLineas").DefaultValue = True
		FieldCollection.AddBoolean (	 "AutoImprimir").DefaultValue = True
		' CambioEuroPuntos, DtoTicketPuntos, DiasValidezPresupuestos, DiasEntregaPedidos and
		' BackColor are declared with an extra True argument and exposed through nullable
		' properties, so an empty value reaches callers as Nothing.
		FieldCollection.AddNumeric (	 "CambioEuroPuntos", True)
		FieldCollection.AddNumeric (	 "DtoTicketPuntos", 2, True)
		FieldCollection.AddText (	 "FPago", 3)
		' Tarifa is two characters wide and defaults to "01".
		FieldCollection.AddText (	 "Tarifa", 2).DefaultValue = "01"
		FieldCollection.AddNumeric(	 "DiasValidezPresupuestos", True).DefaultValue = 30
		FieldCollection.AddNumeric (	 "DiasEntregaPedidos", True).DefaultValue = 30
		' PgcChars defaults to 9; unlike the decimal counts, its property applies no cap.
		FieldCollection.AddNumeric (	 "PgcChars").DefaultValue = 9
		FieldCollection.AddBoolean (	 "CopiaFechasFactRecb").DefaultValue = True
		FieldCollection.AddBoolean (	 "ApuntesNegativos").DefaultValue = True
		FieldCollection.AddNumeric (	 "TipoCtaRemesas")
		FieldCollection.AddBoolean (	 "IvaDiferido")
		' Every accounting account field from here to CtaIVANoDeducible is 12 characters wide.
		FieldCollection.AddText (	 "CtaRemesas", 12)
		FieldCollection.AddText (	 "CtaVentas", 12)
		FieldCollection.AddText (	 "CtaVentasRectificativas", 12)
		FieldCollection.AddText (	 "CtaCompras", 12)
		FieldCollection.AddText (	 "CtaDtoPpVentas", 12)
		FieldCollection.AddText (	 "CtaDtoPpCompras", 12)
		FieldCollection.AddText (	 "CtaRetencionVentas", 12)
		FieldCollection.AddText (	 "CtaRetencionCompras", 12)
		FieldCollection.AddText (	 "CtaIrpfVentas", 12)
		FieldCollection.AddText (	 "CtaIrpfCompras", 12)
		FieldCollection.AddText (	 "CtaPortesVentas", 12)
		FieldCollection.AddText (	 "CtaPortesCompras", 12)
		FieldCollection.AddText (	 "CtaRappelVentas", 12)
		FieldCollection.AddText (	 "CtaRappelCompras", 12)
		FieldCollection.AddText (	 "CtaSuplidosVentas", 12)
		FieldCollection.AddText (	 "CtaSuplidosCompras", 12)
		FieldCollection.AddText (	 "CtaIVAVentas", 12)
		FieldCollection.AddText (	 "CtaIVACompras", 12)
		FieldCollection.AddText (	 "CtaReqVentas", 12)
		FieldCollection.AddText (	 "CtaReqCompras", 12)
		FieldCollection.AddText (	 "CtaISPVentas", 12)
		FieldCollection.AddText (	 "CtaISPCompras", 12)
		FieldCollection.AddText (	 "CtaAranceles", 12)
		FieldCollection.AddText (	 "CtaGastos", 12)
		FieldCollection.AddText (	 "CtaIVANoDeducible", 12)
		' Exposed as a nullable Date through FechaBloqueoContabilidad.
		FieldCollection.AddDate (	 "FechaBloqueoContabilidad", false, True)
		FieldCollection.AddBoolean (	 "AgruparContCobros").DefaultValue = 1
		FieldCollection.AddBoolean (	 "AgruparContPagos").DefaultValue = 1
        FieldCollection.AddBoolean(	 "ModoPruebasSII")

		' Export code fields: 10 characters for the company code and 20 for each of the others.
		FieldCollection.AddText(	 "Exporta_Empresa", 10)
		FieldCollection.AddText(	 "Exporta_Ventas", 20)
		FieldCollection.AddText(	 "Exporta_Compras", 20)
		FieldCollection.AddText(	 "Exporta_IvaVentas", 20)
		FieldCollection.AddText(	 "Exporta_IvaCompras", 20)
		FieldCollection.AddText(	 "Exporta_ReqVentas", 20)
		FieldCollection.AddText(	 "Exporta_ReqCompras", 20)

		FieldCollection.AddNumeric(	 "BackColor", True)
		' Certificado holds the raw certificate bytes; CertPassword is binary because its property
		' encrypts the password to bytes before storing it.
		FieldCollection.AddBinary (  "Certificado")
		FieldCollection.AddBinary (  "CertPassword")
	End Sub

	''' <summary>
	''' Browsable(False) and ReadOnly(True) from System.ComponentModel hide the property from
	''' designers and property grids and mark it read-only there; code can still set it.
	''' </summary>
	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property TipoPersona() As TiposDeEntidades
		Get
			' The stored number is turned back into the enum by implicit conversion, while the
			' setter writes it as a Byte.
			Return Me("TipoPersona")
		End Get
		Set(value As TiposDeEntidades)
			Me("TipoPersona") = CByte(value)
		End Set
	End Property

	''' <summary>
	''' String properties like this one are plain pass-throughs: the getter returns whatever the
	''' indexer holds and the setter writes the value unchanged, with no length check against the
	''' sizes declared in the constructor.
	''' </summary>
	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property Nombre() As String
		Get
			Return Me("Nombre")
		End Get
		Set(value As String)
			Me("Nombre") = value
		End Set
	End Property

	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property Apellido1() As String
		Get
			Return Me("Apellido1")
		End Get
		Set(value As String)
			Me("Apellido1") = value
		End Set
	End Property

	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property Apellido2() As String
		Get
			Return Me("Apellido2")
		End Get
		Set(value As String)
			Me("Apellido2") = value
		End Set
	End Property

	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property TelfContacto() As String
		Get
			Return Me("TelfContacto")
		End Get
		Set(value As String)
			Me("TelfContacto") = value
		End Set
	End Property

	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property NombreContacto() As String
		Get
			Return Me("NombreContacto")
		End Get
		Set(value As String)
			Me("NombreContacto") = value
		End Set
	End Property

	''' <summary>
	''' Grupo is matched against Main.Grupos.ID in GetEmpresas to fetch the group name, and is
	''' limited to 2 characters.
	''' </summary>
	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	Grupo() As String
		Get
			Return Me("Grupo")
		End Get
		Set(value As String)
			Me("Grupo") = value
		End Set
	End Property

	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property	NombreFiscal() As String
		Get
			Return Me("NombreFiscal")
		End Get
		Set(value As String)
			Me("NombreFiscal") = value
		End Set
	End Property

	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property	NombreComercial() As String
		Get
			Return Me("NombreComercial")
		End Get
		Set(value As String)
			Me("NombreComercial") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	Domicilio() As String
		Get
			Return Me("Domicilio")
		End Get
		Set(value As String)
			Me("Domicilio") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CP() As String
		Get
			Return Me("CP")
		End Get
		Set(value As String)
			Me("CP") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	Poblacion() As String
		Get
			Return Me("Poblacion")
		End Get
		Set(value As String)
			Me("Poblacion") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	Provincia() As String
		Get
			Return Me("Provincia")
		End Get
		Set(value As String)
			Me("Provincia") = value
		End Set
	End Property

	''' <summary>
	''' NIF reads and writes the CIF column, so both names refer to one stored value.
	''' </summary>
	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	NIF() As String
		Get
			Return Me("CIF")
		End Get
		Set(value As String)
			Me("CIF") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	Tlf() As String
		Get
			Return Me("Tlf")
		End Get
		Set(value As String)
			Me("Tlf") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	Fax() As String
		Get
			Return Me("Fax")
		End Get
		Set(value As String)
			Me("Fax") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	Email() As String
		Get
			Return Me("Email")
		End Get
		Set(value As String)
			Me("Email") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	Web() As String
		Get
			Return Me("Web")
		End Get
		Set(value As String)
			Me("Web") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	RegMercantil() As String
		Get
			Return Me("RegMercantil")
		End Get
		Set(value As String)
			Me("RegMercantil") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	LOPD() As String
		Get
			Return Me("LOPD")
		End Get
		Set(value As String)
			Me("LOPD") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	Logotipo() As Image
		Get
			' A new Image is decoded from the stored bytes on every read, so two reads return two
			' separate objects.
			Dim Buffer As Byte() = Me("Logotipo")
			' A null buffer and a zero-length buffer both mean no logo and return Nothing, instead
			' of passing empty data to Image.FromStream, which would throw.
			If Buffer Is Nothing OrElse Buffer.Length = 0 Then
				Return Nothing
			Else
				' The MemoryStream is not disposed here; GDI+ needs the source stream to stay open
				' for the lifetime of an Image built with FromStream.
				Return Image.FromStream(New IO.MemoryStream(Buffer))
			End If
		End Get
		Set(value As Image)
			' Assigning Nothing clears the column, which the getter then reports as no logo.
			If value Is Nothing Then
				Me("Logotipo") = Nothing
			Else
				Using Memory As New IO.MemoryStream
					' Whatever format the source image has, it is re-encoded as PNG, so a JPEG
					' logo is stored as PNG bytes and reads back as a PNG image.
					value.Save(Memory, Drawing.Imaging.ImageFormat.Png)
					' ToArray copies the stream contents, so the stored array stays valid after
					' the Using block disposes the stream.
					Me("Logotipo") = Memory.ToArray
				End Using
			End If
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	TipoNombreFiscal() As TiposDeNombre
		Get
			Return Me("TipoNombreFiscal")
		End Get
		Set(value As TiposDeNombre)
			' The enum is narrowed to Byte for storage; the getter converts it back implicitly.
			Me("TipoNombreFiscal") = CByte(value)
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	TipoCalculoDtos() As TiposDeCalculoDtos
		Get
			Return Me("TipoCalculoDtos")
		End Get
		Set(value As TiposDeCalculoDtos)
			Me("TipoCalculoDtos") = CByte(value)
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	GestionaUdMedida() As Boolean
		Get
			Return Me("GestionaUdMedida")
		End Get
		Set(value As Boolean)
			Me("GestionaUdMedida") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	GestionaVariantes() As Boolean
		Get
			Return Me("GestionaVariantes")
		End Get
		Set(value As Boolean)
			Me("GestionaVariantes") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	GestionaLotes() As Boolean
		Get
			Return Me("GestionaLotes")
		End Get
		Set(value As Boolean)
			Me("GestionaLotes") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	GestionaCaducidad() As Boolean
		Get
			Return Me("GestionaCaducidad")
		End Get
		Set(value As Boolean)
			Me("GestionaCaducidad") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	AlmacenPorLinea() As Boolean
		Get
			Return Me("AlmacenPorLinea")
		End Get
		Set(value As Boolean)
			Me("AlmacenPorLinea") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	ServirPedido_Sin_AlmacenAutomatico() As Boolean
		Get
			Return Me("ServirPedido_Sin_AlmacenAutomatico")
		End Get
		Set(value As Boolean)
			Me("ServirPedido_Sin_AlmacenAutomatico") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	UbicacionesCaoticas() As Boolean
		Get
			Return Me("UbicacionesCaoticas")
		End Get
		Set(value As Boolean)
			Me("UbicacionesCaoticas") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	LoteAutomatico() As TipoLoteAutomatico
		Get
			Return Me("LoteAutomatico")
		End Get
		Set(value As TipoLoteAutomatico)
			' Stored as a Byte like the other enum-backed fields.
			Me("LoteAutomatico") = CByte(value)
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CdArFixed() As Boolean
		Get
			Return Me("CdArFixed")
		End Get
		Set(value As Boolean)
			Me("CdArFixed") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CdArChars() As Byte
		Get
			' CdArChars is returned as stored, with no cap applied.
			Return Me("CdArChars")
		End Get
		Set(value As Byte)
			Me("CdArChars") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	DefaultImageFormat() As Maestros.Articulos.ImageFormat
		Get
			Return Me("DefaultImageFormat")
		End Get
		Set(value As Maestros.Articulos.ImageFormat)
			' Unlike the other enum setters, this one stores the enum value without narrowing it
			' to Byte first.
			Me("DefaultImageFormat") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	DecimalesVenta() As Byte
		Get
			' The cap applies on read as well as on write, so a value stored above the limit by
			' other means still comes back capped: a stored 7 reads as 5.
			Return System.Math.Min(Me("DecVenta"), 5)
		End Get
		Set(ByVal value As Byte)
			' Values above 5 are cut to 5 before storing, e.g. setting 8 stores 5; values from 0
			' to 5 pass through unchanged.
			Me("DecVenta") = System.Math.Min(value, 5)
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	DecimalesCompra() As Byte
		Get
			' Purchase prices allow one more decimal than sales, with a cap of 6, so a stored 9
			' reads as 6.
			Return System.Math.Min(Me("DecCompra"), 6)
		End Get
		Set(ByVal value As Byte)
			Me("DecCompra") = System.Math.Min(value, 6)
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	DecimalesUnidades() As Byte
		Get
			' Unit quantities are capped at 3 decimals, with the default of 0 set in the
			' constructor.
			Return System.Math.Min(Me("DecUds"), 3)
		End Get
		Set(ByVal value As Byte)
			Me("DecUds") = System.Math.Min(value, 3)
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	DescuentosVenta() As Byte
		Get
			' Sales discount count is capped at 3, e.g. setting 4 stores 3 and a stored 5 reads as
			' 3.
			Return System.Math.Min(Me("DtosVenta"), 3)
		End Get
		Set(ByVal value As Byte)
			Me("DtosVenta") = System.Math.Min(value, 3)
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	DescuentosCompra() As Byte
		Get
			' The same cap of 3 applies to purchase discounts.
			Return System.Math.Min(Me("DtosCompra"), 3)
		End Get
		Set(ByVal value As Byte)
			Me("DtosCompra") = System.Math.Min(value, 3)
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	IvaPortes() As String
		Get
			Return Me("IvaPortes")
		End Get
		Set(value As String)
			Me("IvaPortes") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	BloqueoRoturaStock() As Boolean
		Get
			Return Me("BloqueoRoturaStock")
		End Get
		Set(value As Boolean)
			Me("BloqueoRoturaStock") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	TipoDtoClientes() As TiposDtoCliente
		Get
			Return Me("TipoDtoClientes")
		End Get
		Set(value As TiposDtoCliente)
			' This enum is written as an Integer, unlike the Byte used by the other enum-backed
			' fields.
			Me("TipoDtoClientes") = CInt(value)
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	IvaIncluidoAlbaranes() As Boolean
		Get
			Return Me("IvaIncluidoAlbaranes")
		End Get
		Set(value As Boolean)
			Me("IvaIncluidoAlbaranes") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	MostrarMargenesMovimientos() As Boolean
		Get
			Return Me("MostrarMargenesMovimientos")
		End Get
		Set(value As Boolean)
			Me("MostrarMargenesMovimientos") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	PrecioPorCantidad() As Boolean
		Get
			Return Me("PrecioPorCantidad")
		End Get
		Set(value As Boolean)
			Me("PrecioPorCantidad") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	ColoreaPreciosManuales() As Boolean
		Get
			Return Me("ColoreaPreciosManuales")
		End Get
		Set(value As Boolean)
			Me("ColoreaPreciosManuales") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		BloqueCambioArticuloTickets as Boolean
		Get
			Return Me("BloqueCambioArticuloTickets")
		End Get
		Set(value as Boolean)
			Me("BloqueCambioArticuloTickets") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	SerieTicket() As String
		Get
			Return Me("SerieTicket")
		End Get
		Set(value As String)
			Me("SerieTicket") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		SeriePresupVenta() as String
		Get
			Return Me("SeriePresupVenta")
		End Get
		Set(value as String)
			Me("SeriePresupVenta") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		SeriePedidoVenta as String
		Get
			Return Me("SeriePedidoVenta")
		End Get
		Set(value as String)
			Me("SeriePedidoVenta") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		SerieAlbaranVenta as String
		Get
			Return Me("SerieAlbaranVenta")
		End Get
		Set(value as String)
			Me("SerieAlbaranVenta") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		SerieFacturaVenta as String
		Get
			Return Me("SerieFacturaVenta")
		End Get
		Set(value as String)
			Me("SerieFacturaVenta") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		SeriePresupCompra as String
		Get
			Return Me("SeriePresupCompra")
		End Get
		Set(value as String)
			Me("SeriePresupCompra") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		SeriePedidoCompra as String
		Get
			Return Me("SeriePedidoCompra")
		End Get
		Set(value as String)
			Me("SeriePedidoCompra") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		SerieAlbaranCompra as String
		Get
			Return Me("SerieAlbaranCompra")
		End Get
		Set(value as String)
			Me("SerieAlbaranCompra") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		SerieDevCompra as String
		Get
			Return Me("SerieDevCompra")
		End Get
		Set(value as String)
			Me("SerieDevCompra") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		DefaultCustomer as String
		Get
			Return Me("DefaultCustomer")
		End Get
		Set(value as String)
			Me("DefaultCustomer") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		LineaRapida as Boolean
		Get
			Return Me("LineaRapida")
		End Get
		Set(value as Boolean)
			Me("LineaRapida") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		UnirLineas as Boolean
		Get
			Return Me("UnirLineas")
		End Get
		Set(value as Boolean)
			Me("UnirLineas") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		AutoImprimir as Boolean
		Get
			Return Me("AutoImprimir")
		End Get
		Set(value as Boolean)
			Me("AutoImprimir") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		CambioEuroPuntos as Integer?
		Get
			' The Nothing check lets an empty column surface as an empty Integer?; passing Nothing
			' to CInt would instead give 0 and hide the difference between no value and zero.
			If Me("CambioEuroPuntos") Is Nothing Then
				Return Nothing
			Else
				Return CInt(Me("CambioEuroPuntos"))
			End If
		End Get
		Set(value as Integer?)
			' Assigning an empty Integer? writes Nothing to the column, which the getter reads
			' back as empty.
			Me("CambioEuroPuntos") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		DtoTicketPuntos as Decimal?
		Get
			' Returned through implicit conversion to Decimal?, without the explicit Nothing check
			' used by the Integer? and Byte? properties.
			Return Me("DtoTicketPuntos")
		End Get
		Set(value as Decimal?)
			Me("DtoTicketPuntos") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		FPago as String
		Get
			Return Me("FPago")
		End Get
		Set(value as String)
			Me("FPago") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		Tarifa as string
		Get
			Return Me("Tarifa")
		End Get
		Set(value as string)
			Me("Tarifa") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		DiasValidezPresupuestos as Byte?
		Get
			' Follows the same empty check as CambioEuroPuntos; CByte raises OverflowException for
			' values outside 0 to 255, so a stored 300 fails on read.
			If Me("DiasValidezPresupuestos") Is Nothing Then
				Return Nothing
			Else
				Return CByte(Me("DiasValidezPresupuestos"))
			End If
		End Get
		Set(value as Byte?)
			' An empty Byte? writes Nothing, leaving the column empty instead of taking the
			' default of 30 declared in the constructor.
			Me("DiasValidezPresupuestos") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		DiasEntregaPedidos as Byte?
		Get
			If Me("DiasEntregaPedidos") Is Nothing Then
				Return Nothing
			Else
				Return CByte(Me("DiasEntregaPedidos"))
			End If
		End Get
		Set(value as Byte?)
			Me("DiasEntregaPedidos") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	PgcChars() As Byte
		Get
			Return Me("PgcChars")
		End Get
		Set(value As Byte)
			Me("PgcChars") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		CopiaFechasFactRecb as Boolean
		Get
			Return Me("CopiaFechasFactRecb")
		End Get
		Set(value as Boolean)
			Me("CopiaFechasFactRecb") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		ApuntesNegativos as Boolean
		Get
			Return Me("ApuntesNegativos")
		End Get
		Set(value as Boolean)
			Me("ApuntesNegativos") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		IvaDiferido as Boolean
		Get
			Return Me("IvaDiferido")
		End Get
		Set(value as Boolean)
			Me("IvaDiferido") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	TipoCtaRemesas() As TiposCtaRemesas
		Get
			' Stored as a Byte and converted back to the enum implicitly.
			Return Me("TipoCtaRemesas")
		End Get
		Set(value As TiposCtaRemesas)
			Me("TipoCtaRemesas") = CByte(value)
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaRemesas() As String
		Get
			Return Me("CtaRemesas")
		End Get
		Set(value As String)
			Me("CtaRemesas") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaVentas() As String
		Get
			Return Me("CtaVentas")
		End Get
		Set(value As String)
			Me("CtaVentas") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaVentasRectificativas() As String
		Get
			Return Me("CtaVentasRectificativas")
		End Get
		Set(value As String)
			Me("CtaVentasRectificativas") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaCompras() As String
		Get
			Return Me("CtaCompras")
		End Get
		Set(value As String)
			Me("CtaCompras") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaDtoPpVentas() As String
		Get
			Return Me("CtaDtoPpVentas")
		End Get
		Set(value As String)
			Me("CtaDtoPpVentas") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaDtoPpCompras() As String
		Get
			Return Me("CtaDtoPpCompras")
		End Get
		Set(value As String)
			Me("CtaDtoPpCompras") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaRetencionVentas() As String
		Get
			Return Me("CtaRetencionVentas")
		End Get
		Set(value As String)
			Me("CtaRetencionVentas") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaRetencionCompras() As String
		Get
			Return Me("CtaRetencionCompras")
		End Get
		Set(value As String)
			Me("CtaRetencionCompras") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaIrpfVentas() As String
		Get
			Return Me("CtaIrpfVentas")
		End Get
		Set(value As String)
			Me("CtaIrpfVentas") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaIrpfCompras() As String
		Get
			Return Me("CtaIrpfCompras")
		End Get
		Set(value As String)
			Me("CtaIrpfCompras") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaPortesVentas() As String
		Get
			Return Me("CtaPortesVentas")
		End Get
		Set(value As String)
			Me("CtaPortesVentas") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaPortesCompras() As String
		Get
			Return Me("CtaPortesCompras")
		End Get
		Set(value As String)
			Me("CtaPortesCompras") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaRappelVentas() As String
		Get
			Return Me("CtaRappelVentas")
		End Get
		Set(value As String)
			Me("CtaRappelVentas") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaRappelCompras() As String
		Get
			Return Me("CtaRappelCompras")
		End Get
		Set(value As String)
			Me("CtaRappelCompras") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaSuplidosVentas() As String
		Get
			Return Me("CtaSuplidosVentas")
		End Get
		Set(value As String)
			Me("CtaSuplidosVentas") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaSuplidosCompras() As String
		Get
			Return Me("CtaSuplidosCompras")
		End Get
		Set(value As String)
			Me("CtaSuplidosCompras") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaIVAVentas() As String
		Get
			Return Me("CtaIVAVentas")
		End Get
		Set(value As String)
			Me("CtaIVAVentas") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaIVACompras() As String
		Get
			Return Me("CtaIVACompras")
		End Get
		Set(value As String)
			Me("CtaIVACompras") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaReqVentas() As String
		Get
			Return Me("CtaReqVentas")
		End Get
		Set(value As String)
			Me("CtaReqVentas") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaReqCompras() As String
		Get
			Return Me("CtaReqCompras")
		End Get
		Set(value As String)
			Me("CtaReqCompras") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaISPVentas() As String
		Get
			Return Me("CtaISPVentas")
		End Get
		Set(value As String)
			Me("CtaISPVentas") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaISPCompras() As String
		Get
			Return Me("CtaISPCompras")
		End Get
		Set(value As String)
			Me("CtaISPCompras") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaAranceles() As String
		Get
			Return Me("CtaAranceles")
		End Get
		Set(value As String)
			Me("CtaAranceles") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaGastos() As String
		Get
			Return Me("CtaGastos")
		End Get
		Set(value As String)
			Me("CtaGastos") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	CtaIVANoDeducible() As String
		Get
			Return Me("CtaIVANoDeducible")
		End Get
		Set(value As String)
			Me("CtaIVANoDeducible") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property		FechaBloqueoContabilidad as Date?
		Get
			' The date is returned through implicit conversion to Date?, with no explicit Nothing
			' check.
			Return Me("FechaBloqueoContabilidad")
		End Get
		Set(value as Date?)
			Me("FechaBloqueoContabilidad") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	AgruparContCobros() As Boolean
		Get
			Return Me("AgruparContCobros")
		End Get
		Set(value As Boolean)
			Me("AgruparContCobros") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	AgruparContPagos() As Boolean
		Get
			Return Me("AgruparContPagos")
		End Get
		Set(value As Boolean)
			Me("AgruparContPagos") = value
		End Set
	End Property

	<ComponentModel.Browsable (False), 
	 ComponentModel.ReadOnly (True)> _
	Public Property	ModoPruebasSII() As Boolean
		Get
			Return Me("ModoPruebasSII")
		End Get
		Set(value As Boolean)
			Me("ModoPruebasSII") = value
		End Set
	End Property

	''' <summary>
	''' Exporta_Empresa carries no Browsable or ReadOnly attributes, so unlike its neighbours it
	''' stays visible and editable in property grids.
	''' </summary>
	Public Property Exporta_Empresa() As String
		Get
			Return Me("Exporta_Empresa")
		End Get
		Set(value As String)
			Me("Exporta_Empresa") = value
		End Set
	End Property

	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property Exporta_Ventas() As String
		Get
			Return Me("Exporta_Ventas")
		End Get
		Set(value As String)
			Me("Exporta_Ventas") = value
		End Set
	End Property

	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property Exporta_Compras() As String
		Get
			Return Me("Exporta_Compras")
		End Get
		Set(value As String)
			Me("Exporta_Compras") = value
		End Set
	End Property

	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property Exporta_IvaVentas() As String
		Get
			Return Me("Exporta_IvaVentas")
		End Get
		Set(value As String)
			Me("Exporta_IvaVentas") = value
		End Set
	End Property

	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property Exporta_IvaCompras() As String
		Get
			Return Me("Exporta_IvaCompras")
		End Get
		Set(value As String)
			Me("Exporta_IvaCompras") = value
		End Set
	End Property

	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property Exporta_ReqVentas() As String
		Get
			Return Me("Exporta_ReqVentas")
		End Get
		Set(value As String)
			Me("Exporta_ReqVentas") = value
		End Set
	End Property

	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property Exporta_ReqCompras() As String
		Get
			Return Me("Exporta_ReqCompras")
		End Get
		Set(value As String)
			Me("Exporta_ReqCompras") = value
		End Set
	End Property

	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property BackColor() As Integer?
		Get
			' An empty column returns an empty Integer? rather than going through CInt, which
			' would turn Nothing into 0.
			If Me("BackColor") Is Nothing Then
				Return Nothing
			Else
				Return CInt(Me("BackColor"))
			End If
		End Get
		Set(value As Integer?)
			Me("BackColor") = value
		End Set
	End Property

	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property Certificado() As Byte()
		Get
			' The certificate bytes pass through unchanged; only the password is encrypted.
			Return Me("Certificado")
		End Get
		Set(value As Byte())
			Me("Certificado") = value
		End Set
	End Property

	<ComponentModel.Browsable(False),
	 ComponentModel.ReadOnly(True)>
	Public Property CertPassword() As String
		Get
			' A null stored value and a zero-length stored value both read as String.Empty, so a
			' password that was cleared and one that was never set look the same to callers.
			If Me("CertPassword") Is Nothing OrElse Me("CertPassword").Length = 0 Then
				Return String.Empty
			Else
				' Decryption uses the same passphrase and salt as the setter; changing either in
				' only one place would leave stored passwords unreadable.
				Return DecryptBytes(Me("CertPassword"), "PASSPHRASE_PLACEHOLDER__________", "SALT_PLACEHOLDER")
			End If
		End Get
		Set(value As String)
			' A null or empty string clears the column instead of storing an encrypted empty
			' string, which matches the empty check in the getter.
			If String.IsNullOrEmpty(value) Then
				Me("CertPassword") = Nothing
			Else
				' The encrypted bytes go into the binary CertPassword column declared in the
				' constructor.
				Me("CertPassword") = EncryptToBytes(value, "PASSPHRASE_PLACEHOLDER__________", "SALT_PLACEHOLDER")
			End If
		End Set
	End Property

	''' <summary>
	''' Builds the new company's own schema before handing on to the base insert handling, so a
	''' failure at any step cancels the insert and no company row is left without its schema.
	''' </summary>
	Protected Overrides Sub OnInsertNew(e As InsertNewEventArgs)
		Try
			' The schema name is EMP plus the row's ID, e.g. ID 12 gives CREATE SCHEMA EMP12; the
			' scripts below then create their objects inside it.
			Command.CommandText = "CREATE SCHEMA EMP" & ID
			Command.ExecuteNonQuery()
			' Each embedded script has every CODEMP token replaced with the schema name, EMP12 for
			' ID 12, and runs on the same Command in the listed order: object-creation scripts
			' first, then initial values, triggers, views, procedures and indexes.
			DataTools.DataTools.ExecuteScript(Command, My.Resources.CreateEmpresa.CreateContabilidad.Replace("CODEMP", "EMP" & e.ID.ToString))
			DataTools.DataTools.ExecuteScript(Command, My.Resources.CreateEmpresa.CreateMaestros.Replace("CODEMP", "EMP" & e.ID.ToString))
			DataTools.DataTools.ExecuteScript(Command, My.Resources.CreateEmpresa.CreateSubTablasMaestras.Replace("CODEMP", "EMP" & e.ID.ToString))
			DataTools.DataTools.ExecuteScript(Command, My.Resources.CreateEmpresa.CreateCompras.Replace("CODEMP", "EMP" & e.ID.ToString))
			DataTools.DataTools.ExecuteScript(Command, My.Resources.CreateEmpresa.CreateVentas.Replace("CODEMP", "EMP" & e.ID.ToString))
			DataTools.DataTools.ExecuteScript(Command, My.Resources.CreateEmpresa.CreateMovimientosAlmacen.Replace("CODEMP", "EMP" & e.ID.ToString))
			DataTools.DataTools.ExecuteScript(Command, My.Resources.CreateEmpresa.CreateMovimientosContabilidad.Replace("CODEMP", "EMP" & e.ID.ToString))
			DataTools.DataTools.ExecuteScript(Command, My.Resources.CreateEmpresa.CreateTesoreria.Replace ("CODEMP", "EMP" & e.ID.ToString))
			DataTools.DataTools.ExecuteScript(Command, My.Resources.CreateEmpresa.CreateProduccion.Replace ("CODEMP", "EMP" & e.ID.ToString))
			DataTools.DataTools.ExecuteScript (Command, My.Resources.CreateEmpresa.CreateSubTablasMovs.Replace ("CODEMP", "EMP" & e.ID.ToString))
			' FillInitialValues runs only after all the creation scripts before it have completed.
			DataTools.DataTools.ExecuteScript(Command, My.Resources.CreateEmpresa.FillInitialValues.Replace("CODEMP", "EMP" & e.ID.ToString))
			DataTools.DataTools.ExecuteScript(Command, My.Resources.CreateEmpresa.CreateTriggers.Replace("CODEMP", "EMP" & e.ID.ToString))
			DataTools.DataTools.ExecuteScript(Command, My.Resources.CreateEmpresa.CreateViews.Replace("CODEMP", "EMP" & e.ID.ToString))
			DataTools.DataTools.ExecuteScript(Command, My.Resources.CreateEmpresa.CreateProcedures.Replace("CODEMP", "EMP" & e.ID.ToString))
			DataTools.DataTools.ExecuteScript(Command, My.Resources.CreateEmpresa.CreateIndexes.Replace("CODEMP", "EMP" & e.ID.ToString))
		Catch ex As Exception
			' Any failure in schema creation or in any script rolls back the transaction carried
			' by the event, records the exception in ICONN.LastErrorMsg, cancels the event and
			' returns without calling the base handler.
			e.Transaction.Rollback()
			ICONN.LastErrorMsg = ex
			e.Cancel = True
			Exit Sub
		End Try

		' Reached only when the schema and every script succeeded.
		MyBase.OnInsertNew(e)
	End Sub

	''' <summary>
	''' Runs after a company row is deleted and removes that company's schema through a stored
	''' procedure.
	''' </summary>
	Protected Overrides Sub OnAfterDeleteRow(e As UpdateEventArgs)
		Try
			' For ID 7 the command text is [Main].CleanUpSchema 'EMP7', naming the same schema
			' OnInsertNew created for that ID.
			Command.CommandText = String.Format("[Main].CleanUpSchema 'EMP{0}'", e.ID)
			Command.ExecuteNonQuery()
		Catch ex As Exception
			' On failure the exception goes to ICONN.LastErrorMsg and the event is cancelled
			' without calling the base handler; unlike OnInsertNew, no rollback is issued here.
			ICONN.LastErrorMsg = ex
			e.Cancel = True
			Exit Sub
		End Try
		MyBase.OnAfterDeleteRow(e)
	End Sub

    ''' <summary>
    ''' Returns an open reader over the companies visible to the current user; the caller must read
    ''' it and then close or dispose it.
    ''' </summary>
    Public Function GetEmpresas() As SqlDataReader
        ' Each company is joined to its type-3 permission row for the user (B) and for the user's
        ' group (C). COALESCE takes the user's Denegar first, then the group's, then 0, and the
        ' company is kept only when that value is below 2. For example, user 1 with group 2 gives
        ' 1 and the company is kept; no user row with group 2 gives 2 and it is dropped; no rows
        ' at all gives 0 and it is kept. The left join to Main.Grupos supplies the group name,
        ' which is NULL when Grupo matches no group.
        Dim Commandtext As String = "SELECT A.ID, A.NombreFiscal, A.Cif, A.Grupo, D.Nombre AS NombreGrupo
	                                FROM Main.Empresas A
	                                LEFT JOIN Main.Permisos B ON B.Usuario = @UserID AND B.Tipo = 3 AND B.Empresa = A.ID
	                                LEFT JOIN Main.Permisos C ON C.Grupo = @GroupID AND C.Tipo = 3 AND C.Empresa = A.ID
                                    LEFT JOIN Main.Grupos D ON D.ID = A.Grupo
	                                WHERE COALESCE(B.Denegar, C.Denegar, 0) < 2"

        ' The user's ID and group are passed as parameters rather than concatenated into the SQL
        ' text.
        Dim UserParameter As New SqlClient.SqlParameter("@UserID", Preferences.CurrentUser.ID)
        Dim GroupParameter As New SqlClient.SqlParameter("@GroupID", Preferences.CurrentUser.Grupo)

        ' DirectCast raises InvalidCastException if ExecuteRead returns any reader type other than
        ' SqlDataReader.
        Return DirectCast(IConn.DefaultConnection.ExecuteRead(Commandtext, UserParameter, GroupParameter), SqlDataReader)
    End Function

End Class
End Namespace
