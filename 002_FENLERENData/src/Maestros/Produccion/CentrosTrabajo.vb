Imports FENLEREN.Data.Common
Namespace Maestros.Produccion
    ''' <summary>
    ''' Tabla de Centros de trabajo.
    ''' </summary>
    <Auditable("Maestros de Producción", "Centros de trabajo", "CentrosTrabajo")>
    Public Class CentrosTrabajo
        Inherits DataTable

        ''' <summary>
        ''' Se inicializa la tabla
        ''' </summary>
        Public Sub New()
            ' The column names given to FieldCollection here are the same strings the properties
            ' below use to index the row, so renaming a field means changing both places.
            TableName = "CentrosTrabajo"
            ' The schema follows Preferences.CurrentSchema, the same source FormulasEscandallo
            ' uses when it reads a centre.
            Schema = Preferences.CurrentSchema
            MaxIdLenght = 4

            ' Nombre is the only field declared with 200 characters and no third argument, and it
            ' is the field that quick search and the search dialog both use.
            FieldCollection.AddText("Nombre", 200)

            '6.1 añadimos los almacenes por defecto para este centro.
            FieldCollection.AddText("AlmacenMatPrima", 2, False)
            FieldCollection.AddText("AlmacenSubProd", 2, False)
            FieldCollection.AddText("AlmacenReciclaje", 2, False)
            FieldCollection.AddText("AlmacenResultado", 2, False)
            FieldCollection.AddText("AlmacenConsumibles", 2, False)

            ' QuickSearchFields and QuickSearchResults both list only Nombre, so a quick lookup
            ' matches on the name and shows the name alone.
            QuickSearchFields.Add("Nombre")

            QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
        End Sub

        ''' <summary>
        ''' Nombre del centro de trabajo.
        ''' </summary>
        <ComponentModel.[ReadOnly](True)>
        <ComponentModel.Browsable(False)>
        Public Property Nombre() As String
            Get
                Return CType(Me("Nombre"), String)
            End Get
            Set(ByVal Value As String)
                Me("Nombre") = Value
            End Set
        End Property



        ''' <summary>
        ''' Browsable(False) hides these properties from property grids, and ReadOnly(True) marks
        ''' them read-only there, even though each setter still writes its column.
        ''' </summary>
        <ComponentModel.[ReadOnly](True)>
        <ComponentModel.Browsable(False)>
        Public Property AlmacenMatPrima() As String
            Get
                ' Each warehouse property reads and writes the column of the same name, which the
                ' constructor declared with 2 characters.
                Return CType(Me("AlmacenMatPrima"), String)
            End Get
            Set(ByVal Value As String)
                Me("AlmacenMatPrima") = Value
            End Set
        End Property
        <ComponentModel.[ReadOnly](True)>
        <ComponentModel.Browsable(False)>
        Public Property AlmacenSubProd() As String
            Get
                Return CType(Me("AlmacenSubProd"), String)
            End Get
            Set(ByVal Value As String)
                Me("AlmacenSubProd") = Value
            End Set
        End Property
        <ComponentModel.[ReadOnly](True)>
        <ComponentModel.Browsable(False)>
        Public Property AlmacenReciclaje() As String
            Get
                Return CType(Me("AlmacenReciclaje"), String)
            End Get
            Set(ByVal Value As String)
                Me("AlmacenReciclaje") = Value
            End Set
        End Property
        <ComponentModel.[ReadOnly](True)>
        <ComponentModel.Browsable(False)>
        Public Property AlmacenResultado() As String
            Get
                Return CType(Me("AlmacenResultado"), String)
            End Get
            Set(ByVal Value As String)
                Me("AlmacenResultado") = Value
            End Set
        End Property
        <ComponentModel.[ReadOnly](True)>
        <ComponentModel.Browsable(False)>
        Public Property AlmacenConsumibles() As String
            Get
                Return CType(Me("AlmacenConsumibles"), String)
            End Get
            Set(ByVal Value As String)
                Me("AlmacenConsumibles") = Value
            End Set
        End Property


        ''' <summary>
        ''' Devuelve un motor de búsqueda personalizado 
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            ' The title is set on the event args before anything else, so it is already in place
            ' when the base handler runs.
            e.Title = "Búsqueda de Centro de Trabajo"

            ' Search is by name prefix only, and the single column shows the name.
            e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Starts, "Nombre")
            e.AddColumn("Nombre")
            ' The base handler is called last, after the title, the Nombre filter and the Nombre
            ' column have been added to e.
            MyBase.OnSearchBegin(e)
        End Sub
    End Class


End Namespace
