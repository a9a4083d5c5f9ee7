' Stores a true/false column kept as a bit, defaulting to False unless another default is given.
' Validate turns null or DBNull into Nothing for nullable fields and into False otherwise, and
' converts Booleans and numeric values with CBool. The value NewValue selects is written as 1/0 in
' SQL, as true/false in JSON, or as a Boolean parameter. ToSearchField maps the value to a NO/SI
' combo box.
Namespace Data
    ''' <summary>
    ''' Clase que almacena dos valores, Verdadero-Falso cuya base de datos es un bit
    ''' </summary>
    Public Class DbFieldBoolean
        Inherits DbField

        Public Sub New()
            MyBase.New(String.Empty, False)
        End Sub
        Public Sub New(FieldName As String)
            MyBase.New(FieldName, False)
        End Sub
        Public Sub New(FieldName As String, DefaultValue As Boolean)
            MyBase.New(FieldName, DefaultValue)
        End Sub
        ''' <summary>
        ''' Nullable is set after the base constructor, so the default handed to the base stays the
        ''' given Boolean even for a nullable field.
        ''' </summary>
        Public Sub New(FieldName As String, DefaultValue As Boolean, Nullable As Boolean)
            MyBase.New(FieldName, DefaultValue)
            Me.Nullable = Nullable
        End Sub

        Protected Friend Overrides ReadOnly Property Modified As Boolean
            Get
                ' The two Nothing checks catch a change to or from Nothing before the late-bound
                ' <> compares the two values.
                If Before Is Nothing AndAlso Not After Is Nothing Then
                    Return True
                ElseIf Not Before Is Nothing AndAlso After Is Nothing Then
                    Return True
                Else
                    Return Before <> After
                End If
            End Get
        End Property
        Protected Overrides Function Validate(value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then
                If Nullable Then
                    Return Nothing
                Else
                    Return False
                End If
            ElseIf value.GetType.Equals(GetType(Boolean)) OrElse IsNumeric(value) Then
                Return CBool(value)
            End If
            Throw New FieldAccessException("La propiedad no acepta el Tipo de datos que está utilizando para el campo " & FieldName & vbCrLf &
                                       "Tipo de campo: " & Me.GetType().ToString() & "; Tipo de datos: " & value.GetType.ToString)
        End Function
        Public Overrides Function ToSqlString(NewValue As Boolean) As String
            ' Nothing is tested before the assignment to Dato, because converting Nothing to
            ' Boolean would give False and hide the NULL.
            If If(NewValue, After, Before) Is Nothing Then Return "NULL"
            Dim Dato As Boolean = If(NewValue, After, Before)
            Return If(Dato, "1", "0")
        End Function
        Protected Friend Overrides Function ToDbParameter(ICONN As IConn, ParamName As String, Value As Object) As System.Data.Common.DbParameter
            If ICONN Is Nothing Then Throw New ArgumentException("El valor del parámetro ICONN no puede ser un valor nulo")
            If Value Is Nothing Then
                Value = DBNull.Value
            End If
            Return ICONN.NewParameter(System.Data.DbType.Boolean, ParamName, Value)
        End Function
        Public Overrides Function ToJson(ByVal NewValue As Boolean) As String
            ' A missing value is written as JSON null, unlike the binary and date fields.
            If If(NewValue, After, Before) Is Nothing Then Return "null"
            Dim Dato As Boolean = If(NewValue, After, Before)
            Return If(Dato, "true", "false")
        End Function
        Public Overrides Function ToSearchField(TableName As String) As SearchField
            ' With TableName "T" and FieldName "F" the column reference is [T].[F]; with no table
            ' it is just [F].
            Dim Field As String = If(String.IsNullOrEmpty(TableName), "", String.Format("[{0}].", TableName))
            Field += String.Format("[{0}]", FieldName)

            ' Index 0 is NO and index 1 is SI, so SelectedIndex starts at 1 when After is True and
            ' at 0 when it is False or Nothing.
            Return New SearchComboBoxField(FieldName, SearchCondition.Equal, New String() {"NO", "SI"}, Field) With {.ResultType = WinForms.DbContentType.Index, .SelectedIndex = If(CBool(After), 1, 0)}
        End Function
    End Class
End Namespace
