Namespace Common
''' ----------------------------------------------------------------------------
''' Project	 : FENLEREN.SII
''' Class	 : Common.TipoComunicacion
''' 
''' ----------------------------------------------------------------------------
''' <summary>
''' Enumerador de los tipos de operaciones
''' </summary>
''' <remarks>
''' </remarks>
''' ----------------------------------------------------------------------------
Public Enum TipoComunicacion As Byte
    ''' <summary>
    ''' La Comunicación es una Alta
    ''' </summary>
    ''' <remarks></remarks>
    Altas = 0
    ''' <summary>
    ''' La Comunicación es una Modificación
    ''' </summary>
    ''' <remarks></remarks>
    Modificaciones = 1
    ''' <summary>
    ''' La Comunicación es una Baja de una Alta previa
    ''' </summary>
    ''' <remarks></remarks>
    Bajas = 2

    ''' <summary>Nombres con que los usa el programa (FrmSII).</summary>
    Modificación = Modificaciones
    Baja = Bajas
End Enum

''' ----------------------------------------------------------------------------
''' Project	 : FENLEREN.SII
''' Class	 : Common.TiposDeDocumentoIVA
''' 
''' ----------------------------------------------------------------------------
''' <summary>
''' Códigos de Tipos de documento de identificación admitidos por la Administración Tributaria
''' </summary>
''' <remarks>
''' </remarks>
''' ----------------------------------------------------------------------------
Public Enum TiposDeDocumentoIVA As Byte
    ''' <summary>
    ''' These enums are Byte-backed, so a field never assigned reads as the 0 member, here NIF_DNI.
    ''' They carry no serialization attributes, so XmlSerializer would write the member name, not
    ''' the number.
    ''' </summary>
    NIF_DNI = 0
    NIF_IVA = 1
    Pasaporte = 2
    NIF_Extranjero = 3
    CertificadoResidencia = 4
    DocumentoProbatorio = 5
    NoCensado = 6
    ''' <summary>Nombres con que los usa el programa (FrmSII).</summary>
    NIF = NIF_DNI
    Otro_NoCensado = DocumentoProbatorio
End Enum

''' ----------------------------------------------------------------------------
''' Project	 : FENLEREN.SII
''' Class	 : Common.EndPointList
''' 
''' ----------------------------------------------------------------------------
''' <summary>
''' Lista de los puntos de acceso al servicio
''' </summary>
''' <remarks>
''' </remarks>
''' ----------------------------------------------------------------------------
Public Enum EndPointList As Byte
    ''' <summary>
    ''' A field never assigned reads as CertificadoDigital, the 0 member.
    ''' </summary>
    CertificadoDigital = 0
    CertificadoSello = 1
    Pruebas = 2
    ''' <summary>Nombres con que los usa el programa (FrmSII).</summary>
    Production = CertificadoDigital
    TEST = Pruebas
End Enum

''' ----------------------------------------------------------------------------
''' Project	 : FENLEREN.SII
''' Class	 : Common.TiposNoExento
''' 
''' ----------------------------------------------------------------------------
''' <summary>
''' Enumerador con los tipos de operación no exenta definidos por la Administración Tributaria
''' </summary>
''' <remarks>
''' </remarks>
''' ----------------------------------------------------------------------------
Public Enum TiposNoExento As Byte
    ''' <summary>
    ''' Normal is 0 and therefore the default.
    ''' </summary>
    Normal = 0
    ISV = 1
    ''' <summary>Nombres con que los usa el programa (FrmSII).</summary>
    S1 = Normal
    SiExenta = Normal
End Enum

''' ----------------------------------------------------------------------------
''' Project	 : FENLEREN.SII
''' Class	 : Common.TiposDesglose
''' 
''' ----------------------------------------------------------------------------
''' <summary>
''' Enumerador de los posibles desgloses de factura
''' </summary>
''' <remarks>
''' </remarks>
''' ----------------------------------------------------------------------------
Public Enum TiposDesglose As Byte
    ''' <summary>
    ''' SinDesglose is 0, so a field never assigned means no breakdown.
    ''' </summary>
    SinDesglose = 0
    Exportacion_Bienes = 1
    Exportacion_Servicios = 2
End Enum

''' ----------------------------------------------------------------------------
''' Project	 : FENLEREN.SII
''' Class	 : Common.CausasExención
''' 
''' ----------------------------------------------------------------------------
''' <summary>
''' Enumerador de las distintas causas de exención
''' </summary>
''' <remarks>
''' </remarks>
''' ----------------------------------------------------------------------------
Public Enum CausasExención As Short
    ''' <summary>
    ''' Exención no especificada
    ''' </summary>
    ''' <remarks></remarks>
    NoEspecificado = -1

    ''' <summary>
    ''' The type is Short rather than Byte so that the NoEspecificado sentinel can be -1. The causes
    ''' run 0 to 5, and a new cause must not take -1.
    ''' </summary>
    Articulo_20_Operaciones_Internas = 0
    Articulo_21_Exportaciones_Bienes = 1
    Articulo_22_Operaciones_Asimiladas = 2
    Articulo_24_Regimenes_Aduaneros = 3
    Articulo_25_Intracomunitarias = 4
    Otros = 5
    ''' <summary>Nombres con que los usa el programa (FrmSII).</summary>
    PorArticulo = Articulo_20_Operaciones_Internas
    Exportaciones = Articulo_21_Exportaciones_Bienes
    ArticulosReg12_13 = Articulo_25_Intracomunitarias
    ArticulosDeterminadosTiposExentos = Otros
End Enum
End Namespace
