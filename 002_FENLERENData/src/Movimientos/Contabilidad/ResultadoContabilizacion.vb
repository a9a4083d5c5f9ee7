Namespace Movimientos.Contabilidad
''' <summary>
''' OK is 0, so an unset result reads as OK.
''' </summary>
Public Enum ResultadoContabilizacion As Byte
    OK
    Fail
    Manual
    Cancel
End Enum
End Namespace
