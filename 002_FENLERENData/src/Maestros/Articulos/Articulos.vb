' Maps one row of the Articulos table onto typed properties and adds the article queries that
' screens need: stock, average cost, prices, barcodes, labels, locations and sales or purchase
' history. The constructor registers every column with the base DataTable, and each property then
' reads or writes its column by name through the base indexer. The load and fix hooks push the
' current row into the article cache, and OnSearchBegin builds the search dialog with joins,
' tariff price, tax and stock columns. Most query and Fill methods filter on Me.ID, so they expect
' a row to be loaded first. The Fill methods write directly into WinForms list views.
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Windows.Forms
Imports FENLEREN.Data.Common
Imports Pribeza.Data
Imports Pribeza.Threading

Namespace Maestros.Articulos
''' <summary>
''' The three strings passed to Auditable are read elsewhere; the last one equals the TableName set
''' in the constructor.
''' </summary>
<Auditable("Maestros de Artículos", "Artículos", "Articulos")>
Public Class Articulos
    Inherits FENLEREN.Data.Common.DataTable
    ''' <summary>
    ''' Kept so the search setup and the query and Fill methods use the company, schema, tariff,
    ''' warehouse and decimal settings captured at construction; its current connection is also the
    ''' one given to the base class.
    ''' </summary>
    Private ReadOnly Preferences As FENLEREN.Data.Singleton.AppPreferences
    ''' <summary>
    ''' Receives the current row on every load and on every fix; see OnLoadRow and OnFix.
    ''' </summary>
    Private ReadOnly CacheArticulos As FENLEREN.Data.Cache.CacheArticulos

    ''' <summary>
    ''' Uses the global preferences and the shared article cache, so an object created this way
    ''' follows whatever company and schema are current at that moment.
    ''' </summary>
    Public Sub New()
        Me.New(GlobalCompoments.Preferences, FENLEREN.Data.Cache.Cache.Articulos)
    End Sub

    ''' <summary>
    ''' The base class must be built first on the preferences' connection. The two fields are stored
    ''' next because the hooks and query methods rely on them. Only then are the table name, schema,
    ''' ID length rules and columns described.
    ''' </summary>
    Public Sub New(ByVal Preferences As FENLEREN.Data.Singleton.AppPreferences, ByVal CacheArticulos As FENLEREN.Data.Cache.CacheArticulos)
        MyBase.New(Preferences.CurrentConection)

        Me.Preferences = Preferences
        Me.CacheArticulos = CacheArticulos

        ' The ID length rules come from the current company, so the article code length accepted
        ' depends on which company is active when the object is created.
        Me.FixedLenght = Preferences.CurrentEmpresa.CdArFixed
        Me.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars
        Me.TableName = "Articulos"
        ' Schema is the prefix written in front of every table name in the hand-built SQL below,
        ' as in Schema.Existencias, so all queries target the same company.
        Me.Schema = Preferences.CurrentSchema
        ' Each string registered here is the key that the matching property passes to Me(...).
        ' Renaming a column means changing both places, and the search SQL that names it as
        ' Articulos.<column>.
        Me.FieldCollection.AddText("Nombre", 100)
        Me.FieldCollection.AddText("NombreCorto", 20)
        Me.FieldCollection.AddText("Descripcion", 2000)
        ' Referencia, the code columns that point at other master tables and the two numeric
        ' columns Comision and MargenMinimo are registered with a third argument True. Those two
        ' numeric columns are exposed below as Nullable(Of Decimal).
        Me.FieldCollection.AddText("Referencia", 50, True)
        Me.FieldCollection.AddNumeric("Peso", 5)
        Me.FieldCollection.AddText("WEB", 450)
        Me.FieldCollection.AddText("Observaciones")
        Me.FieldCollection.AddText("IVA", 2)
        Me.FieldCollection.AddText("UndMedida", 2)
        Me.FieldCollection.AddText("UndMedidaCompra", 2)
        Me.FieldCollection.AddText("UndMedidaVenta", 2)
        ' New rows take today's date through DefaultFunction. OnCopyRow sets it again, so a copied
        ' article is dated on the day of the copy rather than on the original's date.
        Me.FieldCollection.AddDate("CreationDate").DefaultFunction = Function() Today()
        Me.FieldCollection.AddText("Familia", 6, True)
        Me.FieldCollection.AddText("SubFamilia", 6, True)
        Me.FieldCollection.AddText("Tipo", 6, True)
        Me.FieldCollection.AddText("Modelo", 6, True)
        Me.FieldCollection.AddText("Marca", 6, True)
        Me.FieldCollection.AddText("Proveedor", 6, True)
        Me.FieldCollection.AddText("Arancel", 12, True)
        Me.FieldCollection.AddText("LineaNegocio", 4, True)
        Me.FieldCollection.AddBoolean("NoPrintLabel")
        Me.FieldCollection.AddBoolean("NoControlStock")
        ' Obsoleto, Partida and SincronismoWeb are registered as numeric but read back as enums
        ' through CByte, so their stored values must fit in 0 to 255.
        Me.FieldCollection.AddNumeric("Obsoleto")
        Me.FieldCollection.AddBoolean("AvisoRotStock")
        Me.FieldCollection.AddBoolean("NoREQ")
        Me.FieldCollection.AddBoolean("VarTexto")
        Me.FieldCollection.AddBoolean("Porte")
        Me.FieldCollection.AddText("Aviso", 45)
        Me.FieldCollection.AddNumeric("Partida")
        Me.FieldCollection.AddNumeric("Comision", 2, True)
        Me.FieldCollection.AddNumeric("MargenMinimo", 2, True)
        Me.FieldCollection.AddBoolean("BloqueoPreventa")
        Me.FieldCollection.AddBoolean("BloqueoAutoVenta")
        Me.FieldCollection.AddBoolean("UsarDescripcionExtendida")
        Me.FieldCollection.AddText("Medidas", 50)
        Me.FieldCollection.AddNumeric("SincronismoWeb")
        Me.FieldCollection.AddText("DescripcionWeb")
        Me.FieldCollection.AddText("CuentaVentas", 12, True)
        Me.FieldCollection.AddText("ComentCtaVentas", 200)
        Me.FieldCollection.AddText("CuentaCompras", 12, True)
        Me.FieldCollection.AddText("ComentCtaCompras", 200)
        ' Quick search matches typed text against these three name columns, sorts by name and
        ' shows the article name and the family name. The family name comes through the join
        ' aliased FM, so that alias must stay the same in QuickJoins and in the FM.Nombre result.
        Me.QuickSearchFields.Add("Articulos.Nombre")
        Me.QuickSearchFields.Add("Articulos.NombreCorto")
        Me.QuickSearchFields.Add("Articulos.Descripcion")
        Me.QuickJoins.Add(New SearchRelation(Me.Schema, "Familias", "Familia", "ID", RelationType.LeftJoin, "FM"))
        Me.QuickSortFields.Add("Articulos.Nombre ASC")
        Me.QuickSearchResults.Add(New SearchResult("Nombre", "Articulos.Nombre"))
        Me.QuickSearchResults.Add(New SearchResult("Familia", "FM.Nombre"))
    End Sub

    ''' <summary>
    ''' Browsable(False) and ReadOnly(True) keep this property and every column property below out
    ''' of property grids. They do not stop code from assigning values.
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public ReadOnly Property ComputedName As String
        Get
            ' Returns the long Descripcion instead of Nombre when the row's
            ' UsarDescripcionExtendida flag is set, so any caller that shows this name follows the
            ' article's own setting.
            Return If(Me.UsarDescripcionExtendida, Me.Descripcion, Me.Nombre)
        End Get
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property Nombre() As String
        Get
            ' All column properties below share one pattern. The getter reads the column by its
            ' registered name through the base indexer and converts it with CStr, CDec, CDate or
            ' CBool. The setter writes the value back under the same name.
            Return CStr(Me("Nombre"))
        End Get
        Set(ByVal Value As String)
            Me("Nombre") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property NombreCorto() As String
        Get
            Return CStr(Me("NombreCorto"))
        End Get
        Set(ByVal Value As String)
            Me("NombreCorto") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property Descripcion() As String
        Get
            Return CStr(Me("Descripcion"))
        End Get
        Set(ByVal Value As String)
            Me("Descripcion") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property Referencia() As String
        Get
            Return CStr(Me("Referencia"))
        End Get
        Set(ByVal Value As String)
            Me("Referencia") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property Peso() As Decimal
        Get
            Return CDec(Me("Peso"))
        End Get
        Set(ByVal Value As Decimal)
            Me("Peso") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property WEB() As String
        Get
            Return CStr(Me("WEB"))
        End Get
        Set(ByVal Value As String)
            Me("WEB") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property Observaciones() As String
        Get
            Return CStr(Me("Observaciones"))
        End Get
        Set(ByVal Value As String)
            Me("Observaciones") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property IVA() As String
        Get
            Return CStr(Me("IVA"))
        End Get
        Set(ByVal Value As String)
            Me("IVA") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property UndMedida() As String
        Get
            Return CStr(Me("UndMedida"))
        End Get
        Set(ByVal Value As String)
            Me("UndMedida") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property UndMedidaCompra() As String
        Get
            Return CStr(Me("UndMedidaCompra"))
        End Get
        Set(ByVal Value As String)
            Me("UndMedidaCompra") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property UndMedidaVenta() As String
        Get
            Return CStr(Me("UndMedidaVenta"))
        End Get
        Set(ByVal Value As String)
            Me("UndMedidaVenta") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property CreationDate() As Date
        Get
            Return CDate(Me("CreationDate"))
        End Get
        Set(ByVal Value As Date)
            Me("CreationDate") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property Familia() As String
        Get
            Return CStr(Me("Familia"))
        End Get
        Set(ByVal Value As String)
            Me("Familia") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property SubFamilia() As String
        Get
            Return CStr(Me("SubFamilia"))
        End Get
        Set(ByVal Value As String)
            Me("SubFamilia") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property Tipo() As String
        Get
            Return CStr(Me("Tipo"))
        End Get
        Set(ByVal Value As String)
            Me("Tipo") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property Modelo() As String
        Get
            Return CStr(Me("Modelo"))
        End Get
        Set(ByVal Value As String)
            Me("Modelo") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property Marca() As String
        Get
            Return CStr(Me("Marca"))
        End Get
        Set(ByVal Value As String)
            Me("Marca") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property CodProveedor() As String
        Get
            ' The property is named CodProveedor, but the column it reads is Proveedor, which is
            ' also the name used by the search joins and filters.
            Return CStr(Me("Proveedor"))
        End Get
        Set(ByVal Value As String)
            Me("Proveedor") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property Arancel() As String
        Get
            Return CStr(Me("Arancel"))
        End Get
        Set(ByVal Value As String)
            Me("Arancel") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property LineaNegocio() As String
        Get
            Return CStr(Me("LineaNegocio"))
        End Get
        Set(ByVal Value As String)
            Me("LineaNegocio") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property NoPrintLabel() As Boolean
        Get
            Return CBool(Me("NoPrintLabel"))
        End Get
        Set(ByVal Value As Boolean)
            Me("NoPrintLabel") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property NoControlStock() As Boolean
        Get
            Return CBool(Me("NoControlStock"))
        End Get
        Set(ByVal Value As Boolean)
            Me("NoControlStock") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property Obsoleto() As Obsolescencias
        Get
            ' The getter narrows the stored number to Byte before casting to Obsolescencias. The
            ' setter widens the enum to Integer, so the number stored is the enum's underlying
            ' value.
            Return CType(CByte(Me("Obsoleto")), Obsolescencias)
        End Get
        Set(ByVal Value As Obsolescencias)
            Me("Obsoleto") = CInt(Value)
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property AvisoRotStock() As Boolean
        Get
            Return CBool(Me("AvisoRotStock"))
        End Get
        Set(ByVal Value As Boolean)
            Me("AvisoRotStock") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property NoREQ() As Boolean
        Get
            Return CBool(Me("NoREQ"))
        End Get
        Set(ByVal Value As Boolean)
            Me("NoREQ") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property TextoVariable() As Boolean
        Get
            ' TextoVariable is stored in the column registered as VarTexto.
            Return CBool(Me("VarTexto"))
        End Get
        Set(ByVal Value As Boolean)
            Me("VarTexto") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property Porte() As Boolean
        Get
            Return CBool(Me("Porte"))
        End Get
        Set(ByVal Value As Boolean)
            Me("Porte") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property Aviso() As String
        Get
            Return CStr(Me("Aviso"))
        End Get
        Set(ByVal Value As String)
            Me("Aviso") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property Partida() As TiposPartida
        Get
            ' Read through CByte like Obsoleto. The setter assigns the enum value itself to the
            ' column.
            Return CType(CByte(Me("Partida")), TiposPartida)
        End Get
        Set(ByVal Value As TiposPartida)
            Me("Partida") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property MargenMinimo() As Nullable(Of Decimal)
        Get
            ' Exposed as Nullable(Of Decimal), matching its registration with the third argument
            ' True, so callers must handle Nothing as well as a number. Comision below follows the
            ' same pattern.
            Return CType(Me("MargenMinimo"), Nullable(Of Decimal))
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            Me("MargenMinimo") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property Comision() As Nullable(Of Decimal)
        Get
            Return CType(Me("Comision"), Nullable(Of Decimal))
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            Me("Comision") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property BloqueoPreventa() As Boolean
        Get
            Return CBool(Me("BloqueoPreventa"))
        End Get
        Set(ByVal Value As Boolean)
            Me("BloqueoPreventa") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property BloqueoAutoVenta() As Boolean
        Get
            Return CBool(Me("BloqueoAutoVenta"))
        End Get
        Set(ByVal Value As Boolean)
            Me("BloqueoAutoVenta") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property UsarDescripcionExtendida() As Boolean
        Get
            Return CBool(Me("UsarDescripcionExtendida"))
        End Get
        Set(ByVal Value As Boolean)
            Me("UsarDescripcionExtendida") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property medidas() As String
        Get
            Return CStr(Me("medidas"))
        End Get
        Set(ByVal Value As String)
            Me("Medidas") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property SincronismoWeb As TiposSincronismoWeb
        Get
            ' Read through CByte into TiposSincronismoWeb. OnSearchBegin offers a four-entry combo
            ' filter on this same column.
            Return CType(CByte(Me("SincronismoWeb")), TiposSincronismoWeb)
        End Get
        Set(ByVal Value As TiposSincronismoWeb)
            Me("SincronismoWeb") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property CuentaVentas() As String
        Get
            Return CStr(Me("CuentaVentas"))
        End Get
        Set(ByVal Value As String)
            Me("CuentaVentas") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property ComentCtaVentas() As String
        Get
            Return CStr(Me("ComentCtaVentas"))
        End Get
        Set(ByVal Value As String)
            Me("ComentCtaVentas") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property CuentaCompras() As String
        Get
            Return CStr(Me("CuentaCompras"))
        End Get
        Set(ByVal Value As String)
            Me("CuentaCompras") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    <System.ComponentModel.ReadOnly(True)>
    Public Property ComentCtaCompras() As String
        Get
            Return CStr(Me("ComentCtaCompras"))
        End Get
        Set(ByVal Value As String)
            Me("ComentCtaCompras") = Value
        End Set
    End Property

    Protected Overrides Sub OnLoadRow(ByRef e As DbCancelEventArgs)
        ' The loaded row is handed to the article cache, inside the load's own transaction, before
        ' the base load handling runs.
        Me.CacheArticulos.FillCache(Me, e.Transaction)
        MyBase.OnLoadRow(e)
    End Sub

    Protected Overrides Sub OnFix(ByVal e As EventArgs)
        ' Fixing the row refreshes the article cache as well, this time with no transaction, again
        ' before the base handling.
        Me.CacheArticulos.FillCache(Me, Nothing)
        MyBase.OnFix(e)
    End Sub

    Protected Overrides Sub OnSearchBegin(ByVal e As SearchEventArgs)
        ' Sets up the search dialog: table joins, computed subqueries for tariff, tax and stock,
        ' the filter list and the result columns. The base handler is called last, after
        ' everything has been added to e.
        e.Title = "Búsqueda de artículos"

        ' These otherwise unused table objects are attached below as the RelatedTable of the code
        ' filters. The supplier table is created with EsAcreedor False.
        Dim RTblFamilia As New Familias
        Dim RTblSubFamilia As New SubFamilias
        Dim RTblTipo As New TiposArticulo
        Dim RTblModelo As New Modelos
        Dim RTblMarca As New Marcas
        Dim RTblProveedor As New Maestros.Clientes.Proveedores With {.EsAcreedor = False}

        ' Joins without an alias are referred to by table name, as in Familias.Nombre and
        ' Proveedores.NombreFiscal. The three tables keyed by article are aliased RF, V and CB for
        ' the reference and barcode filter. All joins are left joins, so articles with no family,
        ' supplier or barcode still appear.
        e.AddRelation(Me.Schema, "Familias", "Familia", "ID", RelationType.LeftJoin)
        e.AddRelation(Me.Schema, "SubFamilias", "SubFamilia", "ID", RelationType.LeftJoin)
        e.AddRelation(Me.Schema, "Proveedores", "Proveedor", "ID", RelationType.LeftJoin)
        e.AddRelation(Me.Schema, "Marcas", "Marca", "ID", RelationType.LeftJoin)
        e.AddRelation(Me.Schema, "TiposArticulo", "Tipo", "ID", RelationType.LeftJoin)
        e.AddRelation(Me.Schema, "Modelos", "Modelo", "ID", RelationType.LeftJoin)
        e.AddRelation(Me.Schema, "ArticulosProveedor", "ID", "Articulo", RelationType.LeftJoin, "RF")
        e.AddRelation(Me.Schema, "Variantes", "ID", "Articulo", RelationType.LeftJoin, "V")
        e.AddRelation(Me.Schema, "CodBarras", "ID", "Articulo", RelationType.LeftJoin, "CB")

        'Se añade por defecto la primera tarifa aplicable a cliente general
        Dim CmdTarifasArt As String = "(SELECT TOP(1) * FROM " + Me.Schema + ".TarifasArt WHERE Tarifa = {0} AND Articulo = Articulos.ID ORDER BY UdsMin ASC)"
        ' Variables are indexed by the order of Add. This tariff code becomes {0} in the tariff
        ' subquery, and the warehouse code added further down becomes {1} in the stock filter, so
        ' the two Add calls must keep this order. An empty company tariff falls back to code 01.
        e.Variables.Add(DbFieldText.ToSqlString(IIf(Preferences.CurrentEmpresa.Tarifa = String.Empty, "01", Preferences.CurrentEmpresa.Tarifa)))
        ' The subquery keeps, for each article, the tariff row with the lowest UdsMin and is
        ' applied as alias B. It is joined to Tarifas as C, whose IvaIncluido flag decides how the
        ' two price columns treat tax.
        With e.AddOuterApply(CmdTarifasArt, "B")
            .ManualFilter = " B.Number = 1"
            .IsSubQuery = True
            .Relations.Add(New SearchRelation(Me.Schema, "Tarifas", "Tarifa", "ID", RelationType.LeftJoin, "C"))
        End With

        'Se añade por detecto el IVA vigente
        CmdTarifasArt = String.Format("(SELECT ROW_NUMBER() OVER (PARTITION BY Impuesto ORDER BY Fecha DESC) AS Number, Impuesto, IVA FROM {0}.DetalleImpuestos WHERE Fecha < GETDATE())", Me.Schema)
        ' ROW_NUMBER is partitioned by tax code and ordered by Fecha descending. Only rates dated
        ' before now are included, and only Number 1 is kept. The result is one rate per tax code:
        ' the latest one already in force. A rate dated in the future is ignored until its date
        ' passes.
        With e.AddRelation(String.Empty, CmdTarifasArt, "IVA", "Impuesto", RelationType.LeftJoin, "D")
            .ManualFilter = " D.Number = 1"
            .IsSubQuery = True
        End With

        'y las existencias
        Dim CmdExistencias As String = String.Format("(SELECT Articulo, Almacen, SUM(Stock - Reservado) AS Stock FROM {0}.Existencias GROUP BY Articulo, Almacen)", Me.Schema)
        ' Stock minus Reservado is summed per article and warehouse, so the Existencias column
        ' shows available units. The manual filter keeps only the warehouse passed as variable
        ' {1}.
        With e.AddRelation(String.Empty, CmdExistencias, "ID", "Articulo", RelationType.LeftJoin, "H")
            .ManualFilter = "Almacen = {1}"
            .IsSubQuery = True
        End With
        ' Second variable, referenced as {1} above. An empty current warehouse falls back to code
        ' 01.
        e.Variables.Add(DbFieldText.ToSqlString(If(Preferences.CurrentAlmacen = String.Empty, "01", Preferences.CurrentAlmacen)))

        e.AddTextFilter("Descripción de Artículo", SearchCondition.[Like], {"Articulos.Nombre"})
        e.AddTextFilter("Código de Artículo", SearchCondition.[Equal], {"Articulos.ID"})
        ' One text value is searched in four places: supplier reference (RF), barcode (CB),
        ' variant reference (V) and the article's own reference.
        e.AddTextFilter("Referencia / Código Barras", SearchCondition.[Like], {"RF.Referencia", "CB.CodBarras", "V.Referencia", "Articulos.Referencia"})
        e.AddTextFilter("Descripción Familia", SearchCondition.Like, {"Familias.Nombre"})
        e.AddTextFilter("Descripción Marca Comercial", SearchCondition.Like, {"Marcas.Nombre"})
        ' The 6 matches the length with which the Proveedor, Familia, SubFamilia, Tipo, Modelo and
        ' Marca columns were registered in the constructor.
        e.AddTextFilter("Código del Proveedor habitual", SearchCondition.Any, True, 6, {"Articulos.Proveedor"}).RelatedTable = RTblProveedor
        e.AddTextFilter("Nombre del Proveedor habitual", SearchCondition.Like, {"Proveedores.NombreFiscal", "Proveedores.NombreComercial"})
        ' Each range uses Bigger for the Desde bound and SmallerEqual for the Hasta bound. The
        ' Desde code itself is excluded and the Hasta code is included: Desde 01 with Hasta 03
        ' keeps families 02 and 03.
        e.AddTextFilter("Desde Código Familia", SearchCondition.Bigger, True, 6, {"Articulos.Familia"}).RelatedTable = RTblFamilia
        e.AddTextFilter("Hasta Código Familia", SearchCondition.SmallerEqual, True, 6, {"Articulos.Familia"}).RelatedTable = RTblFamilia
        e.AddTextFilter("Desde Código SubFamilia", SearchCondition.Bigger, True, 6, {"Articulos.SubFamilia"}).RelatedTable = RTblSubFamilia
        e.AddTextFilter("Hasta Código SubFamilia", SearchCondition.SmallerEqual, True, 6, {"Articulos.SubFamilia"}).RelatedTable = RTblSubFamilia
        e.AddTextFilter("Desde Código Tipo", SearchCondition.Bigger, True, 6, {"Articulos.Tipo"}).RelatedTable = RTblTipo
        e.AddTextFilter("Hasta Código Tipo", SearchCondition.SmallerEqual, True, 6, {"Articulos.Tipo"}).RelatedTable = RTblTipo
        e.AddTextFilter("Desde Código Modelo", SearchCondition.Bigger, True, 6, {"Articulos.Modelo"}).RelatedTable = RTblModelo
        e.AddTextFilter("Hasta Código Modelo", SearchCondition.SmallerEqual, True, 6, {"Articulos.Modelo"}).RelatedTable = RTblModelo
        e.AddTextFilter("Desde Código Marca Comercial", SearchCondition.Bigger, True, 6, {"Articulos.Marca"}).RelatedTable = RTblMarca
        e.AddTextFilter("Hasta Código Marca Comercial", SearchCondition.SmallerEqual, True, 6, {"Articulos.Marca"}).RelatedTable = RTblMarca
        e.AddTextFilter("Descripción Subfamilia", SearchCondition.Like, {"SubFamilias.Nombre"})
        e.AddTextFilter("Descripción Tipo", SearchCondition.Like, {"TiposArticulo.Nombre"})
        e.AddTextFilter("Descripción Modelo", SearchCondition.Like, {"Modelos.Nombre"})
        ' CanDelete True lets the user remove this filter. The filter compares
        ' Articulos.SincronismoWeb against the discrete value of the chosen entry.
        With e.AddComboBoxFilter("Sincronismo Web", SearchCondition.Any, {"No WEB", "Sube Web", "Destacado WEB", "Outlet Web"}, {Me.TableName + ".SincronismoWeb"})
            .CanDelete = True
            .ResultType = Pribeza.WinForms.DbContentType.Discrete
        End With

        ' This filter starts on its first entry and has CanDelete False, so every search applies a
        ' SmallerEqual limit on Articulos.Obsoleto. The user can only change which entry sets the
        ' limit.
        With e.AddComboBoxFilter("Filtro por obsolescencia", SearchCondition.SmallerEqual, {"Solo articulos en uso",
                                                                        "Articulos en uso y descatalogados",
                                                                        "Incluir todos los artículos"},
                                                                        {"Articulos.Obsoleto"})
            .ResultType = Pribeza.WinForms.DbContentType.Discrete
            .SelectedIndex = 0
            .CanDelete = False
        End With

        'Columnas
        e.AddColumn("Descripción", "Articulos.Nombre")

        ' Price before tax. When the tariff already includes tax, the tax is taken out: PVP 121
        ' with IVA 21 gives 121 × 100 / 121 = 100. Otherwise B.PVP is shown as is.
        With e.AddColumn("Precio Venta", "CASE WHEN C.IvaIncluido = 0 THEN B.PVP ELSE (B.PVP * 100) / (100 + D.IVA) END", "PVPSin")
            .Format.Decimals = Me.Preferences.CurrentEmpresa.DecimalesVenta
            .Align = HorizontalAlignment.Right
        End With

        ' Price with tax, the mirror of the column above. A price without tax of 100 at IVA 21
        ' becomes 100 + 21 = 121, while a tariff that includes tax shows B.PVP unchanged.
        With e.AddColumn("Precio +IVA", "CASE WHEN C.IvaIncluido = 1 THEN B.PVP ELSE B.PVP + ((B.PVP * D.IVA) / 100) END", "PVPCon")
            .Format.Decimals = Me.Preferences.CurrentEmpresa.DecimalesVenta
            .Align = HorizontalAlignment.Right
        End With

        e.AddColumn("Dto Gral", "B.Dto", HorizontalAlignment.Right).Format.Decimals = 2

        ' NULLIF turns a zero stock into null, so the cell is blank rather than 0. An article with
        ' no stock rows in the chosen warehouse is also blank because of the left join.
        With e.AddColumn("Existencias", "NULLIF(H.Stock, 0)")
            .Format.Decimals = Me.Preferences.CurrentEmpresa.DecimalesUnidades
            .Align = HorizontalAlignment.Right
        End With

        e.AddColumn("Familia", "Familias.Nombre")
        e.AddColumn("Sub-Familia", "SubFamilias.Nombre")
        MyBase.OnSearchBegin(e)
    End Sub

    Protected Overrides Sub OnCopyRow(ByVal e As DbCancelEventArgs)
        ' A copy starts as not obsolete, dated today and with an empty Referencia. CheckDuplicate
        ' treats a Referencia already held by another article as a duplicate, so the copy must not
        ' keep the original's.
        Me.Obsoleto = Obsolescencias.None
        Me.CreationDate = Today()
        Me.Referencia = String.Empty
        MyBase.OnCopyRow(e)
    End Sub

    Public Function GetStock(Optional ByVal Tipo As StockKind = StockKind.Físico) As Decimal
        ' Passes Nothing as the warehouse, so the total covers every warehouse of the loaded
        ' article.
        Return GetStock(Me.ID, Nothing, Tipo)
    End Function

    Public Function GetStock(ByVal Almacen As String, Optional ByVal Tipo As StockKind = StockKind.Físico) As Decimal
        ' Limits the loaded article to one warehouse. An empty string selects rows whose Almacen
        ' is null.
        Return GetStock(Me.ID, Almacen, Tipo)
    End Function

    Public Function GetStock(ByVal Articulo As String, ByVal Almacen As String) As Decimal
        ' Two string arguments resolve to this overload rather than the (Almacen, Tipo) one.
        ' Passing Nothing for Tipo gives the zero value of StockKind.
        Return GetStock(Articulo, Almacen, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Function

    Public Function GetStock(ByVal Articulo As String, ByVal Almacen As String, ByVal Tipo As StockKind) As Decimal
        Return GetStock(Articulo, Almacen, Nothing, Nothing, Nothing, Nothing, Tipo)
    End Function

    ''' <summary>
    ''' Builds one SUM query over the chosen stock table, with a filter added for each optional
    ''' argument that is not Nothing. Tipo chooses what is summed. For Disponible, Stock 10 and
    ''' Reservado 3 give 7. ISNULL makes an article with no matching rows return 0 instead of null.
    ''' </summary>
    Public Function GetStock(ByVal Articulo As String, ByVal Almacen As String, Optional ByVal Variante As String = Nothing, Optional ByVal Ubicacion As String = Nothing, Optional ByVal Lote As String = Nothing, Optional ByVal TablaExistencias As String = Nothing, Optional ByVal Tipo As StockKind = StockKind.Físico) As Decimal
        If String.IsNullOrEmpty(TablaExistencias) Then
            ' When no table is given, the company's own Existencias table is used. Callers can
            ' point the same query at another table with the same columns, such as the one
            ' RecalStock creates.
            TablaExistencias = Me.Schema + ".Existencias"
        End If

        Dim Cmd As String = String.Empty
        Dim Params As List(Of SqlParameter)

        Select Case Tipo
            Case StockKind.Disponible : Cmd = String.Format("SELECT ISNULL(SUM(Stock), 0) - ISNULL(SUM(Reservado), 0) FROM {0} WHERE Articulo = @Articulo", TablaExistencias)
            Case StockKind.Físico : Cmd = String.Format("SELECT ISNULL(SUM(Stock), 0) FROM {0} WHERE Articulo = @Articulo", TablaExistencias)
            Case StockKind.Reservado : Cmd = String.Format("SELECT ISNULL(SUM(Reservado), 0) FROM {0} WHERE Articulo = @Articulo", TablaExistencias)
            Case StockKind.Pendiente : Cmd = String.Format("SELECT ISNULL(SUM(Pendiente), 0) FROM {0} WHERE Articulo = @Articulo", TablaExistencias)
        End Select

        Params = New List(Of SqlParameter)
        Params.Add(New SqlParameter("@Articulo", Articulo))

        If Almacen IsNot Nothing Then
            Params.Add(New SqlParameter("@Almacen", Almacen))
            ' Three cases. Nothing skips the warehouse filter. An empty string matches rows whose
            ' Almacen is null. Any other value is compared through the parameter. The parameter is
            ' added in both non-Nothing cases even though the IS NULL form does not reference it.
            Cmd += " AND Almacen " + If(Almacen = String.Empty, "IS NULL", "= @Almacen")
        End If

        If Variante IsNot Nothing Then
            Params.Add(New SqlParameter("@Variante", Variante))
            Cmd += " AND Variante " + If(Variante = String.Empty, "IS NULL", "= @Variante")
        End If

        If Ubicacion IsNot Nothing Then
            Params.Add(New SqlParameter("@Ubicacion", Ubicacion))
            ' Ubicacion and Lote have no empty-string rule. An empty value is compared with = and
            ' so matches only empty strings, not nulls.
            Cmd += " AND Ubicacion = @Ubicacion"
        End If

        If Lote IsNot Nothing Then
            Params.Add(New SqlParameter("@Lote", Lote))
            Cmd += " AND Lote = @Lote"
        End If

        Return CDec(Me.ICONN.ExecuteScalar(Cmd, Params.ToArray()))
    End Function

    Public Function GetUdsPedidas(ByVal Articulo As String) As Decimal
        ' Nothing for the warehouse sums pending units over all warehouses.
        Return GetUdsPedidas(Articulo, Nothing)
    End Function

    Public Function GetUdsPedidas(ByVal Articulo As String, ByVal Almacen As String) As Decimal
        ' Sums Pendiente for the article, using the same three-way warehouse rule as GetStock:
        ' Nothing means all warehouses, empty means a null Almacen, anything else an exact match.
        Dim Cmd As String = String.Format("SELECT ISNULL(SUM(Pendiente), 0) FROM {0}.Existencias WHERE Articulo = @Articulo", Me.Schema)
        Dim Params As List(Of SqlParameter) = New List(Of SqlParameter)

        Params.Add(New SqlParameter("@Articulo", Articulo))

        If Almacen IsNot Nothing Then
            Params.Add(New SqlParameter("@Almacen", Almacen))
            Cmd += " AND Almacen " + If(Almacen = String.Empty, "IS NULL", "= @Almacen")
        End If

        Return CDec(Me.ICONN.ExecuteScalar(Cmd, Params.ToArray()))
    End Function

    Public Function GetFechaCaducidad(ByVal Articulo As String, ByVal Almacen As String, ByVal Lote As String) As Nullable(Of Date)
        ' Reads the expiry date of one stock row identified by article, warehouse and lot. A
        ' database null comes back as Nothing.
        Dim Cmd As String = String.Format("SELECT FechaCaducidad FROM {0}.Existencias WHERE Articulo = @Articulo AND Almacen = @Almacen AND Lote = @Lote", Me.Schema)
        Dim Articulo_param As New SqlParameter("@Articulo", Articulo)
        Dim Almacen_param As New SqlParameter("@Almacen", Almacen)
        Dim Lote_param As New SqlParameter("@Lote", Lote)

        Dim Resultado As Object = Me.ICONN.ExecuteScalar(Cmd, Articulo_param, Almacen_param, Lote_param)
        Return If(IsDBNull(Resultado), Nothing, CType(Resultado, Nullable(Of Date)))
    End Function

    Public Function GetPMP() As Decimal
        ' Stock-weighted average of PMP across every stock row of the loaded article. Rows with
        ' PMP 10 and stock 2 and with PMP 16 and stock 1 give (20 + 16) / 3 = 12. NULLIF and
        ' ISNULL together return 0 when total stock is zero.
        Dim Cmd As String = String.Format("SELECT ISNULL(SUM(PMP * Stock) / NULLIF(SUM(Stock),0),0) AS PMP FROM {0}.Existencias WHERE Articulo = @Articulo", Me.Schema)
        Return CDec(Me.ICONN.ExecuteScalar(Cmd, New SqlParameter("@Articulo", Me.ID)))
    End Function

    Public Function GetPMP(ByVal Variante As String) As Decimal
        ' Same weighted average, restricted to one variant of the loaded article with Variante
        ' compared by =.
        Dim Cmd As String = String.Format("SELECT ISNULL(SUM(PMP * Stock) / NULLIF(SUM(Stock),0),0) AS PMP FROM {0}.Existencias WHERE Articulo = @Articulo AND Variante = @Variante", Me.Schema)
        Return CDec(Me.ICONN.ExecuteScalar(Cmd, New SqlParameter("@Articulo", Me.ID), New SqlParameter("@Variante", Variante)))
    End Function

    Public Function GetPMP(ByVal Almacen As String, ByVal Variante As String, Optional ByVal TRS As SqlTransaction = Nothing) As Decimal
        ' Uses the loaded article. The optional transaction lets a caller read the cost inside a
        ' transaction it already holds open.
        Return GetPMP(Me.ID, Almacen, Variante, TRS)
    End Function

    Public Function GetPMP(ByVal Articulo As String, ByVal Almacen As String, ByVal Variante As String, Optional ByVal TRS As SqlTransaction = Nothing) As Decimal
        Dim Cmd As String = String.Format("SELECT ISNULL(SUM(PMP * Stock) / NULLIF(SUM(Stock),0),0) AS PMP FROM {0}.Existencias WHERE Articulo = @Articulo AND Almacen = @Almacen", Me.Schema)
        ' Nothing or an empty Variante selects rows with a null Variante. Only a non-Nothing value
        ' is sent as a parameter.
        Cmd += " AND Variante " + If(String.IsNullOrEmpty(Variante), "IS NULL", "= @Variante")

        Dim Params As List(Of SqlParameter) = New List(Of SqlParameter)
        Params.Add(New SqlParameter("@Articulo", Articulo))
        Params.Add(New SqlParameter("@Almacen", Almacen))
        If Variante IsNot Nothing Then Params.Add(New SqlParameter("@Variante", Variante))

        Return CDec(Me.ICONN.ExecuteScalar(Cmd, TRS, Params.ToArray()))
    End Function

    Public Function GetPMP(ByVal Articulo As String, ByVal Almacen As String, Variante As String, ByVal Ubicacion As String, ByVal Lote As String, Optional ByVal TablaExistencias As String = Nothing, Optional ByVal TRS As SqlTransaction = Nothing) As Decimal
        If String.IsNullOrEmpty(TablaExistencias) Then
            TablaExistencias = Me.Schema + ".Existencias"
        End If

        ' Reads the PMP of one exact stock row instead of averaging. ISNULL turns a null PMP into
        ' 0.
        Dim Cmd As String = String.Format("SELECT ISNULL(PMP, 0) AS PMP FROM {0} WHERE Articulo = @Articulo AND Almacen = @Almacen AND Ubicacion = @Ubicacion AND Lote = @Lote", TablaExistencias)
        ' In VB, comparing Nothing with String.Empty is True, so both Nothing and "" select rows
        ' with a null Variante.
        Cmd += " AND Variante " + If(Variante = String.Empty, "IS NULL", "= @Variante")

        Dim Params As List(Of SqlParameter) = New List(Of SqlParameter)
        Params.Add(New SqlParameter("@Articulo", Articulo))
        Params.Add(New SqlParameter("@Almacen", Almacen))
        Params.Add(New SqlParameter("@Ubicacion", Ubicacion))
        Params.Add(New SqlParameter("@Lote", Lote))
        Params.Add(New SqlParameter("@Variante", Variante))

        Return CDec(Me.ICONN.ExecuteScalar(Cmd, TRS, Params.ToArray()))
    End Function


    Public Function GetPmpDataGrid(ByVal Data As SqlDataTypes.LinesOnScreen, ByVal Detailed As Boolean) As SqlDataReader
        If Detailed Then
            ' The screen lines are sent as a table-valued parameter @MiTabla into a resource query
            ' whose {0} is the schema. Detailed chooses between the two versions. The reader is
            ' returned open, so the caller must close it.
            Return CType(Me.ICONN.ExecuteRead(String.Format(My.Resources.DbQueriesAlmacen.GetPmpOnScreenDetailed, Me.Schema), Data.ToSqlParameter("@MiTabla")), SqlDataReader)
        Else
            Return CType(Me.ICONN.ExecuteRead(String.Format(My.Resources.DbQueriesAlmacen.GetPmpOnScreen, Me.Schema), Data.ToSqlParameter("@MiTabla")), SqlDataReader)
        End If
    End Function

    ''' <summary>
    ''' Loads the loaded article's image thumbnails into a list view and its image list, one item
    ''' per image, sorted by title.
    ''' </summary>
    Public Sub FillImages(ByVal Control As ListView, ByVal IL As ImageList)
        Dim Reader As System.Data.Common.DbDataReader

        ' Items, selection and images are cleared together, so ImageIndex values, which count from
        ' the start of IL, line up with the images added below.
        Control.SelectedIndices.Clear()
        Control.Items.Clear()
        IL.Images.Clear()

        Me.Command.CommandText = "SELECT ID, Titulo, Thumbnail FROM " + Me.Schema + ".Imagenes"
        With Me.Command
            ' The article code is embedded as a SQL literal through ToSqlString.
            .CommandText += " WHERE Articulo=" + DbFieldText.ToSqlString(Me.ID)
            .CommandText += " ORDER BY ID"
        End With

        Reader = Nothing

        Try
            Reader = Me.Command.ExecuteReader()
        Catch ex As Exception
            ' If the command fails, the method returns without further action and the list and
            ' image list stay empty.
            Exit Sub
        End Try

        Control.BeginUpdate()

        While Reader.Read()
            Dim bytes As Byte() = CType(Reader("Thumbnail"), Byte())
            ' Each thumbnail is decoded from its stored bytes and appended. The item takes the
            ' index of the image just added, so item and image stay paired after the sort moves
            ' items around.
            IL.Images.Add(Image.FromStream(New System.IO.MemoryStream(bytes)))

            Dim litem As ListViewItem = New ListViewItem(Reader("Titulo").ToString())

            ' The image ID goes into the second column, next to the title shown as the item text.
            litem.SubItems.Add(Reader("ID").ToString())
            litem.ImageIndex = IL.Images.Count - 1
            Control.Items.Add(litem)
        End While

        Control.Sorting = System.Windows.Forms.SortOrder.Ascending
        Control.Sort()
        Control.EndUpdate()
        Reader.Close()
    End Sub

    ''' <summary>
    ''' Fills a grouped stock grid for the loaded article, with subtotal rows per variant and per
    ''' warehouse and a grand total placed first. It also returns the overall weighted PMP and, from
    ''' a second result set, the PUE value and the last purchase and sale dates.
    ''' </summary>
    Public Sub FillExistencias(ByVal Control As Pribeza.WinForms.ListView, ByRef PMP As Decimal, ByRef PUE As Decimal, ByRef FUltCompra As Nullable(Of Date), ByRef FUltVenta As Nullable(Of Date))
        Dim lsubitem As ListViewItem
        Dim imax_Entrada As Nullable(Of Date)
        Dim Grupos As Dictionary(Of String, ListViewGroup)
        Dim suma_Stk, suma_Stk_Alm, suma_Stk_Var As Decimal
        Dim suma_Pend, suma_Pend_Alm, suma_Pend_Var As Decimal
        Dim suma_Res, suma_Res_Alm, suma_Res_Var As Decimal
        Dim suma_PMP, suma_PMP_Alm, suma_PMP_Var As Decimal
        Dim Cmd As String

        ' The sorter is removed so the subtotal rows stay where they are inserted. The ByRef
        ' results are reset first, so an early exit leaves 0 and Nothing in them.
        Control.ListViewItemSorter = Nothing
        Control.Items.Clear()
        Control.Groups.Clear()
        PMP = 0
        PUE = 0
        FUltCompra = Nothing
        FUltVenta = Nothing

        ' The query comes from resources with CODEMP replaced by the schema. Rows must arrive
        ' grouped by warehouse and, within a warehouse, by variant. Subtotals are triggered by
        ' comparing each row's NextAlm and NextVar columns with its own Almacen and Variante.
        Cmd = My.Resources.DbQueriesAlmacen.GetExistencias.Replace("CODEMP", Me.Schema)

        Using TMP_Reader As System.Data.Common.DbDataReader = Me.ICONN.ExecuteRead(Cmd, New SqlParameter("@Articulo", Me.ID))
            ' A null reader leaves the control cleared and the outputs at their reset values.
            ' BeginUpdate has not yet been called at this point.
            If TMP_Reader Is Nothing Then Exit Sub

            imax_Entrada = Nothing
            Grupos = New Dictionary(Of String, ListViewGroup)

            Control.BeginUpdate()

            While TMP_Reader.Read()
                ' One ListViewGroup per warehouse code, titled with the code and the warehouse
                ' name, created the first time that code is seen.
                If Not Grupos.ContainsKey(CStr(TMP_Reader("Almacen"))) Then
                    Grupos(CStr(TMP_Reader("Almacen"))) = New ListViewGroup(String.Format("{0}: {1}", TMP_Reader("Almacen"), TMP_Reader("NombreAlmacen")))
                    Control.Groups.Add(Grupos(CStr(TMP_Reader("Almacen"))))
                End If

                ' A new ListViewItem already holds one empty subitem. Values are appended after it
                ' and that first one is removed at the end, so the first appended value becomes
                ' the item text and the rest move one column left.
                lsubitem = New ListViewItem

                ' Optional columns appear only for the features the company uses. The number and
                ' order of columns therefore depend on these four flags and must match the
                ' control's headers.
                If Me.Preferences.CurrentEmpresa.GestionaVariantes Then
                    lsubitem.SubItems.Add(TMP_Reader("Variante"))
                    lsubitem.SubItems.Add(TMP_Reader("NombreVariante"))
                End If

                If Me.Preferences.CurrentEmpresa.UbicacionesCaoticas Then
                    lsubitem.SubItems.Add(TMP_Reader("Ubicacion"))
                End If

                If Me.Preferences.CurrentEmpresa.GestionaLotes Then
                    lsubitem.SubItems.Add(TMP_Reader("Lote"))
                End If

                If Me.Preferences.CurrentEmpresa.GestionaCaducidad Then
                    lsubitem.SubItems.Add(If(IsDBNull(TMP_Reader("Caducidad")), "", FormatDateTime(CDate(TMP_Reader("Caducidad")), DateFormat.ShortDate)))
                End If

                lsubitem.SubItems.Add(FormatNumber(TMP_Reader("Stock"), CInt(Me.Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
                lsubitem.SubItems.Add(FormatNumber(TMP_Reader("Pendiente"), CInt(Me.Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
                lsubitem.SubItems.Add(FormatNumber(TMP_Reader("Reservado"), CInt(Me.Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
                ' Available units are Stock minus Reservado, so 10 and 3 display as 7.
                lsubitem.SubItems.Add(FormatNumber(TMP_Reader("Stock") - TMP_Reader("Reservado"), CInt(Me.Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
                lsubitem.SubItems.Add(FormatNumber(TMP_Reader("PMP"), 5, TriState.True, TriState.False, TriState.True))
                lsubitem.SubItems.Add(If(IsDBNull(TMP_Reader("Entrada")), String.Empty, FormatDateTime(CDate(TMP_Reader("Entrada")), DateFormat.ShortDate)))
                lsubitem.SubItems.RemoveAt(0)
                lsubitem.Group = Grupos(CStr(TMP_Reader("Almacen")))
                Control.Items.Add(lsubitem)

                ' Each row's figures are added to three running totals: variant, warehouse and
                ' overall. The PMP totals hold PMP × Stock, so each level's average can later be
                ' weighted by its stock.
                suma_Stk_Var += TMP_Reader("Stock")
                suma_Stk_Alm += TMP_Reader("Stock")
                suma_Stk += TMP_Reader("Stock")
                suma_Pend_Var += TMP_Reader("Pendiente")
                suma_Pend_Alm += TMP_Reader("Pendiente")
                suma_Pend += TMP_Reader("Pendiente")
                suma_Res_Var += TMP_Reader("Reservado")
                suma_Res_Alm += TMP_Reader("Reservado")
                suma_Res += TMP_Reader("Reservado")
                suma_PMP_Var += TMP_Reader("Pmp") * TMP_Reader("Stock")
                suma_PMP_Alm += TMP_Reader("Pmp") * TMP_Reader("Stock")
                suma_PMP += TMP_Reader("Pmp") * TMP_Reader("Stock")

                ' Variant subtotal rows are added only when the company manages variants together
                ' with chaotic locations or lots.
                If Preferences.CurrentEmpresa.GestionaVariantes Then
                    If Preferences.CurrentEmpresa.UbicacionesCaoticas OrElse Preferences.CurrentEmpresa.GestionaLotes Then
                        ' A variant subtotal closes when there is no next row, the next row has a
                        ' different variant, or it belongs to another warehouse.
                        If IsDBNull(TMP_Reader("NextVar")) OrElse TMP_Reader("NextVar") <> TMP_Reader("Variante") OrElse TMP_Reader("NextAlm") <> TMP_Reader("Almacen") Then
                            lsubitem = New ListViewItem

                            If Preferences.CurrentEmpresa.GestionaVariantes Then
                                lsubitem.SubItems.Add("")
                                lsubitem.SubItems.Add("")
                            End If

                            If Preferences.CurrentEmpresa.UbicacionesCaoticas Then
                                lsubitem.SubItems.Add("")
                            End If

                            If Preferences.CurrentEmpresa.GestionaLotes Then
                                lsubitem.SubItems.Add("")
                            End If

                            If Preferences.CurrentEmpresa.GestionaCaducidad Then
                                lsubitem.SubItems.Add("")
                            End If

                            If lsubitem.SubItems.Count > 0 Then
                                lsubitem.SubItems(0).Text = "Total de variante"
                            End If

                            lsubitem.SubItems.Add(FormatNumber(suma_Stk_Var, CInt(Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
                            lsubitem.SubItems.Add(FormatNumber(suma_Pend_Var, CInt(Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
                            lsubitem.SubItems.Add(FormatNumber(suma_Res_Var, CInt(Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
                            lsubitem.SubItems.Add(FormatNumber(suma_Stk_Var - suma_Res_Var, CInt(Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
                            ' Weighted average for the variant: PMP 10 on 2 units and PMP 16 on 1
                            ' unit give 36 / 3 = 12. A zero stock shows 0 rather than dividing by
                            ' zero.
                            lsubitem.SubItems.Add(FormatNumber(If(suma_Stk_Var = 0, 0, suma_PMP_Var / suma_Stk_Var), 5, TriState.True, TriState.False, TriState.True))
                            lsubitem.SubItems.Add(If(IsDBNull(TMP_Reader("MaxEntrada")), String.Empty, FormatDateTime(CDate(TMP_Reader("MaxEntrada")), DateFormat.ShortDate)))
                            lsubitem.SubItems.RemoveAt(0)
                            lsubitem.BackColor = Color.LightBlue
                            lsubitem.Font = New Font(Control.Font, FontStyle.Bold)
                            lsubitem.Group = Grupos(CStr(TMP_Reader("Almacen")))
                            Control.Items.Add(lsubitem)

                            ' Variant totals restart after each variant subtotal. The warehouse
                            ' and overall totals keep accumulating.
                            suma_Stk_Var = 0
                            suma_Pend_Var = 0
                            suma_Res_Var = 0
                            suma_PMP_Var = 0
                        End If
                    End If
                End If

                ' A warehouse subtotal closes when there is no next row or the next row is in
                ' another warehouse. It is added after any variant subtotal for the same row.
                If IsDBNull(TMP_Reader("NextAlm")) OrElse TMP_Reader("NextAlm") <> TMP_Reader("Almacen") Then
                    lsubitem = New ListViewItem

                    If Preferences.CurrentEmpresa.GestionaVariantes Then
                        lsubitem.SubItems.Add("")
                        lsubitem.SubItems.Add("")
                    End If

                    If Preferences.CurrentEmpresa.UbicacionesCaoticas Then
                        lsubitem.SubItems.Add("")
                    End If

                    If Preferences.CurrentEmpresa.GestionaLotes Then
                        lsubitem.SubItems.Add("")
                    End If

                    If Preferences.CurrentEmpresa.GestionaCaducidad Then
                        lsubitem.SubItems.Add("")
                    End If

                    If lsubitem.SubItems.Count > 0 Then
                        lsubitem.SubItems(0).Text = "Total de Almacén"
                    End If

                    lsubitem.SubItems.Add(FormatNumber(suma_Stk_Alm, CInt(Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
                    lsubitem.SubItems.Add(FormatNumber(suma_Pend_Alm, CInt(Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
                    lsubitem.SubItems.Add(FormatNumber(suma_Res_Alm, CInt(Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
                    lsubitem.SubItems.Add(FormatNumber(suma_Stk_Alm - suma_Res_Alm, CInt(Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
                    lsubitem.SubItems.Add(FormatNumber(If(suma_Stk_Alm = 0, 0, suma_PMP_Alm / suma_Stk_Alm), 5, TriState.True, TriState.False, TriState.True))
                    lsubitem.SubItems.Add(If(IsDBNull(TMP_Reader("MaxEntrada")), String.Empty, FormatDateTime(CDate(TMP_Reader("MaxEntrada")), DateFormat.ShortDate)))
                    lsubitem.SubItems.RemoveAt(0)
                    lsubitem.BackColor = Color.DarkBlue
                    lsubitem.ForeColor = Color.White
                    lsubitem.Font = New Font(Control.Font, FontStyle.Bold)
                    lsubitem.Group = Grupos(CStr(TMP_Reader("Almacen")))
                    Control.Items.Add(lsubitem)
                    suma_Stk_Alm = 0
                    suma_Pend_Alm = 0
                    suma_Res_Alm = 0
                    suma_PMP_Alm = 0

                    ' Keeps the latest MaxEntrada seen across the warehouse subtotals; it becomes
                    ' the date on the grand total row.
                    If Not IsDBNull(TMP_Reader("MaxEntrada")) Then
                        If imax_Entrada Is Nothing OrElse imax_Entrada < TMP_Reader("MaxEntrada") Then
                            imax_Entrada = CType(TMP_Reader("MaxEntrada"), Date?)
                        End If
                    End If
                End If
            End While

            ' The grand total row is built after the loop, so it is added even when no stock rows
            ' were read, showing zeros.
            lsubitem = New ListViewItem

            If Preferences.CurrentEmpresa.GestionaVariantes Then
                lsubitem.SubItems.Add("")
                lsubitem.SubItems.Add("")
            End If

            If Preferences.CurrentEmpresa.UbicacionesCaoticas Then
                lsubitem.SubItems.Add("")
            End If

            If Preferences.CurrentEmpresa.GestionaLotes Then
                lsubitem.SubItems.Add("")
            End If

            If Preferences.CurrentEmpresa.GestionaCaducidad Then
                lsubitem.SubItems.Add("")
            End If

            If lsubitem.SubItems.Count > 0 Then
                lsubitem.SubItems(0).Text = "Existencias totales"
            End If

            lsubitem.SubItems.Add(FormatNumber(suma_Stk, CInt(Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
            lsubitem.SubItems.Add(FormatNumber(suma_Pend, CInt(Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
            lsubitem.SubItems.Add(FormatNumber(suma_Res, CInt(Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
            lsubitem.SubItems.Add(FormatNumber(suma_Stk - suma_Res, CInt(Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
            lsubitem.SubItems.Add(FormatNumber(If(suma_Stk = 0, 0, suma_PMP / suma_Stk), 5, TriState.True, TriState.False, TriState.True))
            lsubitem.SubItems.Add(If(imax_Entrada Is Nothing, String.Empty, FormatDateTime(imax_Entrada.Value, DateFormat.ShortDate)))
            lsubitem.SubItems.RemoveAt(0)
            lsubitem.BackColor = Color.Purple
            lsubitem.ForeColor = Color.White
            lsubitem.Font = New Font(Control.Font, FontStyle.Bold)

            ' Both the group and the item are inserted at index 0, so the overall total appears
            ' first, above every warehouse group.
            Dim GrupoTotal As New ListViewGroup("Existencias totales")
            Control.Groups.Insert(0, GrupoTotal)
            lsubitem.Group = GrupoTotal
            Control.Items.Insert(0, lsubitem)
            ' The ByRef PMP receives the overall stock-weighted average, or 0 when total stock is
            ' zero.
            PMP = If(suma_Stk = 0, 0, suma_PMP / suma_Stk)

            Control.SetGroupState(Pribeza.WinForms.ListViewGroupState.Expanded)

            Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            Control.EndUpdate()

            ' The second result set holds a single summary row. Each null value leaves its output
            ' at the reset value from the start of the method.
            TMP_Reader.NextResult()

            If TMP_Reader.Read() Then
                If Not IsDBNull(TMP_Reader("PUE")) Then
                    PUE = CDec(TMP_Reader("PUE"))
                End If

                If Not IsDBNull(TMP_Reader("FechaUltCompra")) Then
                    FUltCompra = CType(TMP_Reader("FechaUltCompra"), Date?)
                End If

                If Not IsDBNull(TMP_Reader("FechaUltVenta")) Then
                    FUltVenta = CType(TMP_Reader("FechaUltVenta"), Date?)
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Lists the loaded article's barcodes with the units each one represents, ordered by barcode
    ''' ID.
    ''' </summary>
    Public Sub FillCodBarras(ByVal Control As ListView)
        Dim Reader As System.Data.Common.DbDataReader

        Control.SelectedIndices.Clear()
        Control.Items.Clear()
        Me.Command.CommandText = "SELECT ID, Unidades FROM " + Me.Schema + ".CodBarras"
        With Me.Command
            .CommandText += " WHERE Articulo=" + DbFieldText.ToSqlString(Me.ID)
            .CommandText += " ORDER BY ID"
        End With

        Reader = Nothing

        Try
            Reader = Me.Command.ExecuteReader()
        Catch excp As Exception
            ' A failure to run the command is recorded in ICONN.LastErrorMsg before returning,
            ' leaving the list empty.
            Me.ICONN.LastErrorMsg = excp
            Exit Sub
        End Try

        Control.BeginUpdate()

        While Reader.Read()
            Dim litem As ListViewItem = New ListViewItem(Reader("ID").ToString())

            ' Units are formatted with the company's unit decimals.
            litem.SubItems.Add(FormatNumber(Reader("Unidades"), CInt(Me.Preferences.CurrentEmpresa.DecimalesUnidades), TriState.True, TriState.False, TriState.True))
            Control.Items.Add(litem)
        End While

        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Control.EndUpdate()
        Reader.Close()
        Reader = Nothing
    End Sub

    ''' <summary>
    ''' Formats are created one per column, then decimals are set at fixed positions 6, 7, 12 and
    ''' 13. The control must have at least 14 columns, in the order the resource query returns them.
    ''' This resource takes the schema as {0}, while the sales history resources use the CODEMP
    ''' placeholder.
    ''' </summary>
    Public Sub FillHistCompras(ByVal Control As Pribeza.WinForms.ListView)
        Dim Cmd As String = String.Format(My.Resources.DbQueriesAlmacen.GetHistCompraArt, Me.Schema)
        Dim p1 As SqlParameter = New SqlParameter("@Articulo", Me.ID)
        Dim Formats As List(Of SearchResult.ResultFormat) = New List(Of SearchResult.ResultFormat)

        For Each ch As ColumnHeader In Control.Columns
            Formats.Add(New SearchResult.ResultFormat())
        Next

        Formats(6).Decimals = Me.Preferences.CurrentEmpresa.DecimalesUnidades
        Formats(7).Decimals = Me.Preferences.CurrentEmpresa.DecimalesVenta
        Formats(12).Decimals = 5
        Formats(13).Decimals = 5
        Control.BeginUpdate()
        ' The query result is handed to the control as a table together with the per-column
        ' formats. The control then shows it as virtual data instead of building its own items
        ' here.
        Control.SetVirtualData(Me.ICONN.ExecuteReadToTable(Cmd, p1), Formats)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Control.EndUpdate()
    End Sub

    Public Sub FillHistCompras(ByVal Control As Pribeza.WinForms.ListView, ByVal Proveedor As String)
        Dim Cmd As String = String.Format(My.Resources.DbQueriesAlmacen.GetHistCompraArt_Det, Me.Schema)
        Dim p1 As SqlParameter = New SqlParameter("@Articulo", Me.ID)
        Dim p2 As SqlParameter = New SqlParameter("@Proveedor", Proveedor)
        Dim Formats As List(Of SearchResult.ResultFormat) = New List(Of SearchResult.ResultFormat)

        For Each ch As ColumnHeader In Control.Columns
            Formats.Add(New SearchResult.ResultFormat())
        Next

        Formats(6).Decimals = Me.Preferences.CurrentEmpresa.DecimalesUnidades
        Formats(7).Decimals = Me.Preferences.CurrentEmpresa.DecimalesVenta
        Formats(12).Decimals = 5
        Formats(13).Decimals = 5
        Control.BeginUpdate()
        Control.SetVirtualData(Me.ICONN.ExecuteReadToTable(Cmd, p1, p2), Formats)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Control.EndUpdate()
    End Sub

    ''' <summary>
    ''' Sales history for the loaded article. Fixed format positions 9, 10, 14 and 15 require at
    ''' least 16 columns in the control.
    ''' </summary>
    Public Sub FillHistVentas(ByVal Control As Pribeza.WinForms.ListView)
        Dim Cmd As String = My.Resources.DbQueriesAlmacen.GetHistVentaArt.Replace("CODEMP", Me.Schema)
        Dim p1 As SqlParameter = New SqlParameter("@Articulo", Me.ID)
        Dim Formats As List(Of SearchResult.ResultFormat) = New List(Of SearchResult.ResultFormat)

        For Each ch As ColumnHeader In Control.Columns
            Formats.Add(New SearchResult.ResultFormat())
        Next

        Formats(9).Decimals = Me.Preferences.CurrentEmpresa.DecimalesUnidades
        Formats(10).Decimals = Me.Preferences.CurrentEmpresa.DecimalesVenta
        Formats(14).Decimals = 2
        Formats(15).Decimals = Me.Preferences.CurrentEmpresa.DecimalesVenta
        Control.BeginUpdate()
        Control.SetVirtualData(Me.ICONN.ExecuteReadToTable(Cmd, p1), Formats)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Control.EndUpdate()
    End Sub

    Public Sub FillHistVentas(ByVal Control As Pribeza.WinForms.ListView, ByVal Cliente As String, ByVal Delegacion As String)
        ' The delegation condition is inserted as {1}. ISNULL on B.Delegacion makes an empty
        ' @Delegacion match rows with no delegation. Format positions 8, 9, 13 and 14 require at
        ' least 15 columns.
        Dim Cmd As String = String.Format(My.Resources.DbQueriesAlmacen.GetHistVentaArt_Det, Me.Schema, "AND ISNULL(B.Delegacion, '') = @Delegacion")
        Dim p1 As SqlParameter = New SqlParameter("@Articulo", Me.ID)
        Dim p2 As SqlParameter = New SqlParameter("@Cliente", Cliente)
        Dim p3 As SqlParameter = New SqlParameter("@Delegacion", Delegacion)
        Dim Formats As List(Of SearchResult.ResultFormat) = New List(Of SearchResult.ResultFormat)

        For Each ch As ColumnHeader In Control.Columns
            Formats.Add(New SearchResult.ResultFormat())
        Next

        Formats(8).Decimals = Me.Preferences.CurrentEmpresa.DecimalesUnidades
        Formats(9).Decimals = Me.Preferences.CurrentEmpresa.DecimalesVenta
        Formats(13).Decimals = 2
        Formats(14).Decimals = Me.Preferences.CurrentEmpresa.DecimalesVenta
        Control.BeginUpdate()
        Control.SetVirtualData(Me.ICONN.ExecuteReadToTable(Cmd, p1, p2, p3), Formats)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Control.EndUpdate()
    End Sub

    ''' <summary>
    ''' Per-client sales summary for the loaded article over a window of Cuantos consecutive periods
    ''' ending at Inicio, followed by a total row.
    ''' </summary>
    Public Sub FillDiagVentas(ByVal Control As Pribeza.WinForms.ListView, ByVal Inicio As Integer, ByVal Cuantos As Byte)
        Dim SQL_Cmd As String = My.Resources.DbQueriesAlmacen.GetDiagVentaArt.Replace("CODEMP", Me.Schema)
        Dim p_Articulo As SqlParameter = New SqlParameter("@Articulo", Me.ID)
        ' The window is inclusive at both ends: Inicio 10 with Cuantos 3 sends @Desde 8 and @Hasta
        ' 10, which is three periods.
        Dim p_Desde As SqlParameter = New SqlParameter("@Desde", Inicio - (Cuantos - 1))
        Dim p_Hasta As SqlParameter = New SqlParameter("@Hasta", Inicio)

        Control.Items.Clear()

        Using rdr As SqlDataReader = CType(Me.ICONN.ExecuteRead(SQL_Cmd, p_Articulo, p_Desde, p_Hasta), SqlDataReader)
            Dim suma_Importe, suma_Unidades As Decimal
            Dim item As ListViewItem

            If rdr Is Nothing Then Exit Sub
            Control.BeginUpdate()

            suma_Unidades = 0
            suma_Importe = 0

            While rdr.Read()
                item = New ListViewItem(rdr("Cliente").ToString())
                item.SubItems.Add(rdr("NombreFiscal"))
                item.SubItems.Add(FormatNumber(rdr("Unidades"), CInt(Me.Preferences.CurrentEmpresa.DecimalesUnidades)))
                item.SubItems.Add(FormatNumber(rdr("Percentage"), 2))
                item.SubItems.Add(FormatNumber(rdr("Importe"), 2))
                Control.Items.Add(item)

                ' Units and amounts are summed for the total row. Percentages are not summed, so
                ' the total row leaves that column empty.
                suma_Unidades += rdr("Unidades")
                suma_Importe += rdr("Importe")
            End While

            Dim total As ListViewItem = New ListViewItem(String.Empty)
            total.BackColor = System.Drawing.Color.LightBlue
            total.SubItems.Add("TOTAL")
            total.SubItems.Add(FormatNumber(suma_Unidades, CInt(Me.Preferences.CurrentEmpresa.DecimalesUnidades)))
            total.SubItems.Add(String.Empty)
            total.SubItems.Add(FormatNumber(suma_Importe, 2))

            Control.Items.Add(total)
            ' Sorted on column 3, the percentage column, in descending order.
            Control.Sort(3, System.Windows.Forms.SortOrder.Descending)
            Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            Control.EndUpdate()
        End Using
    End Sub

    Public Sub FillDiagVentas(ByVal Control As Pribeza.WinForms.ListView, ByVal Inicio As Integer, ByVal Cuantos As Byte, ByVal Cliente As String)
        ' The resource takes the schema, the article condition and an optional client condition.
        ' With an empty Cliente the client condition is left out, but @Cliente is still passed as
        ' a parameter.
        Dim SQL_Cmd As String = String.Format(My.Resources.DbQueriesAlmacen.GetDiagVentaArt_Det, Me.Schema, "WHERE A.Articulo = @Articulo", If(String.IsNullOrEmpty(Cliente), String.Empty, "AND Cliente = @Cliente"))
        Dim p_Articulo As SqlParameter = New SqlParameter("@Articulo", Me.ID)
        Dim p_Desde As SqlParameter = New SqlParameter("@Desde", Inicio - (Cuantos - 1))
        Dim p_Hasta As SqlParameter = New SqlParameter("@Hasta", Inicio)
        Dim p_Cliente As SqlParameter = New SqlParameter("@Cliente", Cliente)

        Control.Items.Clear()
        Control.Groups.Clear()
        Control.ListViewItemSorter = Nothing

        Using Tmp_Reader As SqlDataReader = CType(Me.ICONN.ExecuteRead(SQL_Cmd, p_Articulo, p_Desde, p_Hasta, p_Cliente), SqlDataReader)
            Dim Grupos As Dictionary(Of String, ListViewGroup)
            Dim Item As ListViewItem

            If Tmp_Reader Is Nothing Then Exit Sub

            Grupos = New Dictionary(Of String, ListViewGroup)
            Control.BeginUpdate()

            While Tmp_Reader.Read()
                ' A row whose Mes is 13 is shown as the TOTAL line of its year. Any other value is
                ' shown as a month name.
                If Tmp_Reader("Mes") = 13 Then
                    Item = New ListViewItem("TOTAL")
                    Item.BackColor = Color.AliceBlue
                Else
                    ' The month name comes from the current culture and is converted to title
                    ' case.
                    Item = New ListViewItem(Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(CType(Tmp_Reader("Mes"), Integer))))
                End If

                Item.SubItems.Add(FormatNumber(Tmp_Reader("Unidades"), CInt(Me.Preferences.CurrentEmpresa.DecimalesUnidades)))
                Item.SubItems.Add(FormatNumber(Tmp_Reader("Importe"), 2))
                Item.SubItems.Add(FormatNumber(Tmp_Reader("Beneficio"), 2))
                Item.SubItems.Add(FormatNumber(Tmp_Reader("Margen"), 2))
                ' A zero deviation is shown as an empty cell rather than 0.
                Item.SubItems.Add(If(Tmp_Reader("Desviacion") = 0, String.Empty, FormatNumber(Tmp_Reader("Desviacion"), 2)))

                ' Rows are grouped by year, using Año converted to a string as the dictionary key
                ' and the group title.
                If Not Grupos.ContainsKey(CType(Tmp_Reader("Año"), String)) Then
                    Grupos(CType(Tmp_Reader("Año"), String)) = New ListViewGroup(CType(Tmp_Reader("Año"), String))
                    Control.Groups.Add(Grupos(CType(Tmp_Reader("Año"), String)))
                End If

                Item.Group = Grupos(CType(Tmp_Reader("Año"), String))
                Control.Items.Add(Item)
            End While

            Control.SetGroupState(Pribeza.WinForms.ListViewGroupState.Expanded)
            Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            Control.EndUpdate()
        End Using
    End Sub

    Public Function ReadByBarcode(ByRef Codigo As String, Optional ByRef UdMedida As String = Nothing, Optional ByRef Variante As String = Nothing, Optional ByRef Cantidad As Decimal = Nothing) As Boolean
        ' Runs the lookup without a transaction.
        Return Me.ReadByBarcode(Nothing, Codigo, UdMedida, Variante, Cantidad)
    End Function

    Public Function ReadByBarcode(ByVal TRS As System.Data.Common.DbTransaction, ByRef Codigo As String, Optional ByRef UdMedida As String = Nothing, Optional ByRef Variante As String = Nothing, Optional ByRef Cantidad As Decimal = Nothing) As Boolean
        ' A code is looked up in three places: variant references, article references and the
        ' barcode table. Only the barcode table supplies a unit of measure and a unit count; the
        ' other two report one unit and an empty unit. Only the first row returned is used.
        Dim Cmd As String = "SELECT Articulo, '' as UdMedida, ID AS Variante, 1 AS unidades FROM {0}.Variantes WHERE Referencia = @CodBarras
                                 UNION ALL
                                 SELECT ID AS Articulo, '' as UdMedida, '' AS Variante, 1 AS unidades FROM {0}.Articulos WHERE Referencia = @CodBarras
                                 UNION ALL
                                 SELECT Articulo, UdMedida, LTRIM(RTRIM(ISNULL(Variante, ''))) AS Variante, Unidades FROM {0}.CodBarras WHERE CodBarras = @CodBarras"

        Using tmp_Reader As System.Data.Common.DbDataReader = Me.ICONN.ExecuteRead(String.Format(Cmd, Me.Schema), TRS, Me.ICONN.NewParameter("@CodBarras", Codigo))
            If tmp_Reader Is Nothing Then
                ' With no reader or no match, False is returned and the ByRef arguments keep the
                ' values the caller passed in.
                Return False
            ElseIf Not tmp_Reader.Read() Then
                Return False
            Else
                ' Codigo is overwritten with the article ID, and the unit, variant and quantity
                ' are set from the matched row.
                Codigo = CStr(tmp_Reader("Articulo"))
                UdMedida = CStr(tmp_Reader("UdMedida"))
                Variante = CStr(tmp_Reader("Variante"))
                ' A barcode registered with zero units counts as one unit.
                Cantidad = CDec(If(tmp_Reader("Unidades") = 0, 1, tmp_Reader("Unidades")))
            End If
        End Using

        ' Loads the matched article into this object, inside the same transaction, and returns the
        ' result of that load.
        Return Me.Read(Codigo, TRS)
    End Function

    Public Function CheckDuplicate(ByVal Value As String) As Boolean
        ' Checks without a variant, so variant references and barcodes belonging to variants of
        ' this article also count as duplicates.
        Return CheckDuplicate(Value, Nothing)
    End Function

    Public Function CheckDuplicate(ByVal Value As String, ByVal Variante As String) As Boolean
        Dim Cmd As String
        Dim Params As List(Of SqlParameter) = New List(Of SqlParameter)

        Params.Add(New SqlParameter("@ID", Me.ID))
        Params.Add(New SqlParameter("@Value", Value))

        If String.IsNullOrEmpty(Variante) Then
            ' Without a variant, a value is taken if another article uses it as ID or Referencia,
            ' any variant uses it as a reference, or it is a barcode of another article or of any
            ' variant. A barcode of this article with no variant is allowed.
            Cmd = String.Format("SELECT 1 FROM {0}.Articulos WHERE ID <> @ID AND (ID = @Value OR Referencia = @Value)
                        UNION ALL
                        SELECT 1 FROM {1}.Variantes WHERE Referencia = @Value
                        UNION ALL
                        SELECT 1 FROM {2}.CodBarras WHERE (Articulo <> @ID OR Variante IS NOT NULL) AND CodBarras = @Value", Me.Schema, Me.Schema, Me.Schema)
        Else
            ' With a variant, every article ID and Referencia counts, including this article's
            ' own. Variant references and barcodes are allowed only when they belong to this same
            ' article and variant. A null barcode variant is treated as the empty string.
            Cmd = String.Format("SELECT 1 FROM {0}.Articulos WHERE (ID = @Value OR Referencia = @Value)
                        UNION ALL
                        SELECT 1 FROM {1}.Variantes WHERE (Articulo <> @ID OR ID <> @Variante) AND Referencia = @Value
                        UNION ALL
                        SELECT 1 FROM {2}.CodBarras WHERE (Articulo <> @ID OR ISNULL(Variante, '') <> @Variante) AND CodBarras = @Value", Me.Schema, Me.Schema, Me.Schema)
            Params.Add(New SqlParameter("@Variante", Variante))
        End If

        ' Each branch selects the constant 1 for every match, so any match in any of the three
        ' sources makes the scalar 1 and the result True.
        Return Me.ICONN.ExecuteScalar(Cmd, Params.ToArray) = 1
    End Function

    ''' <summary>
    ''' Builds the label dataset for a list of requested labels, where each input row carries
    ''' article, variant, unit, lot, expiry and copy count. The output has one row per copy, in a
    ''' table and dataset both named Comando.
    ''' </summary>
    Public Function GetEtiquetas(ByVal Etiquetas As SqlDataTypes.ListaEtiquetas, ByVal Tarifa As String, ByVal Cliente As String) As DataSet
        Dim Cmd As String = String.Format("SELECT X.Copias, ISNULL(NULLIF(Ec.Referencia, ''), X.Articulo) AS Articulo, ISNULL(Ec.Nombre, A.Nombre) AS Nombre, A.NombreCorto, 
                                         A.Familia, F.Nombre AS NombreFamilia, A.SubFamilia, S.Nombre AS NombreSubfamilia, A.Marca, Ma.Nombre AS NombreMarca, A.Tipo, 
                                         T.Nombre AS NombreTipo, A.Modelo, Mo.Nombre AS NombreModelo, A.Proveedor, P.NombreFiscal AS NombreProveedor, P.NIF AS NifProveedor, 
                                         Ta.PVP AS Precio, TA.DTO AS Descuento, A.Peso, Di.IVA, Di.Req, A.WEB, Um.Nombre AS NombreUdMedida, A.Medidas, X.Lote, X.Caducidad, 
                                         X.Variante, V.Nombre AS NombreVariante, ISNULL(NULLIF(Ec.CodBarras, ''), Cb1.CodBarras) AS CodBarras, Cb1.Unidades AS UdsCodBarras, 
                                         A.Referencia AS Referencia, V.Referencia AS ReferenciaVariante, Cb2.CodBarras AS CodBarrasVariante, Cb2.Unidades AS UdsCodBarrasVariante
	                                FROM @Etiquetas AS X
	                                LEFT JOIN {0}.Articulos A ON A.ID = X.Articulo
	                                LEFT JOIN {1}.Variantes V ON V.Articulo = X.Articulo AND V.ID = X.Variante
	                                LEFT JOIN {2}.Familias F ON F.ID = A.Familia
	                                LEFT JOIN {3}.SubFamilias S ON S.ID = A.SubFamilia
	                                LEFT JOIN {4}.TiposArticulo T ON T.ID = A.Tipo
	                                LEFT JOIN {5}.Modelos Mo ON Mo.ID = A.Modelo
	                                LEFT JOIN {6}.Marcas Ma ON Ma.ID = A.Marca
	                                LEFT JOIN {7}.Proveedores P ON P.ID = A.Proveedor AND P.EsAcreedor = 0
	                                LEFT JOIN {8}.UnidMedidas Um ON Um.ID = X.UndMedida
                                	LEFT JOIN {9}.EtiquetasCliente Ec ON Ec.Articulo = A.ID AND Ec.Cliente = @Cliente
	                                OUTER APPLY (SELECT TOP(1) Cb.CodBarras, Cb.Unidades FROM {10}.CodBarras Cb 
					                                WHERE Cb.Articulo = X.Articulo AND Cb.UdMedida = X.UndMedida AND Cb.Variante IS NULL
					                                ORDER BY SortIndex ASC) Cb1
	                                OUTER APPLY (SELECT TOP(1) Cb.CodBarras, Cb.Unidades FROM {11}.CodBarras Cb 
					                                WHERE Cb.Articulo = X.Articulo AND Cb.UdMedida = X.UndMedida AND Cb.Variante = X.Variante
					                                ORDER BY SortIndex ASC) Cb2
	                                OUTER APPLY (SELECT TOP(1) Di.IVA, Di.Req FROM {12}.DetalleImpuestos Di WHERE Di.Impuesto = A.IVA ORDER BY Di.Fecha DESC) Di
	                                OUTER APPLY (SELECT TOP(1) PVP, DTO FROM {13}.TarifasArt Ta 
					                                WHERE Ta.Articulo = A.ID AND Ta.UdMedida = X.UndMedida AND Ta.Tarifa = @Tarifa AND ISNULL(Ta.Variante, '') = ISNULL(X.Variante, '')
					                                ORDER BY UdsMin ASC, SortIndex ASC) Ta
	                                WHERE ISNULL(A.NoPrintLabel, 0) = 0", Me.Schema, Me.Schema, Me.Schema, Me.Schema, Me.Schema, Me.Schema, Me.Schema, Me.Schema, Me.Schema, Me.Schema, Me.Schema, Me.Schema, Me.Schema, Me.Schema)

        ' The label list goes in as the table-valued parameter @Etiquetas. Client-specific labels
        ' override the reference, name and barcode only when they are not empty. The price is the
        ' first tariff row for the unit and variant, ordered by UdsMin and then SortIndex.
        ' Articles flagged NoPrintLabel are dropped.
        Dim TMP_Tbl As System.Data.DataTable = Me.ICONN.ExecuteReadToTable(Cmd, Etiquetas.ToSqlParameter("@Etiquetas"), New SqlParameter("@Tarifa", Tarifa), New SqlParameter("@Cliente", Cliente))
        Dim TMP_Etiquetas As System.Data.DataTable
        Dim TMP_Ds As DataSet

        If TMP_Tbl Is Nothing Then Return Nothing
        ' Clone copies only the columns, so the rows can be added in multiplied form below.
        TMP_Etiquetas = TMP_Tbl.Clone()
        TMP_Etiquetas.Rows.Clear()
        TMP_Etiquetas.TableName = "Comando"

        For Each fila As DataRow In TMP_Tbl.Rows
            ' Each row is imported once per copy: Copias 3 gives three identical rows, and Copias
            ' 0 gives none.
            For i As Object = 1 To fila("Copias")
                TMP_Etiquetas.ImportRow(fila)
            Next
        Next

        TMP_Ds = New DataSet("Comando")
        TMP_Ds.Tables.Add(TMP_Etiquetas)

        Return TMP_Ds
    End Function

    ''' <summary>
    ''' Returns the distinct locations where the loaded article has stock rows, optionally limited
    ''' to one warehouse.
    ''' </summary>
    Public Function GetUbicaciones(ByVal CdAlm As String) As System.Data.DataTable
        Dim SqlTable As System.Data.DataTable
        Dim Cmd As String = String.Format("SELECT DISTINCT(Ubicacion) from {0}.Existencias 
                                WHERE Articulo = @Articulo", Me.Schema)

        Dim Params As List(Of System.Data.Common.DbParameter) = New List(Of System.Data.Common.DbParameter)
        Dim param_Articulo As SqlParameter = New SqlParameter("@Articulo", Me.ID)
        Params.Add(param_Articulo)

        ' In VB, Nothing equals String.Empty, so both Nothing and "" skip the warehouse filter and
        ' every warehouse is listed.
        If CdAlm <> String.Empty Then
            Dim param_Almacen As SqlParameter = New SqlParameter("@Almacen", CdAlm)
            Params.Add(param_Almacen)
            Cmd += " AND Almacen = @Almacen"
        End If

        SqlTable = Me.ICONN.ExecuteReadToTable(Cmd, Params.ToArray)
        If SqlTable Is Nothing Then Return Nothing
        Return SqlTable
    End Function

    Public Function GetUbicaciones() As System.Data.DataTable
        Return GetUbicaciones(String.Empty)
    End Function

    ''' <summary>
    ''' Computes the net price after discount and two margin percentages: one on the net price
    ''' before tax and one on the unit cost. Tax rates and the tariff's tax-included flag come from
    ''' the shared caches, and the decimal places come from GlobalCompoments.Preferences, not from
    ''' this object's preferences.
    ''' </summary>
    Public Sub CalculaMargenes(ByVal IDIVA As String, ByVal PMP As Decimal, ByVal PVP As Decimal, ByVal Dto As Decimal, ByVal CodTarifa As String, ByVal FactorConversion As Decimal, ByRef Neto As Decimal, ByRef MrgNeto As Decimal, ByRef MrgPMP As Decimal)
        Dim IncluyeIVA As Boolean
        Dim ValueIVA As Decimal
        Dim NetoSinIVA As Decimal
        Dim CosteUnidad As Decimal

        ValueIVA = Cache.Cache.IVA.GetIva(IDIVA, Today)
        ' The discount amount is rounded to the company's sales decimals, away from zero, before
        ' it is subtracted. PVP 100 with Dto 10 gives a Neto of 90.
        Neto = PVP - System.Math.Round((PVP * Dto) / 100, CInt(GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta), MidpointRounding.AwayFromZero)
        IncluyeIVA = Cache.Cache.Tarifas.GetIvaIncluido(CodTarifa)
        NetoSinIVA = Neto

        ' Tax is removed only when the tariff includes it: a Neto of 121 at IVA 21 gives 100.
        If IncluyeIVA Then NetoSinIVA = System.Math.Round(Neto / (1 + (ValueIVA / 100.0)), CInt(GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta), MidpointRounding.AwayFromZero)
        ' PMP is multiplied by FactorConversion to give the cost of the unit being sold. A PMP of
        ' 5 with a factor of 12 costs 60.
        CosteUnidad = PMP * FactorConversion
        ' Margin on the sale price: (100 − 60) × 100 / 100 = 40.00. A net price of zero returns 0
        ' instead of dividing.
        MrgNeto = If(NetoSinIVA = 0, 0, System.Math.Round((((NetoSinIVA - CosteUnidad) * 100) / NetoSinIVA), 2, MidpointRounding.AwayFromZero))
        ' Markup on cost: (100 − 60) × 100 / 60 = 66.67. A zero cost returns 0.
        MrgPMP = If(CosteUnidad = 0, 0, System.Math.Round((((NetoSinIVA - CosteUnidad) * 100) / CosteUnidad), 2, MidpointRounding.AwayFromZero))
    End Sub

    ''' <summary>
    ''' Proposes the next reference in a series. Only a prefix that ends with a dot and is shorter
    ''' than 10 characters counts as a series; anything else is returned unchanged.
    ''' </summary>
    Public Function NextReferencia(ByVal Serie As String) As String
        Dim SerieEnd As String

        If Not Serie.EndsWith(".") OrElse Serie.Length >= 10 Then Return Serie

        Serie = Serie.Substring(0, Serie.Length - 1)
        ' The range bound pads the prefix with Z up to 10 characters. For the series AB., the
        ' prefix is AB and the search covers references above AB and up to ABZZZZZZZZ, taking the
        ' highest one.
        SerieEnd = StrDup(10 - Serie.Length, "Z")

        Dim param_Desde As SqlParameter = New SqlParameter("@Desde", Serie)
        Dim param_Hasta As SqlParameter = New SqlParameter("@Hasta", Serie + SerieEnd)
        Dim cmd As String = String.Format("SELECT TOP(1) Referencia FROM {0} WHERE Referencia > @Desde AND Referencia <= @Hasta ORDER BY Referencia DESC", Me.SQLTableName)
        Dim Referencia As String = CStr(Me.ICONN.ExecuteScalar(cmd, param_Desde, param_Hasta))

        If IsDBNull(Referencia) OrElse String.IsNullOrEmpty(Referencia) Then
            ' With no existing reference, the prefix is zero-padded to 9 characters and 1 is
            ' appended, so AB becomes AB00000001.
            Referencia = Serie + StrDup(9 - Serie.Length, "0") + "1"
        Else
            ' The highest existing reference is passed to BuscaProx. When it returns False, the
            ' bare prefix without the dot is returned instead.
            If Not Pribeza.Data.DataTable.BuscaProx(Referencia) Then
                Referencia = Serie
            End If
        End If

        Return Referencia
    End Function

    ''' <summary>
    ''' Returns one base price per article in the lines, using the company tariff. For each article
    ''' the tariff row with the lowest UdsMin, then the lowest SortIndex, is used. Articles with no
    ''' tariff row are absent from the dictionary, and a null reader returns Nothing.
    ''' </summary>
    Public Function GetPreciosBase(ByVal LoS As SqlDataTypes.LinesOnScreen) As Dictionary(Of String, Decimal)
        Dim Resultados = New Dictionary(Of String, Decimal)
        Dim Cmd As String = "SELECT Articulo, PVP FROM (
	                                    SELECT Articulo, PVP, ROW_NUMBER() OVER(PARTITION BY Articulo ORDER BY UdsMin ASC, SortIndex ASC) AS Orden
		                                    FROM {0}.TarifasArt
		                                    WHERE Articulo IN (SELECT Articulo FROM @Data) AND Tarifa = @Tarifa
                                    ) Z WHERE Orden = 1"

        Cmd = String.Format(Cmd, Me.Schema)

        Dim p_Tarifa As New SqlParameter("@Tarifa", Me.Preferences.CurrentEmpresa.Tarifa)

        Using TMP_Reader As SqlDataReader = CType(Me.ICONN.ExecuteRead(Cmd, p_Tarifa, LoS.ToSqlParameter("@Data")), SqlDataReader)
            If TMP_Reader Is Nothing Then Return Nothing

            While TMP_Reader.Read()
                Resultados(CStr(TMP_Reader("Articulo"))) = CDec(TMP_Reader("PVP"))
            End While
        End Using

        Return Resultados
    End Function


    Public Function GetPreciosBase(ByVal Articulo As String) As Decimal
        ' The scalar is the first row under the same UdsMin and SortIndex order used by the
        ' dictionary overload, so both overloads choose the same base price.
        Dim Cmd As String = String.Format("SELECT PVP FROM {0}.TarifasArt WHERE Articulo = @Articulo AND Tarifa = @Tarifa ORDER BY UdsMin ASC, SortIndex ASC", Me.Schema)
        Dim p_Tarifa As New SqlParameter("@Tarifa", Me.Preferences.CurrentEmpresa.Tarifa)
        Dim p_Articulo As New SqlParameter("@Articulo", Articulo)

        Return CDec(Me.ICONN.ExecuteScalar(Cmd, p_Tarifa, p_Articulo))
    End Function

    ''' <summary>
    ''' Creates a uniquely named temporary stock table and has the RecalStock procedure fill it with
    ''' stock as of ToDate, behind a progress dialog. The table name is returned through
    ''' TempTableName so the caller can query it, for example with GetStock's TablaExistencias
    ''' argument.
    ''' </summary>
    Public Shared Function RecalStock(ByVal CNN As Pribeza.Data.IConn, ByVal Schema As String, ByVal ToDate As Date, ByRef TempTableName As String) As Boolean
        Dim TempStockCmd As String
        Dim Params As List(Of SqlParameter)
        Dim dlg_Progreso As Pribeza.Threading.ProgressDialog

        Dim rnd As Random = New Random()
        ' The name is ##T followed by a random number zero-padded to 10 digits, so 12345 gives
        ' ##T0000012345. A new name is drawn while OBJECT_ID finds an existing table with that
        ' name.
        TempTableName = "##T" + rnd.Next(0, Int32.MaxValue).ToString().PadLeft(10, "0"c)
        While Not IsDBNull(CNN.ExecuteScalar(String.Format("SELECT OBJECT_ID('tempdb..{0}')", TempTableName)))
            TempTableName = "##T" + rnd.Next(0, Int32.MaxValue).ToString().PadLeft(10, "0"c)
        End While

        ' A ## table is a global temporary table, visible to other sessions. The procedure
        ' receives it by name through @TableName and fills it with the columns declared here.
        TempStockCmd = String.Format("CREATE TABLE {0}( [Articulo] [nvarchar](50) NOT NULL, [Variante] [nchar](4)  NULL, [Almacen] [nchar](2) NOT NULL, [Ubicacion] [nvarchar](10) NOT NULL," +
                                       "[Lote] [nvarchar](25) ,[Stock] [numeric](15, 3) NOT NULL, [Reservado] [numeric](15, 3) NOT NULL, [Pendiente] [numeric](15, 3) NOT NULL, [PMP] [numeric](20, 6) NOT NULL)", TempTableName)

        If CNN.ExecuteNonQuery(TempStockCmd) = False Then Return False

        Params = New List(Of SqlParameter)
        Params.Add(New SqlParameter("@TableName", TempTableName))
        Params.Add(New SqlParameter("@Limite", ToDate))
        Params.Add(New SqlParameter("@UpdateStatistics", 0))

        dlg_Progreso = New Pribeza.Threading.ProgressDialog(AddressOf FENLEREN.Data.DataTools.DataTools.ExecStoredProcedure)
        ' The stored procedure runs through ExecStoredProcedure behind the progress dialog.
        ' Whatever Start returns is stored in the connection's LastErrorMsg.
        CNN.LastErrorMsg = dlg_Progreso.Start("Calculando el Stock a la fecha indicada", False, New Object() {Schema + ".RecalStock", Params})

        ' Success means no error was recorded. A failure to create the table returns False
        ' earlier, before the procedure runs.
        Return (CNN.LastErrorMsg Is Nothing)
    End Function

End Class
End Namespace
