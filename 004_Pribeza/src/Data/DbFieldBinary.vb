' Holds a binary column value as a byte array: a nullable field uses Nothing, and a non-nullable
' one uses an empty array, both for its default and for any null or DBNull input. Validate accepts
' only Byte() values. Modified compares the Before and After arrays by content. ToSqlString,
' ToJson and ToDbParameter render the array that NewValue selects as a hex literal, a Base64
' string or a Binary parameter.
Namespace Data
    ''' <summary>
    ''' Clase que almacena los datos binarios de la base de datos
    ''' , si es NULL almacena un array nulo, si es al contrario almacena un array vacio
    ''' </summary>
    Public Class DbFieldBinary
        Inherits DbField

#Region "New"
        ''' <summary>
        ''' Both shorter constructors create a nullable field, so the starting value is Nothing.
        ''' </summary>
        Public Sub New()
            Me.New(String.Empty, True)
        End Sub
        Public Sub New(FieldName As String)
            Me.New(FieldName, True)
        End Sub
        Public Sub New(FieldName As String, Nullable As Boolean)
            ' The default passed to the base depends on Nullable: Nothing when nullable, a
            ' zero-length array otherwise.
            MyBase.New(FieldName, If(Nullable, Nothing, New Byte() {}))
            Me.Nullable = Nullable
        End Sub
#End Region
#Region "Propiedades"

        ''' <summary>
        ''' Two arrays count as equal when both are Nothing, when they are the same instance, or
        ''' when they have the same length and memcmp finds no differing byte. For example, {1,2}
        ''' and {1,3} pass the length check, but memcmp returns nonzero, so they differ.
        ''' </summary>
        Private Function CompareArray(ByVal b1() As Byte, ByVal b2() As Byte) As Boolean
            If b1 Is Nothing Then Return b2 Is Nothing
            If b2 Is Nothing Then Return b1 Is Nothing
            If b1 Is b2 Then Return True
            ' The length check has to come before memcmp, which compares b1.Length bytes and so
            ' needs both arrays to hold at least that many.
            If b1.Length <> b2.Length Then Return False
            Return NativeMethods.NativeMethods.memcmp(b1, b2, New UIntPtr(CUInt(b1.Length))) = 0

        End Function
        Protected Friend Overrides ReadOnly Property Modified As Boolean
            Get
                Return Not CompareArray(DirectCast(Before, Byte()), DirectCast(After, Byte()))
            End Get
        End Property
#End Region
#Region "Métodos"
        Protected Overrides Function Validate(value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then
                Return If(Nullable, Nothing, New Byte() {})
            ElseIf value.GetType.Equals(GetType(Byte())) Then
                Return value
            Else
                Throw New FieldAccessException("La propiedad no acepta el Tipo de datos que está utilizando para el campo " & FieldName & vbCrLf &
                                           "Tipo de campo: " & Me.GetType().ToString() & "; Tipo de datos: " & value.GetType.ToString())
            End If
        End Function
        Public Overrides Function ToSqlString(NewValue As Boolean) As String
            ' NewValue True picks After, False picks Before.
            Dim b() As Byte = DirectCast(If(NewValue, After, Before), Byte())
            If b Is Nothing Then
                Return "NULL"
            Else
                Dim sbValor As New System.Text.StringBuilder
                sbValor.Append("0x")
                ' Each byte becomes two uppercase hex digits, so {10, 255} yields 0x0AFF and an
                ' empty array yields just 0x.
                For Each bByte As Byte In b
                    sbValor.Append(Hex(bByte).PadLeft(2, "0"c))
                Next
                Return sbValor.ToString
            End If
        End Function
        Protected Friend Overrides Function ToDbParameter(ICONN As IConn, ParamName As String, Value As Object) As System.Data.Common.DbParameter
            If ICONN Is Nothing Then Throw New ArgumentException("El valor del parámetro ICONN no puede ser un valor nulo")
            If Value Is Nothing Then
                Value = DBNull.Value
            End If
            Return ICONN.NewParameter(System.Data.DbType.Binary, ParamName, Value)
        End Function
        Public Overrides Function ToJson(ByVal NewValue As Boolean) As String
            Dim b() As Byte = DirectCast(If(NewValue, After, Before), Byte())
            If b Is Nothing Then
                ' A null array is written as an empty JSON string rather than as null.
                Return """"""
            Else
                Return """" & Convert.ToBase64String(b) & """"
            End If
        End Function
        Public Overrides Function ToSearchField(TableName As String) As SearchField
            ' Binary fields cannot be turned into search filters, so callers always get
            ' NotImplementedException.
            Throw New NotImplementedException("NO se puede crear un filtro de un campo binario")
        End Function
#End Region
    End Class
End Namespace
