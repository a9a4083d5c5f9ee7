' Two Byte values: Debe 0, the default, and Haber 1.
Namespace Movimientos.Contabilidad
Public Enum DebeHaber As Byte
    Debe
    Haber
End Enum
End Namespace
