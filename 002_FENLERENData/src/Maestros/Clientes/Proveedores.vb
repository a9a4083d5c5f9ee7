Imports System.Drawing
Imports System.Windows.Forms
Imports Pribeza.Data
Imports FENLEREN.Data.Singleton

Namespace Maestros.Clientes
''' <summary>
''' Suppliers and creditors share the Proveedores table. EsAcreedor is part of the key, so a
''' supplier and a creditor can hold the same 6-character code; set it before reading.
''' </summary>
<Common.Auditable("Maestros de Clientes", "Proveedores y Acreedores", "Proveedores")>
Public Class Proveedores
    Inherits Common.DataTable

    ''' <summary>
    ''' Kept from the constructor so the fill methods read the decimal places of the company in
    ''' these preferences rather than in the global ones.
    ''' </summary>
    Private ReadOnly Preferences As AppPreferences

    ''' <summary>
    ''' Uses the global preferences, the same object the other masters read their schema from.
    ''' </summary>
    Public Sub New()
        Me.New(GlobalCompoments.Preferences)
    End Sub

    ''' <summary>
    ''' The base connection and the schema both come from the preferences passed in, so they always
    ''' belong to the same preferences object; IDs are up to 6 characters.
    ''' </summary>
    Public Sub New(ByVal Preferences As AppPreferences)
        MyBase.New(Preferences.CurrentConection)
        Me.Preferences = Preferences
        MaxIdLenght = 6
        [Schema] = Preferences.CurrentSchema
        TableName = "Proveedores"

        ' Because of this key flag, NifDuplicado and every fill method below pass EsAcreedor along
        ' with the ID instead of the ID alone.
        Me.FieldCollection.AddBoolean("EsAcreedor").IsKey = True
        Me.FieldCollection.AddText("Nombre", 200)
        Me.FieldCollection.AddText("Apellido1", 100)
        Me.FieldCollection.AddText("Apellido2", 100)
        Me.FieldCollection.AddText("NombreFiscal", 200)
        Me.FieldCollection.AddText("NombreComercial", 200)
        Me.FieldCollection.AddText("NIF", 15)
        ' TipoNIF takes True as its second argument; its property below maps a missing value to
        ' Nothing and otherwise converts through Byte.
        Me.FieldCollection.AddNumeric("TipoNIF", True)
        Me.FieldCollection.AddText("Domicilio", 200)
        Me.FieldCollection.AddText("Poblacion", 100)
        Me.FieldCollection.AddText("Provincia", 100)
        Me.FieldCollection.AddText("CP", 10)
        Me.FieldCollection.AddText("Pais", 2, True)
        Me.FieldCollection.AddText("Tlfs", 25)
        Me.FieldCollection.AddText("Movil", 25)
        Me.FieldCollection.AddText("Fax", 25)
        Me.FieldCollection.AddText("Email", 50)
        Me.FieldCollection.AddText("Web", 500)
        ' Observaciones is added with no length, unlike every other text field here.
        Me.FieldCollection.AddText("Observaciones")
        Me.FieldCollection.AddText("ISO9001", 40)
        Me.FieldCollection.AddNumeric("RegimenIva")
        Me.FieldCollection.AddText("Zona", 6, True)
        Me.FieldCollection.AddText("Sector", 6, True)
        Me.FieldCollection.AddText("SubSector", 6, True)
        Me.FieldCollection.AddText("GrupoCompras", 3, True)
        Me.FieldCollection.AddNumeric("TipoBloqueo")
        Me.FieldCollection.AddText("TextoBloqueo", 2000)
        ' The lambda reads Today each time it is called, not once when the constructor runs, so
        ' the date is the one current when the default is asked for.
        Me.FieldCollection.AddDate("FechaAlta").DefaultFunction = Function() Today
        ' FechaUltCompra takes the same (False, True) arguments as the dates of Inmovilizado and,
        ' unlike FechaAlta, has no default.
        Me.FieldCollection.AddDate("FechaUltCompra", False, True)
        Me.FieldCollection.AddText("Tarifa", 2, True)
        Me.FieldCollection.AddNumeric("DtoGral", 2)
        Me.FieldCollection.AddNumeric("DtoPPago", 2)
        Me.FieldCollection.AddNumeric("Rappel", 2)
        Me.FieldCollection.AddNumeric("IRPF", 2)
        Me.FieldCollection.AddText("CodIVA", 2, True)
        Me.FieldCollection.AddText("FPago", 3, True)
        ' The three payment days start as Nothing rather than a number; only DiaPago1 has a typed
        ' property, and it returns Nothing in that case.
        Me.FieldCollection.AddNumeric("DiaPago1", True).DefaultValue = Nothing
        Me.FieldCollection.AddNumeric("DiaPago2", True).DefaultValue = Nothing
        Me.FieldCollection.AddNumeric("DiaPago3", True).DefaultValue = Nothing
        Me.FieldCollection.AddNumeric("MesSinPago")
        Me.FieldCollection.AddText("IBAN", 40)
        Me.FieldCollection.AddText("BancoSwift", 4, True)
        Me.FieldCollection.AddText("BancoPropio", 4, True)
        Me.FieldCollection.AddNumeric("TipoPortes")
        Me.FieldCollection.AddText("Transporte", 6, True)
        ' Account fields are 12 characters long; each has a 200-character comment field with a
        ' matching name further down.
        Me.FieldCollection.AddText("CuentaProveedor", 12, True)
        Me.FieldCollection.AddText("CuentaContrapartida", 12, True)
        Me.FieldCollection.AddText("CuentaEfectos", 12, True)
        Me.FieldCollection.AddText("CuentaIRPF", 12, True)
        Me.FieldCollection.AddText("CuentaSuplidos", 12, True)
        Me.FieldCollection.AddText("ComentCtaProveedor", 200)
        Me.FieldCollection.AddText("ComentCtaContrapartida", 200)
        Me.FieldCollection.AddText("ComentCtaEfectos", 200)
        Me.FieldCollection.AddText("ComentCtaIRPF", 200)
        Me.FieldCollection.AddText("ComentCtaSuplidos", 200)

        ' Quick search looks in fiscal name, trade name, NIF and phones, and shows those same four
        ' fields under readable labels.
        Me.QuickSearchFields.Add("NombreFiscal")
        Me.QuickSearchFields.Add("NombreComercial")
        Me.QuickSearchFields.Add("NIF")
        Me.QuickSearchFields.Add("Tlfs")
        Me.QuickSearchResults.Add(New SearchResult("DNI / NIF", "NIF"))
        Me.QuickSearchResults.Add(New SearchResult("Nombre Fiscal", "NombreFiscal"))
        Me.QuickSearchResults.Add(New SearchResult("Nombre Comercial", "NombreComercial"))
        Me.QuickSearchResults.Add(New SearchResult("Teléfono", "Tlfs"))
    End Sub

    ''' <summary>
    ''' The getter maps both Nothing and DBNull to False, so a record with no stored value behaves
    ''' as a supplier; the search title, the hidden search filter, NifDuplicado and every fill
    ''' method read this value.
    ''' </summary>
    <System.ComponentModel.Category("Comportamiento")>
    <System.ComponentModel.Description("Indique True para trabajar con acreedores en lugar de proveedores")>
    <System.ComponentModel.DefaultValue(False)>
    Public Property EsAcreedor As Boolean
        Get
            Dim valor As Object = Me.Item("EsAcreedor")
            If valor Is Nothing OrElse IsDBNull(valor) Then Return False
            Return CBool(valor)
        End Get
        Set(value As Boolean)
            Me.Item("EsAcreedor") = value
        End Set
    End Property

    ''' <summary>
    ''' Like the other text properties, this reads and writes Item by field name; the string has to
    ''' match the name used in the constructor.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Nombre As String
        Get
            Return Me.Item("Nombre")
        End Get
        Set(ByVal value As String)
            Me.Item("Nombre") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Apellido1 As String
        Get
            Return Me.Item("Apellido1")
        End Get
        Set(ByVal value As String)
            Me.Item("Apellido1") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Apellido2 As String
        Get
            Return Me.Item("Apellido2")
        End Get
        Set(ByVal value As String)
            Me.Item("Apellido2") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property NombreFiscal As String
        Get
            Return Me.Item("NombreFiscal")
        End Get
        Set(ByVal value As String)
            Me.Item("NombreFiscal") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property NombreComercial As String
        Get
            Return Me.Item("NombreComercial")
        End Get
        Set(ByVal value As String)
            Me.Item("NombreComercial") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property NIF As String
        Get
            Return Me.Item("NIF")
        End Get
        Set(ByVal value As String)
            Me.Item("NIF") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Domicilio As String
        Get
            Return Me.Item("Domicilio")
        End Get
        Set(ByVal value As String)
            Me.Item("Domicilio") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Poblacion As String
        Get
            Return Me.Item("Poblacion")
        End Get
        Set(ByVal value As String)
            Me.Item("Poblacion") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Provincia As String
        Get
            Return Me.Item("Provincia")
        End Get
        Set(ByVal value As String)
            Me.Item("Provincia") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property CP As String
        Get
            Return Me.Item("CP")
        End Get
        Set(ByVal value As String)
            Me.Item("CP") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Pais As String
        Get
            Return Me.Item("Pais")
        End Get
        Set(ByVal value As String)
            Me.Item("Pais") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Tlfs As String
        Get
            Return Me.Item("Tlfs")
        End Get
        Set(ByVal value As String)
            Me.Item("Tlfs") = value
        End Set
    End Property

    ''' <summary>
    ''' The value is stored as a byte: the setter writes CByte of the enum value or Nothing, and the
    ''' getter returns Nothing only when Item is Nothing and otherwise converts through Byte back to
    ''' TiposDeDocumentoIVA.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property TipoNIF As TiposDeDocumentoIVA?
        Get
            If Me.Item("TipoNIF") Is Nothing Then Return Nothing
            Return CType(CByte(Me.Item("TipoNIF")), TiposDeDocumentoIVA)
        End Get
        Set(ByVal value As TiposDeDocumentoIVA?)
            If value.HasValue Then
                Me.Item("TipoNIF") = CByte(value.Value)
            Else
                Me.Item("TipoNIF") = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the enum as a byte; the getter returns the stored value converted to
    ''' LockTypes.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property TipoBloqueo As LockTypes
        Get
            Return Me.Item("TipoBloqueo")
        End Get
        Set(ByVal value As LockTypes)
            Me.Item("TipoBloqueo") = CByte(value)
        End Set
    End Property

    ''' <summary>
    ''' The property is nullable, which matches the Nothing default set in the constructor; a stored
    ''' value comes back through CByte.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property DiaPago1 As Byte?
        Get
            If Me.Item("DiaPago1") Is Nothing Then Return Nothing
            Return CByte(Me.Item("DiaPago1"))
        End Get
        Set(ByVal value As Byte?)
            Me.Item("DiaPago1") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property TextoBloqueo As String
        Get
            Return Me.Item("TextoBloqueo")
        End Get
        Set(ByVal value As String)
            Me.Item("TextoBloqueo") = value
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
    Public Property FPago As String
        Get
            Return Me.Item("FPago")
        End Get
        Set(ByVal value As String)
            Me.Item("FPago") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property MesSinPago As Byte
        Get
            Return Me.Item("MesSinPago")
        End Get
        Set(ByVal value As Byte)
            Me.Item("MesSinPago") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property IBAN As String
        Get
            Return Me.Item("IBAN")
        End Get
        Set(ByVal value As String)
            Me.Item("IBAN") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property BancoSwift As String
        Get
            Return Me.Item("BancoSwift")
        End Get
        Set(ByVal value As String)
            Me.Item("BancoSwift") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property BancoPropio As String
        Get
            Return Me.Item("BancoPropio")
        End Get
        Set(ByVal value As String)
            Me.Item("BancoPropio") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property CuentaProveedor As String
        Get
            Return Me.Item("CuentaProveedor")
        End Get
        Set(ByVal value As String)
            Me.Item("CuentaProveedor") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property CuentaContrapartida As String
        Get
            Return Me.Item("CuentaContrapartida")
        End Get
        Set(ByVal value As String)
            Me.Item("CuentaContrapartida") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property CuentaEfectos As String
        Get
            Return Me.Item("CuentaEfectos")
        End Get
        Set(ByVal value As String)
            Me.Item("CuentaEfectos") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property CuentaIRPF As String
        Get
            Return Me.Item("CuentaIRPF")
        End Get
        Set(ByVal value As String)
            Me.Item("CuentaIRPF") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property CuentaSuplidos As String
        Get
            Return Me.Item("CuentaSuplidos")
        End Get
        Set(ByVal value As String)
            Me.Item("CuentaSuplidos") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property ComentCtaProveedor As String
        Get
            Return Me.Item("ComentCtaProveedor")
        End Get
        Set(ByVal value As String)
            Me.Item("ComentCtaProveedor") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property ComentCtaContrapartida As String
        Get
            Return Me.Item("ComentCtaContrapartida")
        End Get
        Set(ByVal value As String)
            Me.Item("ComentCtaContrapartida") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property ComentCtaEfectos As String
        Get
            Return Me.Item("ComentCtaEfectos")
        End Get
        Set(ByVal value As String)
            Me.Item("ComentCtaEfectos") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property ComentCtaIRPF As String
        Get
            Return Me.Item("ComentCtaIRPF")
        End Get
        Set(ByVal value As String)
            Me.Item("ComentCtaIRPF") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property ComentCtaSuplidos As String
        Get
            Return Me.Item("ComentCtaSuplidos")
        End Get
        Set(ByVal value As String)
            Me.Item("ComentCtaSuplidos") = value
        End Set
    End Property

    ''' <summary>
    ''' The purchasing group the supplier belongs to, or an empty string when it has none.
    ''' </summary>
    Public Function GetGrupoCompras() As String
        Dim Grupo As Object = Me.Item("GrupoCompras")
        If Grupo Is Nothing OrElse IsDBNull(Grupo) Then Return String.Empty
        ' A stored "A1 " comes back as "A1", so callers can compare the code without padding.
        Return CStr(Grupo).Trim
    End Function

    Protected Overrides Sub OnSearchBegin(ByVal e As SearchEventArgs)
        ' The title follows EsAcreedor at the moment the search starts, like the hidden filter
        ' below.
        e.Title = If(EsAcreedor, "Búsqueda de acreedores", "Búsqueda de proveedores")

        ' Every field here is qualified with the table name, unlike the searches of the other
        ' masters; the first two filters each look in two columns, so one text matches either the
        ' fiscal or the trade name, or either phone.
        e.AddTextFilter("Nombre Fiscal o comercial", SearchCondition.Contains, {TableName & ".NombreFiscal", TableName & ".NombreComercial"})
        e.AddTextFilter("Número de teléfono/movil", SearchCondition.Contains, {TableName & ".Tlfs", TableName & ".Movil"})
        e.AddTextFilter("NIF o DNI", SearchCondition.Contains, {TableName & ".NIF"})
        e.AddTextFilter("Domicilio", SearchCondition.Contains, {TableName & ".Domicilio"})
        e.AddTextFilter("Población", SearchCondition.Contains, {TableName & ".Poblacion"})

        ' Suppliers and creditors share the table: the hidden filter keeps the list to the kind
        ' this instance works with.
        Dim Tipo = e.AddNumericFilter("Acreedor", SearchCondition.Equal, {TableName & ".EsAcreedor"})
        ' With EsAcreedor True, only rows holding 1 are listed; otherwise only rows holding 0 are
        ' listed.
        Tipo.Result = If(EsAcreedor, 1, 0)
        Tipo.Hidden = True

        e.AddColumn("Nombre Fiscal", TableName & ".NombreFiscal")
        e.AddColumn("Nombre Comercial", TableName & ".NombreComercial")
        e.AddColumn("Teléfonos", TableName & ".Tlfs")
        e.AddColumn("NIF/DNI", TableName & ".NIF")
        e.AddColumn("Población", TableName & ".Poblacion")

        ' The base handler runs last, once the title, filters and columns are in place.
        MyBase.OnSearchBegin(e)
    End Sub

    ''' <summary>
    ''' Returns True when another record of the same kind (supplier or creditor, per EsAcreedor) has
    ''' exactly this NIF; the record with ExcludeID is left out, so editing a record does not flag
    ''' its own NIF. A creditor that shares a supplier's NIF does not count. A null or empty NIF is
    ''' never a duplicate.
    ''' </summary>
    Public Function NifDuplicado(ByVal Nif As String, ByVal ExcludeID As String) As Boolean
        If String.IsNullOrEmpty(Nif) Then Return False
        ' Whitespace-only input such as "   " also returns False without querying.
        If Nif.Trim = String.Empty Then Return False

        ' Only the schema is formatted into the text; the NIF, the kind and the excluded ID are
        ' sent as parameters.
        Dim SQL As String = String.Format("SELECT 1 FROM {0}.Proveedores WHERE NIF = @NIF AND EsAcreedor = @EsAcreedor AND ID <> @ID", [Schema])

        ' The result is True only when the scalar equals 1, which is what SELECT 1 yields when a
        ' matching row exists.
        Return (ICONN.ExecuteScalar(SQL, {New SqlClient.SqlParameter("@NIF", Nif), New SqlClient.SqlParameter("@EsAcreedor", EsAcreedor), New SqlClient.SqlParameter("@ID", ExcludeID)}) = 1)
    End Function

    ''' <summary>
    ''' Fills the purchase history of the current record (ID and EsAcreedor) into the list view. The
    ''' control needs at least 14 columns, because one format is made per column and formats 7, 8,
    ''' 12 and 13 are then set by index.
    ''' </summary>
    Public Sub FillHistCompras(ByVal Control As Pribeza.WinForms.ListView)
        Dim SQL As String = String.Format(My.Resources.DbQueriesAlmacen.GetHistCompraProv, [Schema])
        Dim PRV As New SqlClient.SqlParameter("@Proveedor", Me.ID)
        Dim ACR As New SqlClient.SqlParameter("@EsAcreedor", Me.EsAcreedor)
        Dim FMT As New List(Of SearchResult.ResultFormat)
        ' One format per column, so the formats line up with the columns by position.
        For Each COL As ColumnHeader In Control.Columns
            FMT.Add(New SearchResult.ResultFormat)
        Next

        ' Column 7 uses the company's unit decimals, columns 8 and 13 its purchase decimals, and
        ' column 12 two decimals; the other columns keep the default format.
        FMT(7).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        FMT(8).Decimals = Preferences.CurrentEmpresa.DecimalesCompra
        FMT(12).Decimals = 2
        FMT(13).Decimals = Preferences.CurrentEmpresa.DecimalesCompra

        ' Loading between BeginUpdate and EndUpdate lets the control redraw once; the columns are
        ' sized to their content first and then to their headers.
        Control.BeginUpdate()
        Control.SetVirtualData(ICONN.ExecuteReadToTable(SQL, {PRV, ACR}), FMT)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Control.EndUpdate()
    End Sub

    ''' <summary>
    ''' Works like the overload above but is limited to one article and uses the detail query with
    ''' its second placeholder left empty. Its columns sit one place further right, so formats 8, 9,
    ''' 13 and 14 are set and the control needs at least 15 columns.
    ''' </summary>
    Public Sub FillHistCompras(ByVal Control As Pribeza.WinForms.ListView, ByVal Articulo As String)
        Dim SQL As String = String.Format(My.Resources.DbQueriesAlmacen.GetHistCompraPrv_Det, [Schema], String.Empty)
        Dim ART As New SqlClient.SqlParameter("@Articulo", Articulo)
        Dim PRV As New SqlClient.SqlParameter("@Proveedor", Me.ID)
        Dim ACR As New SqlClient.SqlParameter("@EsAcreedor", Me.EsAcreedor)
        Dim FMT As New List(Of SearchResult.ResultFormat)
        For Each COL As ColumnHeader In Control.Columns
            FMT.Add(New SearchResult.ResultFormat)
        Next

        FMT(8).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        FMT(9).Decimals = Preferences.CurrentEmpresa.DecimalesCompra
        FMT(13).Decimals = 2
        FMT(14).Decimals = Preferences.CurrentEmpresa.DecimalesCompra

        Control.BeginUpdate()
        Control.SetVirtualData(ICONN.ExecuteReadToTable(SQL, {ART, PRV, ACR}), FMT)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Control.EndUpdate()
    End Sub

    ''' <summary>
    ''' Purchases per article, family, subfamily, type, model or brand for the years
    ''' Inicio - Cuantos + 1 to Inicio, with a TOTAL row at the end.
    ''' </summary>
    Public Sub FillDiagCompras(ByVal Control As Pribeza.WinForms.ListView, ByVal Inicio As Integer, ByVal Cuantos As Byte, ByVal Tipo As TipoDiagramaHistorico)
        ' Tipo picks which table and column the query groups by, and both are formatted into the
        ' template together with the schema; a Tipo outside these seven cases leaves SQL empty.
        Dim SQL As String = String.Empty

        Select Case Tipo
            Case TipoDiagramaHistorico.Articulos : SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagCompraProv, [Schema], "Articulos", "ID")
            Case TipoDiagramaHistorico.Familias : SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagCompraProv, [Schema], "Familias", "Familia")
            Case TipoDiagramaHistorico.SubFamilias : SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagCompraProv, [Schema], "SubFamilias", "SubFamilia")
            Case TipoDiagramaHistorico.Tipos : SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagCompraProv, [Schema], "TiposArticulo", "Tipo")
            Case TipoDiagramaHistorico.Modelos : SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagCompraProv, [Schema], "Modelos", "Modelo")
            Case TipoDiagramaHistorico.Marcas : SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagCompraProv, [Schema], "Marcas", "Marca")
            Case TipoDiagramaHistorico.Proveedores : SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagCompraProv, [Schema], "Proveedores", "Proveedor")
        End Select

        Dim PRV As New SqlClient.SqlParameter("@Proveedor", Me.ID)
        Dim ACR As New SqlClient.SqlParameter("@EsAcreedor", Me.EsAcreedor)
        ' For Inicio 2024 and Cuantos 3, Desde is 2024 - 2 = 2022 and Hasta is 2024, so three
        ' years are covered; Cuantos 0 gives Desde 2025, which is after Hasta.
        Dim DSD As New SqlClient.SqlParameter("@Desde", Inicio - (Cuantos - 1))
        Dim DST As New SqlClient.SqlParameter("@Hasta", Inicio)

        Dim FMT As New List(Of SearchResult.ResultFormat)
        Dim DTA As System.Data.DataTable = ICONN.ExecuteReadToTable(SQL, {PRV, ACR, DSD, DST})

        ' When the query returns no table, the control is left as it was.
        If DTA Is Nothing Then Return
        ' Column 3 is made to accept DBNull because the TOTAL row added below leaves it empty.
        DTA.Columns(3).AllowDBNull = True

        ' Five formats cover the five columns by position: the third uses the company's unit
        ' decimals, and the fourth and fifth use two decimals.
        FMT.Add(New SearchResult.ResultFormat)
        FMT.Add(New SearchResult.ResultFormat)
        FMT.Add(New SearchResult.ResultFormat With {.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades})
        FMT.Add(New SearchResult.ResultFormat With {.Decimals = 2})
        FMT.Add(New SearchResult.ResultFormat With {.Decimals = 2})

        Dim SumUni As Decimal, SumImp As Decimal
        ' The sums are taken by column name, e.g. rows with 5 and 3 units and amounts of 100 and
        ' 60 give a TOTAL row of 8 units and 160.
        For Each ROW As System.Data.DataRow In DTA.Rows
            SumUni += ROW.Item("Unidades")
            SumImp += ROW.Item("Importe")
        Next
        ' The values are positional: empty, "TOTAL", the unit sum, DBNull and the amount sum fill
        ' columns 0 to 4, so the query's columns 2 and 4 have to be the units and the amount.
        DTA.Rows.Add(String.Empty, "TOTAL", SumUni, DBNull.Value, SumImp)

        Control.SetVirtualData(DTA, FMT)
        ' The TOTAL row is the last one added, so it is the item painted blue; the list is then
        ' sorted on column 3 in descending order.
        Control.Items(Control.Items.Count - 1).BackColor = Color.LightBlue
        Control.Sort(3, SortOrder.Descending)

        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
    End Sub

    ''' <summary>
    ''' Monthly purchases of the supplier, one group per year. An empty Filtro takes every
    ''' article; otherwise Filtro is the code of the article, family... chosen by Tipo.
    ''' </summary>
    Public Sub FillDiagCompras(ByVal Control As Pribeza.WinForms.ListView, ByVal Inicio As Integer, ByVal Cuantos As Byte, ByVal Filtro As String, ByVal Tipo As TipoDiagramaHistorico)
        ' Filtro is handled in three ways. An empty string drops the WHERE and takes every row of
        ' the supplier. Nothing does not count as empty: it falls through to the Tipo branches
        ' with @Filtro set to "", so with Familias it lists only articles that have no family. Any
        ' other text matches that code exactly.
        Dim SQL As String = String.Empty
        ' The supplier condition starts with AND and is passed as the third placeholder in every
        ' branch.
        Const PROVEEDOR As String = "AND Proveedor = @Proveedor AND EsAcreedor = @EsAcreedor"
        If Filtro IsNot Nothing AndAlso Filtro = String.Empty Then
            SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagCompraArt_Det, [Schema], String.Empty, PROVEEDOR)
        ElseIf Tipo = TipoDiagramaHistorico.Articulos Then
            ' Each branch compares ISNULL of one column with @Filtro, so a missing value is
            ' compared as an empty string.
            SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagCompraArt_Det, [Schema], "WHERE ISNULL(A.Articulo, '') = @Filtro", PROVEEDOR)
        ElseIf Tipo = TipoDiagramaHistorico.Familias Then
            SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagCompraArt_Det, [Schema], "WHERE ISNULL(B.Familia, '') = @Filtro", PROVEEDOR)
        ElseIf Tipo = TipoDiagramaHistorico.SubFamilias Then
            SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagCompraArt_Det, [Schema], "WHERE ISNULL(B.SubFamilia, '') = @Filtro", PROVEEDOR)
        ElseIf Tipo = TipoDiagramaHistorico.Tipos Then
            SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagCompraArt_Det, [Schema], "WHERE ISNULL(B.Tipo, '') = @Filtro", PROVEEDOR)
        ElseIf Tipo = TipoDiagramaHistorico.Modelos Then
            SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagCompraArt_Det, [Schema], "WHERE ISNULL(B.Modelo, '') = @Filtro", PROVEEDOR)
        ElseIf Tipo = TipoDiagramaHistorico.Marcas Then
            SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagCompraArt_Det, [Schema], "WHERE ISNULL(B.Marca, '') = @Filtro", PROVEEDOR)
        ElseIf Tipo = TipoDiagramaHistorico.Proveedores Then
            SQL = String.Format(My.Resources.DbQueriesAlmacen.GetDiagCompraArt_Det, [Schema], "WHERE ISNULL(B.Proveedor, '') = @Filtro", PROVEEDOR)
        End If

        ' Items, groups and the sorter are cleared before reading, so no rows from an earlier fill
        ' remain and no sorter reorders the months as they are added.
        Control.Items.Clear()
        Control.Groups.Clear()
        Control.ListViewItemSorter = Nothing

        ' If(Filtro, "") turns Nothing into an empty string, so the parameter always has a value.
        Dim FLT As New SqlClient.SqlParameter("@Filtro", If(Filtro, String.Empty))
        Dim DSD As New SqlClient.SqlParameter("@Desde", Inicio - (Cuantos - 1))
        Dim DST As New SqlClient.SqlParameter("@Hasta", Inicio)
        Dim PRV As New SqlClient.SqlParameter("@Proveedor", Me.ID)
        Dim ACR As New SqlClient.SqlParameter("@EsAcreedor", Me.EsAcreedor)

        Using RDR As SqlClient.SqlDataReader = ICONN.ExecuteRead(SQL, {FLT, DSD, DST, PRV, ACR})

            ' With no reader, the method returns before BeginUpdate and leaves the control
            ' cleared.
            If RDR Is Nothing Then Return
            ' One ListViewGroup is kept per year, keyed by the text of Año, so each year's group
            ' is created only once.
            Dim Grupos As New Dictionary(Of String, ListViewGroup)
            Dim Fila As ListViewItem

            Control.BeginUpdate()

            Do While RDR.Read
                ' Mes 13 marks a total row; months 1 to 12 become the current culture's month name
                ' in title case, so with a Spanish culture month 3 shows as "Marzo".
                If RDR("Mes") = 13 Then
                    Fila = New ListViewItem("TOTAL")
                    Fila.BackColor = Color.AliceBlue
                Else
                    Fila = New ListViewItem(Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(CInt(RDR("Mes")))))
                End If
                ' Units use the company's unit decimals and the amount uses two; the average
                ' price, amount over units, is 0 for a month with no units, while 150 over 4 units
                ' gives 37.5.
                Fila.SubItems.Add(FormatNumber(RDR("Unidades"), Preferences.CurrentEmpresa.DecimalesUnidades))
                Fila.SubItems.Add(FormatNumber(RDR("Importe"), 2))
                ' The average purchase price is the amount over the units of the month.
                Fila.SubItems.Add(FormatNumber(If(RDR("Unidades") = 0, 0, RDR("Importe") / RDR("Unidades")), Preferences.CurrentEmpresa.DecimalesCompra))
                ' A deviation of 0 is shown as a blank cell rather than as a number.
                Fila.SubItems.Add(If(RDR("Desviacion") = 0, String.Empty, FormatNumber(RDR("Desviacion"), 2)))

                ' The first row of each year creates that year's group and adds it to the control,
                ' so groups appear in the order in which the reader first returns each year.
                If Not Grupos.ContainsKey(RDR("Año")) Then
                    Grupos(RDR("Año")) = New ListViewGroup(RDR("Año"))
                    Control.Groups.Add(Grupos(RDR("Año")))
                End If
                Fila.Group = Grupos(RDR("Año"))

                Control.Items.Add(Fila)
            Loop

            ' Every group is expanded and the columns are sized before EndUpdate, inside the
            ' Using, so the reader is closed only after the control is filled.
            Control.SetGroupState(Pribeza.WinForms.ListViewGroupState.Expanded)
            Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            Control.EndUpdate()
        End Using
    End Sub

End Class
End Namespace
