' Assigns special taxes to an article. Each row ties an article to a two-character tax code and an
' amount, with a sort index for ordering. The constructor declares the columns in the current
' schema, and the properties read and write them by field name with implicit conversion.
Namespace Maestros.Articulos
  <FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Configuración de impuestos especiales por artículo", "ImpuestosEspArt")>
  Public Class ImpuestosEspArt
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
      MyBase.New()
      TableName = "ImpuestosEspArt"
      MaxIdLenght = 10
      Schema = GlobalCompoments.Preferences.CurrentSchema
      FieldCollection.AddText("Articulo", 50).IsForeignKey = True
      FieldCollection.AddNumeric("SortIndex")
      ' Impuesto is two characters long, the same as the maximum ID length of ImpuestosEspeciales.
      FieldCollection.AddText("Impuesto", 2, True)
      ' Importe passes a fixed 5 where the other numeric fields in these classes pass the
      ' company's unit-decimal setting, so its precision does not follow the company.
      FieldCollection.AddNumeric("Importe", 5)
    End Sub
    ''' <summary>
    ''' The properties are hidden from property grids and read-only there.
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
    Public Property Impuesto As String
      Get
        Return Me("Impuesto")
      End Get
      Set(value As String)
        Me("Impuesto") = value
      End Set
    End Property
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property Importe As Decimal
      Get
        Return Me("Importe")
      End Get
      Set(value As Decimal)
        Me("Importe") = value
      End Set
    End Property
  End Class
End Namespace
