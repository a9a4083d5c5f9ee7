' Describes one table column as a value fixed at creation, built only through the shared factory
' methods because the constructor is private. Each factory picks the data type and fills one size
' slot and one decimal slot, and the read-only properties read those slots differently by type.
' The auto-increment flag is the one value set after the constructor runs, through an object
' initializer in the three-argument CreateInteger. The MySQL type mapping reads DataType,
' AutoIncrement and IsPrimaryKey from these instances to build column definitions.
Namespace Data
''' <summary>
''' Clase inmutable que describe un campo en una tabla de la Base de Datos
''' </summary>
Public NotInheritable Class FieldDescription
#Region "Constructores"
    Public Shared Function CreateDateTime(ByVal FieldName As String) As FieldDescription
        Return New FieldDescription(FieldName, DataType.DateTime, 0, 0, False)
    End Function

    Public Shared Function CreateMemo(ByVal FieldName As String) As FieldDescription
        Return New FieldDescription(FieldName, DataType.Memo, 0, 0, False)
    End Function

    Public Shared Function CreateLong(ByVal FieldName As String) As FieldDescription
        Return New FieldDescription(FieldName, DataType.Long, 0, 0, False)
    End Function

    Public Shared Function CreateLong(ByVal FieldName As String, ByVal IsPrimaryKey As Boolean) As FieldDescription
        Return New FieldDescription(FieldName, DataType.Long, 0, 0, IsPrimaryKey)
    End Function

    Public Shared Function CreateInteger(ByVal FieldName As String) As FieldDescription
        Return New FieldDescription(FieldName, DataType.Integer, 0, 0, False)
    End Function

    Public Shared Function CreateInteger(ByVal FieldName As String, ByVal IsPrimaryKey As Boolean) As FieldDescription
        Return New FieldDescription(FieldName, DataType.Integer, 0, 0, IsPrimaryKey)
    End Function

    Public Shared Function CreateInteger(ByVal FieldName As String, ByVal IsPrimaryKey As Boolean, ByVal AutoIncrement As Boolean) As FieldDescription
        ' This is the only place AutoIncrement can become True; the With initializer can write the
        ' private Auto field because it runs inside the class. In the MySQL mapping,
        ' CreateInteger("Id", True, True) yields the base integer type plus " AUTO_INCREMENT",
        ' while a non-key auto-increment field also gets " NOT NULL".
        Return New FieldDescription(FieldName, DataType.Integer, 0, 0, IsPrimaryKey) With {.Auto = AutoIncrement}
    End Function

    Public Shared Function CreateSmallInt(ByVal FieldName As String) As FieldDescription
        Return New FieldDescription(FieldName, DataType.SmallInt, 0, 0, False)
    End Function

    Public Shared Function CreateSmallInt(ByVal FieldName As String, ByVal IsPrimaryKey As Boolean) As FieldDescription
        Return New FieldDescription(FieldName, DataType.SmallInt, 0, 0, IsPrimaryKey)
    End Function

    Public Shared Function CreateByte(ByVal FieldName As String) As FieldDescription
        Return New FieldDescription(FieldName, DataType.Byte, 0, 0, False)
    End Function

    Public Shared Function CreateBoolean(ByVal FieldName As String) As FieldDescription
        Return New FieldDescription(FieldName, DataType.Boolean, 0, 0, False)
    End Function

    Public Shared Function CreateImage(ByVal FieldName As String) As FieldDescription
        Return New FieldDescription(FieldName, DataType.Image, 0, 0, False)
    End Function

    ''' <summary>
    ''' Precision and scale are stored in the shared slots: CreateDecimal("Price", 10, 2) reads back
    ''' as Digits = 10 and DecimalDigits = 2, while MaxLength reports 0 for the same instance.
    ''' </summary>
    Public Shared Function CreateDecimal(ByVal FieldName As String, ByVal Digits As Integer, ByVal DecimalDigits As Integer) As FieldDescription
        Return New FieldDescription(FieldName, DataType.Decimal, Digits, DecimalDigits, False)
    End Function

    Public Shared Function CreateDecimal(ByVal FieldName As String, ByVal Digits As Integer, ByVal DecimalDigits As Integer, ByVal IsPrimaryKey As Boolean) As FieldDescription
        Return New FieldDescription(FieldName, DataType.Decimal, Digits, DecimalDigits, IsPrimaryKey)
    End Function

    ''' <summary>
    ''' The length goes into the same slot Decimal uses for its precision, so a VarString of 40
    ''' reports MaxLength = 40 but Digits = 0.
    ''' </summary>
    Public Shared Function CreateVarString(ByVal FieldName As String, ByVal MaxLength As Integer) As FieldDescription
        Return New FieldDescription(FieldName, DataType.VarString, MaxLength, 0, False)
    End Function

    Public Shared Function CreateVarString(ByVal FieldName As String, ByVal MaxLength As Integer, ByVal IsPrimaryKey As Boolean) As FieldDescription
        Return New FieldDescription(FieldName, DataType.VarString, MaxLength, 0, IsPrimaryKey)
    End Function

    Public Shared Function CreateString(ByVal FieldName As String, ByVal MaxLength As Integer) As FieldDescription
        Return New FieldDescription(FieldName, DataType.String, MaxLength, 0, False)
    End Function

    Public Shared Function CreateString(ByVal FieldName As String, ByVal MaxLength As Integer, ByVal IsPrimaryKey As Boolean) As FieldDescription
        Return New FieldDescription(FieldName, DataType.String, MaxLength, 0, IsPrimaryKey)
    End Function

    ''' <summary>
    ''' Built with an empty field name and returned typed as Object, so callers must cast it to
    ''' reach its properties.
    ''' </summary>
    Friend Shared Function CreateRowVersion() As Object
        Return New FieldDescription("", DataType.RowVersion, 0, 0, False)
    End Function

    ''' <summary>
    ''' Maximo holds either a string length or a decimal precision, depending on DataType; the
    ''' public properties decide which reading applies, so the constructor stores values without
    ''' checking them.
    ''' </summary>
    Private Sub New(ByVal FieldName As String, ByVal DataType As DataType, ByVal MaxLenght As Integer, ByVal Decimales As Integer, ByVal IsPrimaryKey As Boolean)
        Nombre = FieldName
        TipoDatos = DataType
        Maximo = MaxLenght
        Me.Decimales = Decimales
        ClavePrimaria = IsPrimaryKey
    End Sub
#End Region

#Region "Propiedades Públicas"
    Public ReadOnly Property FieldName As String
        Get
            Return Nombre
        End Get
    End Property

    Public ReadOnly Property DataType As DataType
        Get
            Return TipoDatos
        End Get
    End Property

    Public ReadOnly Property IsPrimaryKey As Boolean
        Get
            Return ClavePrimaria
        End Get
    End Property

    ''' <summary>
    ''' CreateString("Name", 50) gives 50 here, but every other type reports 0 even if a size was
    ''' stored, because only String and VarString read the slot.
    ''' </summary>
    Public ReadOnly Property MaxLength As Integer
        Get
            Select Case TipoDatos
                Case Pribeza.Data.DataType.String, Pribeza.Data.DataType.VarString
                    Return Maximo
                Case Else
                    Return 0
            End Select
        End Get
    End Property

    Public ReadOnly Property Digits As Integer
        Get
            If TipoDatos = DataType.Decimal Then
                Return Maximo
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Not marked ReadOnly because the three-argument CreateInteger sets it through an object
    ''' initializer after the constructor; nothing else in the class writes it, so it stays as
    ''' created.
    ''' </summary>
    Private Auto As Boolean = False
    Public ReadOnly Property DecimalDigits As Integer
        Get
            If TipoDatos = DataType.Decimal Then
                Return Decimales
            Else
                Return 0
            End If
        End Get
    End Property

    Public ReadOnly Property AutoIncrement As Boolean
        Get
            Return Auto
        End Get
    End Property
#End Region

#Region "Miembros privados"
    Private ReadOnly Nombre As String
    Private ReadOnly TipoDatos As DataType
    Private ReadOnly ClavePrimaria As Boolean
    Private ReadOnly Maximo As Integer
    Private ReadOnly Decimales As Integer
#End Region
End Class

End Namespace 'Namespace Pribeza.Data
