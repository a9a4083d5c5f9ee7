' Three Byte values: NO 0, SI 1, SoloCalculo 2.
Namespace Movimientos.Contabilidad
Public Enum PrefijoLAsiPred As Byte
    NO
    SI
    SoloCalculo
End Enum
End Namespace
