' None is -1, then Proveedor 0, Acreedor 1 and cliente 2; A and B alias 1 and 2.
Namespace Movimientos.Contabilidad
Public Enum TipoMod349 As Short
    None = -1
    Proveedor
    Acreedor
    cliente
    A = Acreedor
    B = cliente
End Enum
End Namespace
