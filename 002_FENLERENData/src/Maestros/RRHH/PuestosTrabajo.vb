Imports FENLEREN.Data.Common
Namespace Maestros.RRHH
    ''' <summary>
    ''' Representa la tabla de tipos de puestos de trabajo 
    ''' </summary>
    <Auditable("Recursos humanos", "Tipos de puestos de trabajo", "PuestosTrabajo")>
    Public Class PuestosTrabajo
        Inherits DataTable

        Public Sub New()
            MaxIdLenght = 4
            TableName = "PuestosTrabajo"
            ' The schema is fixed to "Main" rather than Preferences.CurrentSchema, so job-position
            ' types are read from the same schema whatever schema is current.
            Schema = "Main"
            FieldCollection.AddText("Nombre", 100)

            QuickSearchFields.Add("Nombre")

            QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
        End Sub

        ''' <summary>
        ''' Nombre del tipo de puesto de trabajo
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
            e.Title = "Búsqueda de Tipos de puesto de trabajo"

            ' This is a prefix filter on the name only. The single result column shows that same
            ' field.
            e.AddTextFilter("Descripción", Pribeza.Data.SearchCondition.Starts, "Nombre")

            e.AddColumn("Descripción", "Nombre")
            MyBase.OnSearchBegin(e)
        End Sub
    End Class
End Namespace
