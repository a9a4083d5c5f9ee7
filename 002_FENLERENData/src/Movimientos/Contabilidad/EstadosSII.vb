' Four values, 0 to 3; [Error] and Err both equal Rechazada, which is 3.
Namespace Movimientos.Contabilidad
Public Enum EstadosSII As Byte
    Pendiente
    Aceptada
    Errores
    Rechazada
    [Error] = 3
    [Nothing] = Pendiente
    OK = Aceptada
    Warning = Errores
    Err = Rechazada
End Enum
End Namespace
