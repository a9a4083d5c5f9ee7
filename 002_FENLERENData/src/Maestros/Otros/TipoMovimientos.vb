' Only two distinct values exist: Entrada is 0, and every other name aliases Salida, which is 1.
Namespace Maestros.Otros
    Public Enum TipoMovimientos As Byte
        Entrada
        Salida
        Venta = Salida
        Ventas = Salida
        CargoAbono = Salida
        FaltasAlmacen = Salida
        DevolucionCompra = Salida
    End Enum
End Namespace
