UPDATE SYS_VERSION SET syvs_nr_1 = 5, syvs_nr_2 = 3, syvs_nr_3 = 1
GO
