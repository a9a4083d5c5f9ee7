' Defines the variants of an article. Each has a name, an obsolescence state, a stock-control
' flag, an optional commission and reference, and a creation date. An instance takes its
' connection and schema from an AppPreferences object, the global one by default. ReadByName finds
' a variant by article and name, and GetVariantes lists an article's variants with the available
' stock computed from Existencias.
Namespace Maestros.Articulos
  <FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Configuración de Variantes por artículo", "Variantes")>
  Public Class Variantes
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
      ' The parameterless constructor delegates to the preferences overload, so both paths build
      ' the same fields. Passing another AppPreferences binds the instance to that object's
      ' connection and schema instead.
      Me.New(GlobalCompoments.Preferences)
    End Sub
    Public Sub New(Preferences As FENLEREN.Data.Singleton.AppPreferences)
      MyBase.New(Preferences.CurrentConection)
      ' Variant IDs are at most four characters.
      MaxIdLenght = 4
      TableName = "Variantes"
      Schema = Preferences.CurrentSchema
      ' Articulo is flagged IsKey here, whereas the other article sub-tables mark it IsForeignKey.
      FieldCollection.AddText("Articulo", 50).IsKey = True
      FieldCollection.AddText("Nombre", 200)
      ' Obsoleto is declared as a numeric field and exposed through the Obsolescencias enumeration
      ' by implicit conversion.
      FieldCollection.AddNumeric("Obsoleto")
      FieldCollection.AddBoolean("NoControlStock")
      FieldCollection.AddNumeric("Comision", 2, True)
      FieldCollection.AddText("Referencia", 50, True)
      ' CreationDate defaults to Today, evaluated each time the default function is called.
      FieldCollection.AddDate("CreationDate").DefaultFunction = Function() Today
    End Sub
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
    Public Property Obsoleto As Obsolescencias
      Get
        Return Me("Obsoleto")
      End Get
      Set(value As Obsolescencias)
        Me("Obsoleto") = value
      End Set
    End Property
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property NoControlStock As Boolean
      Get
        Return Me("NoControlStock")
      End Get
      Set(value As Boolean)
        Me("NoControlStock") = value
      End Set
    End Property
    <ComponentModel.[ReadOnly](True)>
    <ComponentModel.Browsable(False)>
    Public Property Comision As Decimal?
      Get
        Return Me("Comision")
      End Get
      Set(value As Decimal?)
        Me("Comision") = value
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
    Public Property CreationDate As Date?
      Get
        Return Me("CreationDate")
      End Get
      Set(value As Date?)
        Me("CreationDate") = value
      End Set
    End Property
    Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)
      e.Title = "Búsqueda de variantes"
      e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.EqualThan, "Nombre")
      e.AddColumn("Nombre")
      MyBase.OnSearchBegin(e)
    End Sub
    Public Function ReadByName(ByVal Articulo As String, ByVal Name As String) As Boolean 'Read by Articulo + Nombre
      ' The name and the article are sent as parameters, and TOP(1) keeps the first matching ID if
      ' several variants of the article share a name.
      Dim SQL As String = String.Format("SELECT TOP(1) ID FROM {0} WHERE Nombre = @Nombre AND Articulo = @Articulo", SQLTableName)
      Dim codigo As Object = ICONN.ExecuteScalar(SQL, New System.Data.SqlClient.SqlParameter("@Articulo", Articulo),
                                                                      New System.Data.SqlClient.SqlParameter("@Nombre", Name))

      ' IsNullOrEmpty treats Nothing and an empty ID as a miss, along with DBNull. On a miss,
      ' Clear runs and True is returned with nothing prefilled, unlike ArticulosAlmacen.Read. On a
      ' hit, the article is assigned before the ID is passed to Read, and Read's result is
      ' returned.
      If IsDBNull(codigo) OrElse String.IsNullOrEmpty(codigo) Then
        Clear()
        Return True
      Else
        Me.Articulo = Articulo
        Return Read(codigo)
      End If
    End Function
    Public Function GetVariantes(ByVal Articulo As String) As System.Data.Common.DbDataReader
      ' For each variant, OUTER APPLY sums Stock minus Reservado over the Existencias rows for
      ' that article and variant. A variant with no rows gets NULL, which ISNULL turns into 0, so
      ' every variant of the article is listed. For example, rows with 10/3 and 5/5 give 7 + 0 =
      ' 7. A null Referencia comes back as an empty string. Both table names are built from Schema
      ' rather than SQLTableName.
      Dim SQL As String = String.Format("SELECT ID, Nombre, ISNULL(B.Stock, 0) AS Stock, ISNULL(Referencia, '') AS Referencia
	                                FROM {0}.Variantes A
	                                OUTER APPLY (SELECT SUM(Stock - Reservado) AS Stock FROM {1}.Existencias WHERE Articulo = A.Articulo AND Variante = A.ID) B
	                                WHERE Articulo = @Articulo", Schema, Schema)
      Return ICONN.ExecuteRead(SQL, ICONN.NewParameter("@Articulo", Articulo))
    End Function
  End Class
End Namespace
