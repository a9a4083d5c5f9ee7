' Catalogue of special taxes, keyed by IDs of at most two characters, each with a name and a legal
' text of up to 200 characters. It sets up the search dialog with a filter and a result column for
' each of the two fields.
Namespace Maestros.Articulos
  <FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Impuestos especiales", "ImpuestosEspeciales")>
  Public Class ImpuestosEspeciales
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
      MyBase.New()
      ' The schema comes from the current company's Schema property, not from
      ' Preferences.CurrentSchema as in the other classes here.
      Schema = GlobalCompoments.Preferences.CurrentEmpresa.Schema
      MaxIdLenght = 2
      TableName = "ImpuestosEspeciales"
      FieldCollection.AddText("Nombre", 50)
      FieldCollection.AddText("TextoLegal", 200)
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
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property TextoLegal As String
      Get
        Return Me("TextoLegal")
      End Get
      Set(value As String)
        Me("TextoLegal") = value
      End Set
    End Property
    Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)
      e.Title = "Buscar impuesto especial"
      ' Both filters use the EqualThan condition. The legal-text filter is labelled "Texto legal"
      ' while it targets the TextoLegal field.
      e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.EqualThan, "Nombre")
      e.AddTextFilter("Texto legal", Pribeza.Data.SearchCondition.EqualThan, "TextoLegal")

      e.AddColumn("Nombre")
      e.AddColumn("TextoLegal")

      ' The base handler runs only after the title, filters and columns have been set on e.
      MyBase.OnSearchBegin(e)
    End Sub
  End Class
End Namespace
