' Two Byte values: Ausencia is 0, the default, and Vacaciones 1.
Namespace Maestros.RRHH
    Public Enum TiposAusencias As Byte
        Ausencia
        Vacaciones
    End Enum
End Namespace
