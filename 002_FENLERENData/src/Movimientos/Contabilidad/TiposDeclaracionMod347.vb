' N is 0, C 1 and S 2; the long names alias them.
Namespace Movimientos.Contabilidad
Public Enum TiposDeclaracionMod347 As Byte
    N
    C
    S
    Normal = N
    Complementaria = C
    Sustitutiva = S
End Enum
End Namespace
