' Master of commercial brands, each with a name of up to 50 characters under fixed-length IDs of
' at most six characters. The name is registered for quick search and returned in its results. The
' full search dialog also filters on it and shows it.
Namespace Maestros.Articulos
  <FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Marcas Comerciales", "Marcas")>
  Public Class Marcas
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
      MyBase.New()
      MaxIdLenght = 6
      FixedLenght = True
      TableName = "Marcas"
      Schema = GlobalCompoments.Preferences.CurrentSchema
      ' The field is built directly as a DbFieldText and added under the same key, instead of
      ' going through AddText as most of the other classes do.
      FieldCollection.Add("Nombre", New Pribeza.Data.DbFieldText("Nombre", 50))
      QuickSearchFields.Add("Nombre")
      QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub
    Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)
      e.Title = "Búsqueda de Marcas"
      e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.EqualThan, "Nombre")
      e.AddColumn("Nombre")
      ' The base handler is called last, after the title, filter and column are set on e.
      MyBase.OnSearchBegin(e)
    End Sub
    <System.ComponentModel.Browsable(False)>
    <ComponentModel.[ReadOnly](True)>
    Public Property Nombre As String
      Get
        Return Me("Nombre")
      End Get
      Set(value As String)
        Me("Nombre") = value
      End Set
    End Property
  End Class
End Namespace
