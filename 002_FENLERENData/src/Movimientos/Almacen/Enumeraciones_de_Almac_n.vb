Namespace Movimientos.Almacen
Public Enum TiposFactura As Byte
    Normal
    Vinculada
    Servicios
    FacturaVinculada = Vinculada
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
    Pendiente = Creado
End Enum
''' <summary>
''' Pendiente is 0, so an unset order state reads Pendiente; Finalizado is 2.
''' </summary>
Public Enum EstadoPedidos As Byte
    Pendiente
    Parcial
    Finalizado
    ParcialmenteServido = Parcial
    Servido = Finalizado
    Total = Finalizado
End Enum
Public Enum TiposRegularizacion As Byte
    Absoluta
    Relativa
End Enum
End Namespace
