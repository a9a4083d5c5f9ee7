' Short backing allows NotSet to be -1, so quarters take 0 to 3 and months run from Enero at 4 to
' Diciembre at 15.
Namespace Movimientos.Contabilidad
Public Enum Periodos349 As Short
    NotSet = -1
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
    ''' <summary>
    ''' These aliases add no new values.
    ''' </summary>
    NoAplica = NotSet
    Primero = PrimerTrimestre
    Segundo = SegundoTrimestre
    Tercero = TercerTrimestre
    Cuarto = CuartoTrimestre
End Enum
End Namespace
