Namespace Movimientos.Contabilidad
''' <summary>
''' FacturaVenta = 0 through Rectificativa = 4, numbered by position.
''' </summary>
Public Enum TiposFacturasEmitidas As Byte
    FacturaVenta
    ResumenFacturas
    ResumenTickets
    SujetoPasivo
    Rectificativa
End Enum
End Namespace
