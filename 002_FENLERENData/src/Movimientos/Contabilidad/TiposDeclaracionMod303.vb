Namespace Movimientos.Contabilidad
Public Enum TiposDeclaracionMod303 As Byte
    Compensacion
    Devolucion
    Ingreso
    ''' <summary>
    ''' Letter keys follow the three named types: G = 3, N = 4, U = 6.
    ''' </summary>
    G 'Extra. Ingreso anterior al plazo reglamentario de declaración
    N 'Extra. Ingreso a deducir en liquidación final voluntaria
    V 'Extra. Declaración complementaria o subsanación sin requerimiento
    U 'Extra. Liquidación por unión temporal de empresas
End Enum
End Namespace
