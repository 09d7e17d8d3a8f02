INSERT INTO SYS_VERSION (syvs_nr_1, syvs_nr_2, syvs_nr_3) VALUES (5, 3, 1)
GO
