' Defines the machine master table in the current schema. The constructor registers the columns:
' name, 4-character type and work-centre codes, hourly cost and notes. It also makes Nombre the
' quick-search field. The properties read and write those columns through the base class indexer.
' OnSearchBegin builds the full search screen by joining the machine-type and work-centre tables,
' so users filter on and see their names instead of the stored codes.
Namespace Maestros.Produccion
<FENLEREN.Data.Common.Auditable("Maestros de Producción", "Definición de Máquinas", "Maquinas")>
Public Class Maquinas
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
        Me.TableName = "Maquinas"
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        ' IDs are at most 6 characters. The Tipo column registered below is 4 characters, the same
        ' as the ID length set in TipoMaquinas.
        Me.MaxIdLenght = 6
        Me.FieldCollection.AddText("Nombre", 200)

        Me.FieldCollection.AddText("Tipo", 4, False)
        Me.FieldCollection.AddText("Centro", 4, False)
        Me.FieldCollection.AddNumeric("CosteHora", 2)
        Me.FieldCollection.AddText("Observaciones")
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub
#Region "Propiedades"
    ''' <summary>
    ''' Browsable(False) and ReadOnly(True) only change how designers and property grids present the
    ''' property. Code can still use the setter, and the same holds for every property in this
    ''' class.
    ''' </summary>
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Nombre() As String
        Get
            Return Me("Nombre")
        End Get
        Set(ByVal Value As String)
            Me("Nombre") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Tipo() As String
        Get
            Return Me("Tipo")
        End Get
        Set(ByVal Value As String)
            Me("Tipo") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Centro() As String
        Get
            Return Me("Centro")
        End Get
        Set(ByVal Value As String)
            Me("Centro") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property CosteHora() As Decimal
        Get
            Return Me("CosteHora")
        End Get
        Set(ByVal Value As Decimal)
            Me("CosteHora") = Value
        End Set
    End Property
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Observaciones() As String
        Get
            Return Me("Observaciones")
        End Get
        Set(ByVal Value As String)
            Me("Observaciones") = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns exactly the same value as the CosteHora property, for callers that need a method
    ''' instead of a property.
    ''' </summary>
    Public Function GetCosteHora() As Decimal
        Return Me.CosteHora
    End Function
#End Region
    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de Máquinas"
        ' Left joins keep machines whose Tipo or Centro has no matching row. The aliases TM and CT
        ' are what the filters and columns below refer to.
        e.AddRelation(Me.Schema, "TipoMaquinas", "Tipo", "ID", Pribeza.Data.RelationType.LeftJoin, "TM")
        e.AddRelation(Me.Schema, "CentrosTrabajo", "Centro", "ID", Pribeza.Data.RelationType.LeftJoin, "CT")
        ' Nombre is qualified with the table name because TipoMaquinas also has a Nombre column,
        ' which would make the bare name ambiguous once the tables are joined.
        e.AddTextFilter("Nombre Máquina", Pribeza.Data.SearchCondition.Like, Me.TableName & ".Nombre")
        e.AddTextFilter("Tipo de Máquina", Pribeza.Data.SearchCondition.Like, "TM.Nombre")
        e.AddTextFilter("Centro de Trabajo", Pribeza.Data.SearchCondition.Like, "CT.Nombre")
        e.AddColumn(Me.TableName & ".Nombre")
        e.AddColumn("Tipo Máquina", "TM.Nombre")
        e.AddColumn("Centro de trabajo", "CT.Nombre")
        ' The base handler runs only after the title, joins, filters and columns have all been set
        ' on e.
        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
