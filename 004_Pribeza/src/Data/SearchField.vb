' Base for one search filter: a label, a comparison condition and one or more column names, turned
' into a SQL condition string. A subclass supplies the value through ToSQLValue, which may add
' parameters to the list it receives, and supplies an input grid cell through CreateDGVCell.
' ToSQLClausule combines that value with ConditionString for every listed column and ORs the
' results, so a match on any one column satisfies the filter. GetTableName splits qualified names
' of the form table.field, with or without square brackets.
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports Pribeza.WinForms

Namespace Data
    Public MustInherit Class SearchField
        Implements IDisposable
        ''' <summary>
        ''' Shared by all instances. It captures the text before the last separating dot and the
        ''' text after it, each without surrounding brackets.
        ''' </summary>
        Private Shared Rg As New Regex("\[?(.*?)\]?\.\[?(.*?)\]?$")
        Private ReadOnly Campo As New Collection(Of String)
        Private Identificador As String = ""
        Public MustOverride Function CreateDGVCell() As DGVCell
        Protected MustOverride Function ToSQLValue(ByVal iConn As IConn, ByVal Params As List(Of System.Data.Common.DbParameter)) As String

        Public Overridable Property Text As String
        Public ReadOnly Property Fields() As Collection(Of String)
            Get
                Return Campo
            End Get
        End Property
        Public Overridable Property Condition As SearchCondition
        Public Overridable Property Hidden As Boolean
        Public Overridable Property Resultado As Object
        Public Overridable Property IsRequired As Boolean
        Public Overridable Property Skip As Boolean
        ''' <summary>
        ''' The SQL operator for Condition. Like and StartsWith both give LIKE, so they differ only
        ''' in the value a subclass produces. Any unlisted condition yields an empty operator.
        ''' </summary>
        Public Overridable ReadOnly Property ConditionString As String
            Get
                Select Case Me.Condition
                    Case SearchCondition.Diferent
                        Return "<>"
                    Case SearchCondition.Equal
                        Return "="
                    Case SearchCondition.Less
                        Return "<"
                    Case SearchCondition.LessOrEqual
                        Return "<="
                    Case SearchCondition.Like, SearchCondition.StartsWith
                        Return "LIKE"
                    Case SearchCondition.More
                        Return ">"
                    Case SearchCondition.MoreOrEqual
                        Return ">="
                    Case SearchCondition.IS
                        Return " IS "
                    Case SearchCondition.IN
                        Return " IN "
                    Case Else
                        Return ""
                End Select
            End Get
        End Property
        ''' <summary>
        ''' Display label for Condition; IS is shown with the same label as Equal.
        ''' </summary>
        Public Overridable ReadOnly Property ConditionText As String
            Get
                Select Case Me.Condition
                    Case SearchCondition.Diferent
                        Return "Diferente"
                    Case SearchCondition.Equal
                        Return "Igual"
                    Case SearchCondition.Less
                        Return "Menor"
                    Case SearchCondition.LessOrEqual
                        Return "Menor o Igual"
                    Case SearchCondition.Like
                        Return "Contiene"
                    Case SearchCondition.StartsWith
                        Return "Empieza por"
                    Case SearchCondition.More
                        Return "Mayor"
                    Case SearchCondition.MoreOrEqual
                        Return "Mayor o Igual"
                    Case SearchCondition.IS
                        Return "Igual"
                    Case SearchCondition.IN
                        Return "Es uno de"
                    Case Else
                        Return ""
                End Select
            End Get
        End Property
        Public Property Id As String
            Get
                Return Identificador
            End Get
            Set(value As String)
                Identificador = value
            End Set
        End Property

        Private Function ToSQLValue(ByVal iConn As IConn) As String
            Return ToSQLValue(iConn, Nothing)
        End Function

        Public Overridable Function ToSQLClausule(ByVal iConn As IConn, ByVal DcTablas As Dictionary(Of String, String)) As String
            Return ToSQLClausule(iConn, DcTablas, Nothing)
        End Function

        Public Overridable Function ToSQLClausule(ByVal iConn As IConn, ByVal DcTablas As Dictionary(Of String, String), ByVal Params As List(Of System.Data.Common.DbParameter)) As String
            Dim Valor As String = ToSQLValue(iConn, Params)
            If Valor = String.Empty Then Return Valor
            Dim Data As New List(Of String)

            For Each Campo As String In Me.Fields
                Data.Add(Campo & " " & ConditionString & " " & Valor)
            Next
            ' A filter with a value but no Fields also yields an empty string rather than empty
            ' parentheses.
            If Data.Count = 0 Then
                Return String.Empty
            Else
                Return "(" & String.Join(" OR ", Data.ToArray) & ")"
            End If
        End Function

        ''' <summary>
        ''' Devuelve un par de valores [CampoConTablaOriginal, NombreTablaOriginal]
        ''' </summary>
        Protected Sub GetTableName(ByRef FieldName As String, ByRef TableName As String)
            ' A name without a dot does not match, and both ByRef arguments are left as passed.
            ' Both Clientes.Nombre and [Clientes].[Nombre] give table Clientes and field Nombre.
            If Rg.IsMatch(FieldName) Then
                Dim M As Match = Rg.Match(FieldName)
                TableName = M.Groups(1).Value
                FieldName = M.Groups(2).Value
            End If
        End Sub
#Region "IDisposable Support"
        Private disposedValue As Boolean ' Para detectar llamadas redundantes.

        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then

            End If
            Me.disposedValue = True
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            ' No cambie este código. Coloque el código de limpieza en Dispose(disposing As Boolean).
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

    End Class
End Namespace
