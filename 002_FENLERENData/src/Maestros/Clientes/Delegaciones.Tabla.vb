' Maps one row of the Delegaciones table onto typed properties and works out values that fall back
' to a Clientes record when the delegation leaves a condition blank. The constructor registers
' every column with its width and flags on the inherited field collection. Each column property
' then reads or writes that column through the base Item indexer by its name string, so the names
' in both places must match. The Computed members take a Clientes instance and return the
' delegation's own value when it is set, otherwise the client's. OnSearchBegin configures the
' search arguments and adds a join to Clientes only for the "CopiaCondiciones" search key.
Imports FENLEREN.Data.Common
Imports Pribeza.Data

Namespace Maestros.Clientes

    <Auditable("Maestros de Clientes", "Delegaciones de clientes", "Delegaciones")>
    Public Class Delegaciones
        Inherits FENLEREN.Data.Common.DataTable
        ''' <summary>
        ''' Holds the preferences object the instance was built with; the constructor also reads the
        ''' connection and schema from it.
        ''' </summary>
        Private ReadOnly Preferences As FENLEREN.Data.Singleton.AppPreferences

        ''' <summary>
        ''' Delegates to the other constructor with the shared GlobalCompoments.Preferences, so both
        ''' ways of creating the table run the same column setup.
        ''' </summary>
        Public Sub New()
            Me.New(GlobalCompoments.Preferences)
        End Sub

        ''' <summary>
        ''' A VB constructor must call MyBase.New as its first statement, so the connection comes
        ''' from Preferences before any other setup. Schema and TableName are assigned before the
        ''' fields are added.
        ''' </summary>
        Public Sub New(Preferences As FENLEREN.Data.Singleton.AppPreferences)
            MyBase.New(Preferences.CurrentConection)
            Me.Preferences = Preferences
            ' MaxIdLenght is 4 here, while the Cliente key column is 8 characters wide; the two
            ' limits are separate settings.
            Me.MaxIdLenght = 4
            Me.Schema = Preferences.CurrentSchema
            Me.TableName = "Delegaciones"
            ' Cliente is the only field this constructor flags IsKey. OnSearchBegin clears the
            ' flag for the "CopiaCondiciones" search, so code that relies on the flag must allow
            ' for that.
            Me.FieldCollection.AddText("Cliente", 8).IsKey = True
            Me.FieldCollection.AddBoolean("ObraFinalizada")
            Me.FieldCollection.AddText("Nombre", 200)
            Me.FieldCollection.AddText("Encargado", 40)
            Me.FieldCollection.AddText("Domicilio", 200)
            Me.FieldCollection.AddText("CP", 10)
            Me.FieldCollection.AddText("Poblacion", 100)
            Me.FieldCollection.AddText("Provincia", 100)
            ' The third True argument is passed for Pais, PaisFact and the short columns further
            ' down (Vendedor, Zona, Tarifa, FormaPago, Banco, the Cuenta*, CA_* and Plantilla*
            ' fields, and Transporte). It is not passed for the longer free-text columns.
            Me.FieldCollection.AddText("Pais", 2, True)
            ' The *Fact columns repeat the address block column for column, with the same widths
            ' as Domicilio through Pais.
            Me.FieldCollection.AddText("DomicilioFact", 200)
            Me.FieldCollection.AddText("CPFact", 10)
            Me.FieldCollection.AddText("PoblacionFact", 100)
            Me.FieldCollection.AddText("ProvinciaFact", 100)
            Me.FieldCollection.AddText("PaisFact", 2, True)
            ' The column is named Tlf but is exposed by the Telefono property, so a search or
            ' query must use Tlf.
            Me.FieldCollection.AddText("Tlf", 25)
            Me.FieldCollection.AddText("Fax", 25)
            Me.FieldCollection.AddText("Movil", 25)
            Me.FieldCollection.AddText("email", 200)
            Me.FieldCollection.AddText("web", 200)
            Me.FieldCollection.AddText("Vendedor", 3, True)
            Me.FieldCollection.AddText("Zona", 4, True)
            ' FechaUltVenta and FechaAlta differ only in the last flag. FechaUltVenta is exposed
            ' as Nullable(Of Date) and FechaAlta as a plain Date.
            Me.FieldCollection.AddDate("FechaUltVenta", False, False)
            ' The default is a lambda, so Today() is evaluated when the lambda is invoked, not
            ' once when this constructor runs. A table object kept across midnight therefore still
            ' gets the current date.
            Me.FieldCollection.AddDate("FechaAlta", False, True).DefaultFunction = Function() Today()
            Me.FieldCollection.AddText("Tarifa", 2, True)
            ' DefaultValue is set to Nothing for both discounts and the three due days, matching
            ' their Nullable properties. The Computed members treat a missing value there as the
            ' cue to use the client's figure.
            Me.FieldCollection.AddNumeric("DtoPPag", "DtoPPag", 2, True).DefaultValue = Nothing
            Me.FieldCollection.AddNumeric("DtoGral", "DtoGral", 2, True).DefaultValue = Nothing
            Me.FieldCollection.AddText("FormaPago", 3, True)
            Me.FieldCollection.AddNumeric("DiaVcto1", True).DefaultValue = Nothing
            Me.FieldCollection.AddNumeric("DiaVcto2", True).DefaultValue = Nothing
            Me.FieldCollection.AddNumeric("DiaVcto3", True).DefaultValue = Nothing
            ' MesSinPago and TipoPortes are added with no extra arguments and no DefaultValue
            ' override; their properties are a plain Byte and an enum.
            Me.FieldCollection.AddNumeric("MesSinPago")
            Me.FieldCollection.AddText("IBAN", 40)
            Me.FieldCollection.AddText("Banco", 4, True)
            Me.FieldCollection.AddText("CuentaCliente", 12, True)
            Me.FieldCollection.AddText("CuentaContrapartida", 12, True)
            Me.FieldCollection.AddText("CuentaEfectos", 12, True)
            Me.FieldCollection.AddText("CuentaIRPF", 12, True)
            Me.FieldCollection.AddText("ComentCtaCliente", 200)
            Me.FieldCollection.AddText("ComentCtaContrapartida", 200)
            Me.FieldCollection.AddText("ComentCtaEfectos", 200)
            Me.FieldCollection.AddText("ComentCtaIRPF", 200)
            ' The four CA_ columns are exposed by properties that drop the CA_ prefix, for example
            ' OficinaContable.
            Me.FieldCollection.AddText("CA_OficinaContable", 9, True)
            Me.FieldCollection.AddText("CA_OrganoGestor", 9, True)
            Me.FieldCollection.AddText("CA_UndTramitadora", 9, True)
            Me.FieldCollection.AddText("CA_OrganoProponente", 9, True)
            Me.FieldCollection.AddText("PlantillaPresupuesto", 3, True)
            Me.FieldCollection.AddText("PlantillaPedido", 3, True)
            Me.FieldCollection.AddText("PlantillaAlbaran", 3, True)
            Me.FieldCollection.AddText("PlantillaFactura", 3, True)
            ' TipoPortes is written as a Byte by its property setter, so the column holds the
            ' enum's numeric value.
            Me.FieldCollection.AddNumeric("TipoPortes")
            Me.FieldCollection.AddText("Transporte", 6, True)
        End Sub

        ''' <summary>
        ''' Browsable(False) and ReadOnly(True) are System.ComponentModel hints that hide the
        ''' property from designers and property grids and mark it read-only there. They do not stop
        ''' code from calling the setter. Every column-backed property in this class carries the
        ''' same pair.
        ''' </summary>
        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Cliente As String
            Get
                ' Each column property reads and writes through MyBase.Item by column name.
                ' Renaming a column means changing this string and the one in the constructor
                ' together.
                Return MyBase.Item("Cliente")
            End Get
            Set(value As String)
                MyBase.Item("Cliente") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property ObraFinalizada As Boolean
            Get
                ' ObraFinalizada is the only Boolean column, registered with AddBoolean and
                ' exposed as a Boolean.
                Return MyBase.Item("ObraFinalizada")
            End Get
            Set(value As Boolean)
                MyBase.Item("ObraFinalizada") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Nombre As String
            Get
                Return MyBase.Item("Nombre")
            End Get
            Set(value As String)
                MyBase.Item("Nombre") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Encargado As String
            Get
                Return MyBase.Item("Encargado")
            End Get
            Set(value As String)
                MyBase.Item("Encargado") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Domicilio As String
            Get
                Return MyBase.Item("Domicilio")
            End Get
            Set(value As String)
                MyBase.Item("Domicilio") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property CP As String
            Get
                Return MyBase.Item("CP")
            End Get
            Set(value As String)
                MyBase.Item("CP") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Poblacion As String
            Get
                Return MyBase.Item("Poblacion")
            End Get
            Set(value As String)
                MyBase.Item("Poblacion") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Provincia As String
            Get
                Return MyBase.Item("Provincia")
            End Get
            Set(value As String)
                MyBase.Item("Provincia") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Pais As String
            Get
                Return MyBase.Item("Pais")
            End Get
            Set(value As String)
                MyBase.Item("Pais") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property DomicilioFact As String
            Get
                Return MyBase.Item("DomicilioFact")
            End Get
            Set(value As String)
                MyBase.Item("DomicilioFact") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property CPFact As String
            Get
                Return MyBase.Item("CPFact")
            End Get
            Set(value As String)
                MyBase.Item("CPFact") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property PoblacionFact As String
            Get
                Return MyBase.Item("PoblacionFact")
            End Get
            Set(value As String)
                MyBase.Item("PoblacionFact") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property ProvinciaFact As String
            Get
                Return MyBase.Item("ProvinciaFact")
            End Get
            Set(value As String)
                MyBase.Item("ProvinciaFact") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property PaisFact As String
            Get
                Return MyBase.Item("PaisFact")
            End Get
            Set(value As String)
                MyBase.Item("PaisFact") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Telefono As String
            Get
                ' Telefono reads and writes the Tlf column; the property name and the column name
                ' differ.
                Return MyBase.Item("Tlf")
            End Get
            Set(value As String)
                MyBase.Item("Tlf") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Fax As String
            Get
                Return MyBase.Item("Fax")
            End Get
            Set(value As String)
                MyBase.Item("Fax") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Movil As String
            Get
                Return MyBase.Item("Movil")
            End Get
            Set(value As String)
                MyBase.Item("Movil") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property email As String
            Get
                Return MyBase.Item("email")
            End Get
            Set(value As String)
                MyBase.Item("email") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property web As String
            Get
                Return MyBase.Item("web")
            End Get
            Set(value As String)
                MyBase.Item("web") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Vendedor As String
            Get
                Return MyBase.Item("Vendedor")
            End Get
            Set(value As String)
                MyBase.Item("Vendedor") = value
            End Set
        End Property

        ''' <summary>
        ''' This is a default property with a Clientes parameter, so VB callers can write
        ''' delegacion(cliente) to get the resolved seller. IndexerName sets the name under which
        ''' the indexer is exposed to other .NET languages.
        ''' </summary>
        <System.Runtime.CompilerServices.IndexerName("ComputedVededor")>
        Default Public ReadOnly Property ComputedVededor(ByVal TCliente As Clientes) As String
            Get
                ' Returns the delegation's own Vendedor when it is set, otherwise the client's
                ' ComputedVendedor. VB's string <> treats Nothing as an empty string, so a null
                ' column also falls through. Example: Vendedor "" with the client resolving to
                ' "V01" gives "V01"; Vendedor "007" gives "007" whatever the client holds.
                Return If(Me.Vendedor <> String.Empty, Me.Vendedor, TCliente.ComputedVendedor)
            End Get
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Zona As String
            Get
                Return MyBase.Item("Zona")
            End Get
            Set(value As String)
                MyBase.Item("Zona") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property FechaUltVenta As Nullable(Of Date)
            Get
                ' If Item yields Nothing, the Nullable(Of Date) result is Nothing. FechaAlta below
                ' would instead convert the same Nothing to the Date default, 1 January of year 1.
                Return MyBase.Item("FechaUltVenta")
            End Get
            Set(value As Nullable(Of Date))
                MyBase.Item("FechaUltVenta") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property FechaAlta As Date
            Get
                Return MyBase.Item("FechaAlta")
            End Get
            Set(value As Date)
                MyBase.Item("FechaAlta") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Tarifa As String
            Get
                Return MyBase.Item("Tarifa")
            End Get
            Set(value As String)
                MyBase.Item("Tarifa") = value
            End Set
        End Property

        ''' <summary>
        ''' This is the same empty-string fallback as for the seller, but it is an ordinary
        ''' parameterised property, so callers name it explicitly.
        ''' </summary>
        Public ReadOnly Property ComputedTarifa(ByVal TCliente As Clientes) As String
            Get
                ' Example: Tarifa "" with the client's ComputedTarifa "03" returns "03"; Tarifa
                ' "01" returns "01".
                Return If(Me.Tarifa <> String.Empty, Me.Tarifa, TCliente.ComputedTarifa)
            End Get
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property DtoGral As Nullable(Of Decimal)
            Get
                Return MyBase.Item("DtoGral")
            End Get
            Set(value As Nullable(Of Decimal))
                MyBase.Item("DtoGral") = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the string fallbacks, this one inherits only when the value is missing, not when
        ''' it is zero.
        ''' </summary>
        Public ReadOnly Property ComputedDtoGral(ByVal TCliente As Clientes) As Decimal
            Get
                ' HasValue decides, so an explicit 0 overrides the client. Delegation DtoGral 0
                ' with client DtoGral 5 returns 0; delegation Nothing with client 5 returns 5.
                Return If(Me.DtoGral.HasValue, Me.DtoGral.Value, TCliente.DtoGral)
            End Get
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property DtoPPag As Nullable(Of Decimal)
            Get
                Return MyBase.Item("DtoPPag")
            End Get
            Set(value As Nullable(Of Decimal))
                MyBase.Item("DtoPPag") = value
            End Set
        End Property

        ''' <summary>
        ''' This follows the HasValue rule of ComputedDtoGral and reads the client's DtoPPag
        ''' property directly as the fallback.
        ''' </summary>
        Public ReadOnly Property ComputedDtoPPag(ByVal TCliente As Clientes) As Decimal
            Get
                Return If(Me.DtoPPag.HasValue, Me.DtoPPag.Value, TCliente.DtoPPag)
            End Get
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property FormaPago As String
            Get
                Return MyBase.Item("FormaPago")
            End Get
            Set(value As String)
                MyBase.Item("FormaPago") = value
            End Set
        End Property

        Public ReadOnly Property ComputedFPago(ByVal TCliente As Clientes) As String
            Get
                ' The client's ComputedFPago is passed through CStr before it is returned; the
                ' other string fallbacks return the client value as it comes.
                Return If(Me.FormaPago <> String.Empty, Me.FormaPago, CStr(TCliente.ComputedFPago))
            End Get
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property DiaVcto1 As Nullable(Of Byte)
            Get
                ' The Is Nothing test is needed because CByte(Nothing) yields 0, which would turn
                ' an unset due day into day 0. Otherwise CByte throws OverflowException for values
                ' outside 0–255 and rounds fractions to the even whole number, so 15.5 becomes 16
                ' and 14.5 becomes 14.
                Return If(MyBase.Item("DiaVcto1") Is Nothing, Nothing, New Nullable(Of Byte)(CByte(MyBase.Item("DiaVcto1"))))
            End Get
            Set(value As Nullable(Of Byte))
                MyBase.Item("DiaVcto1") = value
            End Set
        End Property

        Public ReadOnly Property ComputedDiaVcto1(ByVal TCliente As Clientes) As Nullable(Of Byte)
            Get
                ' The test is on FormaPago, not on DiaVcto1. Once the delegation has its own
                ' payment method, its own due day is returned even when that day is Nothing, and
                ' the client's DiaPago1 is used only when FormaPago is empty. Example: FormaPago
                ' "001" with DiaVcto1 Nothing returns Nothing; FormaPago "" returns the client's
                ' DiaPago1.
                Return If(Me.FormaPago <> String.Empty, Me.DiaVcto1, TCliente.DiaPago1)
            End Get
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property DiaVcto2 As Nullable(Of Byte)
            Get
                ' The same Nothing guard and CByte conversion as DiaVcto1 apply to the second due
                ' day.
                Return If(MyBase.Item("DiaVcto2") Is Nothing, Nothing, New Nullable(Of Byte)(CByte(MyBase.Item("DiaVcto2"))))
            End Get
            Set(value As Nullable(Of Byte))
                MyBase.Item("DiaVcto2") = value
            End Set
        End Property

        Public ReadOnly Property ComputedDiaVcto2(ByVal TCliente As Clientes) As Nullable(Of Byte)
            Get
                ' The second due day and the client's DiaPago2 follow the FormaPago rule explained
                ' for ComputedDiaVcto1.
                Return If(Me.FormaPago <> String.Empty, Me.DiaVcto2, TCliente.DiaPago2)
            End Get
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property DiaVcto3 As Nullable(Of Byte)
            Get
                ' The same Nothing guard and CByte conversion apply to the third due day.
                Return If(MyBase.Item("DiaVcto3") Is Nothing, Nothing, New Nullable(Of Byte)(CByte(MyBase.Item("DiaVcto3"))))
            End Get
            Set(value As Nullable(Of Byte))
                MyBase.Item("DiaVcto3") = value
            End Set
        End Property

        Public ReadOnly Property ComputedDiaVcto3(ByVal TCliente As Clientes) As Nullable(Of Byte)
            Get
                ' The third due day and the client's DiaPago3 also depend on whether FormaPago is
                ' empty, not on DiaVcto3 itself.
                Return If(Me.FormaPago <> String.Empty, Me.DiaVcto3, TCliente.DiaPago3)
            End Get
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property MesSinPago As Byte
            Get
                ' There is no Nothing guard here, unlike the due days; a Nothing from Item
                ' converts to a Byte 0.
                Return MyBase.Item("MesSinPago")
            End Get
            Set(value As Byte)
                MyBase.Item("MesSinPago") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property IBAN As String
            Get
                Return MyBase.Item("IBAN")
            End Get
            Set(value As String)
                MyBase.Item("IBAN") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Banco As String
            Get
                Return MyBase.Item("Banco")
            End Get
            Set(value As String)
                MyBase.Item("Banco") = value
            End Set
        End Property

        Public ReadOnly Property ComputedTransportista(ByVal TCliente As Clientes) As String
            Get
                ' This compares the delegation's Transporte with the empty string and otherwise
                ' returns the client's Transporte property, not a computed client value.
                Return If(Me.Transporte <> String.Empty, Me.Transporte, TCliente.Transporte)
            End Get
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property OficinaContable As String
            Get
                ' The property has no CA_ prefix but the column does, so searches and queries must
                ' use CA_OficinaContable.
                Return MyBase.Item("CA_OficinaContable")
            End Get
            Set(value As String)
                MyBase.Item("CA_OficinaContable") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property OrganoGestor As String
            Get
                Return MyBase.Item("CA_OrganoGestor")
            End Get
            Set(value As String)
                MyBase.Item("CA_OrganoGestor") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property UnidadTramitadora As String
            Get
                Return MyBase.Item("CA_UndTramitadora")
            End Get
            Set(value As String)
                MyBase.Item("CA_UndTramitadora") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property OrganoProponente As String
            Get
                Return MyBase.Item("CA_OrganoProponente")
            End Get
            Set(value As String)
                MyBase.Item("CA_OrganoProponente") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property PlantillaPresupuesto As String
            Get
                ' The four Plantilla* columns are 3-character fields and are read and written as
                ' plain strings.
                Return MyBase.Item("PlantillaPresupuesto")
            End Get
            Set(value As String)
                MyBase.Item("PlantillaPresupuesto") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property PlantillaPedido As String
            Get
                Return MyBase.Item("PlantillaPedido")
            End Get
            Set(value As String)
                MyBase.Item("PlantillaPedido") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property PlantillaAlbaran As String
            Get
                Return MyBase.Item("PlantillaAlbaran")
            End Get
            Set(value As String)
                MyBase.Item("PlantillaAlbaran") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property PlantillaFactura As String
            Get
                Return MyBase.Item("PlantillaFactura")
            End Get
            Set(value As String)
                MyBase.Item("PlantillaFactura") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property TipoPortes As FENLEREN.Data.Movimientos.Almacen.TiposDePortes
            Get
                ' The getter converts the stored value back to TiposDePortes.
                Return MyBase.Item("TipoPortes")
            End Get
            Set(value As FENLEREN.Data.Movimientos.Almacen.TiposDePortes)
                ' CByte on the enum throws OverflowException if its underlying value is outside
                ' 0–255.
                MyBase.Item("TipoPortes") = CByte(value)
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Transporte As String
            Get
                Return MyBase.Item("Transporte")
            End Get
            Set(value As String)
                MyBase.Item("Transporte") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property CuentaCliente As String
            Get
                ' Each of the four Cuenta* columns is 12 characters wide and has a 200-character
                ' ComentCta* column with the same suffix.
                Return MyBase.Item("CuentaCliente")
            End Get
            Set(value As String)
                MyBase.Item("CuentaCliente") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property CuentaContrapartida As String
            Get
                Return MyBase.Item("CuentaContrapartida")
            End Get
            Set(value As String)
                MyBase.Item("CuentaContrapartida") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property CuentaEfectos As String
            Get
                Return MyBase.Item("CuentaEfectos")
            End Get
            Set(value As String)
                MyBase.Item("CuentaEfectos") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property CuentaIRPF As String
            Get
                Return MyBase.Item("CuentaIRPF")
            End Get
            Set(value As String)
                MyBase.Item("CuentaIRPF") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property ComentCtaCliente As String
            Get
                ' ComentCtaCliente pairs with CuentaCliente by suffix only; nothing in this class
                ' links the two values.
                Return MyBase.Item("ComentCtaCliente")
            End Get
            Set(value As String)
                MyBase.Item("ComentCtaCliente") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property ComentCtaContrapartida As String
            Get
                Return MyBase.Item("ComentCtaContrapartida")
            End Get
            Set(value As String)
                MyBase.Item("ComentCtaContrapartida") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property ComentCtaEfectos As String
            Get
                Return MyBase.Item("ComentCtaEfectos")
            End Get
            Set(value As String)
                MyBase.Item("ComentCtaEfectos") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property ComentCtaIRPF As String
            Get
                Return MyBase.Item("ComentCtaIRPF")
            End Get
            Set(value As String)
                MyBase.Item("ComentCtaIRPF") = value
            End Set
        End Property

        ''' <summary>
        ''' Configures the search arguments before handing them to the base class. Every search gets
        ''' a title and a Nombre filter and column; the "CopiaCondiciones" key additionally joins
        ''' Clientes and adds client filters and columns.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)
            e.Title = "Buscar Delegación"
            ' Nombre is qualified with the table name so the reference stays tied to this table
            ' when another table is joined.
            e.AddTextFilter("Nombre Delegación", Pribeza.Data.SearchCondition.Like, Me.TableName & ".Nombre")
            e.AddColumn("Nombre Delegación", Me.TableName & ".Nombre")
            ' Only this search key adds the join; any other key gets the plain delegation search.
            If Me.SearchKey = "CopiaCondiciones" Then
                ' The flag is changed on this instance's field collection, and nothing in this
                ' class sets it back to True, so it stays cleared for later use of the same
                ' object.
                Me.FieldCollection("Cliente").IsKey = False
                ' Joins Clientes under the alias C, matching this table's Cliente to Clientes.ID.
                ' The filters and columns below refer to the client through that alias.
                e.AddRelation(Me.Schema, "Clientes", "Cliente", "ID", Pribeza.Data.RelationType.SearchRelation, "C")
                ' One Like filter searches both NombreFiscal and NombreComercial.
                e.AddTextFilter("Nombre de cliente", Pribeza.Data.SearchCondition.Like, "C.NombreFiscal", "C.NombreComercial")
                ' The client code uses an Equal match instead of Like, and the filter is given a
                ' new Clientes instance as its RelatedTable.
                e.AddTextFilter("Código de cliente", Pribeza.Data.SearchCondition.Equal, "C.ID").RelatedTable = New Clientes
                ' The two inserts push the existing Nombre Delegación column from index 0 to index
                ' 2. The retitle below relies on that index, so reordering or removing these lines
                ' would rename the wrong column or fail on a missing index.
                e.Columns.Insert(0, New SearchResult("Cliente", "C.ID"))
                e.Columns.Insert(1, New SearchResult("Nombre Fiscal", "C.NombreFiscal"))
                e.Columns(2).Title = "Delegación"
            End If
            ' The base call comes last so it receives the arguments after every filter, relation
            ' and column is in place.
            MyBase.OnSearchBegin(e)
        End Sub

    End Class

End Namespace
