' Master of article sub-families, each with a name of up to 50 characters under fixed-length IDs
' of at most six characters. The name is used for quick search. In the full search dialog it
' appears under the caption Descripción.
Namespace Maestros.Articulos
  <FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Sub-Familias", "SubFamilias")>
  Public Class SubFamilias
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
      MyBase.New()
      MaxIdLenght = 6
      FixedLenght = True
      TableName = "SubFamilias"
      Schema = GlobalCompoments.Preferences.CurrentSchema
      ' The text field is created directly and added under its own name, as in Marcas.
      FieldCollection.Add("Nombre", New Pribeza.Data.DbFieldText("Nombre", 50))
      QuickSearchFields.Add("Nombre")
      QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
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
    Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)
      e.Title = "Búsqueda de subfamilias"
      ' The filter and the column are labelled Descripción but still read the Nombre field.
      e.AddTextFilter("Descripción", Pribeza.Data.SearchCondition.EqualThan, "Nombre")
      e.AddColumn("Descripción", "Nombre")
      MyBase.OnSearchBegin(e)
    End Sub
  End Class
End Namespace
