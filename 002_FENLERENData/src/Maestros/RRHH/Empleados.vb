Imports FENLEREN.Data.Common

Namespace Maestros.RRHH
''' <summary>
''' Job-category table referenced by Empleados.Categoria.
''' </summary>
<Auditable("Recursos humanos", "Categorías laborales", "CategoriasLaborales")> _
Public Class CategoriasLaborales
    Inherits DataTable

    ''' <summary>
    ''' Sets the key length, table, schema and the single Nombre field first, then fills the
    ''' quick-search lists that name that same field.
    ''' </summary>
    Sub New()
        ' 4-character IDs match the 4-character Categoria field of employees.
        MyBase.MaxIdLenght = 4
        MyBase.TableName = "CategoriasLaborales"
        ' Always read from the Main schema, whatever CurrentSchema is, unlike the other tables
        ' here.
        MyBase.Schema = "Main"
        MyBase.FieldCollection.AddText("Nombre", 100)

        ' Quick search matches on Nombre and shows only Nombre in its results.
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Nombre As String
        Get
            Return MyBase.Item("Nombre")
        End Get
        Set(value As String)
            MyBase.Item("Nombre") = value
        End Set
    End Property

    ''' <summary>
    ''' The full search shows the caption Descripción over the Nombre field, both for its only
    ''' filter and for its only result column.
    ''' </summary>
    Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de categorías laborales"
        ' In AddTextFilter the first argument is the caption shown to the user and the last is the
        ' field that is filtered, here compared with the Like condition rather than equality.
        e.AddTextFilter("Descripción", Pribeza.Data.SearchCondition.Like, "Nombre")

        e.AddColumn("Descripción", "Nombre")

        ' The base handler is called after the title, filter and column are set, so it sees the
        ' completed arguments.
        MyBase.OnSearchBegin(e)
    End Sub
End Class

''' <summary>
''' Employee table. DNIDuplicado checks whether a national ID number is already used by another
''' employee.
''' </summary>
<Auditable("Recursos humanos", "Gestión de empleados", "Empleados")> _
Public Class Empleados
    Inherits DataTable

    ''' <summary>
    ''' Each name passed to AddText, AddDate, AddNumeric and AddBoolean here is the same key the
    ''' typed properties below pass to Item. Renaming a field therefore means changing both places.
    ''' </summary>
    Sub New()
        MyBase.MaxIdLenght = 6
        MyBase.TableName = "Empleados"
        ' CategoriasLaborales is fixed to Main, but employees use the schema current when the
        ' instance is built. DNIDuplicado puts this same Schema into its SQL.
        MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema
        MyBase.FieldCollection.AddText("Nombre", 100)
        MyBase.FieldCollection.AddText("DNI", 20)
        MyBase.FieldCollection.AddText("Telefono", 25)
        MyBase.FieldCollection.AddText("Movil", 25)
        MyBase.FieldCollection.AddText("Domicilio", 200)
        MyBase.FieldCollection.AddText("CP", 10)
        MyBase.FieldCollection.AddText("Poblacion", 100)
        MyBase.FieldCollection.AddText("Provincia", 100)
        ' Nacionalidad holds a 2-character code.
        MyBase.FieldCollection.AddText("Nacionalidad", 2, True)
        MyBase.FieldCollection.AddText("Email", 200)
        ' Observaciones is the only text field in this table declared with no length argument.
        MyBase.FieldCollection.AddText("Observaciones")
        ' Categoria has the same 4-character length as the CategoriasLaborales ID declared above.
        ' Puesto and Centro are also 4-character codes, and like Vehiculo they pass True as the
        ' third argument.
        MyBase.FieldCollection.AddText("Categoria", 4, True)
        MyBase.FieldCollection.AddText("Puesto", 4, True)
        MyBase.FieldCollection.AddText("Centro", 4, True)
        MyBase.FieldCollection.AddText("Vehiculo", 6, True)
        MyBase.FieldCollection.AddText("NumSegSocial", 20)
        ' Exposed through a Date? property, so a row can leave the birth date unset and read it
        ' back as Nothing.
        MyBase.FieldCollection.AddDate("FechaNacimiento", False, True)
        ' ImporteNomina and ComplementosNomina have Decimal? accessors and can be written through
        ' this class. The LiquidoNomina field below has no accessor.
        MyBase.FieldCollection.AddNumeric("ImporteNomina", 2, True)
        MyBase.FieldCollection.AddNumeric("ComplementosNomina", 2, True)
        ' LiquidoNomina is marked read-only and has no typed accessor, so it is never written
        ' through this class.
        MyBase.FieldCollection.AddNumeric("LiquidoNomina", 2, True).ReadOnly = True
        MyBase.FieldCollection.AddText("IBAN", 40)
        MyBase.FieldCollection.AddText("BancoSwift", 40, True)
        ' EstadoCivil is stored as a plain number, and the EstadoCivil property maps it to and
        ' from the EstadosCiviles enum. Renumbering enum members would change the meaning of rows
        ' already stored.
        MyBase.FieldCollection.AddNumeric("EstadoCivil")
        ' NumeroHijos is declared as a general numeric column, but its property is a Byte. The
        ' narrower type limits what can be read back.
        MyBase.FieldCollection.AddNumeric("NumeroHijos")
        ' The four AddBoolean flags are read and written through non-nullable Boolean properties.
        ' Each getter converts the stored value to Boolean.
        MyBase.FieldCollection.AddBoolean("CochePropio")
        MyBase.FieldCollection.AddBoolean("SueldoVariable")
        MyBase.FieldCollection.AddBoolean("PagoTransferencia")
        MyBase.FieldCollection.AddBoolean("Teletrabaja")

        ' Quick search matches on either Nombre or DNI. Results list DNI first, then Nombre.
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchFields.Add("DNI")
        ' Quick-search results appear in the order they are added: DNI is the first column and
        ' Nombre the second.
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("DNI"))
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub

    ''' <summary>
    ''' Every typed property below reads and writes the field of the same name through Item. The
    ''' ComponentModel ReadOnly and Browsable attributes only guide designers and property grids.
    ''' They do not stop code from calling the setter.
    ''' </summary>
    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Nombre As String
        Get
            Return MyBase.Item("Nombre")
        End Get
        Set(value As String)
            MyBase.Item("Nombre") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property DNI As String
        Get
            Return MyBase.Item("DNI")
        End Get
        Set(value As String)
            MyBase.Item("DNI") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Telefono As String
        Get
            Return MyBase.Item("Telefono")
        End Get
        Set(value As String)
            MyBase.Item("Telefono") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Movil As String
        Get
            Return MyBase.Item("Movil")
        End Get
        Set(value As String)
            MyBase.Item("Movil") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Domicilio As String
        Get
            Return MyBase.Item("Domicilio")
        End Get
        Set(value As String)
            MyBase.Item("Domicilio") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property CP As String
        Get
            Return MyBase.Item("CP")
        End Get
        Set(value As String)
            MyBase.Item("CP") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Poblacion As String
        Get
            Return MyBase.Item("Poblacion")
        End Get
        Set(value As String)
            MyBase.Item("Poblacion") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Provincia As String
        Get
            Return MyBase.Item("Provincia")
        End Get
        Set(value As String)
            MyBase.Item("Provincia") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Nacionalidad As String
        Get
            Return MyBase.Item("Nacionalidad")
        End Get
        Set(value As String)
            MyBase.Item("Nacionalidad") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Email As String
        Get
            Return MyBase.Item("Email")
        End Get
        Set(value As String)
            MyBase.Item("Email") = value
        End Set
    End Property
    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Observaciones As String
        Get
            Return MyBase.Item("Observaciones")
        End Get
        Set(value As String)
            MyBase.Item("Observaciones") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Categoria As String
        Get
            Return MyBase.Item("Categoria")
        End Get
        Set(value As String)
            MyBase.Item("Categoria") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Puesto As String
        Get
            Return MyBase.Item("Puesto")
        End Get
        Set(value As String)
            MyBase.Item("Puesto") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Centro As String
        Get
            Return MyBase.Item("Centro")
        End Get
        Set(value As String)
            MyBase.Item("Centro") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Vehiculo As String
        Get
            Return MyBase.Item("Vehiculo")
        End Get
        Set(value As String)
            MyBase.Item("Vehiculo") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property NumSegSocial As String
        Get
            Return MyBase.Item("NumSegSocial")
        End Get
        Set(value As String)
            MyBase.Item("NumSegSocial") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property FechaNacimiento As Date?
        Get
            Return MyBase.Item("FechaNacimiento")
        End Get
        Set(value As Date?)
            MyBase.Item("FechaNacimiento") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property ImporteNomina As Decimal?
        Get
            Return MyBase.Item("ImporteNomina")
        End Get
        Set(value As Decimal?)
            MyBase.Item("ImporteNomina") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property ComplementosNomina As Decimal?
        Get
            Return MyBase.Item("ComplementosNomina")
        End Get
        Set(value As Decimal?)
            MyBase.Item("ComplementosNomina") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property IBAN As String
        Get
            Return MyBase.Item("IBAN")
        End Get
        Set(value As String)
            MyBase.Item("IBAN") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property BancoSwift As String
        Get
            Return MyBase.Item("BancoSwift")
        End Get
        Set(value As String)
            MyBase.Item("BancoSwift") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property EstadoCivil As EstadosCiviles
        Get
            Return MyBase.Item("EstadoCivil")
        End Get
        Set(value As EstadosCiviles)
            ' The enum is stored as its integer value. The getter converts the stored number back
            ' to EstadosCiviles.
            MyBase.Item("EstadoCivil") = CInt(value)
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property NumeroHijos As Byte
        Get
            ' The value must fit in a Byte (0–255). A stored number outside that range cannot be
            ' converted and raises an overflow error.
            Return MyBase.Item("NumeroHijos")
        End Get
        Set(value As Byte)
            ' A Byte widens to the numeric column without loss, so only reading the value back can
            ' fail, as the getter's comment notes.
            MyBase.Item("NumeroHijos") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property CochePropio As Boolean
        Get
            Return MyBase.Item("CochePropio")
        End Get
        Set(value As Boolean)
            MyBase.Item("CochePropio") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property SueldoVariable As Boolean
        Get
            Return MyBase.Item("SueldoVariable")
        End Get
        Set(value As Boolean)
            MyBase.Item("SueldoVariable") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property PagoTransferencia As Boolean
        Get
            Return MyBase.Item("PagoTransferencia")
        End Get
        Set(value As Boolean)
            MyBase.Item("PagoTransferencia") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Teletrabaja As Boolean
        Get
            Return MyBase.Item("Teletrabaja")
        End Get
        Set(value As Boolean)
            MyBase.Item("Teletrabaja") = value
        End Set
    End Property

    ''' <summary>
    ''' The full search filters on Nombre, DNI and Poblacion. The last is shown with the accented
    ''' caption Población. Its columns cover identity and contact fields, not payroll data.
    ''' </summary>
    Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de Empleados"

        ' All three filters use the Like condition. The single-argument AddColumn calls below show
        ' the field name as its own caption.
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Like, "Nombre")
        e.AddTextFilter("DNI", Pribeza.Data.SearchCondition.Like, "DNI")
        e.AddTextFilter("Población", Pribeza.Data.SearchCondition.Like, "Poblacion")

        ' Columns appear in the order added. DNI and Nombre come first, as in the quick-search
        ' results, followed by the two phone numbers and the email.
        e.AddColumn("DNI")
        e.AddColumn("Nombre")
        e.AddColumn("Teléfono", "Telefono")
        e.AddColumn("Telf. Móvil", "Movil")
        e.AddColumn("E-Mail", "email")

        ' The base handler is called last, so it receives the finished title, filters and columns.
        MyBase.OnSearchBegin(e)
    End Sub

    ''' <summary>
    ''' Returns True only when an employee other than ExcludeID already has this DNI. Pass the ID of
    ''' the record being edited so that it does not match itself.
    ''' </summary>
    Public Function DNIDuplicado(DNI As String, ExcludeID As String) As Boolean
        ' Null or empty DNI is never a duplicate, and no query is run.
        If String.IsNullOrEmpty(DNI) Then
            Return False
        End If

        ' A DNI made only of spaces also counts as absent, so any number of employees may leave it
        ' blank.
        If DNI.Trim = String.Empty Then
            Return False
        End If

        ' Schema is inserted with String.Format because SQL Server cannot take a schema name as a
        ' parameter. DNI and ExcludeID are sent as SqlParameters, so their text is never spliced
        ' into the SQL. For example, with Schema "Main", DNI "12345678Z" and ExcludeID "000015",
        ' the query returns 1 only if some employee whose ID is not 000015 has that DNI. Editing
        ' employee 000015 itself therefore never reports a duplicate.
        Dim Qry As String

        ' DNI is sent untrimmed. Whether a match ignores case or trailing spaces depends on the
        ' column's collation in SQL Server.
        Qry = String.Format("SELECT 1 FROM {0}.Empleados WHERE DNI = @DNI AND ID <> @ID", Schema)
        ' SELECT 1 returns a row only when a match exists. With no matching row the scalar does
        ' not equal 1, so the result is False.
        Return ICONN.ExecuteScalar(Qry, New SqlClient.SqlParameter("@DNI", DNI), New SqlClient.SqlParameter("@ID", ExcludeID)) = 1
    End Function
End Class
End Namespace
