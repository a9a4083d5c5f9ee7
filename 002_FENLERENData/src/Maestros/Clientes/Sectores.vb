' Defines the Sectores master table of activity sectors. The constructor sets its ID length, table
' name and schema, and registers one 45-character Nombre field that also drives quick search and
' its result column. The Nombre property reads and writes that field through Item, and
' OnSearchBegin sets up the full search window before handing the event to the base class.
Namespace Maestros.Clientes
    <Common.Auditable("Maestros de Clientes", "Sectores de Actividad", "Sectores")> _
    Public Class Sectores
        Inherits Common.DataTable

#Region "Constructors"
        Sub New()
            MaxIdLenght = 6
            TableName = "Sectores"
            Schema = Preferences.CurrentSchema

            ' Indice el campo Nombre
            FieldCollection.Add("Nombre", New Pribeza.Data.DbFieldText("Nombre", 45))
            QuickSearchFields.Add("Nombre")
            QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
        End Sub
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' Hidden from property grids and shown read-only there; code can still change the value
        ''' through the setter, which writes to Item.
        ''' </summary>
        <ComponentModel.Browsable(False)> _
        <ComponentModel.ReadOnly(True)> _
        Public Property Nombre() As String
            Get
                Return Me.Item("Nombre")
            End Get
            Set(ByVal value As String)
                Me.Item("Nombre") = value
            End Set
        End Property
#End Region

#Region "Base class overrides"
        ''' <summary>
        ''' Agrega los filtros y las columnas a mostrar en la ventana de búsqueda
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)
            e.Title = "Búsqueda de Sectores de Actividad"
            ' Criterios de búsqueda
            e.AddTextFilter("Descripción", Pribeza.Data.SearchCondition.Contains, "Nombre")

            ' Columnas a mostrar
            e.AddColumn("Descripción", "Nombre")

            MyBase.OnSearchBegin(e)
        End Sub

#End Region
    End Class
End Namespace
