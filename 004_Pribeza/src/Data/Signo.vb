' Grabando is +1 and Borrando is -1, so the value can scale an amount by its sign.
Namespace Data
    Public Enum Signo As Integer
        Grabando = 1
        Borrando = -1
    End Enum
End Namespace
