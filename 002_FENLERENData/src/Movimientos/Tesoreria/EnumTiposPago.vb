' Byte values from Ninguno 0, the default, through Otros 4.
Namespace Movimientos.Tesoreria

Public Enum EnumTiposPago As Byte
    Ninguno
    Efectivo
    Tarjeta
    Talon
    Otros
End Enum

End Namespace
