Namespace Recibidas
''' ----------------------------------------------------------------------------
''' Project	 : FENLEREN.SII
''' Class	 : Recibidas.ClaveRegimenEspecial
''' 
''' ----------------------------------------------------------------------------
''' <summary>
''' Posibles Claves de Regímen Especial/Tráfico
''' </summary>
''' <remarks>
''' </remarks>
''' ----------------------------------------------------------------------------
Public Enum ClaveRegimenEspecial As Byte
    RegimenGeneral = 0
    Compensaciones = 1
    BienesUsados = 2
    OroInversion = 3
    AgenciasViajes = 4
    EntidadesEnIVA = 5
    CriterioCaja = 6
    IPSI_IGIC = 7
    Intracomunitarias = 8
    ''' <summary>
    ''' 9 and 10 are unused. A numeric cast from 9 or 10 gives a value with no member, for which
    ''' [Enum].IsDefined reports False.
    ''' </summary>
    Arrendamiento = 11
    Importación_sin_DUA = 12
    ''' <summary>Nombres con que los usa el programa (FrmSII).</summary>
    RegimenAutonomos = IPSI_IGIC
    IVAcaja = CriterioCaja
    RegimenIntracomunitario = Intracomunitarias
    RegimenImportaciones = Importación_sin_DUA
End Enum

''' ----------------------------------------------------------------------------
''' Project	 : FENLEREN.SII
''' Class	 : Recibidas.TiposFacturas
''' 
''' ----------------------------------------------------------------------------
''' <summary>
''' Enumerador de los tipos de factura admitidos por la Administración Tributaria
''' </summary>
''' <remarks>
''' </remarks>
''' ----------------------------------------------------------------------------
Public Enum TiposFacturas As Byte
    Factura = 0
    Simplificada_SinNIF = 1
    Rectificativa_801_2 = 2
    Rectificativa_803 = 3
    Rectificativa_804 = 4
    Rectificativa_Resto = 5
    Rectificativa_Simplificada = 6
    Sustitutiva = 7
    Resumen = 8
    ''' <summary>
    ''' Members 9 to 11 have no counterpart in Emitidas.TiposFacturas, so casting them there gives
    ''' an undefined value.
    ''' </summary>
    DUA = 9
    Justificaciones = 10
    Aduanas_Complementaria = 11
    ''' <summary>Nombres con que los usa el programa (FrmSII).</summary>
    Asiento = Justificaciones
End Enum
End Namespace
