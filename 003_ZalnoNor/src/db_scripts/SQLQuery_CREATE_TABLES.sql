CREATE TABLE SYS_VERSION (syvs_nr_1 int, syvs_nr_2 int, syvs_nr_3 int)
GO
