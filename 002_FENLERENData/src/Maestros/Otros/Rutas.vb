Namespace Maestros.Otros
''' <summary>
''' Customer delivery routes with 4-character IDs. The customers of each route are in SubRutas,
''' and the routes of each sales agent in RutasPorVendedor.
''' </summary>
<Common.Auditable("Otros Maestros", "Rutas", "Rutas")>
Public Class Rutas
    Inherits FENLEREN.Data.Common.DataTable

    Public Sub New()
        Me.MaxIdLenght = 4
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.TableName = "Rutas"
        Me.FieldCollection.AddText("Nombre", 40)
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Nombre As String
        Get
            Return Me.Item("Nombre")
        End Get
        Set(ByVal value As String)
            Me.Item("Nombre") = value
        End Set
    End Property

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de Rutas"
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Contains, {"Nombre"})
        e.AddColumn("Nombre", "Nombre")
        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
