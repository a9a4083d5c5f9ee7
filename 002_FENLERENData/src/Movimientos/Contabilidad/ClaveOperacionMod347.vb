Namespace Movimientos.Contabilidad
''' <summary>
''' Short so None can be -1; A starts at 0, G is 6.
''' </summary>
Public Enum ClaveOperacionMod347 As Short
    None = -1
    A 'Adquisiciones de bienes y servicios superiores a 3005,06 Euros
    B 'Entregas de bienes y servicios superiores a 3005,06 Euros
    C 'Agentes mediadores
    D 'Compras de agencias de viajes
    E 'Ventas de agencias de viajes ADL(N)
    F 'Prestaciones singulares artísticos, taurinos y deportivos
    G 'Recibidas
End Enum
End Namespace
