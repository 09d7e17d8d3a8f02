CREATE PROCEDURE dbo.System_Get_SYS_VERSION AS SELECT syvs_nr_1, syvs_nr_2, syvs_nr_3 FROM SYS_VERSION
GO
