Namespace MainTables
    Public Enum TipoFiltros As Byte
        TextFilter
        DateFilter
        NumericFilter
        ComboBoxFilter
        ''' <summary>
        ''' NoControlado is 4; a member inserted before it would renumber it.
        ''' </summary>
        NoControlado
    End Enum
End Namespace
