' Stores per-warehouse settings for an article: a location plus minimum and maximum quantities,
' one row per article and warehouse in the current schema. The constructor declares the columns,
' and the typed properties read and write them by field name through the base indexer.
' Read(Articulo, Almacen) looks up the row for a pair with a parameterized query. When no row
' exists, it falls back to a blank record that already carries the pair.
Namespace Maestros.Articulos
  <FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Configuración de artículo por almacén", "ArticulosAlmacen")>
  Public Class ArticulosAlmacen
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
      MyBase.New()
      TableName = "ArticulosAlmacen"
      ' IDs for this table are limited to 8 characters.
      MaxIdLenght = 8
      Schema = GlobalCompoments.Preferences.CurrentSchema
      FieldCollection.AddText("Articulo", 50).IsForeignKey = True
      FieldCollection.AddNumeric("SortIndex")
      FieldCollection.AddText("Almacen", 2, True)
      FieldCollection.AddText("Ubicacion", 10)
      ' Minimo and Maximo take their precision from the unit-decimal setting of the company that
      ' is current when the instance is built.
      FieldCollection.AddNumeric("Minimo", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades)
      FieldCollection.AddNumeric("Maximo", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades)
    End Sub
    ''' <summary>
    ''' The properties are hidden from property grids and marked read-only there. Each getter
    ''' converts the value stored under the field name implicitly to the property type.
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
    Public Property Almacen As String
      Get
        Return Me("Almacen")
      End Get
      Set(value As String)
        Me("Almacen") = value
      End Set
    End Property
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property Minimo As Decimal
      Get
        Return Me("Minimo")
      End Get
      Set(value As Decimal)
        Me("Minimo") = value
      End Set
    End Property
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property Maximo As Decimal
      Get
        Return Me("Maximo")
      End Get
      Set(value As Decimal)
        Me("Maximo") = value
      End Set
    End Property
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property Ubicacion As String
      Get
        Return Me("Ubicacion")
      End Get
      Set(value As String)
        Me("Ubicacion") = value
      End Set
    End Property
    Public Overloads Function Read(ByVal Articulo As String, ByVal Almacen As String) As Boolean
      Dim paramArticulo As New System.Data.SqlClient.SqlParameter("@Articulo", Articulo)
      Dim paramAlmacen As New System.Data.SqlClient.SqlParameter("@Almacen", Almacen)
      ' Article and warehouse go in as SQL parameters, and only the table name is formatted into
      ' the text. Because of TOP(1), if several rows share the pair, the first row the server
      ' returns is used.
      Dim ID As String = Me.ICONN.ExecuteScalar(String.Format("SELECT TOP(1) ID FROM {0} WHERE Articulo = @Articulo AND Almacen = @Almacen", SQLTableName), paramArticulo, paramAlmacen)

      ' A miss still returns True. The record is cleared first, because Clear would otherwise wipe
      ' the two values written after it, and the caller is left with an empty record keyed to the
      ' requested article and warehouse.
      If IsDBNull(ID) OrElse IsNothing(ID) Then
        Me.Clear()
        Me.Articulo = Articulo
        Me.Almacen = Almacen
        Return True
      End If

      ' A hit delegates to the ID-based Read, whose Boolean result is passed back unchanged.
      Return Me.Read(ID)
    End Function
  End Class
End Namespace
