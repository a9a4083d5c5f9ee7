Namespace Movimientos.Contabilidad
Public Enum TiposFacturasRecibidas As Byte
    Normal
    BienesInversion
    Alquileres
    ISP
    ''' <summary>
    ''' Rectificativa is 4, the same code as in TiposFacturasEmitidas.
    ''' </summary>
    Rectificativa
End Enum
End Namespace
