Namespace Data
    ''' <summary>
    ''' Numbered from zero by position, so inserting a member shifts every later value.
    ''' </summary>
    Public Enum RelationType As Integer
        LeftJoin
        InnerJoin
        RightJoin
        CrossJoin
        OuterApply
        FullJoin
        ' Other names the callers use for the same joins. Inner names the inner join; the rest keep
        ' the rows of the current table when the related one has no match (Join: the ISNULLs of
        ' FrmTraspasosAlmacen's RD_VaciaAlmacen over its variant, lot and location relations).
        Inner = InnerJoin
        Join = LeftJoin : Left = LeftJoin : Left_Join = LeftJoin : LeftOuterJoin = LeftJoin : OuterJoin = LeftJoin
        McbLeftJoin = LeftJoin : SearchLeft = LeftJoin : SearchRelation = LeftJoin
        Many2One = LeftJoin : ManyToOne = LeftJoin : OneToOne = LeftJoin : eRepeat = LeftJoin
        Cmp = LeftJoin : WithOutDependences = LeftJoin : ExcludeResultsOfRelatedTable = LeftJoin
    End Enum
End Namespace
