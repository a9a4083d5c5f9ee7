-- Sent as one batch (no GO): drops every object of a company schema and then the schema
-- (Empresas.OnAfterDeleteRow: [Main].CleanUpSchema 'EMPnnn').
CREATE PROCEDURE Main.CleanUpSchema
	@Schema sysname
AS
BEGIN
	SET NOCOUNT ON
	IF SCHEMA_ID(@Schema) IS NULL RETURN
	DECLARE @Sql nvarchar(max)
	DECLARE @Objetos TABLE (N int IDENTITY(1,1) NOT NULL, Orden int NOT NULL, Sentencia nvarchar(max) NOT NULL)

	-- Foreign keys first, so the tables can then go in any order.
	INSERT INTO @Objetos (Orden, Sentencia)
		SELECT 1, N'ALTER TABLE ' + QUOTENAME(@Schema) + N'.' + QUOTENAME(OBJECT_NAME(F.parent_object_id)) + N' DROP CONSTRAINT ' + QUOTENAME(F.name)
		FROM sys.foreign_keys F WHERE F.schema_id = SCHEMA_ID(@Schema)
	INSERT INTO @Objetos (Orden, Sentencia)
		SELECT CASE O.type WHEN 'V' THEN 2 WHEN 'P' THEN 3 WHEN 'U' THEN 5 ELSE 4 END,
			CASE O.type WHEN 'V' THEN N'DROP VIEW ' WHEN 'P' THEN N'DROP PROCEDURE ' WHEN 'U' THEN N'DROP TABLE ' ELSE N'DROP FUNCTION ' END
			+ QUOTENAME(@Schema) + N'.' + QUOTENAME(O.name)
		FROM sys.objects O
		WHERE O.schema_id = SCHEMA_ID(@Schema) AND O.type IN ('V', 'P', 'U', 'FN', 'IF', 'TF')
	INSERT INTO @Objetos (Orden, Sentencia)
		SELECT 6, N'DROP TYPE ' + QUOTENAME(@Schema) + N'.' + QUOTENAME(T.name)
		FROM sys.types T WHERE T.schema_id = SCHEMA_ID(@Schema) AND T.is_user_defined = 1

	DECLARE @N int
	WHILE EXISTS (SELECT 1 FROM @Objetos)
	BEGIN
		SELECT TOP(1) @N = N, @Sql = Sentencia FROM @Objetos ORDER BY Orden, N
		EXEC sp_executesql @Sql
		DELETE FROM @Objetos WHERE N = @N
	END

	SET @Sql = N'DROP SCHEMA ' + QUOTENAME(@Schema)
	EXEC sp_executesql @Sql
END
