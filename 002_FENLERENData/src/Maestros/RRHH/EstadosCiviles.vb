' Integer-backed; NoIndicado is -1, so Soltero is 0 and Viudo 4.
Namespace Maestros.RRHH
    Public Enum EstadosCiviles
        NoIndicado = -1
        Soltero
        Casado
        Separado
        Divorciado
        Viudo
    End Enum
End Namespace
