' Eleven Byte values, from General as 0 through DevolucionesRecibosCobro as 10.
Namespace Movimientos.Contabilidad
Public Enum TiposAsiento As Byte
    General
    Apertura
    Regularizacion
    Cierre
    Ventas
    Compras
    Cobros
    Pagos
    Remesa
    Compensacion
    DevolucionesRecibosCobro
End Enum
End Namespace
