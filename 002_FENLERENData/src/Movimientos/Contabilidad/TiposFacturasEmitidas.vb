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
    ' Names the program's forms use for the same types: the two summaries (with an invoice range) and the reverse-charge invoice.
    ResumenCliente = ResumenFacturas
    Agrupadas = ResumenFacturas
    Tickets = ResumenTickets
    AgrupadasRectificativa = ResumenTickets
    NoImponible = SujetoPasivo
End Enum
End Namespace
