' Stores numeric values rounded to a set number of decimal places, Decimales, which the
' constructor clamps to the range 0 to 255. Validate normalizes input: null becomes Nothing or
' zero depending on Nullable, numeric types and decimal strings are rounded, and whole-number
' strings and enums become Integer. ToSqlString and ToJson format the value NewValue selects with
' FormatNumber, then swap the culture's decimal separator for a dot so the text reads the same in
' any culture. ToDbParameter sends the value as a Decimal parameter.
Imports System.Globalization

Namespace Data
    ''' <summary>
    ''' Clase que almacena los numeros de la base de datos
    ''' </summary>
    Public Class DbFieldNumeric
        Inherits DbField

        ''' <summary>
        ''' The number of decimal places, used for rounding in Validate and for formatting in
        ''' ToSqlString, ToJson and the search field.
        ''' </summary>
        Private Decimales As Byte = 0

        Public Sub New()
            Me.New(String.Empty, 0, False)
        End Sub
        Public Sub New(FieldName As String)
            Me.New(FieldName, 0, False)
        End Sub
        Public Sub New(FieldName As String, Nullable As Boolean)
            Me.New(FieldName, 0, Nullable)
        End Sub
        Public Sub New(FieldName As String, Dec As Integer)
            Me.New(FieldName, Dec, False)
        End Sub
        Public Sub New(FieldName As String, Dec As Integer, Nullable As Boolean)
            ' The base always receives 0; the real default is set below, once Nullable is known.
            MyBase.New(FieldName, If(Nullable, 0, 0))
            ' Out-of-range counts are clamped rather than rejected, so -1 becomes 0 and 300
            ' becomes 255 before the assignment to the Byte field.
            If Dec < 0 Then Dec = 0
            If Dec > Byte.MaxValue Then
                Dec = Byte.MaxValue
            End If
            Me.Nullable = Nullable
            Decimales = Dec
            If Nullable Then
                DefaultValue = Nothing
            Else
                DefaultValue = Decimal.Zero
            End If
        End Sub

        Protected Friend Overrides ReadOnly Property Modified As Boolean
            Get
                ' A change between Nothing and a number counts as modified before the two values
                ' are compared with late-bound <>.
                If Before Is Nothing AndAlso Not After Is Nothing Then
                    Return True
                ElseIf Not Before Is Nothing AndAlso After Is Nothing Then
                    Return True
                Else
                    Return Before <> After
                End If
            End Get
        End Property
        Public Property Decimals() As Byte
            Get
                Return Decimales
            End Get
            Set(ByVal value As Byte)
                Decimales = value
            End Set
        End Property
        Protected Overrides Function Validate(value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then
                ' A non-nullable field stores a Decimal zero here, and a nullable one stores
                ' Nothing.
                Return If(Nullable, New Decimal?, New Decimal?(Decimal.Zero))
            ElseIf IsNumericType(value.GetType()) Then
                ' Rounding happens on input, so with Decimals 0 a value of 7.6 is stored as 8.
                value = System.Math.Round(value, Decimales)
                Return value
            ElseIf TypeOf (value) Is String Then
                Dim iValue As Integer
                ' Whole-number strings come back as Integer with no rounding. Only strings that
                ' fail Integer parsing go through Decimal parsing and rounding, and both parses
                ' use the current culture.
                If Integer.TryParse(value, iValue) Then
                    Return iValue
                End If
                Dim dValue As Decimal
                If Decimal.TryParse(value, dValue) Then
                    Return System.Math.Round(dValue, Decimales)
                End If
            ElseIf value.GetType.IsEnum Then
                ' Enums are stored as their Integer value.
                Return CInt(value)
            End If
            ' Reached for unsupported types and for strings that parse as neither Integer nor
            ' Decimal.
            Throw New FieldAccessException("La propiedad no acepta el Tipo de datos que está utilizando para el campo " & FieldName & "" & vbCrLf &
                                       "Tipo de campo: " & Me.GetType.ToString() & "; Tipo de datos: " & value.GetType.ToString())
        End Function
        Public Overloads Shared Function ToSqlString(Number As Decimal, Decimals As Byte) As String
            ' FormatNumber adds a leading zero and no digit grouping. In a culture that uses a
            ' comma, 1234.5 with 2 decimals becomes 1234,50, and then 1234.50 after the replace.
            Dim NumberST As String = FormatNumber(Number, Decimals, TriState.True, TriState.False, TriState.False)
            NumberST = NumberST.Replace(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator, ".")
            Return NumberST
        End Function
        Public Shared Function IsNumericType(ByVal [Type] As Type) As Boolean
            ' True only when the type is one of the listed built-in integer or floating-point
            ' types, Decimal, IntPtr or UIntPtr; any other type returns False.
            Return (Array.IndexOf(New Type() {GetType(Byte), GetType(SByte), GetType(Int16), GetType(Int32), GetType(Int64),
                           GetType(UInt16), GetType(UInt32), GetType(UInt64),
                           GetType(Single), GetType(Double), GetType(Decimal),
                           GetType(IntPtr), GetType(UIntPtr),
                           GetType(Int16), GetType(Int32), GetType(Int64),
                           GetType(UInt16), GetType(UInt32), GetType(UInt64)}, [Type]) >= 0)
        End Function
        Public Overrides Function ToSqlString(NewValue As Boolean) As String
            ' Picks After when NewValue is True and Before otherwise.
            Dim oNumber As Object = IIf(NewValue, After, Before)
            If oNumber Is Nothing Then
                Return "NULL"
            Else
                ' Uses the same formatting as the shared overload, with this field's own
                ' Decimales.
                Dim NumberST As String = FormatNumber(oNumber, Decimales, TriState.True, TriState.False, TriState.False)
                NumberST = NumberST.Replace(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator, ".")
                Return NumberST
            End If
        End Function
        Protected Friend Overrides Function ToDbParameter(ICONN As IConn, ParamName As String, Value As Object) As System.Data.Common.DbParameter
            If ICONN Is Nothing Then Throw New ArgumentException("El valor del parámetro ICONN no puede ser un valor nulo")
            If Value Is Nothing Then
                Value = DBNull.Value
            End If
            Return ICONN.NewParameter(System.Data.DbType.Decimal, ParamName, Value)
        End Function
        Public Overrides Function ToJson(ByVal NewValue As Boolean) As String
            Dim oNumber As Object = IIf(NewValue, After, Before)
            If oNumber Is Nothing Then
                ' A missing number is written as JSON null; since the formatting uses no grouping
                ' and a dot separator, other values stay valid JSON numbers.
                Return "null"
            Else
                Dim NumberST As String = FormatNumber(oNumber, Decimales, TriState.True, TriState.False, TriState.False)
                NumberST = NumberST.Replace(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator, ".")
                Return NumberST
            End If
        End Function
        Public Overrides Function ToSearchField(TableName As String) As SearchField
            Dim Field As String = If(String.IsNullOrEmpty(TableName), "", String.Format("[{0}].", TableName))
            Field += String.Format("[{0}]", FieldName)

            ' The search field keeps the same decimal count and starts out holding After.
            Return New SearchNumericField(FieldName, SearchCondition.Equal, Field) With {.Decimals = Decimals, .Result = After}
        End Function
    End Class
End Namespace
