' Declares typed record classes for the Impuestos, DetalleImpuestos, #SessionVars, Permisos,
' StockToDate, Grupos and UserGroups tables. Each constructor sets the identifier length, the
' schema and the table name, then declares columns on the inherited field collection. The typed
' properties read and write those columns by name through the base indexer, so a property's string
' key must stay equal to the name declared in its constructor. The Tesoreria classes and
' StockToDate take the schema current at construction, while Permisos and the two group tables are
' pinned to Main. SessionVars differs: its rows live in a SQL Server local temporary table, which
' Initialize must create on the same connection before any instance can see it.
Option Strict On
Option Explicit On

Imports Pribeza.Data
Imports System.ComponentModel
Imports Pribeza

Namespace Maestros.Tesoreria
    ''' <summary>
    ''' Exposes Nombre plus 19 account columns, each with a matching string property below.
    ''' </summary>
    <Common.Auditable("Maestros de Tesorería", "Tipos de IVA", "Impuestos")> _
    Public Class Impuestos
        Inherits Common.DataTable

        Public Sub New()
            ' Two-character identifiers. DetalleImpuestos.Impuesto is declared with the same
            ' length of 2, so that foreign key column can hold any identifier of this table.
            MaxIdLenght = 2
            Me.TableName = "Impuestos"
            Schema = GlobalCompoments.Preferences.CurrentSchema

            ' Nombre is added as an explicit DbFieldText registered under the same name rather
            ' than through AddText. Its length is 45.
            FieldCollection.Add("Nombre", New DbFieldText("Nombre", 45))

            ' Every account column takes its length from the current company's PgcChars, which is
            ' read once here. An instance created before the company changes keeps the old length.
            ' The same third argument, True, is passed to every account column.
            MyBase.FieldCollection.AddText("CtaCompras", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
            MyBase.FieldCollection.AddText("CtaVentas", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
            MyBase.FieldCollection.AddText("CtaVentasRectificativas", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
            MyBase.FieldCollection.AddText("CtaIvaCompras", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
            MyBase.FieldCollection.AddText("CtaIvaVentas", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
            MyBase.FieldCollection.AddText("CtaRcgCompras", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
            MyBase.FieldCollection.AddText("CtaRcgVentas", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
            MyBase.FieldCollection.AddText("CtaISPCompras", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
            MyBase.FieldCollection.AddText("CtaISPVentas", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
            MyBase.FieldCollection.AddText("CtaNoDeducible", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)

            ' This group repeats the Compras, Ventas, VentasRectificativas, IvaCompras and
            ' IvaVentas pattern with a Ue suffix. It has no Rcg, ISP or NoDeducible counterpart.
            MyBase.FieldCollection.AddText("CtaComprasUe", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
            MyBase.FieldCollection.AddText("CtaVentasUe", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
            MyBase.FieldCollection.AddText("CtaVentasUeRectificativas", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
            MyBase.FieldCollection.AddText("CtaIvaComprasUe", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
            MyBase.FieldCollection.AddText("CtaIvaVentasUe", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)

            'Impotacion
            MyBase.FieldCollection.AddText("CtaComprasImport", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
            ' The Import group follows the same Compras/Ventas/VentasRectificativas naming and
            ' adds CtaIvaDUA, which has no Ue counterpart.
            MyBase.FieldCollection.AddText("CtaVentasImport", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
            MyBase.FieldCollection.AddText("CtaVentasImportRectificativas", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
            MyBase.FieldCollection.AddText("CtaIvaDUA", GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, True)
        End Sub
        ''' <summary>
        ''' Every property in this class is hidden from property grids and marked read-only by its
        ''' attributes. Each one is a CStr cast over the column of the same name.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)>
        Public Property Nombre() As String
            Get
                Return CStr(Me("Nombre"))
            End Get
            Set(Value As String)
                Me("Nombre") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property CtaCompras() As String
            Get
                Return CStr(Me("CtaCompras"))
            End Get
            Set(value As String)
                Me("CtaCompras") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property CtaVentas() As String
            Get
                Return CStr(Me("CtaVentas"))
            End Get
            Set(value As String)
                Me("CtaVentas") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property CtaVentasRectificativas() As String
            Get
                Return CStr(Me("CtaVentasRectificativas"))
            End Get
            Set(value As String)
                Me("CtaVentasRectificativas") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property CtaIvaCompras() As String
            Get
                Return CStr(Me("CtaIvaCompras"))
            End Get
            Set(value As String)
                Me("CtaIvaCompras") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property CtaIvaVentas() As String
            Get
                Return CStr(Me("CtaIvaVentas"))
            End Get
            Set(value As String)
                Me("CtaIvaVentas") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property CtaRcgCompras() As String
            Get
                Return CStr(Me("CtaRcgCompras"))
            End Get
            Set(value As String)
                Me("CtaRcgCompras") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property CtaRcgVentas() As String
            Get
                Return CStr(Me("CtaRcgVentas"))
            End Get
            Set(value As String)
                Me("CtaRcgVentas") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property CtaISPCompras() As String
            Get
                Return CStr(Me("CtaISPCompras"))
            End Get
            Set(value As String)
                Me("CtaISPCompras") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property CtaISPVentas() As String
            Get
                Return CStr(Me("CtaISPVentas"))
            End Get
            Set(value As String)
                Me("CtaISPVentas") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property CtaNoDeducible() As String
            Get
                Return CStr(Me("CtaNoDeducible"))
            End Get
            Set(value As String)
                Me("CtaNoDeducible") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property CtaComprasUe() As String
            Get
                Return CStr(Me("CtaComprasUe"))
            End Get
            Set(value As String)
                Me("CtaComprasUe") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property CtaVentasUe() As String
            Get
                Return CStr(Me("CtaVentasUe"))
            End Get
            Set(value As String)
                Me("CtaVentasUe") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property CtaVentasUeRectificativas() As String
            Get
                Return CStr(Me("CtaVentasUeRectificativas"))
            End Get
            Set(value As String)
                Me("CtaVentasUeRectificativas") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property CtaIvaComprasUe() As String
            Get
                Return CStr(Me("CtaIvaComprasUe"))
            End Get
            Set(value As String)
                Me("CtaIvaComprasUe") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property CtaIvaVentasUe() As String
            Get
                Return CStr(Me("CtaIvaVentasUe"))
            End Get
            Set(value As String)
                Me("CtaIvaVentasUe") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property CtaComprasImport() As String
            Get
                Return CStr(Me("CtaComprasImport"))
            End Get
            Set(value As String)
                Me("CtaComprasImport") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property CtaVentasImport() As String
            Get
                Return CStr(Me("CtaVentasImport"))
            End Get
            Set(value As String)
                Me("CtaVentasImport") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property CtaVentasImportRectificativas() As String
            Get
                Return CStr(Me("CtaVentasImportRectificativas"))
            End Get
            Set(value As String)
                Me("CtaVentasImportRectificativas") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property CtaIvaDUA() As String
            Get
                Return CStr(Me("CtaIvaDUA"))
            End Get
            Set(value As String)
                Me("CtaIvaDUA") = value
            End Set
        End Property

        ''' <summary>
        ''' The filter is labelled Descripción, but it still does a Contains match on the Nombre
        ''' column. The base call comes last so it sees these settings.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As SearchEventArgs)
            e.Title = "Búsqueda de impuestos"
            e.AddTextFilter("Descripción", SearchCondition.Contains, "Nombre")
            e.AddColumn("Descripción", "Nombre")
            MyBase.OnSearchBegin(e)
        End Sub
    End Class
    ''' <summary>
    ''' Child rows of Impuestos: each row points to its parent through the two-character Impuesto
    ''' key and carries Fecha, IVA, Req and SortIndex values.
    ''' </summary>
    <Common.Auditable("Maestros de Tesorería", "Detalle de los tipos de IVA", "DetalleImpuestos")> _
    Public Class DetalleImpuestos
        Inherits Common.DataTable

        Public Sub New()
            Schema = GlobalCompoments.Preferences.CurrentSchema
            ' Identifiers here are six characters long, against two for Impuestos.
            MaxIdLenght = 6
            Me.TableName = "DetalleImpuestos"
            ' AddText returns the new field, so IsForeignKey is set on it inline. The length of 2
            ' matches MaxIdLenght in Impuestos.
            FieldCollection.AddText("Impuesto", 2).IsForeignKey = True
            FieldCollection.AddNumeric("SortIndex")
            ' Fecha, IVA and Req are added as explicit field objects instead of through the
            ' AddDate and AddNumeric helpers used for the other columns.
            FieldCollection.Add("Fecha", New DbFieldDate("Fecha"))
            FieldCollection.Add("IVA", New DbFieldNumeric("IVA", 2))
            FieldCollection.Add("Req", New DbFieldNumeric("Req", 2))
        End Sub

        <Browsable(False), [ReadOnly](True)>
        Public Property SortIndex() As Integer
            Get
                ' CInt throws OverflowException if the stored number is outside the Integer range.
                Return CInt(Me("SortIndex"))
            End Get
            Set(Value As Integer)
                Me("SortIndex") = Value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property Fecha() As DateTime
            Get
                Return CDate(Me("Fecha"))
            End Get
            Set(Value As DateTime)
                Me("Fecha") = Value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property IVA() As Decimal
            Get
                Return CDec(Me("IVA"))
            End Get
            Set(Value As Decimal)
                Me("IVA") = Value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property Req() As Decimal
            Get
                Return CDec(Me("Req"))
            End Get
            Set(Value As Decimal)
                Me("Req") = Value
            End Set
        End Property
        ''' <summary>
        ''' Holds the identifier of the parent Impuestos row, the column declared as a foreign key
        ''' in the constructor.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)>
        Public Property Impuesto() As String
            Get
                Return CStr(Me("Impuesto"))
            End Get
            Set(Value As String)
                Me("Impuesto") = Value
            End Set
        End Property

    End Class
End Namespace

Namespace MainTables
    ''' <summary>
    ''' Sealed wrapper over the #SessionVars temporary table. Each row is an ID of up to 20
    ''' characters and a Valor of up to 200.
    ''' </summary>
    Public NotInheritable Class SessionVars : Inherits Common.DataTable
        Public Sub New()
            ' Delegates with the global current connection. Because a local temporary table is
            ' visible only to the session that created it, that connection must be the one
            ' Initialize ran on for the rows to be visible.
            Me.New(GlobalCompoments.Preferences.CurrentConection)
        End Sub

        Public Sub New(Connection As IConn)
            ' The connection goes to the base before anything else, because the table exists only
            ' inside that connection's session.
            MyBase.New(Connection)
            ' 20 matches the ID nvarchar(20) column in the CREATE TABLE issued by Initialize.
            MaxIdLenght = 20
            FixedLenght = False
            ' No Schema is set. The # prefix makes SQL Server place the table in tempdb, scoped to
            ' the current session.
            Me.TableName = "#SessionVars"

            ' Length 200 matches the Valor nvarchar(200) NOT NULL column created by Initialize.
            FieldCollection.AddText("Valor", 200, False)
        End Sub

        <Browsable(False), [ReadOnly](True)>
        Public Property Value() As String
            Get
                Return CStr(Me("Valor"))
            End Get
            Set(v As String)
                Me("Valor") = v
            End Set
        End Property

        ''' <summary>
        ''' Creates the temporary table on Cnn if OBJECT_ID finds no such table in this session,
        ''' then stores UserName under the ID 'Usuario'. It inserts the row on the first call and
        ''' updates it on later calls, so repeated calls on one connection leave exactly one Usuario
        ''' row. It returns True whenever the statement completes; anything thrown by
        ''' ExecuteNonQuery propagates to the caller.
        ''' </summary>
        Public Shared Function Initialize(ByVal UserName As String, Cnn As Pribeza.Data.IConn) As Boolean
            ' UserName goes through ToSqlString twice, once for the INSERT placeholder {0} and
            ' once for the UPDATE placeholder {1}. The INSERT omits Version because SQL Server
            ' fills a rowversion column itself.
            Dim Sql As String = String.Format("IF OBJECT_ID('tempdb..#SessionVars') IS NULL" & vbCrLf & vbTab & "                                  CREATE TABLE #SessionVars ( ID nvarchar(20) NOT NULL PRIMARY KEY, Version RowVersion NOT NULL, Valor nvarchar(200) NOT NULL)" & vbCrLf & "                                  IF NOT EXISTS(SELECT 1 FROM #SessionVars WHERE ID = 'Usuario')" & vbCrLf & vbTab & "                                  INSERT INTO #SessionVars(ID, Valor) VALUES ('Usuario', {0})" & vbCrLf & "                                  ELSE" & vbCrLf & vbTab & "                                  UPDATE #SessionVars SET Valor = {1} WHERE ID = 'Usuario'", Pribeza.Data.DbFieldText.ToSqlString(UserName), Pribeza.Data.DbFieldText.ToSqlString(UserName))
            Cnn.ExecuteNonQuery(Sql)
            Return True
        End Function
    End Class
    ''' <summary>
    ''' Permission rows; each row is tied to a user or to a group, as the Usuario setter enforces.
    ''' </summary>
    <Common.Auditable("Esquema Principal", "Permisos de usuario")> _
    Public Class Permisos
        Inherits Common.DataTable

        Public Sub New()
            Me.New(GlobalCompoments.Preferences.CurrentConection)
        End Sub
        Public Sub New(Connection As IConn)
            MyBase.New(Connection)
            ' Pinned to the Main schema regardless of the current schema preference.
            Schema = "Main"
            MaxIdLenght = 6
            FixedLenght = True
            Me.TableName = "Permisos"

            ' Usuario and Grupo are alternative owners of a row: the Usuario setter below clears
            ' Grupo whenever a user is assigned.
            MyBase.FieldCollection.AddText("Usuario", 20, True)
            MyBase.FieldCollection.AddText("Grupo", 3, True)
            MyBase.FieldCollection.AddText("Empresa", 3, True)
            MyBase.FieldCollection.AddText("Objeto", 200)
            ' Denegar is stored as a number but exposed through NivelAcceso as a TiposDeAcceso
            ' value. CleanEmptys prunes rows where it is 0.
            MyBase.FieldCollection.AddNumeric("Denegar", True)
            MyBase.FieldCollection.AddText("Clave", 50, True)
            MyBase.FieldCollection.AddNumeric("Tipo")
            MyBase.FieldCollection.AddText("Campo", 50, True)
            MyBase.FieldCollection.AddText("Propiedad", 50, True)
            MyBase.FieldCollection.AddText("Valor", 50, True)
            ' Nivel is declared read-only and has no typed property in this class.
            MyBase.FieldCollection.AddNumeric("Nivel").ReadOnly = True
        End Sub

        <Browsable(False), [ReadOnly](True)>
        Public Property Usuario() As String
            Get
                Return CStr(Me("Usuario"))
            End Get
            Set(Value As String)
                ' Assigning a non-empty user blanks Grupo. Assigning Nothing or an empty string
                ' leaves Grupo untouched. For example, Grupo = "G01" followed by Usuario = "U1"
                ' leaves Grupo empty.
                Me("Usuario") = Value
                If String.IsNullOrEmpty(Value) = False Then
                    Grupo = String.Empty
                End If
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property Grupo() As String
            Get
                Return CStr(Me("Grupo"))
            End Get
            Set(Value As String)
                Me("Grupo") = Value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property Empresa() As String
            Get
                Return CStr(Me("Empresa"))
            End Get
            Set(Value As String)
                Me("Empresa") = Value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property Objeto() As String
            Get
                Return CStr(Me("Objeto"))
            End Get
            Set(Value As String)
                Me("Objeto") = Value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property NivelAcceso() As Common.TiposDeAcceso
            Get
                ' Reads the Denegar column, since no column named NivelAcceso exists. The setter
                ' writes the enum value back as is, whereas the Tipo setter converts with CInt
                ' first.
                Return CType(Me("Denegar"), Common.TiposDeAcceso)
            End Get
            Set(value As Common.TiposDeAcceso)
                Me("Denegar") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property Clave() As String
            Get
                Return CStr(Me("Clave"))
            End Get
            Set(Value As String)
                Me("Clave") = Value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property Tipo() As Common.TiposDePermiso
            Get
                Return CType(Me("Tipo"), Common.TiposDePermiso)
            End Get
            Set(value As Common.TiposDePermiso)
                Me("Tipo") = CInt(value)
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property Campo() As String
            Get
                Return CStr(Me("Campo"))
            End Get
            Set(Value As String)
                Me("Campo") = Value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property Propiedad() As String
            Get
                Return CStr(Me("Propiedad"))
            End Get
            Set(Value As String)
                Me("Propiedad") = Value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property Valor() As String
            Get
                Return CStr(Me("Valor"))
            End Get
            Set(Value As String)
                Me("Valor") = Value
            End Set
        End Property

        ''' <summary>
        ''' Deletes every row of the whole table in the database whose Denegar is 0 and whose Clave
        ''' is NULL or empty, including rows that were never loaded into this instance. ISNULL maps
        ''' NULL to '' so that both cases match the same test.
        ''' </summary>
        Public Sub CleanEmptys()
            ICONN.ExecuteNonQuery(String.Format("DELETE FROM {0} WHERE Denegar = 0 AND ISNULL(Clave, '') = ''", SQLTableName))
        End Sub
    End Class
    ''' <summary>
    ''' Checkpoint rows with a comment and two dates, which the search dialog labels as the creation
    ''' and application dates.
    ''' </summary>
    Public Class StockToDate : Inherits Common.DataTable
        Public Sub New()
            MaxIdLenght = 4
            Schema = GlobalCompoments.Preferences.CurrentSchema
            Me.TableName = "StockToDate"
            FieldCollection.AddText("Comentario", 100)
            ' The lambda defers reading Today until the default is requested, so a long-lived
            ' instance still yields the current day rather than the construction day.
            FieldCollection.AddDate("Fecha", False).DefaultFunction = Function() Today
            ' FechaValor gets no default value.
            FieldCollection.AddDate("FechaValor", False)
        End Sub
        ''' <summary>
        ''' Unlike the other properties, Fecha carries no Browsable or ReadOnly attribute.
        ''' </summary>
        Public Property Fecha() As DateTime
            Get
                Return CDate(Me("Fecha"))
            End Get
            Set(ByVal Value As DateTime)
                Me("Fecha") = Value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property FechaValor() As DateTime
            Get
                Return CDate(Me("FechaValor"))
            End Get
            Set(ByVal Value As DateTime)
                Me("FechaValor") = Value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property Comentario() As String
            Get
                Return CStr(Me("Comentario"))
            End Get
            Set(Value As String)
                Me("Comentario") = Value
            End Set
        End Property

        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Buscar CheckPoint"
            e.AddTextFilter("Comentario", SearchCondition.Contains, "Comentario")
            ' Each date column gets a from/to pair of filters. BiggerOrEqual and SmallerOrEqual
            ' make both bounds inclusive, so picking the same day in both selects rows dated
            ' exactly that day.
            e.AddDatePickerFilter("Desde Fecha Creación", SearchCondition.BiggerOrEqual, "Fecha")
            e.AddDatePickerFilter("Hasta Fecha Creación", SearchCondition.SmallerOrEqual, "Fecha")
            e.AddDatePickerFilter("Desde Fecha Aplicación", SearchCondition.BiggerOrEqual, "FechaValor")
            e.AddDatePickerFilter("Hasta Fecha Aplicación", SearchCondition.SmallerOrEqual, "FechaValor")

            e.AddColumn("Fecha Creación", "Fecha")
            e.AddColumn("Fecha Aplicación", "FechaValor")
            e.AddColumn("Comentario")
            MyBase.OnSearchBegin(e)
        End Sub
    End Class
    ''' <summary>
    ''' Stored in the Main schema under the table name Grupos, which differs from the class name,
    ''' with two-character identifiers.
    ''' </summary>
    <Common.Auditable("Esquema Principal", "Grupos de Empresas")> _
    Public Class GruposEmpresas
        Inherits Common.DataTable

        Public Sub New()
            MaxIdLenght = 2
            Schema = "Main"
            Me.TableName = "Grupos"

            FieldCollection.AddText("Nombre", 40)
        End Sub

        <Browsable(False), [ReadOnly](True)>
        Public Property Nombre() As String
            Get
                Return CStr(Me("Nombre"))
            End Get
            Set(value As String)
                Me("Nombre") = value
            End Set
        End Property

        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Buscar grupos de empresas"
            e.AddTextFilter("Nombre", SearchCondition.Contains, "Nombre")
            e.AddColumn("Nombre")
            MyBase.OnSearchBegin(e)
        End Sub
    End Class
    ''' <summary>
    ''' Stored in Main.UserGroups with three-character identifiers and a Bloqueado flag.
    ''' </summary>
    <Common.Auditable("Esquema Principal", "Grupos de Usuarios")> _
    Public Class GruposUsuarios
        Inherits Common.DataTable

        Public Sub New()
            MaxIdLenght = 3
            Schema = "Main"
            Me.TableName = "UserGroups"

            FieldCollection.AddText("Nombre", 40)
            FieldCollection.AddBoolean("Bloqueado")
            ' Besides the search dialog, the constructor registers Nombre as both a quick search
            ' field and a quick search result column.
            QuickSearchFields.Add("Nombre")
            QuickSearchResults.Add(New SearchResult("Nombre"))
        End Sub

        <Browsable(False), [ReadOnly](True)>
        Public Property Nombre() As String
            Get
                Return CStr(Me("Nombre"))
            End Get
            Set(value As String)
                Me("Nombre") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)>
        Public Property Bloqueado() As Boolean
            Get
                Return CBool(Me("Bloqueado"))
            End Get
            Set(Value As Boolean)
                Me("Bloqueado") = Value
            End Set
        End Property

        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Buscar Grupos de usuarios"
            e.AddTextFilter("Nombre del grupo", SearchCondition.Contains, "Nombre")
            e.AddColumn("Nombre del Grupo", "Nombre")
            ' The combo offers NO and SI and compares against Bloqueado with Equal. ResultType is
            ' set on the returned filter, so the chosen option is handled as a Boolean rather than
            ' as text.
            e.AddComboBoxFilter("Bloqueados", SearchCondition.Equal, {"NO", "SI"}, New String() {"Bloqueado"}).ResultType = WinForms.DbContentType.Boolean
            MyBase.OnSearchBegin(e)
        End Sub
    End Class
End Namespace
