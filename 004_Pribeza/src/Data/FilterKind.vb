' Two filter kinds stored as a Byte, Where 0 and Having 1; each Clause name is an alias with the
' same value.
Namespace Data
    Public Enum FilterKind As Byte
        Where = 0
        Having = 1
        WhereClause = Where
        HavingClause = Having
    End Enum
End Namespace
