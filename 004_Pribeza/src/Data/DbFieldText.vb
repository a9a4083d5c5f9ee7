' Stores text values, trimming input and cutting it to MaxLength when that limit is positive.
' Validate turns Nothing and DBNull into an empty string and Guids into their string form, and
' rejects every other type. For a nullable field, ToDbParameter sends an empty value as DBNull
' before passing on to the base implementation. The shared ToSqlString overloads quote text as a
' SQL literal, and the instance version applies them to the value NewValue selects. ToJson escapes
' the text through EscapeJson.
Imports System.ComponentModel

Namespace Data
    ''' <summary>
    ''' Clase que almacena los textos de la base de datos, el valor predeterminado y si es NULL son cadenas vacias
    ''' </summary>
    Public Class DbFieldText
        Inherits DbField

        ''' <summary>
        ''' 0 means no length limit; only positive values cut the text.
        ''' </summary>
        Private LongitudMaxima As Int32 = 0
        Public Sub New()
            Me.New(String.Empty, 0, False)
        End Sub
        Public Sub New(Nullable As Boolean)
            Me.New(String.Empty, 0, Nullable)
        End Sub
        Public Sub New(FieldName As String)
            Me.New(FieldName, 0, False)
        End Sub
        Public Sub New(FieldName As String, MaxLength As Integer)
            Me.New(FieldName, MaxLength, False)
        End Sub
        Public Sub New(FieldName As String, MaxLength As Integer, Nullable As Boolean)
            ' The default is Nothing for nullable fields and an empty string otherwise.
            MyBase.New(FieldName, If(Nullable, Nothing, String.Empty))
            Me.LongitudMaxima = MaxLength
            Me.Nullable = Nullable
        End Sub
        Public Sub New(FieldName As String, Nullable As Boolean)
            Me.New(FieldName, 0, Nullable)
        End Sub

        Protected Friend Overrides ReadOnly Property Modified As Boolean
            Get
                If Before <> After Then Return True Else Return False
            End Get
        End Property
        ''' <summary>
        ''' The setter only stores the new limit, so it affects values validated afterwards and
        ''' leaves values already stored as they are.
        ''' </summary>
        <Description("Indica la máxima longitud del campo en la base de datos, provocando que se acote la longitud del campo antes de almacenar"), Category("Comportamiento"), DefaultValue(0)> Public Property MaxLength() As Integer
            Get
                Return LongitudMaxima
            End Get
            Set(ByVal value As Integer)
                LongitudMaxima = value
            End Set
        End Property
        Protected Overrides Function Validate(value As Object) As Object
            If value Is Nothing Then Return String.Empty
            If TypeOf (value) Is String Then
                ' Trimming happens before the length check, so with MaxLength 3 the input "  abcde
                ' " becomes "abcde" and then "abc".
                Dim ValueTrim As String = value.Trim
                If LongitudMaxima > 0 AndAlso ValueTrim.Length > LongitudMaxima Then
                    ValueTrim = ValueTrim.Substring(0, LongitudMaxima)
                End If
                Return ValueTrim
            ElseIf TypeOf (value) Is Guid Then
                Return value.ToString
            ElseIf IsDBNull(value) Then
                Return String.Empty
            Else
                Throw New FieldAccessException("La propiedad no acepta el Tipo de datos que está utilizando para el campo " & FieldName & vbCrLf &
                                           "Tipo de campo: " & Me.GetType().ToString() & "; Tipo de datos: " & value.GetType().ToString())
            End If
        End Function
        Protected Friend Overrides Function ToDbParameter(ICONN As IConn, ParamName As String, Value As Object) As System.Data.Common.DbParameter
            ' For a nullable field an empty string is treated the same as Nothing and stored as
            ' NULL in the database.
            If Nullable AndAlso (Value Is Nothing OrElse Value = String.Empty) Then
                Value = DBNull.Value
            End If
            Return MyBase.ToDbParameter(ICONN, ParamName, Value)
        End Function
        ''' <summary>
        ''' Single quotes are doubled inside the literal, so it's becomes 'it''s'. Nothing gives
        ''' NULL when Nullable is set and '' otherwise.
        ''' </summary>
        Public Overloads Shared Function ToSqlString(Data As String, Nullable As Boolean) As String
            If Data Is Nothing Then
                If Nullable Then
                    Return "NULL"
                Else
                    Data = String.Empty
                End If
            End If
            Return "'" & Data.Replace("'", "''") & "'"
        End Function
        ''' <summary>
        ''' This overload treats Nothing as an empty string, so it never returns NULL.
        ''' </summary>
        Public Overloads Shared Function ToSqlString(Data As String) As String
            Return ToSqlString(Data, False)
        End Function

        Public Overrides Function ToSqlString(NewValue As Boolean) As String
            Dim Dato As String = If(NewValue, After, Before)
            ' Passes this field's Nullable flag, so a Nothing value becomes NULL only for nullable
            ' fields.
            Return ToSqlString(Dato, Nullable)
        End Function
        Public Overrides Function ToJson(ByVal NewValue As Boolean) As String
            Dim Dato As String = If(NewValue, After, Before)
            If Dato Is Nothing Then
                Return "null"
            Else
                Return """" & EscapeJson(Dato) & """"
            End If
        End Function
        Private Shared Function EscapeJson(Text As String) As String
            ' The extra 8 characters of capacity leave room for a few escapes before the builder
            ' has to grow.
            Dim Sb As New System.Text.StringBuilder(Text.Length + 8)
            For Each C As Char In Text
                If C = """"c OrElse C = "\"c Then
                    Sb.Append("\"c).Append(C)
                ElseIf AscW(C) < &H20 Then
                    Sb.Append("\u").Append(AscW(C).ToString("x4"))
                Else
                    Sb.Append(C)
                End If
            Next
            Return Sb.ToString()
        End Function
        Public Overrides Function ToSearchField(TableName As String) As SearchField
            Dim Field As String = If(String.IsNullOrEmpty(TableName), "", String.Format("[{0}].", TableName))
            Field += String.Format("[{0}]", FieldName)

            ' The search field keeps the length limit and starts out holding After.
            Return New SearchTextField(FieldName, SearchCondition.Equal, Field) With {.MaxLength = MaxLength, .Result = After}
        End Function
    End Class
End Namespace
