' Byte-backed template kinds, grouped in blocks that each start at an explicit value, which leaves
' gaps such as 8 to 10 and 27 to 99 unnamed.
Namespace Maestros.Otros
    Public Enum TipoPlantillas As Byte
        None = 0
        Ticket
        Vale
        Reserva
        PresupuestoDeVenta
        PedidoDeCliente
        AlbaranDeVenta
        FacturaDeVenta

        ''' <summary>
        ''' The explicit 11 skips 8 to 10, and each later block restarts at a fixed value, so adding
        ''' members earlier cannot shift it.
        ''' </summary>
        PresupuestoDeCompra = 11
        PedidoAProveedor
        AlbaranDeCompra
        DevolucionDeCompra

        TicketA4 = 15
        TicketRegalo

        MovimientoDeAlmacen = 17
        TraspasoDeAlmacen

        Remesa = 19
        ReciboCobro
        Transferencia

        OrdenProduccion = 22
        RegularizacionAlmacen
        CierreCaja
        ''' <summary>
        ''' CierreCajaA4 is 25, so the member after it takes 26.
        ''' </summary>
        CierreCajaA4
        ''' <summary>
        ''' Supplier payment receipts (the RecibosPago table), printed from Gestión de Pagos.
        ''' </summary>
        RecibosPago

        EtiquetaArticulo = 100
        EtiquetaEnvio

        Carta347 = 150

        ''' <summary>
        ''' Ten members run from 200 to 209, within the Byte limit of 255.
        ''' </summary>
        VerticalDocument00 = 200
        VerticalDocument01
        VerticalDocument02
        VerticalDocument03
        VerticalDocument04
        VerticalDocument05
        VerticalDocument06
        VerticalDocument07
        VerticalDocument08
        VerticalDocument09
    End Enum
End Namespace
