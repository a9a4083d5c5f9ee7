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
    ''' <summary>
    ''' A customs invoice without VAT; the SII form sends it under the imports key.
    ''' </summary>
    AduanaSinIva
End Enum
End Namespace
