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
End Enum
End Namespace
