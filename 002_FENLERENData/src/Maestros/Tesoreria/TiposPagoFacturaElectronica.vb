' Byte-backed kinds with None as 0, no explicit values and no aliases.
Namespace Maestros.Tesoreria

    Public Enum TiposPagoFacturaElectronica As Byte

        None
        ''' <summary>
        ''' Cash is 1 and each following member adds one, ending with PayPal at 20, so inserting a
        ''' member shifts every later value.
        ''' </summary>
        Cash
        ReciboDomiciliado
        Recibo
        Transferencia
        LetraAceptada
        CreditoDocumentario
        ContratoAdjudicacion
        LetraCambio
        Parare_a_la_orden
        Pagare_No_a_la_Orden
        Cheque
        Reposicion
        Especiales
        Compensacion
        GiroPostal
        ChequeConformado
        ChequeBancario
        ContraReembolso
        TarjetaCredito
        PayPal

    End Enum
End Namespace
