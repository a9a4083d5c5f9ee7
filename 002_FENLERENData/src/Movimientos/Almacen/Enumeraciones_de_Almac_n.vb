Namespace Movimientos.Almacen
Public Enum TiposFactura As Byte
    Normal
    Vinculada
    Servicios
End Enum
Public Enum TiposDePortes As Byte
    Debidos
    Descontados
    Cargados
    Pagados
End Enum
Public Enum EstadoPresupuestos As Byte
    Creado
    Aceptado
    Rechazado
End Enum
''' <summary>
''' Pendiente is 0, so an unset order state reads Pendiente; Finalizado is 2.
''' </summary>
Public Enum EstadoPedidos As Byte
    Pendiente
    Parcial
    Finalizado
End Enum
Public Enum TiposRegularizacion As Byte
    Absoluta
    Relativa
End Enum
End Namespace
