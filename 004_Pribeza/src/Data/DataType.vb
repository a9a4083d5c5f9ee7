' Kinds of field data, valued 0 (String) to 11 (RowVersion) in declaration order.
Namespace Data
    Public Enum DataType As Integer
        [String]
        Memo

        [Boolean]
        [Byte]
        SmallInt
        [Integer]
        [Long]
        VarString

        Image

        [Decimal]
        DateTime
        RowVersion
    End Enum
End Namespace
