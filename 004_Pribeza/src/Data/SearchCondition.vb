Namespace Data
''' <summary>
''' Numbered by position from zero. Adding a member in the middle renumbers those after it.
''' </summary>
Public Enum SearchCondition As Integer
    [Like]
    Equal
    Less
    More
    LessOrEqual
    MoreOrEqual
    Diferent
    [IS]
    [IN]
    StartsWith
End Enum
End Namespace
