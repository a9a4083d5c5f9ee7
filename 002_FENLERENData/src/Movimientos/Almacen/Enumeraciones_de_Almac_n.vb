Namespace Movimientos.Almacen
Public Enum TiposFactura As Byte
    Normal
    Vinculada
    Servicios
    FacturaVinculada = Vinculada
    ' Name the linked-invoices form uses for the invoices it saves.
    Venta = Vinculada
End Enum
Public Enum TiposDePortes As Byte
    Debidos
    Descontados
    Cargados
    Pagados
    ' Names the program's forms use for the freight that goes on the invoice: charged (Cargados) or deducted (Descontados).
    Servicio = Cargados
    Porte_Servicio = Cargados
    APagar = Cargados
    IncluidosVenta = Cargados
    VentasPortesIncluidos = Cargados
    Devengados = Descontados
    Porte_SujetoIVA = Descontados
    PortesACuenta = Descontados
    PorCuentaDelClienteConPago = Descontados
    VentasPortesPagadosYBonificados = Descontados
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
