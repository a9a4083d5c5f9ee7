' Master of article models: a name of up to 50 characters under IDs of at most six characters. The
' name serves as the quick-search field and result, and as the filter and column of the search
' dialog. Unlike Marcas and SubFamilias, FixedLenght is not set here.
Namespace Maestros.Articulos
  <FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Modelos de artículo", "Modelos")>
  Public Class Modelos
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
      MyBase.New()
      Schema = GlobalCompoments.Preferences.CurrentSchema
      MaxIdLenght = 6
      TableName = "Modelos"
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
      e.Title = "Buscar modelo"
      e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.EqualThan, "Nombre")
      e.AddColumn("Nombre")
      ' The base handler is called only after e has been configured.
      MyBase.OnSearchBegin(e)
    End Sub
  End Class
End Namespace
