-- Company schema CODEMP: foreign keys of lines and per-document tables (deleted with their
-- header) and of masters in use, and indexes for the lookups the program makes. Run last by Empresas.OnInsertNew.
ALTER TABLE CODEMP.[LineasPresupuestos] ADD CONSTRAINT FK_LineasPresupuestos_Presupuestos FOREIGN KEY ([Presupuesto]) REFERENCES CODEMP.[Presupuestos] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[LineasPedCli] ADD CONSTRAINT FK_LineasPedCli_PedidosCliente FOREIGN KEY ([Pedido]) REFERENCES CODEMP.[PedidosCliente] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[LineasAlbaranesVenta] ADD CONSTRAINT FK_LineasAlbaranesVenta_AlbaranesVenta FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[AlbaranesVenta] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[LineasFacturasVenta] ADD CONSTRAINT FK_LineasFacturasVenta_FacturasVenta FOREIGN KEY ([Factura]) REFERENCES CODEMP.[FacturasVenta] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[LineasPedidosAProveedor] ADD CONSTRAINT FK_LineasPedidosAProveedor_PedidosAProveedor FOREIGN KEY ([Pedido]) REFERENCES CODEMP.[PedidosAProveedor] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[LineasAlbaranesCompra] ADD CONSTRAINT FK_LineasAlbaranesCompra_AlbaranesCompra FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[AlbaranesCompra] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[LineasDevolucionesCompra] ADD CONSTRAINT FK_LineasDevolucionesCompra_DevolucionesCompra FOREIGN KEY ([Devolucion]) REFERENCES CODEMP.[DevolucionesCompra] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[LineasTickets] ADD CONSTRAINT FK_LineasTickets_Tickets FOREIGN KEY ([Ticket]) REFERENCES CODEMP.[Tickets] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[LineasReservas] ADD CONSTRAINT FK_LineasReservas_Reservas FOREIGN KEY ([Reserva]) REFERENCES CODEMP.[Reservas] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[LineasMovimientosAlmacen] ADD CONSTRAINT FK_LineasMovimientosAlmacen_MovimientosAlmacen FOREIGN KEY ([Movimiento]) REFERENCES CODEMP.[MovimientosAlmacen] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[LineasTraspasosAlmacen] ADD CONSTRAINT FK_LineasTraspasosAlmacen_TraspasosAlmacen FOREIGN KEY ([Movimiento]) REFERENCES CODEMP.[TraspasosAlmacen] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[LineasRegularizacionesAlmacen] ADD CONSTRAINT FK_LineasRegularizacionesAlmacen_RegularizacionesAlmacen FOREIGN KEY ([Regularizacion]) REFERENCES CODEMP.[RegularizacionesAlmacen] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[LineasParkingTickets] ADD CONSTRAINT FK_LineasParkingTickets_ParkingTickets FOREIGN KEY ([Ticket]) REFERENCES CODEMP.[ParkingTickets] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[BasesPresupuestos] ADD CONSTRAINT FK_BasesPresupuestos_Presupuestos FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[Presupuestos] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[BasesPedidosCliente] ADD CONSTRAINT FK_BasesPedidosCliente_PedidosCliente FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[PedidosCliente] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[BasesAlbaranesVenta] ADD CONSTRAINT FK_BasesAlbaranesVenta_AlbaranesVenta FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[AlbaranesVenta] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[BasesPedidosAProveedor] ADD CONSTRAINT FK_BasesPedidosAProveedor_PedidosAProveedor FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[PedidosAProveedor] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[BasesAlbaranesCompra] ADD CONSTRAINT FK_BasesAlbaranesCompra_AlbaranesCompra FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[AlbaranesCompra] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[BasesDevolucionesCompra] ADD CONSTRAINT FK_BasesDevolucionesCompra_DevolucionesCompra FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[DevolucionesCompra] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[BasesFacturasVenta] ADD CONSTRAINT FK_BasesFacturasVenta_FacturasVenta FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[FacturasVenta] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[BasesTickets] ADD CONSTRAINT FK_BasesTickets_Tickets FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[Tickets] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[BasesReservas] ADD CONSTRAINT FK_BasesReservas_Reservas FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[Reservas] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ImpuestosEspPresup] ADD CONSTRAINT FK_ImpuestosEspPresup_Presupuestos FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[Presupuestos] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ImpuestosEspPedCli] ADD CONSTRAINT FK_ImpuestosEspPedCli_PedidosCliente FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[PedidosCliente] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ImpuestosEspAlbVenta] ADD CONSTRAINT FK_ImpuestosEspAlbVenta_AlbaranesVenta FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[AlbaranesVenta] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ImpuestosEspPedProv] ADD CONSTRAINT FK_ImpuestosEspPedProv_PedidosAProveedor FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[PedidosAProveedor] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ImpuestosEspAlbCompra] ADD CONSTRAINT FK_ImpuestosEspAlbCompra_AlbaranesCompra FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[AlbaranesCompra] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ImpuestosEspDevCompra] ADD CONSTRAINT FK_ImpuestosEspDevCompra_DevolucionesCompra FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[DevolucionesCompra] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ImpuestosEspFactVenta] ADD CONSTRAINT FK_ImpuestosEspFactVenta_FacturasVenta FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[FacturasVenta] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ImpuestosEspTickets] ADD CONSTRAINT FK_ImpuestosEspTickets_Tickets FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[Tickets] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ImpuestosEspReservas] ADD CONSTRAINT FK_ImpuestosEspReservas_Reservas FOREIGN KEY ([Albaran]) REFERENCES CODEMP.[Reservas] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ValesUso] ADD CONSTRAINT FK_ValesUso_Tickets FOREIGN KEY ([Ticket]) REFERENCES CODEMP.[Tickets] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[DetalleGuiaBalances] ADD CONSTRAINT FK_DetalleGuiaBalances_GuiaBalances FOREIGN KEY ([Guia]) REFERENCES CODEMP.[GuiaBalances] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[LineasAsientosPredefinidos] ADD CONSTRAINT FK_LineasAsientosPredefinidos_AsientosPredefinidos FOREIGN KEY ([AsientoPredefinido]) REFERENCES CODEMP.[AsientosPredefinidos] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[DetalleImpuestos] ADD CONSTRAINT FK_DetalleImpuestos_Impuestos FOREIGN KEY ([Impuesto]) REFERENCES CODEMP.[Impuestos] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[DetalleSII] ADD CONSTRAINT FK_DetalleSII_SII FOREIGN KEY ([SII]) REFERENCES CODEMP.[SII] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[SubRutas] ADD CONSTRAINT FK_SubRutas_Rutas FOREIGN KEY ([Ruta]) REFERENCES CODEMP.[Rutas] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[DetalleTransferencias] ADD CONSTRAINT FK_DetalleTransferencias_Transferencias FOREIGN KEY ([Transferencia]) REFERENCES CODEMP.[Transferencias] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[DetalleRemesas] ADD CONSTRAINT FK_DetalleRemesas_Remesas FOREIGN KEY ([Remesa]) REFERENCES CODEMP.[Remesas] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[MateriasEscandallo] ADD CONSTRAINT FK_MateriasEscandallo_FormulasEscandallo FOREIGN KEY ([Formula]) REFERENCES CODEMP.[FormulasEscandallo] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[SubProductoEscandallo] ADD CONSTRAINT FK_SubProductoEscandallo_FormulasEscandallo FOREIGN KEY ([Formula]) REFERENCES CODEMP.[FormulasEscandallo] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ConsumiblesMaquina] ADD CONSTRAINT FK_ConsumiblesMaquina_Maquinas FOREIGN KEY ([Maquina]) REFERENCES CODEMP.[Maquinas] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ConsumosEstimadosProduccion] ADD CONSTRAINT FK_ConsumosEstimadosProduccion_OrdenesProduccion FOREIGN KEY ([Orden]) REFERENCES CODEMP.[OrdenesProduccion] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[CrmCliPotContacto] ADD CONSTRAINT FK_CrmCliPotContacto_ClientesPotenciales FOREIGN KEY ([ClientePotencial]) REFERENCES CODEMP.[ClientesPotenciales] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[Variantes] ADD CONSTRAINT FK_Variantes_Articulos FOREIGN KEY ([Articulo]) REFERENCES CODEMP.[Articulos] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ArticulosAlmacen] ADD CONSTRAINT FK_ArticulosAlmacen_Articulos FOREIGN KEY ([Articulo]) REFERENCES CODEMP.[Articulos] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ArticulosAtributos] ADD CONSTRAINT FK_ArticulosAtributos_Articulos FOREIGN KEY ([Articulo]) REFERENCES CODEMP.[Articulos] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ArticulosFidelizacion] ADD CONSTRAINT FK_ArticulosFidelizacion_Articulos FOREIGN KEY ([Articulo]) REFERENCES CODEMP.[Articulos] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ArticulosProveedor] ADD CONSTRAINT FK_ArticulosProveedor_Articulos FOREIGN KEY ([Articulo]) REFERENCES CODEMP.[Articulos] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ArticulosUdMedida] ADD CONSTRAINT FK_ArticulosUdMedida_Articulos FOREIGN KEY ([Articulo]) REFERENCES CODEMP.[Articulos] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[CodBarras] ADD CONSTRAINT FK_CodBarras_Articulos FOREIGN KEY ([Articulo]) REFERENCES CODEMP.[Articulos] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[TarifasArt] ADD CONSTRAINT FK_TarifasArt_Articulos FOREIGN KEY ([Articulo]) REFERENCES CODEMP.[Articulos] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[Imagenes] ADD CONSTRAINT FK_Imagenes_Articulos FOREIGN KEY ([Articulo]) REFERENCES CODEMP.[Articulos] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[ImpuestosEspArt] ADD CONSTRAINT FK_ImpuestosEspArt_Articulos FOREIGN KEY ([Articulo]) REFERENCES CODEMP.[Articulos] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[EtiquetasCliente] ADD CONSTRAINT FK_EtiquetasCliente_Articulos FOREIGN KEY ([Articulo]) REFERENCES CODEMP.[Articulos] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[BancosClientes] ADD CONSTRAINT FK_BancosClientes_Clientes FOREIGN KEY ([Cliente]) REFERENCES CODEMP.[Clientes] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[DtosCliente] ADD CONSTRAINT FK_DtosCliente_Clientes FOREIGN KEY ([Cliente]) REFERENCES CODEMP.[Clientes] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[TarifasCli] ADD CONSTRAINT FK_TarifasCli_Clientes FOREIGN KEY ([Cliente]) REFERENCES CODEMP.[Clientes] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[Rappels] ADD CONSTRAINT FK_Rappels_Clientes FOREIGN KEY ([Cliente]) REFERENCES CODEMP.[Clientes] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[Delegaciones] ADD CONSTRAINT FK_Delegaciones_Clientes FOREIGN KEY ([Cliente]) REFERENCES CODEMP.[Clientes] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[Matriculas] ADD CONSTRAINT FK_Matriculas_Transportistas FOREIGN KEY ([Transporte]) REFERENCES CODEMP.[Transportistas] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[TarifaTranportes] ADD CONSTRAINT FK_TarifaTranportes_Transportistas FOREIGN KEY ([Transporte]) REFERENCES CODEMP.[Transportistas] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[Empleados_Ausencias] ADD CONSTRAINT FK_Empleados_Ausencias_Empleados FOREIGN KEY ([Empleado]) REFERENCES CODEMP.[Empleados] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[Empleados_Carnet] ADD CONSTRAINT FK_Empleados_Carnet_Empleados FOREIGN KEY ([Empleado]) REFERENCES CODEMP.[Empleados] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[Empleados_Contratos] ADD CONSTRAINT FK_Empleados_Contratos_Empleados FOREIGN KEY ([Empleado]) REFERENCES CODEMP.[Empleados] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
ALTER TABLE CODEMP.[PedidosCliente] ADD CONSTRAINT FK_PedidosCliente_FacturaVinculada FOREIGN KEY ([FacturaVinculada]) REFERENCES CODEMP.[FacturasVenta] (ID) ON DELETE SET NULL
GO
ALTER TABLE CODEMP.[DetalleEntregas] ADD CONSTRAINT FK_DetalleEntregas_Entregas FOREIGN KEY ([Entrega]) REFERENCES CODEMP.[Entregas] (ID) ON DELETE CASCADE ON UPDATE CASCADE
GO
-- Masters in use: a family, business line or machine that an article, a customer discount or a production
-- report names is not deleted (error 547, which Tools.ShowDbErrorMessage explains through FKErrorParser).
ALTER TABLE CODEMP.[Articulos] ADD CONSTRAINT FK_Articulos_Familias FOREIGN KEY ([Familia]) REFERENCES CODEMP.[Familias] (ID)
GO
ALTER TABLE CODEMP.[DtosCliente] ADD CONSTRAINT FK_DtosCliente_Familias FOREIGN KEY ([Familia]) REFERENCES CODEMP.[Familias] (ID)
GO
ALTER TABLE CODEMP.[Articulos] ADD CONSTRAINT FK_Articulos_LineasNegocio FOREIGN KEY ([LineaNegocio]) REFERENCES CODEMP.[LineasNegocio] (ID)
GO
ALTER TABLE CODEMP.[PartesProduccion] ADD CONSTRAINT FK_PartesProduccion_Maquinas FOREIGN KEY ([Maquina]) REFERENCES CODEMP.[Maquinas] (ID)
GO
CREATE INDEX IX_LineasPresupuestos_Presupuesto ON CODEMP.[LineasPresupuestos] ([Presupuesto])
GO
CREATE INDEX IX_LineasPedCli_Pedido ON CODEMP.[LineasPedCli] ([Pedido])
GO
CREATE INDEX IX_LineasAlbaranesVenta_Albaran ON CODEMP.[LineasAlbaranesVenta] ([Albaran])
GO
CREATE INDEX IX_LineasFacturasVenta_Factura ON CODEMP.[LineasFacturasVenta] ([Factura])
GO
CREATE INDEX IX_LineasPedidosAProveedor_Pedido ON CODEMP.[LineasPedidosAProveedor] ([Pedido])
GO
CREATE INDEX IX_LineasAlbaranesCompra_Albaran ON CODEMP.[LineasAlbaranesCompra] ([Albaran])
GO
CREATE INDEX IX_LineasDevolucionesCompra_Devolucion ON CODEMP.[LineasDevolucionesCompra] ([Devolucion])
GO
CREATE INDEX IX_LineasTickets_Ticket ON CODEMP.[LineasTickets] ([Ticket])
GO
CREATE INDEX IX_LineasReservas_Reserva ON CODEMP.[LineasReservas] ([Reserva])
GO
CREATE INDEX IX_LineasMovimientosAlmacen_Movimiento ON CODEMP.[LineasMovimientosAlmacen] ([Movimiento])
GO
CREATE INDEX IX_LineasTraspasosAlmacen_Movimiento ON CODEMP.[LineasTraspasosAlmacen] ([Movimiento])
GO
CREATE INDEX IX_LineasRegularizacionesAlmacen_Regularizacion ON CODEMP.[LineasRegularizacionesAlmacen] ([Regularizacion])
GO
CREATE INDEX IX_LineasParkingTickets_Ticket ON CODEMP.[LineasParkingTickets] ([Ticket])
GO
CREATE INDEX IX_BasesPresupuestos_Albaran ON CODEMP.[BasesPresupuestos] ([Albaran])
GO
CREATE INDEX IX_BasesPedidosCliente_Albaran ON CODEMP.[BasesPedidosCliente] ([Albaran])
GO
CREATE INDEX IX_BasesAlbaranesVenta_Albaran ON CODEMP.[BasesAlbaranesVenta] ([Albaran])
GO
CREATE INDEX IX_BasesPedidosAProveedor_Albaran ON CODEMP.[BasesPedidosAProveedor] ([Albaran])
GO
CREATE INDEX IX_BasesAlbaranesCompra_Albaran ON CODEMP.[BasesAlbaranesCompra] ([Albaran])
GO
CREATE INDEX IX_BasesDevolucionesCompra_Albaran ON CODEMP.[BasesDevolucionesCompra] ([Albaran])
GO
CREATE INDEX IX_BasesFacturasVenta_Albaran ON CODEMP.[BasesFacturasVenta] ([Albaran])
GO
CREATE INDEX IX_BasesTickets_Albaran ON CODEMP.[BasesTickets] ([Albaran])
GO
CREATE INDEX IX_BasesReservas_Albaran ON CODEMP.[BasesReservas] ([Albaran])
GO
CREATE INDEX IX_ImpuestosEspPresup_Albaran ON CODEMP.[ImpuestosEspPresup] ([Albaran])
GO
CREATE INDEX IX_ImpuestosEspPedCli_Albaran ON CODEMP.[ImpuestosEspPedCli] ([Albaran])
GO
CREATE INDEX IX_ImpuestosEspAlbVenta_Albaran ON CODEMP.[ImpuestosEspAlbVenta] ([Albaran])
GO
CREATE INDEX IX_ImpuestosEspPedProv_Albaran ON CODEMP.[ImpuestosEspPedProv] ([Albaran])
GO
CREATE INDEX IX_ImpuestosEspAlbCompra_Albaran ON CODEMP.[ImpuestosEspAlbCompra] ([Albaran])
GO
CREATE INDEX IX_ImpuestosEspDevCompra_Albaran ON CODEMP.[ImpuestosEspDevCompra] ([Albaran])
GO
CREATE INDEX IX_ImpuestosEspFactVenta_Albaran ON CODEMP.[ImpuestosEspFactVenta] ([Albaran])
GO
CREATE INDEX IX_ImpuestosEspTickets_Albaran ON CODEMP.[ImpuestosEspTickets] ([Albaran])
GO
CREATE INDEX IX_ImpuestosEspReservas_Albaran ON CODEMP.[ImpuestosEspReservas] ([Albaran])
GO
CREATE INDEX IX_ValesUso_Ticket ON CODEMP.[ValesUso] ([Ticket])
GO
CREATE INDEX IX_DetalleGuiaBalances_Guia ON CODEMP.[DetalleGuiaBalances] ([Guia])
GO
CREATE INDEX IX_LineasAsientosPredefinidos_AsientoPredefinido ON CODEMP.[LineasAsientosPredefinidos] ([AsientoPredefinido])
GO
CREATE INDEX IX_DetalleImpuestos_Impuesto ON CODEMP.[DetalleImpuestos] ([Impuesto])
GO
CREATE INDEX IX_DetalleSII_SII ON CODEMP.[DetalleSII] ([SII])
GO
CREATE INDEX IX_SubRutas_Ruta ON CODEMP.[SubRutas] ([Ruta])
GO
CREATE INDEX IX_DetalleTransferencias_Transferencia ON CODEMP.[DetalleTransferencias] ([Transferencia])
GO
CREATE INDEX IX_DetalleRemesas_Remesa ON CODEMP.[DetalleRemesas] ([Remesa])
GO
CREATE INDEX IX_MateriasEscandallo_Formula ON CODEMP.[MateriasEscandallo] ([Formula])
GO
CREATE INDEX IX_SubProductoEscandallo_Formula ON CODEMP.[SubProductoEscandallo] ([Formula])
GO
CREATE INDEX IX_ConsumiblesMaquina_Maquina ON CODEMP.[ConsumiblesMaquina] ([Maquina])
GO
CREATE INDEX IX_ConsumosEstimadosProduccion_Orden ON CODEMP.[ConsumosEstimadosProduccion] ([Orden])
GO
CREATE INDEX IX_CrmCliPotContacto_ClientePotencial ON CODEMP.[CrmCliPotContacto] ([ClientePotencial])
GO
CREATE INDEX IX_Variantes_Articulo ON CODEMP.[Variantes] ([Articulo])
GO
CREATE INDEX IX_ArticulosAlmacen_Articulo ON CODEMP.[ArticulosAlmacen] ([Articulo])
GO
CREATE INDEX IX_ArticulosAtributos_Articulo ON CODEMP.[ArticulosAtributos] ([Articulo])
GO
CREATE INDEX IX_ArticulosFidelizacion_Articulo ON CODEMP.[ArticulosFidelizacion] ([Articulo])
GO
CREATE INDEX IX_ArticulosProveedor_Articulo ON CODEMP.[ArticulosProveedor] ([Articulo])
GO
CREATE INDEX IX_ArticulosUdMedida_Articulo ON CODEMP.[ArticulosUdMedida] ([Articulo])
GO
CREATE INDEX IX_CodBarras_Articulo ON CODEMP.[CodBarras] ([Articulo])
GO
CREATE INDEX IX_TarifasArt_Articulo ON CODEMP.[TarifasArt] ([Articulo])
GO
CREATE INDEX IX_Imagenes_Articulo ON CODEMP.[Imagenes] ([Articulo])
GO
CREATE INDEX IX_ImpuestosEspArt_Articulo ON CODEMP.[ImpuestosEspArt] ([Articulo])
GO
CREATE INDEX IX_EtiquetasCliente_Articulo ON CODEMP.[EtiquetasCliente] ([Articulo])
GO
CREATE INDEX IX_BancosClientes_Cliente ON CODEMP.[BancosClientes] ([Cliente])
GO
CREATE INDEX IX_DtosCliente_Cliente ON CODEMP.[DtosCliente] ([Cliente])
GO
CREATE INDEX IX_TarifasCli_Cliente ON CODEMP.[TarifasCli] ([Cliente])
GO
CREATE INDEX IX_Rappels_Cliente ON CODEMP.[Rappels] ([Cliente])
GO
CREATE INDEX IX_Delegaciones_Cliente ON CODEMP.[Delegaciones] ([Cliente])
GO
CREATE INDEX IX_Matriculas_Transporte ON CODEMP.[Matriculas] ([Transporte])
GO
CREATE INDEX IX_TarifaTranportes_Transporte ON CODEMP.[TarifaTranportes] ([Transporte])
GO
CREATE INDEX IX_Empleados_Ausencias_Empleado ON CODEMP.[Empleados_Ausencias] ([Empleado])
GO
CREATE INDEX IX_Empleados_Carnet_Empleado ON CODEMP.[Empleados_Carnet] ([Empleado])
GO
CREATE INDEX IX_Empleados_Contratos_Empleado ON CODEMP.[Empleados_Contratos] ([Empleado])
GO
CREATE INDEX IX_Existencias_Articulo_Almacen ON CODEMP.[Existencias] (Articulo, Almacen)
GO
CREATE INDEX IX_DetalleAsientos_Ejercicio_Asiento ON CODEMP.[DetalleAsientos] (Ejercicio, Asiento)
GO
CREATE INDEX IX_DetalleAsientos_Cuenta ON CODEMP.[DetalleAsientos] (Cuenta)
GO
CREATE INDEX IX_RecibosCobro_Cliente ON CODEMP.[RecibosCobro] (Cliente)
GO
CREATE INDEX IX_RecibosCobro_Factura ON CODEMP.[RecibosCobro] (Factura)
GO
CREATE INDEX IX_RecibosPago_Proveedor ON CODEMP.[RecibosPago] (Proveedor)
GO
CREATE INDEX IX_AlbaranesVenta_Cliente_Fecha ON CODEMP.[AlbaranesVenta] (Cliente, Fecha)
GO
CREATE INDEX IX_AlbaranesVenta_Factura ON CODEMP.[AlbaranesVenta] (Factura)
GO
CREATE INDEX IX_FacturasVenta_Cliente_Fecha ON CODEMP.[FacturasVenta] (Cliente, Fecha)
GO
CREATE INDEX IX_AlbaranesCompra_Proveedor_Fecha ON CODEMP.[AlbaranesCompra] (Proveedor, Fecha)
GO
CREATE INDEX IX_Tickets_Fecha ON CODEMP.[Tickets] (Fecha)
GO
CREATE INDEX IX_FacturasEmitidas_Ejercicio_Fecha ON CODEMP.[FacturasEmitidas] (Ejercicio, Fecha)
GO
CREATE INDEX IX_FacturasRecibidas_Ejercicio_FechaFactura ON CODEMP.[FacturasRecibidas] (Ejercicio, FechaFactura)
GO
CREATE INDEX IX_LineasAlbaranesVenta_Articulo ON CODEMP.[LineasAlbaranesVenta] (Articulo)
GO
CREATE INDEX IX_LineasAlbaranesCompra_Articulo ON CODEMP.[LineasAlbaranesCompra] (Articulo)
GO
CREATE INDEX IX_LineasTickets_Articulo ON CODEMP.[LineasTickets] (Articulo)
GO
CREATE INDEX IX_Saldos_Ejercicio_Cuenta ON CODEMP.[Saldos] (Ejercicio, Cuenta)
GO
