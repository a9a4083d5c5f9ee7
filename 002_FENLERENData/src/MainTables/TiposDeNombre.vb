' Two Byte values: NombreYApellidos 0, the default, and ApellidosYNombre 1.
Namespace MainTables
Public Enum TiposDeNombre As Byte
    NombreYApellidos
    ApellidosYNombre
End Enum
End Namespace
