Namespace Movimientos.Contabilidad
''' <summary>
''' Short so None can be -1; Normal 0, Rectificativa 1.
''' </summary>
Public Enum TipoRecMod349 As Short
    None = -1
    Normal
    Rectificativa
    ' Names the 349 form uses: S for a normal line, N for a rectification of an earlier period.
    S = Normal
    N = Rectificativa
End Enum
End Namespace
