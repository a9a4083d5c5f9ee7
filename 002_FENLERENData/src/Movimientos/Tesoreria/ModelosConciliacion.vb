' Six Byte enums; TipoFichero alone is a bit-flag set, and the others are plain single-choice
' values.
Namespace Movimientos.Tesoreria
Public Enum TipoAgrupacionVcto As Byte
    FechaMasBaja
    FechaMasAlta
    MasCercana = FechaMasBaja
    Menor = FechaMasBaja
    MasLejana = FechaMasAlta
    Ultimo = FechaMasAlta
End Enum
''' <summary>
''' Cheque is 1 by position, so Nomina aliases it.
''' </summary>
Public Enum TipoOperacion As Byte
    Transferencia
    Cheque
    Nomina = 1
End Enum
''' <summary>
''' SEPA 1 and B2B 2 combine with Anticipo 4, so SEPAAnticipos is 5 and B2BAnticipos 6.
''' </summary>
<Flags> _
Public Enum TipoFichero As Byte
    None = 0
    SEPA = 1
    B2B = 2
    Anticipo = 4
    Ninguno = None
    SEPACore = SEPA
    B2BNormal = B2B
    SEPAAnticipos = SEPA Or Anticipo
    B2BAnticipos = B2B Or Anticipo
End Enum
Public Enum TipoGastos As Byte
    CuentaOrdenante
    CuentaBeneficiario
End Enum
Public Enum TipoRecibo As Byte
    Normal
    Devolucion
End Enum
Public Enum TipoConceptoTransferencia As Byte
    PagoNomina
    PagoProveedor
    PagoPensiones
    PAGO = PagoProveedor
End Enum
End Namespace
