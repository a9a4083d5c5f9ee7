' Stores customer-specific label data for an article. For each article and customer code it keeps
' a barcode and a reference of up to 200 characters each, plus a name of up to 100. The
' constructor sets the schema and the table before declaring the columns, and the properties map
' each column by field name. SortIndex is declared as a field but has no typed property here, so
' it is reachable only through the base indexer.
Namespace Maestros.Articulos
  <FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Personalización etiquetas de cliente", "EtiquetasCliente")>
  Public Class EtiquetasCliente
    Inherits FENLEREN.Data.Common.DataTable

    Public Sub New()
      MyBase.New()
      MaxIdLenght = 10
      Schema = GlobalCompoments.Preferences.CurrentSchema

      TableName = "EtiquetasCliente"
      FieldCollection.AddNumeric("SortIndex")
      FieldCollection.AddText("Articulo", 50).IsForeignKey = True
      ' Customer codes are limited to six characters.
      FieldCollection.AddText("Cliente", 6)
      FieldCollection.AddText("CodBarras", 200)
      FieldCollection.AddText("Referencia", 200)
      FieldCollection.AddText("Nombre", 100, True)
    End Sub
    ''' <summary>
    ''' The properties are hidden from property grids and read-only there. The attributes appear in
    ''' the reverse order from the other classes, which has no effect.
    ''' </summary>
    <ComponentModel.Browsable(False)>
    <ComponentModel.[ReadOnly](True)>
    Public Property Articulo As String
      Get
        Return Me("Articulo")
      End Get
      Set(value As String)
        Me("Articulo") = value
      End Set
    End Property
    <ComponentModel.Browsable(False)>
    <ComponentModel.[ReadOnly](True)>
    Public Property Cliente As String
      Get
        Return Me("Cliente")
      End Get
      Set(value As String)
        Me("Cliente") = value
      End Set
    End Property
    <ComponentModel.Browsable(False)>
    <ComponentModel.[ReadOnly](True)>
    Public Property CodBarras As String
      Get
        Return Me("CodBarras")
      End Get
      Set(value As String)
        Me("CodBarras") = value
      End Set
    End Property
    <ComponentModel.Browsable(False)>
    <ComponentModel.[ReadOnly](True)>
    Public Property Referencia As String
      Get
        Return Me("Referencia")
      End Get
      Set(value As String)
        Me("Referencia") = value
      End Set
    End Property
    <ComponentModel.Browsable(False)>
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
