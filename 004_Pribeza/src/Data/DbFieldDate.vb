' Stores date values, with IncludeTime deciding whether the time of day is kept. Validate accepts
' only DateTime. It replaces null or DBNull with Nothing for nullable fields, and otherwise with
' the current date and time (IncludeTime) or with today's date. The value NewValue selects is
' written as a quoted yyyyMMdd text in SQL and JSON, with HH:mm:ss added when IncludeTime is set.
' ToDbParameter sends it as Date or DateTime to match.
Namespace Data
    ''' <summary>
    ''' Clase que almacena las fechas de la base de datos
    ''' </summary>
    Public Class DbFieldDate
        Inherits DbField

        Public Sub New()
            MyBase.New(String.Empty)
        End Sub
        Public Sub New(FieldName As String)
            MyBase.New(FieldName)
        End Sub

        Private _IncludeTime As Boolean
        ''' <summary>
        ''' Besides the default in Validate, this flag also chooses the DbType in ToDbParameter and
        ''' the text format in ToSqlString and ToJson.
        ''' </summary>
        Public Property IncludeTime() As Boolean
            Get
                Return _IncludeTime
            End Get
            Set(value As Boolean)
                _IncludeTime = value
            End Set
        End Property
        Protected Friend Overrides ReadOnly Property Modified As Boolean
            Get
                ' Before is tested for Nothing first because Equals cannot be called on it; a
                ' Nothing Before counts as modified only when After holds a value.
                If Before Is Nothing Then
                    If After Is Nothing Then
                        Return False
                    Else
                        Return True
                    End If
                Else
                    If Before.Equals(After) Then
                        Return False
                    Else
                        Return True
                    End If
                End If
            End Get
        End Property
        Protected Overrides Function Validate(value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then
                If Nullable Then
                    Return Nothing
                ElseIf IncludeTime Then
                    ' A non-nullable field given no value takes the present moment, so this
                    ' default differs on every call.
                    Return Now()
                Else
                    Return Today()
                End If
            ElseIf value.GetType.Equals(GetType(DateTime)) Then
                Return value
            Else
                Throw New FieldAccessException("La propiedad no acepta el Tipo de datos que está utilizando para el campo " & FieldName & vbCrLf &
                                           "Tipo de campo: " & Me.GetType().ToString() & "; Tipo de datos: " & value.GetType.ToString())
            End If
        End Function
        Protected Friend Overrides Function ToDbParameter(ICONN As IConn, ParamName As String, Value As Object) As System.Data.Common.DbParameter
            If ICONN Is Nothing Then Throw New ArgumentException("El valor del parámetro ICONN no puede ser un valor nulo")
            ' Without IncludeTime the time part is cut off, so a value at 15:30 is sent as
            ' midnight of the same day.
            If Not IncludeTime AndAlso Not Value Is Nothing Then
                Value = CDate(Value).Date
            End If
            If Value Is Nothing Then
                Value = DBNull.Value
            End If
            ' The Date/DateTime choice follows the same flag that trimmed the value above, so both
            ' always agree.
            Return ICONN.NewParameter(If(IncludeTime, System.Data.DbType.DateTime, System.Data.DbType.Date), ParamName, Value)
        End Function
        Public Overrides Function ToSqlString(NewValue As Boolean) As String
            Dim Fecha As Date? = If(NewValue, After, Before)
            If Not Fecha.HasValue Then Return "NULL"
            If IncludeTime Then
                ' InvariantCulture keeps the date and time separators fixed regardless of the
                ' current culture.
                Return "'" & Fecha.Value.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
            Else
                Return "'" & Format(Fecha, "yyyyMMdd") & "'"
            End If
        End Function
        Public Overrides Function ToJson(ByVal NewValue As Boolean) As String
            Dim Fecha As Date? = If(NewValue, After, Before)
            If Not Fecha.HasValue Then
                ' A missing date is written as an empty JSON string, not as null.
                Return """"""
            Else
                If IncludeTime Then
                    Return """" & Format(Fecha, "yyyyMMdd HH:mm:ss") & """"
                Else
                    Return """" & Format(Fecha, "yyyyMMdd") & """"
                End If
            End If
        End Function
        Public Overrides Function ToSearchField(TableName As String) As SearchField
            Dim Field As String = If(String.IsNullOrEmpty(TableName), "", String.Format("[{0}].", TableName))
            Field += String.Format("[{0}]", FieldName)
            ' The search field starts out holding the current After value.
            Return New SearchDateField(FieldName, SearchCondition.Equal, Field) With {.Result = After}
        End Function
    End Class
End Namespace
