' Short-backed: None is -1, then Proveedor 0, Acreedor 1, cliente 2.
Namespace Movimientos.Contabilidad
Public Enum TipoTerceroMod347 As Short
    None = -1
    Proveedor
    Acreedor
    cliente
End Enum
End Namespace
