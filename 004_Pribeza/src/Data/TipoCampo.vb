' Six field kinds numbered from zero, Texto 0 to Binario 5.
Namespace Data
    Public Enum TipoCampo As Integer
        Texto
        Numero
        Logico
        Fecha
        Memo
        Binario
    End Enum
End Namespace
