' Master of article types: a name of up to 50 characters under IDs of at most six characters. It
' is used for quick search and as the only filter and column of the search dialog.
Namespace Maestros.Articulos
  <FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Tipos de Artículos", "TiposArticulo")>
  Public Class TiposArticulo
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
      MyBase.New()
      Schema = GlobalCompoments.Preferences.CurrentSchema
      MaxIdLenght = 6
      TableName = "TiposArticulo"
      FieldCollection.AddText("Nombre", 50)
      QuickSearchFields.Add("Nombre")
      QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property Nombre As String
      Get
        Return Me("Nombre")
      End Get
      Set(value As String)
        Me("Nombre") = value
      End Set
    End Property
    Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)
      e.Title = "Buscar Tipos de artículo"
      e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.EqualThan, "Nombre")
      e.AddColumn("Nombre")
      ' The base handler runs after the title, filter and column have been set.
      MyBase.OnSearchBegin(e)
    End Sub
  End Class
End Namespace
