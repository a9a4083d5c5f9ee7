Namespace Movimientos.Contabilidad
''' <summary>
''' Quarters are 0 to 3, months 4 to 15: Enero = 4, Diciembre = 15.
''' </summary>
Public Enum Periodos303 As Byte
    PrimerTrimestre
    SegundoTrimestre
    TercerTrimestre
    CuartoTrimestre
    Enero
    Febrero
    Marzo
    Abril
    Mayo
    Junio
    Julio
    Agosto
    Septiembre
    Octubre
    Noviembre
    Diciembre
    ' Names the program's forms use for the last period of the year (the fourth quarter or December).
    Trimestre = CuartoTrimestre
    TrimestralTresMeses = CuartoTrimestre
    TrimestreSimplificado = Diciembre
    ReturFinAno = Diciembre
    Anual = Diciembre
End Enum
End Namespace
