Namespace MainTables
    ''' <summary>
    ''' None is 0, the value an unset Byte field takes.
    ''' </summary>
    Public Enum TipoLoteAutomatico As Byte
        None
        FIFO
        Caducidad
    End Enum
End Namespace
