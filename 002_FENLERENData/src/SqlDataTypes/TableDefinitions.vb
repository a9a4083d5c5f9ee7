' Defines DataTable subclasses whose constructors fix the column order and whose AddRow-style
' helpers fill rows by position in that order, so helper arguments and columns must stay aligned.
' ToSqlParameter then wraps the whole table as a SQL Server structured (table-valued) parameter
' under a fixed server-side type name, which expects the columns in the same order. Callers build
' the table, add rows, then pass the parameter to a command.
Option Strict On
Option Explicit On

Namespace SqlDataTypes

''' <summary>
''' Label rows of item, variant, unit, lot, expiry date and copy count; Variante and Caducidad hold
''' DBNull when absent, so the server receives NULL for them.
''' </summary>
Public Class ListaEtiquetas

  Inherits DataTable

  Public Sub New()
    MyBase.New()
    Columns.Add("Articulo", GetType(String))
    Columns.Add("Variante", GetType(String))
    Columns.Add("UndMedida", GetType(String))
    Columns.Add("Lote", GetType(String))
    Columns.Add("Caducidad", GetType(Date))
    Columns.Add("Copias", GetType(Integer))
  End Sub

  ''' <summary>
  ''' Puts a placeholder row at index 0 so it comes first. Text columns get empty strings, Variante
  ''' and Caducidad get DBNull, and only Copias carries a real value.
  ''' </summary>
  Public Sub InsertBlank(ByVal Copias As Integer)
    Dim NewRow As DataRow = Me.NewRow
    NewRow.Item("Articulo") = String.Empty
    NewRow.Item("Variante") = DBNull.Value
    NewRow.Item("UndMedida") = String.Empty
    NewRow.Item("Lote") = String.Empty
    NewRow.Item("Caducidad") = DBNull.Value
    NewRow.Item("Copias") = Copias
    Me.Rows.InsertAt(NewRow, 0)
  End Sub

  Public Sub AddRow(ByVal Articulo As String, ByVal Variante As String, ByVal UndMedida As String, ByVal Lote As String, ByVal Caducidad As Date, ByVal Copias As Integer)
    Dim _Caducidad As Object = Caducidad
    ' An unset Date equals Nothing, its default value, so a missing expiry is stored as DBNull
    ' instead of as the year 0001.
    If Caducidad = Nothing Then _Caducidad = DBNull.Value
    If Variante Is Nothing Then
      MyBase.Rows.Add(Articulo, DBNull.Value, UndMedida, Lote, _Caducidad, Copias)
    Else
      MyBase.Rows.Add(Articulo, Variante, UndMedida, Lote, _Caducidad, Copias)
    End If
  End Sub

  Public Function ToSqlParameter(ByVal ParamName As String) As SqlClient.SqlParameter
    Return New SqlClient.SqlParameter(ParamName, SqlDbType.Structured) With {.Value = Me, .TypeName = "Main.ListaEtiquetas"}
  End Function

End Class


''' <summary>
''' Document identifiers with an optional binary version. A row added with only an ID leaves Version
''' at DBNull.
''' </summary>
Public Class ListaDocumentos

  Inherits DataTable

  Public Sub New()
    MyBase.New()
    Columns.Add("ID", GetType(String))
    Columns.Add("Version", GetType(Byte()))
  End Sub

  Public Sub New(ByVal ParamArray Ids() As String)
    ' Chaining to the parameterless constructor first creates the two columns that AddRange then
    ' fills.
    Me.New()
    AddRange(Ids)
  End Sub


  Public Overloads Sub AddRow(ByVal ID As String)
    MyBase.Rows.Add(ID, DBNull.Value)
  End Sub

  Public Overloads Sub AddRow(ByVal ID As String, ByVal Version As Byte())
    MyBase.Rows.Add(ID, Version)
  End Sub

  Public Sub AddRange(ByVal ParamArray IDS() As String)
    For Each id As String In IDS
      MyBase.Rows.Add(id)
    Next
  End Sub

  Public Function ToSqlParameter(ByVal ParamName As String) As SqlClient.SqlParameter
    ' The server-side type name differs from this class's name, so the ID and Version columns must
    ' match that type's definition in order.
    Return New SqlClient.SqlParameter(ParamName, SqlDbType.Structured) With {.Value = Me, .TypeName = "Main.ListaAlbaranes"}
  End Function

End Class

''' <summary>
''' Eight-column line table. The AddRow overloads differ in which columns they leave as DBNull,
''' empty strings or zero, and SortIndex is 0 unless it is passed.
''' </summary>
Public Class LinesOnScreen

  Inherits DataTable

  Public Sub New()
    MyBase.New()
    Columns.Add("Articulo", GetType(String))
    Columns.Add("Almacen", GetType(String))
    Columns.Add("UndMedida", GetType(String))
    Columns.Add("Ubicacion", GetType(String))
    Columns.Add("Lote", GetType(String))
    Columns.Add("Variante", GetType(String))
    Columns.Add("Unidades", GetType(Decimal))
    Columns.Add("SortIndex", GetType(Integer))
  End Sub

  Public Overloads Sub AddRow(ByVal Articulo As String, ByVal Almacen As String, ByVal Ubicacion As String, ByVal Lote As String, ByVal Variante As String, ByVal SortIndex As Integer)
    MyBase.Rows.Add(Articulo, Almacen, DBNull.Value, Ubicacion, Lote, Variante, 0D, SortIndex)
  End Sub

  Public Overloads Sub AddRow(ByVal Articulo As String, ByVal Almacen As String, ByVal UndMedida As String, ByVal Variante As String, ByVal SortIndex As Integer)
    Dim o_UndMedida As Object = UndMedida
    Dim o_Variante As Object = Variante
    ' CStr of a Nothing Object gives Nothing, so both Nothing and empty strings become DBNull.
    ' Ubicacion and Lote are always DBNull in this overload.
    If String.IsNullOrEmpty(CStr(o_UndMedida)) Then o_UndMedida = DBNull.Value
    If String.IsNullOrEmpty(CStr(o_Variante)) Then o_Variante = DBNull.Value
    MyBase.Rows.Add(Articulo, Almacen, o_UndMedida, DBNull.Value, DBNull.Value, o_Variante, 0D, SortIndex)
  End Sub

  Public Overloads Sub AddRow(ByVal Articulo As String, ByVal Almacen As String, ByVal UndMedida As String, ByVal Unidades As Decimal)
    ' Unlike the other overloads, Variante is an empty string here rather than DBNull, and
    ' SortIndex is 0.
    MyBase.Rows.Add(Articulo, Almacen, UndMedida, DBNull.Value, DBNull.Value, String.Empty, Unidades, 0)
  End Sub

  Public Overloads Sub AddRow(ByVal UndMedida As String, ByVal Lote As String, ByVal Unidades As Decimal)
    MyBase.Rows.Add(String.Empty, String.Empty, UndMedida, String.Empty, Lote, String.Empty, Unidades, 0)
  End Sub

  ''' <summary>
  ''' Same layout as the three-argument AddRow but also sets Ubicacion; Articulo, Almacen and
  ''' Variante stay empty strings.
  ''' </summary>
  Public Sub AddUbicacion(ByVal UndMedida As String, ByVal Ubicacion As String, ByVal Lote As String, ByVal Unidades As Decimal)
    MyBase.Rows.Add(String.Empty, String.Empty, UndMedida, Ubicacion, Lote, String.Empty, Unidades, 0)
  End Sub

  Public Function ToSqlParameter(ByVal ParamName As String) As SqlClient.SqlParameter
    Return New SqlClient.SqlParameter(ParamName, SqlDbType.Structured) With {.Value = Me, .TypeName = "Main.LinesOnScreen"}
  End Function

End Class

End Namespace
