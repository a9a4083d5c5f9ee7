' Three Byte values: Unidades 0, Importe 1, Beneficio 2.
Namespace MainTables
    Public Enum ChartValues As Byte
        Unidades
        Importe
        Beneficio
    End Enum
End Namespace
