Namespace Maestros.Articulos
    ''' <summary>
    ''' The third attribute argument repeats the table name set in the constructor, so renaming the
    ''' table means changing both.
    ''' </summary>
    <FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Detalle de artículo por proveedor", "ArticulosProveedor")>
    Public Class ArticulosProveedor
    Inherits FENLEREN.Data.Common.DataTable
    ''' <summary>
    ''' Holds supplier references for an article: one row per supplier, with that supplier's own
    ''' code and description for the item.
    ''' </summary>
    Public Sub New()
      MyBase.New()
      ' MaxIdLenght is 10 here, against 8 in ArticulosUdMedida, and the schema is read from the
      ' current preferences each time an instance is built, so each instance uses the schema that
      ' was active when it was created.
      TableName = "ArticulosProveedor"
      MaxIdLenght = 10
      Schema = GlobalCompoments.Preferences.CurrentSchema
      ' Articulo is flagged as the foreign key that ties each supplier row to its article; its
      ' 50-character width matches Articulo in ArticulosUdMedida.
      FieldCollection.AddText("Articulo", 50).IsForeignKey = True
      FieldCollection.AddNumeric("SortIndex")
      ' Proveedor is 6 characters, the same width as Cliente in EtiquetasCliente.
      FieldCollection.AddText("Proveedor", 6)
      ' Referencia allows only 20 characters here, against 200 in EtiquetasCliente.
      FieldCollection.AddText("Referencia", 20)
      FieldCollection.AddText("Nombre", 200)
    End Sub
    ''' <summary>
    ''' Every property here is marked read-only and hidden from browsing through ComponentModel,
    ''' which only affects designers and property grids; the setters still write to the field
    ''' through the default indexer.
    ''' </summary>
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property SortIndex As Integer
      Get
        Return Me("SortIndex")
      End Get
      Set(value As Integer)
        Me("SortIndex") = value
      End Set
    End Property
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property Proveedor As String
      Get
        Return Me("Proveedor")
      End Get
      Set(value As String)
        Me("Proveedor") = value
      End Set
    End Property
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property Referencia As String
      Get
        Return Me("Referencia")
      End Get
      Set(value As String)
        Me("Referencia") = value
      End Set
    End Property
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
    Public Property Articulo As String
      Get
        Return Me("Articulo")
      End Get
      Set(value As String)
        Me("Articulo") = value
      End Set
    End Property
  End Class
End Namespace
