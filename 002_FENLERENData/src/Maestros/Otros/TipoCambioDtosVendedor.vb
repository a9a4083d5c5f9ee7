' Three Byte-backed choices, numbered 0 to 2 in declaration order.
Namespace Maestros.Otros
    Public Enum TipoCambioDtosVendedor As Byte
        NoModificable
        Modificable
        SoloRegalo
    End Enum
End Namespace
