Namespace Emitidas
''' ----------------------------------------------------------------------------
''' Project	 : FENLEREN.SII
''' Class	 : Emitidas.ClaveRegimenEspecial
''' 
''' ----------------------------------------------------------------------------
''' <summary>
''' Posibles Claves de Regímen Especial/Tráfico
''' </summary>
''' <remarks>
''' </remarks>
''' ----------------------------------------------------------------------------
Public Enum ClaveRegimenEspecial As Byte
    ''' <summary>
    ''' Values run 0 to 14 with no gaps. Same-named members of Recibidas.ClaveRegimenEspecial share
    ''' the number only in part. In that enum, 1, 8, 11 and 12 name different members, so convert
    ''' between the two by name, not by number.
    ''' </summary>
    RegimenGeneral = 0
    Exportacion = 1
    BienesUsados = 2
    OroInversion = 3
    AgenciasViajes = 4
    EntidadesEnIVA = 5
    CriterioCaja = 6
    IPSI_IGIC = 7
    ServiciosAgenciasViajes = 8
    CobrosCuentaTerceros = 9

    Arrendamiento_CON_Retencion = 10
    Arrendamiento_SIN_Retencion = 11
    Arrendamiento_ConYSin = 12


    IVA_Devengo_Administracion = 13
    IVA_Devengo_TractoSucesivo = 14
    ''' <summary>Nombres con que los usa el programa (FrmSII).</summary>
    RegimenAutonomos = IPSI_IGIC
    RegimenMOSS = 16 ' clave 17: regímenes especiales OSS e IOSS
End Enum


''' ----------------------------------------------------------------------------
''' Project	 : FENLEREN.SII
''' Class	 : Emitidas.TiposFacturas
''' 
''' ----------------------------------------------------------------------------
''' <summary>
''' Enumerador de los tipos de factura admitidos por la Administración Tributaria
''' </summary>
''' <remarks>
''' </remarks>
''' ----------------------------------------------------------------------------
Public Enum TiposFacturas As Byte
    ''' <summary>
    ''' Recibidas.TiposFacturas uses the same names and numbers for 0 to 8.
    ''' </summary>
    Factura = 0
    Simplificada_SinNIF = 1
    Rectificativa_801_2 = 2
    Rectificativa_803 = 3
    Rectificativa_804 = 4
    Rectificativa_Resto = 5
    Rectificativa_Simplificada = 6
    Sustitutiva = 7
    Resumen = 8

    ''' <summary>Nombres con que los usa el programa (FrmSII).</summary>
    FacturaCompleta = Factura
    FacturaSinIdent = Simplificada_SinNIF
    AsientoResumenFacturas = Resumen
End Enum
End Namespace
