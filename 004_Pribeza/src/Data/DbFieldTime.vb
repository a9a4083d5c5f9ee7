' Implements a time-of-day field. Validate turns incoming values into TimeSpan, and the old
' (Before) and new (After) values are written out as a string parameter, a quoted SQL literal or a
' JSON string. Modified compares those two values, and asking for a search field on this type
' throws.
Imports System.Data.Common

Namespace Data
''' <summary>
''' Campo de hora. No se debe usar para guardar fechas y horas completas
''' </summary>
''' <seealso cref="Pribeza.Data.DbFieldDateTime"></seealso>
Public Class DbFieldTime
    Inherits Pribeza.Data.DbField
    Public Sub New()
        MyBase.New(String.Empty)
    End Sub
    Public Sub New(FieldName As String)
        MyBase.New(FieldName)
    End Sub
    Protected Friend Overrides ReadOnly Property Modified As Boolean
        Get
            ' A missing old value counts as a change only when a new value exists; otherwise the
            ' two values are compared with Equals.
            If Before Is Nothing Then
                If (After IsNot Nothing) Then Return True
            ElseIf Not Before.Equals(After) Then
                Return True
            End If
            Return False
        End Get
    End Property
    Protected Overrides Function Validate(value As Object) As Object
        'Si el valor es un DateTime, lo convierte a TimeSpan
        'Si es DBNull o nothing
        If value Is Nothing OrElse IsDBNull(value) Then
            ' A non-nullable field never stores an empty value; it falls back to the current time
            ' of day instead.
            If Nullable Then
                Return Nothing
            Else
                Return Now.TimeOfDay
            End If
        ElseIf value.GetType.Equals(GetType(Date)) Then
            ' Only the time part of a date is kept, so a full date and time keeps just its hours,
            ' minutes and seconds.
            Return CDate(value).TimeOfDay
        ElseIf value.GetType.Equals(GetType(TimeSpan)) Then
            Return value
        ElseIf value.GetType.Equals(GetType(String)) Then
            Dim R As TimeSpan
            'Comprobamos si el texto es un valor de TimeSpan
            If TimeSpan.TryParse(CStr(value), R) Then
                ' Text such as "1.02:00:00" parses but spans more than a day, so it falls through
                ' to the exception below.
                If R.TotalDays < 1 Then
                    Return R
                End If
            End If
            Throw New FieldAccessException($"La conversión del texto ""{value}"" a TimeSpan para el campo {FieldName} no es válida")
        End If
        Throw New System.FieldAccessException("La propiedad no acepta el Tipo de datos que está utilizando para el campo " & FieldName & vbNewLine &
                                       "Tipo de campo: " & Me.GetType.ToString & "; " &
                                       "Tipo de datos: " & value.GetType.ToString)
    End Function
    Protected Friend Overrides Function ToDbParameter(ICONN As Pribeza.Data.IConn, ParamName As String, Value As Object) As DbParameter
        If ICONN Is Nothing Then Throw New ArgumentException("El valor del parámetro ICONN no puede ser un valor nulo")
        If Value Is Nothing Then
            Return ICONN.NewParameter(DbType.String, ParamName, DBNull.Value)
        Else
            ' Times are sent as text; a TimeSpan converts to the "hh:mm:ss" form, for example
            ' "08:30:00".
            Return ICONN.NewParameter(DbType.String, ParamName, Value.ToString)
        End If
    End Function
    Public Overrides Function ToSqlString(NewValue As Boolean) As String
        Dim Value As TimeSpan? = If(NewValue, After, Before)
        If Value Is Nothing Then
            Return "NULL"
        Else
            ' NewValue selects After instead of Before; a value of 8 hours 5 minutes becomes
            ' '08:05:00'.
            Return "'" & Format(Value, "hh\:mm\:ss") & "'"
        End If
    End Function

    Public Overrides Function ToJson(NewValue As Boolean) As String
        Dim Value As TimeSpan? = If(NewValue, After, Before)
        If Value Is Nothing Then
            ' An empty value is written as an empty JSON string rather than as null.
            Return """"""
        Else
            Return """" & Format(Value, "hh\:mm\:ss") & """"
        End If
    End Function

    Public Overrides Function ToSearchField(TableName As String) As SearchField
        Throw New NotSupportedException()
    End Function
End Class
End Namespace
