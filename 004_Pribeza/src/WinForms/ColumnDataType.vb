' Column data kinds Text, Binary, Numeric and DateTime, numbered 0 to 3.
Namespace WinForms
    Public Enum ColumnDataType
        Text
        Binary
        Numeric
        DateTime
    End Enum
End Namespace
