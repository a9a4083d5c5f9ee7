' Five Byte values, 0 to 4; the Spanish aliases cover the first four but not NoControlado.
Namespace MainTables
    Public Enum TipoFiltros As Byte
        TextFilter
        DateFilter
        NumericFilter
        ComboBoxFilter
        NoControlado
        Simple = TextFilter
        Fecha = DateFilter
        Numerico = NumericFilter
        DesplegableCorto = ComboBoxFilter
    End Enum
End Namespace
