' Two Byte values: Juridica 0, the default, and Fisica 1.
Namespace MainTables
Public Enum TiposDeEntidades As Byte
    Juridica
    Fisica
End Enum
End Namespace
