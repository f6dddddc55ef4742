-- Schema of a Synora database: the tables that the typed DataSet SynoraDB reads and writes.
-- New categories and devices are numbered by the program (largest Id + 1), so Id is no IDENTITY.
CREATE TABLE [dbo].[Kategorie] (
    [Id] INT NOT NULL PRIMARY KEY,
    [KategorieName] NVARCHAR (50) NULL
);

CREATE TABLE [dbo].[Geräte] (
    [Id] INT NOT NULL PRIMARY KEY,
    [KategorieNr] INT NULL,
    [Hersteller] NVARCHAR (50) NULL,
    [Typ] NVARCHAR (50) NULL
);

CREATE TABLE [dbo].[Befehle] (
    [IDGerät] INT NOT NULL PRIMARY KEY,
    [Befehl1] NVARCHAR (MAX) NULL,
    [Befehl2] NVARCHAR (MAX) NULL,
    [Befehl3] NVARCHAR (MAX) NULL,
    [Befehl4] NVARCHAR (MAX) NULL,
    [Befehl5] NVARCHAR (MAX) NULL,
    [Befehl6] NVARCHAR (MAX) NULL,
    [Befehl7] NVARCHAR (MAX) NULL,
    [Befehl8] NVARCHAR (MAX) NULL,
    [Befehl9] NVARCHAR (MAX) NULL,
    [Befehl10] NVARCHAR (MAX) NULL,
    [Befehl11] NVARCHAR (MAX) NULL,
    [Befehl12] NVARCHAR (MAX) NULL,
    [Befehl13] NVARCHAR (MAX) NULL,
    [Befehl14] NVARCHAR (MAX) NULL,
    [Befehl15] NVARCHAR (MAX) NULL,
    [Befehl16] NVARCHAR (MAX) NULL,
    [Befehl17] NVARCHAR (MAX) NULL,
    [Befehl18] NVARCHAR (MAX) NULL,
    [Befehl19] NVARCHAR (MAX) NULL,
    [Befehl20] NVARCHAR (MAX) NULL
);

CREATE TABLE [dbo].[BefehleName] (
    [IDGerät] INT NOT NULL PRIMARY KEY,
    [NameBefehl1] NVARCHAR (50) NULL,
    [NameBefehl2] NVARCHAR (50) NULL,
    [NameBefehl3] NVARCHAR (50) NULL,
    [NameBefehl4] NVARCHAR (50) NULL,
    [NameBefehl5] NVARCHAR (50) NULL,
    [NameBefehl6] NVARCHAR (50) NULL,
    [NameBefehl7] NVARCHAR (50) NULL,
    [NameBefehl8] NVARCHAR (50) NULL,
    [NameBefehl9] NVARCHAR (50) NULL,
    [NameBefehl10] NVARCHAR (50) NULL,
    [NameBefehl11] NVARCHAR (50) NULL,
    [NameBefehl12] NVARCHAR (50) NULL,
    [NameBefehl13] NVARCHAR (50) NULL,
    [NameBefehl14] NVARCHAR (50) NULL,
    [NameBefehl15] NVARCHAR (50) NULL,
    [NameBefehl16] NVARCHAR (50) NULL,
    [NameBefehl17] NVARCHAR (50) NULL,
    [NameBefehl18] NVARCHAR (50) NULL,
    [NameBefehl19] NVARCHAR (50) NULL,
    [NameBefehl20] NVARCHAR (50) NULL
);

-- BefehleTyp: 0 the device's commands are ASCII, 1 they are hex.
CREATE TABLE [dbo].[BefehleTyp] (
    [IDGerät] INT NOT NULL PRIMARY KEY,
    [BefehleTyp] INT NULL
);
