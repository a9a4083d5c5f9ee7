Namespace Movimientos.Contabilidad
''' <summary>
''' Short so None can be -1; Normal 0, Rectificativa 1.
''' </summary>
Public Enum TipoRecMod349 As Short
    None = -1
    Normal
    Rectificativa
End Enum
End Namespace
