' SinDesglose is 0, the default; Bienes is 1 and Servicios 2.
Namespace Movimientos.Contabilidad
Public Enum TiposDesglose As Byte
    SinDesglose
    Bienes
    Servicios
End Enum
End Namespace
