' Four distinct Byte results, OK 0, Fail 1, Manual 2 and Cancel 3; every later name aliases one of
' them.
Namespace Movimientos.Contabilidad
Public Enum ResultadoContabilizacion As Byte
    OK
    Fail
    Manual
    Cancel
    Correcta = OK
    Correcto = OK
    ContabilizacionCorrecta = OK
    ''' <summary>
    ''' The brackets are needed because Error is a Visual Basic keyword.
    ''' </summary>
    [Error] = Fail
    Errores = Fail
    ErrorContabilizacion = Fail
    ErrorEnContabilizacion = Fail
    ErrorGeneral = Fail
    Fallo = Fail
    Incorrecta = Fail
    AsientoEditado = Manual
    Cancelada = Cancel
    Cancelado = Cancel
    Salir = Cancel
End Enum
End Namespace
