-- Company schema CODEMP: the first rows a new company needs (warehouse, price list, unit,
-- VAT codes and rates, payment types and terms, cash desk, stock movement types, seller and
-- the groups of the chart of accounts). Run by Empresas.OnInsertNew before the triggers.
INSERT INTO CODEMP.Almacenes (ID, Nombre) VALUES (N'01', N'Almacén general')
INSERT INTO CODEMP.Tarifas (ID, Nombre, IvaIncluido) VALUES (N'01', N'Tarifa general', 0)
INSERT INTO CODEMP.UnidMedidas (ID, Nombre) VALUES (N'01', N'Unidades')
INSERT INTO CODEMP.Cajas (ID, Nombre, Arqueo) VALUES (N'01', N'Caja general', 0)
INSERT INTO CODEMP.Vendedores (ID, Nombre) VALUES (N'001', N'Vendedor general')
GO
INSERT INTO CODEMP.Impuestos (ID, Nombre) VALUES (N'01', N'IVA General')
INSERT INTO CODEMP.Impuestos (ID, Nombre) VALUES (N'02', N'IVA Reducido')
INSERT INTO CODEMP.Impuestos (ID, Nombre) VALUES (N'03', N'IVA Superreducido')
INSERT INTO CODEMP.Impuestos (ID, Nombre) VALUES (N'04', N'Exento')
INSERT INTO CODEMP.DetalleImpuestos (ID, Impuesto, SortIndex, Fecha, IVA, Req) VALUES (N'000001', N'01', 0, '20120901', 21, 5.2)
INSERT INTO CODEMP.DetalleImpuestos (ID, Impuesto, SortIndex, Fecha, IVA, Req) VALUES (N'000002', N'02', 0, '20120901', 10, 1.4)
INSERT INTO CODEMP.DetalleImpuestos (ID, Impuesto, SortIndex, Fecha, IVA, Req) VALUES (N'000003', N'03', 0, '20120901', 4, 0.5)
INSERT INTO CODEMP.DetalleImpuestos (ID, Impuesto, SortIndex, Fecha, IVA, Req) VALUES (N'000004', N'04', 0, '20120901', 0, 0)
GO
-- TipoCaja: EnumTiposPago (1 Efectivo, 2 Tarjeta, 3 Talon, 0 Ninguno); TipoFacturae:
-- TiposPagoFacturaElectronica (1 Cash, 2 ReciboDomiciliado, 4 Transferencia).
INSERT INTO CODEMP.TipoPago (ID, Nombre, TipoCaja, TipoFacturae) VALUES (N'01', N'Efectivo', 1, 1)
INSERT INTO CODEMP.TipoPago (ID, Nombre, TipoCaja, TipoFacturae) VALUES (N'02', N'Tarjeta', 2, 1)
INSERT INTO CODEMP.TipoPago (ID, Nombre, TipoCaja, TipoFacturae) VALUES (N'03', N'Recibo domiciliado', 0, 2)
INSERT INTO CODEMP.TipoPago (ID, Nombre, TipoCaja, TipoFacturae) VALUES (N'04', N'Transferencia', 0, 4)
INSERT INTO CODEMP.FPagos (ID, Nombre, PrimerPago, Cadencia, Recibos, Recargo, TipoPago) VALUES (N'001', N'Contado', 0, 0, 1, 0, N'01')
INSERT INTO CODEMP.FPagos (ID, Nombre, PrimerPago, Cadencia, Recibos, Recargo, TipoPago) VALUES (N'002', N'Recibo a 30 días', 30, 0, 1, 0, N'03')
INSERT INTO CODEMP.FPagos (ID, Nombre, PrimerPago, Cadencia, Recibos, Recargo, TipoPago) VALUES (N'003', N'Transferencia a 30 días', 30, 0, 1, 0, N'04')
GO
-- Tipo: TipoMovimientos (0 Entrada, 1 Salida).
INSERT INTO CODEMP.TiposMovimientosAlmacen (ID, Nombre, Tipo, PMP) VALUES (N'01', N'Entrada', 0, 1)
INSERT INTO CODEMP.TiposMovimientosAlmacen (ID, Nombre, Tipo, PMP) VALUES (N'02', N'Salida', 1, 0)
GO
INSERT INTO CODEMP.PGC (ID, Nombre) VALUES (N'1', N'Financiación básica')
INSERT INTO CODEMP.PGC (ID, Nombre) VALUES (N'2', N'Activo no corriente')
INSERT INTO CODEMP.PGC (ID, Nombre) VALUES (N'3', N'Existencias')
INSERT INTO CODEMP.PGC (ID, Nombre) VALUES (N'4', N'Acreedores y deudores por operaciones comerciales')
INSERT INTO CODEMP.PGC (ID, Nombre) VALUES (N'5', N'Cuentas financieras')
INSERT INTO CODEMP.PGC (ID, Nombre) VALUES (N'6', N'Compras y gastos')
INSERT INTO CODEMP.PGC (ID, Nombre) VALUES (N'7', N'Ventas e ingresos')
INSERT INTO CODEMP.PGC (ID, Nombre) VALUES (N'400', N'Proveedores')
INSERT INTO CODEMP.PGC (ID, Nombre) VALUES (N'410', N'Acreedores por prestaciones de servicios')
INSERT INTO CODEMP.PGC (ID, Nombre) VALUES (N'430', N'Clientes')
INSERT INTO CODEMP.PGC (ID, Nombre) VALUES (N'472', N'Hacienda Pública, IVA soportado')
INSERT INTO CODEMP.PGC (ID, Nombre) VALUES (N'477', N'Hacienda Pública, IVA repercutido')
INSERT INTO CODEMP.PGC (ID, Nombre) VALUES (N'570', N'Caja, euros')
INSERT INTO CODEMP.PGC (ID, Nombre) VALUES (N'572', N'Bancos e instituciones de crédito c/c vista, euros')
INSERT INTO CODEMP.PGC (ID, Nombre) VALUES (N'600', N'Compras de mercaderías')
INSERT INTO CODEMP.PGC (ID, Nombre) VALUES (N'700', N'Ventas de mercaderías')
GO
