IF OBJECT_ID(N'[{0}].[{1}_AuditTrail_{2}]', N'TR') IS NOT NULL DROP TRIGGER [{0}].[{1}_AuditTrail_{2}]
