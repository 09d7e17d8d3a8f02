USE [ElveRen_DB_SRC]
GO
USE [ElveRen_DB_DEST]
GO
