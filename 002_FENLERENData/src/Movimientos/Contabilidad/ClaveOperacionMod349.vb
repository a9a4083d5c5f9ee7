Namespace Movimientos.Contabilidad
''' <summary>
''' Short so None can be -1; keys count from 0 in listed order, not alphabetically: E = 0, M = 1, C
''' = 9.
''' </summary>
Public Enum ClaveOperacionMod349 As Short
    None = -1
    E 'Entrega intracomunitaria de bienes o servicios.
    M 'Entregas en un Deposito Distinto del de Llegada (Decl. Panifoe)
    H 'Entregas realizadas por el representante fiscal
    A 'Adquisición intracomunitaria de bienes o servicios.
    T 'Adquisición intracomunitaria de bienes en un deposito Distinto del de procedencia (Decl. Panifoe)
    S 'Prestación de servicios intracomunitarios.
    I 'Rectificaciones: Datos registrados en los libros registro en periodo anteriores
    R 'Rectificaciones: Otros motivos (devoluciones, descuentos, etc.)
    D 'Devoluciones efectuadas por el Destinatario
    C 'Otros Empresarios Exentos del IVA en sus Operaciones Interiores
End Enum
End Namespace
