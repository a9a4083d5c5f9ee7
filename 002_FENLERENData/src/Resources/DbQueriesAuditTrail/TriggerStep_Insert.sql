	INSERT INTO Main.AuditTrail_Columns (Parent, FieldName, OldValue, NewValue)
		SELECT T.ID, N'{0}', NULL, CAST(R.[{0}] AS nvarchar(max)) FROM inserted R
		INNER JOIN Main.AuditTrail_Tables T ON T.ID > @Desde AND T.IDX = CAST(R.ID AS nvarchar(50))
