-- Loaded first by scripts/db.sh (the other db/*.sql files follow in name order): a fresh
-- database `dbo`, so that [dbo].[x], dbo.x and x all name the same object.
DROP DATABASE IF EXISTS dbo;
CREATE DATABASE dbo CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;

-- CAST(x AS bit) / CONVERT(bit, x): the SQL Server stand-in calls this; a BOOLEAN result reaches
-- the client as a bit column.
CREATE FUNCTION dbo.mssql_bit(x DOUBLE) RETURNS BOOLEAN DETERMINISTIC RETURN x <> 0;

-- smalldatetime: to the minute, 29.998 seconds and less rounded down, 29.999 and more up, as SQL
-- Server stores it (the triggers at the end of 01_tables.sql call this).
CREATE FUNCTION dbo.mssql_smalldatetime(d DATETIME(3)) RETURNS DATETIME(3) DETERMINISTIC
  RETURN CAST(DATE_FORMAT(d + INTERVAL 30001000 MICROSECOND, '%Y-%m-%d %H:%i:00') AS DATETIME(3));
