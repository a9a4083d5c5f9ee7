' Values 0 to 2; SinContabilizar aliases AsientoDirecto, so both are 0.
Namespace MainTables
    Public Enum TiposCtaRemesas As Byte
        AsientoDirecto
        CuentaUnica
        CuentaEspecifica
        SinContabilizar = AsientoDirecto
    End Enum
End Namespace
