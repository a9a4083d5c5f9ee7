' Defines the catalogue of employment contract types: a four-character ID and a name, with both
' the quick search and the full search screen working on the name only.
Imports FENLEREN.Data.Common
Namespace Maestros.RRHH
    ''' <summary>
    ''' Representa la tabla de tipos de contratos laborales 
    ''' </summary>
    <Auditable("Recursos humanos", "Tipos de contratos laborales", "TiposContratosLaborales")>
    Public Class TiposContratosLaborales
        Inherits DataTable

        Public Sub New()
            MaxIdLenght = 4
            TableName = "TiposContratosLaborales"
            ' Schema is fixed to Main rather than Preferences.CurrentSchema, so unlike the
            ' employee tables, this table does not follow the current schema.
            Schema = "Main"
            FieldCollection.AddText("Nombre", 100)

            QuickSearchFields.Add("Nombre")

            QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
        End Sub

        ''' <summary>
        ''' Nombre del tipo de contrato
        ''' </summary>
        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property Nombre() As String
            Get
                Return CType(Me("Nombre"), String)
            End Get
            Set(ByVal Value As String)
                Me("Nombre") = Value
            End Set
        End Property
        ''' <summary>
        ''' Se declara un motor de búsqueda personalizado
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            ' The full search filters on names that start with the typed text and shows only the
            ' name column. The base handler runs after e is configured.
            e.Title = "Búsqueda de Tipos de contrato"

            e.AddTextFilter("Descripción", Pribeza.Data.SearchCondition.Starts, "Nombre")

            e.AddColumn("Descripción", "Nombre")
            MyBase.OnSearchBegin(e)
        End Sub
    End Class
End Namespace
