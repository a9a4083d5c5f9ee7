' Aggregate operations stored as a Byte, numbered SUM 0 through MIN 4.
Namespace Data
    Public Enum PivotOperations As Byte
        SUM = 0
        AVG = 1
        COUNT = 2
        MAX = 3
        MIN = 4
    End Enum
End Namespace
