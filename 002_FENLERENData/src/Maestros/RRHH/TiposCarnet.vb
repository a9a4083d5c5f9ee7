' Twelve Byte values, from AM as 0 through DE as 11.
Namespace Maestros.RRHH
    Public Enum TiposCarnet As Byte
        AM
        A1
        A2
        A
        B
        BE
        C1
        C1E
        D1
        D1E
        D
        DE
    End Enum
End Namespace
