' Maps the Operarios master table. Each row holds identity and contact data, hourly, overtime,
' holiday, kilometre and allowance costs, five Articulo codes, and codes for a labour category and
' a work centre. The constructor registers the fields and quick-search settings, and the typed
' properties read or write those fields by name through Item. The search override joins the
' category and centre tables so users can filter and list by their names. NifDuplicado queries the
' table directly to find a DNI already held by another operario, and GetCosteHora offers a cost
' lookup that takes a date.
Imports FENLEREN.Data.Common

Namespace Maestros.Otros
<Auditable("Otros Maestros", "Operarios", "Operarios")>
Public Class Operarios
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
        ' IDs are capped at 6 characters, the same cap Transportistas uses.
        Me.MaxIdLenght = 6
        ' Of the tables in this group, only Operarios sets FixedLenght.
        Me.FixedLenght = True
        Me.TableName = "Operarios"
        ' The schema is copied from the current preferences once, when this constructor runs.
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema


        Me.FieldCollection.AddText("Nombre", 100)
        Me.FieldCollection.AddText("DNI", 20)
        Me.FieldCollection.AddText("Telefono", 25)
        Me.FieldCollection.AddText("Movil", 25)
        Me.FieldCollection.AddText("Domicilio", 200)
        Me.FieldCollection.AddText("CP", 10)
        Me.FieldCollection.AddText("Poblacion", 100)
        Me.FieldCollection.AddText("Provincia", 100)
        Me.FieldCollection.AddText("email", 200)
        ' Observaciones is the only text field of this table added without a length argument.
        Me.FieldCollection.AddText("Observaciones")

        ' The cost fields take a second argument of 2 and back Decimal properties. Numeric fields
        ' in this group added without that argument, such as SortIndex, back Integer or Byte
        ' properties instead.
        Me.FieldCollection.AddNumeric("CosteHora", 2)
        Me.FieldCollection.AddNumeric("CosteHoraExtra", 2)
        Me.FieldCollection.AddNumeric("CosteHoraFestivo", 2)

        Me.FieldCollection.AddNumeric("CosteKilometro", 2)
        Me.FieldCollection.AddNumeric("CosteDietas", 2)

        ' Five Articulo fields follow the five cost fields, one per suffix: Hora, HoraExtra,
        ' HoraFestivo, Kilometros and Dietas.
        Me.FieldCollection.AddText("ArticuloHora", 50, True)
        Me.FieldCollection.AddText("ArticuloHoraExtra", 50, True)
        Me.FieldCollection.AddText("ArticuloHoraFestivo", 50, True)

        Me.FieldCollection.AddText("ArticuloKilometros", 50, True)
        Me.FieldCollection.AddText("ArticuloDietas", 50, True)

        ' Categoria and Centro hold 4-character codes. OnSearchBegin joins them to the ID columns
        ' of CategoriasOperario and CentrosTrabajo to show their names.
        Me.FieldCollection.AddText("Categoria", 4, True)
        Me.FieldCollection.AddText("Centro", 4, True)

        ' Quick search matches on Nombre and DNI. The results list shows DNI, Nombre, Telefono and
        ' Movil, in the order they are added below.
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchFields.Add("DNI")

        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("DNI"))
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Telefono"))
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Movil"))

    End Sub
#Region "Propiedades"
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Nombre() As String
        Get
            Return CStr(Me.Item("Nombre"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Nombre") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Domicilio() As String
        Get
            Return CStr(Me.Item("Domicilio"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Domicilio") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Poblacion() As String
        Get
            Return CStr(Me.Item("Poblacion"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Poblacion") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Provincia() As String
        Get
            Return CStr(Me.Item("Provincia"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Provincia") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property CP() As String
        Get
            Return CStr(Me.Item("CP"))
        End Get
        Set(ByVal Value As String)
            Me.Item("CP") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Telefono() As String
        Get
            Return CStr(Me.Item("Telefono"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Telefono") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Movil() As String
        Get
            Return CStr(Me.Item("Movil"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Movil") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property DNI() As String
        Get
            Return CStr(Me.Item("DNI"))
        End Get
        Set(ByVal Value As String)
            Me.Item("DNI") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Email() As String
        Get
            Return Me.Item("Email")
        End Get
        Set(ByVal Value As String)
            Me.Item("Email") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Observaciones() As String
        Get
            Return CStr(Me.Item("Observaciones"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Observaciones") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Categoria() As String
        Get
            Return CStr(Me.Item("Categoria"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Categoria") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Centro() As String
        Get
            Return CStr(Me.Item("Centro"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Centro") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property CosteHora() As Decimal
        Get
            Return CDec(Me.Item("CosteHora"))
        End Get
        Set(ByVal Value As Decimal)
            Me.Item("CosteHora") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property CosteHoraExtra() As Decimal
        Get
            Return CDec(Me.Item("CosteHoraExtra"))
        End Get
        Set(ByVal Value As Decimal)
            Me.Item("CosteHoraExtra") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property CosteHoraFestivo() As Decimal
        Get
            Return CDec(Me.Item("CosteHoraFestivo"))
        End Get
        Set(ByVal Value As Decimal)
            Me.Item("CosteHoraFestivo") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property CosteKilometro() As Decimal
        Get
            Return CDec(Me.Item("CosteKilometro"))
        End Get
        Set(ByVal Value As Decimal)
            Me.Item("CosteKilometro") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property CosteDietas() As Decimal
        Get
            Return CDec(Me.Item("CosteDietas"))
        End Get
        Set(ByVal Value As Decimal)
            Me.Item("CosteDietas") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property ArticuloHora() As String
        Get
            Return CStr(Me.Item("ArticuloHora"))
        End Get
        Set(ByVal Value As String)
            Me.Item("ArticuloHora") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property ArticuloHoraExtra() As String
        Get
            Return CStr(Me.Item("ArticuloHoraExtra"))
        End Get
        Set(ByVal Value As String)
            Me.Item("ArticuloHoraExtra") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property ArticuloHoraFestivo() As String
        Get
            Return CStr(Me.Item("ArticuloHoraFestivo"))
        End Get
        Set(ByVal Value As String)
            Me.Item("ArticuloHoraFestivo") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property ArticuloKilometros() As String
        Get
            Return CStr(Me.Item("ArticuloKilometros"))
        End Get
        Set(ByVal Value As String)
            Me.Item("ArticuloKilometros") = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
     <System.ComponentModel.ReadOnly(True)> _
     Public Property ArticuloDietas() As String
        Get
            Return CStr(Me.Item("ArticuloDietas"))
        End Get
        Set(ByVal Value As String)
            Me.Item("ArticuloDietas") = Value
        End Set
    End Property
#End Region

#Region "Métodos"
    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de Operarios"
        ' Left joins keep operarios whose Centro or Categoria has no matching row in the search
        ' results, where an inner join would drop them. CT and CO are the aliases that the filters
        ' and columns below refer to.
        e.AddRelation(Me.Schema, "CentrosTrabajo", "Centro", "ID", Pribeza.Data.RelationType.LeftJoin, "CT")
        e.AddRelation(Me.Schema, "CategoriasOperario", "Categoria", "ID", Pribeza.Data.RelationType.LeftJoin, "CO")

        ' Columns are qualified with the table name because CT and CO also expose a Nombre column.
        ' Once the joins are in place, an unqualified Nombre would be ambiguous.
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.BeginWith, Me.TableName & ".Nombre")
        e.AddTextFilter("DNI", Pribeza.Data.SearchCondition.BeginWith, Me.TableName & ".DNI")
        e.AddTextFilter("Población", Pribeza.Data.SearchCondition.BeginWith, Me.TableName & ".Poblacion")
        e.AddTextFilter("Centro de Trabajo", Pribeza.Data.SearchCondition.BeginWith, "CT.Nombre")
        e.AddTextFilter("Categoría Laboral", Pribeza.Data.SearchCondition.BeginWith, "CO.Nombre")

        ' DNI and Nombre are added without a caption, and the others with explicit captions. The
        ' two joined names appear as their own columns.
        e.AddColumn(Me.TableName & ".DNI")
        e.AddColumn(Me.TableName & ".Nombre")
        e.AddColumn("Teléfono", Me.TableName & ".Telefono")
        e.AddColumn("Teléfono Móvil", Me.TableName & ".Movil")
        e.AddColumn("Centro de trabajo", "CT.Nombre")
        e.AddColumn("Categoría laboral", "CO.Nombre")
        ' The base handler runs after the title, relations, filters and columns are set, so it
        ' receives the fully configured arguments.
        MyBase.OnSearchBegin(e)
    End Sub

    Public Function NifDuplicado(ByVal Nif As String, ByVal ExcludeID As String) As Boolean
        ' Blank or whitespace-only NIFs never count as duplicates: for example, "   " trims to
        ' empty and returns False without running a query. Nif must not be Nothing, since Trim is
        ' called on it.
        If Nif.Trim = String.Empty Then Return False
        ' Only the schema, an identifier, is formatted into the SQL. The NIF and the excluded ID
        ' are passed as parameters, and the untrimmed Nif is the value compared.
        Dim S As String = String.Format("SELECT 1 AS uno FROM {0}.Operarios WHERE DNI = @NIF AND ID <> @ID", Me.Schema)
        ' ExcludeID keeps the row being edited from matching itself. Saving operario 000012 with
        ' its own DNI finds no other row, while another operario holding that DNI makes the scalar
        ' 1 and the result True.
        Return Me.ICONN.ExecuteScalar(S, New System.Data.Common.DbParameter() {New System.Data.SqlClient.SqlParameter("@NIF", Nif), New System.Data.SqlClient.SqlParameter("@ID", ExcludeID)}) = 1
    End Function

 
    'Coste hora del operario 
    Public Function GetCosteHora(ByVal Fecha As Date) As Decimal
        ' Returns the CosteHora of the currently loaded row through its property.
        Return Me.CosteHora
    End Function

#End Region
End Class

End Namespace
