' Emitida is 0 and Recibida 1; the SII_ names alias them.
Namespace Movimientos.Contabilidad
Public Enum TiposRegistroSII As Byte
    Emitida
    Recibida
    SII_Emitidas = Emitida
    SII_Recibidas = Recibida
End Enum
End Namespace
