' Three distinct values: None 0, FIFO 1, Caducidad 2; the four aliases all equal None.
Namespace MainTables
    Public Enum TipoLoteAutomatico As Byte
        None
        FIFO
        Caducidad
        Nunca = None
        Ninguno = None
        Deshabilitado = None
        NoLoteAutomatico = None
    End Enum
End Namespace
