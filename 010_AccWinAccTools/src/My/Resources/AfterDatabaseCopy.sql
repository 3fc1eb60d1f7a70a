-- AfterDatabaseCopy: run on a database copied from another company database. The copy keeps its
-- data; only the placeholder voucher rows (ID 0) that the forms load are made sure of.
EXEC [dbo].[AccAddZeroRows]
GO
