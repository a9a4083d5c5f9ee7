' SobrePrecio is 0 and SobreImporte 1; RedondearTotal shares value 0.
Namespace MainTables
Public Enum TiposDeCalculoDtos As Byte
    SobrePrecio
    SobreImporte
    RedondearTotal = SobrePrecio
End Enum
End Namespace
