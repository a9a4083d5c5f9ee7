' Values start at 1, from TerritorioEspañol 1 to Extranjero 4, so 0 has no name.
Namespace Movimientos.Contabilidad
Public Enum SituacionInmuebleMod347 As Short
    TerritorioEspañol = 1
    PaisVascoONavarra
    SinReferenciaCatastral
    Extranjero
End Enum
End Namespace
