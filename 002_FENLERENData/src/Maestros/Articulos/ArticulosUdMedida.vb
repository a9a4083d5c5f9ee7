Namespace Maestros.Articulos
  ''' <summary>
  ''' As in ArticulosProveedor, the last attribute argument matches the TableName given in the
  ''' constructor.
  ''' </summary>
  <FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Factores de conversión entre unidades de medida", "ArticulosUdMedida")>
  Public Class ArticulosUdMedida
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
      MyBase.New()
      MaxIdLenght = 8
      Schema = GlobalCompoments.Preferences.CurrentSchema
      TableName = "ArticulosUdMedida"
      ' Articulo is flagged as the foreign key that ties each conversion row to its article, with
      ' the same 50-character width as in ArticulosProveedor.
      FieldCollection.AddText("Articulo", 50).IsForeignKey = True
      FieldCollection.AddNumeric("SortIndex")
      FieldCollection.AddText("UdMedida", 2)
      ' Factor is the only numeric field given a second argument, and its property returns Decimal
      ' where SortIndex returns Integer.
      FieldCollection.AddNumeric("Factor", 5)
    End Sub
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
    Public Property UdMedida As String
      Get
        Return Me("UdMedida")
      End Get
      Set(value As String)
        Me("UdMedida") = value
      End Set
    End Property
    ''' <summary>
    ''' The getter converts whatever the indexer holds to Decimal on return, so the stored value
    ''' must be convertible to Decimal.
    ''' </summary>
    <ComponentModel.Browsable(False)>
    <ComponentModel.[ReadOnly](True)>
    Public Property Factor As Decimal
      Get
        Return Me("Factor")
      End Get
      Set(value As Decimal)
        Me("Factor") = value
      End Set
    End Property
  End Class
End Namespace
