	INSERT INTO Main.AuditTrail_Columns (Parent, FieldName, OldValue, NewValue)
		SELECT T.ID, N'{0}', CAST(D.[{0}] AS nvarchar(max)), CAST(R.[{0}] AS nvarchar(max)) FROM inserted R
		INNER JOIN deleted D ON D.ID = R.ID
		INNER JOIN Main.AuditTrail_Tables T ON T.ID > @Desde AND T.IDX = CAST(R.ID AS nvarchar(50))
		WHERE NOT (R.[{0}] = D.[{0}] OR (R.[{0}] IS NULL AND D.[{0}] IS NULL))
