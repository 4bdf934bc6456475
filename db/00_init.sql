-- Loaded first by scripts/db.sh (the other db/*.sql files follow in name order): a fresh
-- database `dbo`, so that [dbo].[x], dbo.x and x all name the same object.
DROP DATABASE IF EXISTS dbo;
CREATE DATABASE dbo CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;

-- CAST(x AS bit) / CONVERT(bit, x): the SQL Server stand-in calls this; a BOOLEAN result reaches
-- the client as a bit column.
CREATE FUNCTION dbo.mssql_bit(x DOUBLE) RETURNS BOOLEAN DETERMINISTIC RETURN x <> 0;
