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
    End Enum
End Namespace
