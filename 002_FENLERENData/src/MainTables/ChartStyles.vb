Namespace MainTables
    ''' <summary>
    ''' Column is 0, so an unset Byte field reads as Column.
    ''' </summary>
    Public Enum ChartStyles As Byte
        Column
        Line
        Area
    End Enum
End Namespace
