Namespace Maestros.Contabilidad
    ''' <summary>
    ''' Tipos de suma al calcular el balance de sumas y saldos.
    ''' </summary>
    Public Enum TiposSumaBalance As Byte
        ''' <summary>
        ''' Byte-backed: None = 0 through SoloNegativo = 3, numbered by declaration order.
        ''' </summary>
        None
        All
        SoloPositivo
        SoloNegativo
    End Enum
End Namespace
