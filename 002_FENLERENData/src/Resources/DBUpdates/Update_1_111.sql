-- Version 1.111, per company (CODEMP = company schema): advances taken on customer orders and
-- carried to the delivery notes that serve them.
IF COL_LENGTH(N'CODEMP.PedidosCliente', N'AnticipoAlbaranado') IS NULL
	ALTER TABLE CODEMP.PedidosCliente ADD AnticipoAlbaranado numeric(18,2) NOT NULL DEFAULT (0)
GO
IF COL_LENGTH(N'CODEMP.AlbaranesVenta', N'AnticipoPedido') IS NULL
	ALTER TABLE CODEMP.AlbaranesVenta ADD AnticipoPedido numeric(18,2) NOT NULL DEFAULT (0)
GO
IF OBJECT_ID(N'CODEMP.DetalleAnticipoPedAlb', N'U') IS NULL
	CREATE TABLE CODEMP.DetalleAnticipoPedAlb (
		[Pedido] nvarchar(10) NOT NULL DEFAULT (N''),
		[Albaran] nvarchar(10) NOT NULL DEFAULT (N''),
		[Importe] numeric(18,2) NOT NULL DEFAULT (0),
		[Version] rowversion NOT NULL
	)
GO
