' Defines the company's own bank accounts, kept in a table named Bancos in the current schema and
' separate from the Main-schema SWIFT catalogue. The constructor registers contact data, IBAN, a
' 4-character Banco reference, the ContadorPagare and ContadorTalon counters, nine 12-character
' accounting accounts and a Sepa34_Batch flag. The properties wrap those columns through the base
' class indexer. OnSearchBegin offers filters on name and town. GetCuentaDevoluciones returns
' CuentaDevEfectos, falling back to CuentaTesoreria when that is empty.
Namespace Maestros.Tesoreria
<FENLEREN.Data.Common.Auditable("Maestros de Tesorería", "Bancos Propios", "Bancos")>
Public Class NuestrosBancos
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
        ' The table name matches the one Bancos.vb uses. The two classes are told apart only by
        ' schema: Main there, the current schema here.
        Me.TableName = "Bancos"
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.MaxIdLenght = 4
        ' Banco is 4 characters, the same as the ID length of the Main-schema bank catalogue.
        Me.FieldCollection.AddText("Banco", 4, True)
        Me.FieldCollection.AddText("IBAN", 40)
        Me.FieldCollection.AddText("Nombre", 50)
        ' Teléfono and Móvil are registered with accented names. The Telefono and Movil properties
        ' pass these exact accented strings to the indexer, so renaming one side means renaming
        ' the other.
        Me.FieldCollection.AddText("Teléfono", 25)
        Me.FieldCollection.AddText("Móvil", 25)
        Me.FieldCollection.AddText("FAX", 25)
        Me.FieldCollection.AddText("Domicilio", 25)
        Me.FieldCollection.AddText("CP", 10)
        Me.FieldCollection.AddText("Poblacion", 40)
        Me.FieldCollection.AddText("Provincia", 40)
        ' Pais holds at most a 2-character code.
        Me.FieldCollection.AddText("Pais", 2, True)
        Me.FieldCollection.AddText("email", 200)
        Me.FieldCollection.AddText("Observaciones")
        ' Sufijo holds at most 3 characters.
        Me.FieldCollection.AddText("Sufijo", 3)
        ' Both counters are numeric columns, yet their properties below are typed String.
        Me.FieldCollection.AddNumeric("ContadorPagare")
        Me.FieldCollection.AddNumeric("ContadorTalon")
        ' Nine account columns follow, each 12 characters like those in Cajas. CuentaTesoreria and
        ' CuentaDevEfectos are the two that GetCuentaDevoluciones chooses between.
        Me.FieldCollection.AddText("CuentaTesoreria", 12, True)
        Me.FieldCollection.AddText("CuentaPrestamo", 12, True)
        Me.FieldCollection.AddText("CuentaDtoEfectos", 12, True)
        Me.FieldCollection.AddText("CuentaDevEfectos", 12, True)
        Me.FieldCollection.AddText("CuentaIntDtoEfectos", 12, True)
        Me.FieldCollection.AddText("CuentaComisiones", 12, True)
        Me.FieldCollection.AddText("CuentaCorreo", 12, True)
        Me.FieldCollection.AddText("CuentaSuplidos", 12, True)
        Me.FieldCollection.AddText("CuentaGastosDevolucion", 12, True)
        ' Sepa34_Batch is the only Boolean column of this table.
        Me.FieldCollection.AddBoolean("Sepa34_Batch")
        ' Quick search uses Nombre only. The fuller search screen, with town and contact columns,
        ' is built in OnSearchBegin.
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub

#Region "Propiedades"
    ''' <summary>
    ''' These attributes only hide the property from property grids and mark it read-only there. The
    ''' setter still works from code, and the same applies to every property below.
    ''' </summary>
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Banco() As String
        Get
            Return Me("Banco")
        End Get
        Set(ByVal Value As String)
            Me("Banco") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property IBAN() As String
        Get
            Return Me("IBAN")
        End Get
        Set(ByVal Value As String)
            Me("IBAN") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Nombre() As String
        Get
            Return Me("Nombre")
        End Get
        Set(ByVal Value As String)
            Me("Nombre") = Value
        End Set
    End Property
    ''' <summary>
    ''' The property name has no accent, but it reads and writes the column registered as Teléfono.
    ''' </summary>
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Telefono() As String
        Get
            Return Me("Teléfono")
        End Get
        Set(ByVal Value As String)
            Me("Teléfono") = Value
        End Set
    End Property
    ''' <summary>
    ''' The property name has no accent, but it maps to the column registered as Móvil.
    ''' </summary>
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Movil() As String
        Get
            Return Me("Móvil")
        End Get
        Set(ByVal Value As String)
            Me("Móvil") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property FAX() As String
        Get
            Return Me("Fax")
        End Get
        Set(ByVal Value As String)
            Me("Fax") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Domicilio() As String
        Get
            Return Me("Domicilio")
        End Get
        Set(ByVal Value As String)
            Me("Domicilio") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property CP() As String
        Get
            Return Me("CP")
        End Get
        Set(ByVal Value As String)
            Me("CP") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Poblacion() As String
        Get
            Return Me("Poblacion")
        End Get
        Set(ByVal Value As String)
            Me("Poblacion") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Provincia() As String
        Get
            Return Me("Provincia")
        End Get
        Set(ByVal Value As String)
            Me("Provincia") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Pais() As String
        Get
            Return Me("Pais")
        End Get
        Set(ByVal Value As String)
            Me("Pais") = Value
        End Set
    End Property
    ''' <summary>
    ''' Maps to the column registered in lower case as email.
    ''' </summary>
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Email() As String
        Get
            Return Me("email")
        End Get
        Set(ByVal Value As String)
            Me("email") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Observaciones() As String
        Get
            Return Me("Observaciones")
        End Get
        Set(ByVal Value As String)
            Me("Observaciones") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Sufijo() As String
        Get
            Return Me("Sufijo")
        End Get
        Set(ByVal Value As String)
            Me("Sufijo") = Value
        End Set
    End Property
    ''' <summary>
    ''' Typed String although the column is numeric, so reads return the counter as text. Code that
    ''' advances the counter must convert it to a number first and write it back as a string.
    ''' </summary>
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property ContadorPagare() As String
        Get
            Return Me("ContadorPagare")
        End Get
        Set(ByVal Value As String)
            Me("ContadorPagare") = Value
        End Set
    End Property
    ''' <summary>
    ''' Same String-over-numeric pattern as ContadorPagare, for the ContadorTalon column.
    ''' </summary>
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property ContadorTalon() As String
        Get
            Return Me("ContadorTalon")
        End Get
        Set(ByVal Value As String)
            Me("ContadorTalon") = Value
        End Set
    End Property
    ''' <summary>
    ''' The account properties that follow are plain pass-throughs to their 12-character columns.
    ''' None of them checks that the account exists or is filled in.
    ''' </summary>
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property CuentaTesoreria() As String
        Get
            Return Me("CuentaTesoreria")
        End Get
        Set(ByVal Value As String)
            Me("CuentaTesoreria") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property CuentaPrestamo() As String
        Get
            Return Me("CuentaPrestamo")
        End Get
        Set(ByVal Value As String)
            Me("CuentaPrestamo") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property CuentaDtoEfectos() As String
        Get
            Return Me("CuentaDtoEfectos")
        End Get
        Set(ByVal Value As String)
            Me("CuentaDtoEfectos") = Value
        End Set
    End Property
    ''' <summary>
    ''' This is the account GetCuentaDevoluciones prefers; when it is empty, CuentaTesoreria is used
    ''' instead.
    ''' </summary>
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property CuentaDevEfectos() As String
        Get
            Return Me("CuentaDevEfectos")
        End Get
        Set(ByVal Value As String)
            Me("CuentaDevEfectos") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property CuentaIntDtoEfectos() As String
        Get
            Return Me("CuentaIntDtoEfectos")
        End Get
        Set(ByVal Value As String)
            Me("CuentaIntDtoEfectos") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property CuentaComisiones() As String
        Get
            Return Me("CuentaComisiones")
        End Get
        Set(ByVal Value As String)
            Me("CuentaComisiones") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property CuentaCorreo() As String
        Get
            Return Me("CuentaCorreo")
        End Get
        Set(ByVal Value As String)
            Me("CuentaCorreo") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property CuentaSuplidos() As String
        Get
            Return Me("CuentaSuplidos")
        End Get
        Set(ByVal Value As String)
            Me("CuentaSuplidos") = Value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property CuentaGastosDevolucion() As String
        Get
            Return Me("CuentaGastosDevolucion")
        End Get
        Set(ByVal Value As String)
            Me("CuentaGastosDevolucion") = Value
        End Set
    End Property
    ''' <summary>
    ''' Boolean pass-through to the Sepa34_Batch column; nothing else in this class reads it.
    ''' </summary>
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Sepa34_Batch() As Boolean
        Get
            Return Me("Sepa34_Batch")
        End Get
        Set(ByVal Value As Boolean)
            Me("Sepa34_Batch") = Value
        End Set
    End Property
#End Region 'Propiedades de clase

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de bancos"
        ' Both filters match with Like. The town filter's label is accented while the column it
        ' uses, Poblacion, is not.
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Like, "Nombre")
        e.AddTextFilter("Población", Pribeza.Data.SearchCondition.Like, "Poblacion")
        e.AddColumn("Nombre")
        ' The column header reads Número Cuenta, but the value shown is the IBAN field.
        e.AddColumn("Número Cuenta", "IBAN")
        e.AddColumn("Poblacion")
        e.AddColumn("Teléfono")
        e.AddColumn("Dirección de correo electrónico", "email")
        MyBase.OnSearchBegin(e)
    End Sub

    ''' <summary>
    ''' Returns CuentaDevEfectos when it holds text, otherwise CuentaTesoreria. For example, with
    ''' CuentaDevEfectos empty and CuentaTesoreria set to "A", the result is "A"; with both set,
    ''' CuentaDevEfectos wins. VB compares a Nothing string as equal to "", so a Nothing value also
    ''' falls back to CuentaTesoreria.
    ''' </summary>
    Public Function GetCuentaDevoluciones() As String
        If Me.CuentaDevEfectos <> "" Then
            Return Me.CuentaDevEfectos
        Else
            Return Me.CuentaTesoreria
        End If
    End Function
End Class
End Namespace
