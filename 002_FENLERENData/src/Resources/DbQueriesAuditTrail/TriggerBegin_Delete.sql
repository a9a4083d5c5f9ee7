CREATE TRIGGER [{0}].[{1}_AuditTrail_Delete] ON [{0}].[{1}]
AFTER DELETE
AS
BEGIN
	SET NOCOUNT ON
	IF NOT EXISTS (SELECT 1 FROM deleted) RETURN
	DECLARE @AuditID int, @Usuario nvarchar(200), @Desde int
	IF OBJECT_ID('tempdb..#SessionVars') IS NOT NULL
	BEGIN
		SELECT @AuditID = CAST(Valor AS int) FROM #SessionVars WHERE ID = 'AuditID'
		SELECT @Usuario = Valor FROM #SessionVars WHERE ID = 'Usuario'
	END
	IF @AuditID IS NULL OR NOT EXISTS (SELECT 1 FROM Main.AuditTrail WHERE ID = @AuditID)
	BEGIN
		INSERT INTO Main.AuditTrail (Fecha, Usuario, Equipo, Comentario) VALUES (GETDATE(), ISNULL(@Usuario, N''), ISNULL(HOST_NAME(), N''), N'')
		SET @AuditID = CAST(SCOPE_IDENTITY() AS int)
	END
	SELECT @Desde = ISNULL(MAX(ID), 0) FROM Main.AuditTrail_Tables
	INSERT INTO Main.AuditTrail_Tables (Parent, Esquema, Tabla, IDX, Tipo)
		SELECT @AuditID, N'{0}', N'{1}', CAST(R.ID AS nvarchar(50)), 2 FROM deleted R
