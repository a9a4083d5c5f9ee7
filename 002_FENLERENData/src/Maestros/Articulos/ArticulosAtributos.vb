' Holds attribute values for an article. Each row links an article to an attribute code of up to
' four characters, with a text value of up to 100 characters and a sort index. The constructor
' declares the columns in the current schema, and the properties expose them by field name through
' the base indexer.
Namespace Maestros.Articulos
  <FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Configuración de Atributos por artículo", "ArticulosAtributos")>
  Public Class ArticulosAtributos
    Inherits FENLEREN.Data.Common.DataTable

    Public Sub New()
      MyBase.New()
      ' IDs are capped at 10 characters, and FixedLenght is switched on for this table, as it is
      ' for Marcas and SubFamilias.
      MaxIdLenght = 10
      FixedLenght = True
      TableName = "ArticulosAtributos"
      Schema = GlobalCompoments.Preferences.CurrentSchema
      FieldCollection.AddText("Articulo", 50).IsForeignKey = True
      FieldCollection.AddText("Atributo", 4)
      FieldCollection.AddText("Valor", 100)
      FieldCollection.AddNumeric("SortIndex")
    End Sub
    ''' <summary>
    ''' The properties are hidden from property grids and read-only there. Values come from the base
    ''' indexer and are converted implicitly to the declared type.
    ''' </summary>
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property Articulo As String
      Get
        Return Me("Articulo")
      End Get
      Set(value As String)
        Me("Articulo") = value
      End Set
    End Property
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property Atributo As String
      Get
        Return Me("Atributo")
      End Get
      Set(value As String)
        Me("Atributo") = value
      End Set
    End Property
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property Valor As String
      Get
        Return Me("Valor")
      End Get
      Set(value As String)
        Me("Valor") = value
      End Set
    End Property
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property SortIndex As Integer
      Get
        Return Me("SortIndex")
      End Get
      Set(ByVal value As Integer)
        Me("SortIndex") = value
      End Set
    End Property
  End Class
End Namespace
