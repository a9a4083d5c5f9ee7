' Two Byte values: Herencia 0, the default, and Cascada 1.
Namespace MainTables
Public Enum TiposDtoCliente As Byte
    Herencia
    Cascada
End Enum
End Namespace
