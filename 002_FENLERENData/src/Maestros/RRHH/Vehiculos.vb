' Defines the table of company vehicles, with a name and a registration number. Either field can
' be searched in both the quick search and the full search screen.
Imports FENLEREN.Data.Common
Namespace Maestros.RRHH
    ''' <summary>
    ''' Representa la tabla de vehículos de empresa 
    ''' </summary>
    <Auditable("Recursos humanos", "Gestión de vehículos de empresa", "Vehiculos")>
    Public Class Vehiculos
        Inherits DataTable

        Public Sub New()
            MaxIdLenght = 6
            TableName = "Vehiculos"
            ' Unlike the type catalogues, which use Main, vehicles live in the current schema,
            ' with IDs of up to six characters.
            Schema = Preferences.CurrentSchema
            FieldCollection.AddText("Nombre", 100)
            FieldCollection.AddText("Matricula", 20)

            ' Quick search matches both Nombre and Matricula and shows both in its results, in
            ' that order.
            QuickSearchFields.Add("Nombre")
            QuickSearchFields.Add("Matricula")

            QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
            QuickSearchResults.Add(New Pribeza.Data.SearchResult("Matricula"))
        End Sub

        ''' <summary>
        ''' Nombre del vehículo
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
        ''' Matrícula del vehículo
        ''' </summary>
        <ComponentModel.Browsable(False)>
        <ComponentModel.[ReadOnly](True)>
        Public Property Matricula() As String
            Get
                Return CType(Me("Matricula"), String)
            End Get
            Set(ByVal Value As String)
                Me("Matricula") = Value
            End Set
        End Property
        ''' <summary>
        ''' Se declara un motor de búsqueda personalizado
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Búsqueda de Vehículos"

            ' Both filters match from the start of the field's value.
            e.AddTextFilter("Descripción", Pribeza.Data.SearchCondition.Starts, "Nombre")
            e.AddTextFilter("Matrículo", Pribeza.Data.SearchCondition.Starts, "Matricula")

            e.AddColumn("Descripción", "Nombre")
            e.AddColumn("Matrícula", "Matricula")
            ' MyBase.OnSearchBegin runs last, so the base receives the title, filters and columns
            ' already configured.
            MyBase.OnSearchBegin(e)
        End Sub
    End Class
End Namespace
