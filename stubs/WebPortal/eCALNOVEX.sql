-- Stand-in for the web portal's database eCALNOVEX on its SQL Server, which the program's web exchange
-- (Web > Web exchange, Internet) fills: only the tables and columns that the exchange reads and writes, each
-- table's columns in the order of the program's Web_* procedure that fills it by bulk copy. The SQL Server
-- stand-in runs it when it is named on its command line (see the README); it may run again over the database.

IF DB_ID(N'eCALNOVEX') IS NULL CREATE DATABASE eCALNOVEX
GO
USE eCALNOVEX
GO

-- The organisations the portal serves: the exchange sends only for an active one (Active = 1).
IF OBJECT_ID(N'dbo.tblOrganizations', N'U') IS NULL
CREATE TABLE dbo.tblOrganizations (
	[OrganizationID] int NOT NULL PRIMARY KEY,
	[Active] int NULL,
	[NoteEng] ntext NULL,
	[NoteLoc] ntext NULL,
	[NoteEngHTML] ntext NULL,
	[NoteLocHTML] ntext NULL,
	[NoteEngRTF] ntext NULL,
	[NoteLocRTF] ntext NULL,
	[ImageFile] nvarchar(128) NULL,
	[LastUpdate] smalldatetime NULL
)
GO

-- The first organisation, registered and active.
IF NOT EXISTS (SELECT * FROM dbo.tblOrganizations)
INSERT INTO dbo.tblOrganizations (OrganizationID, Active) VALUES (1, 1)
GO

-- Web_Source: the ledger lines of the projects on the web.
IF OBJECT_ID(N'dbo.tblMaster', N'U') IS NULL
CREATE TABLE dbo.tblMaster (
	[ID] int NULL,
	[DUGUJE] float NULL,
	[Konto] nvarchar(16) NULL,
	[UgovorID] int NULL,
	[POTRAZUJE] float NULL,
	[DatDok] datetime NULL,
	[IzvorID] int NULL,
	[TRANS] int NULL,
	[ProjectID] int NULL,
	[DatNalog] datetime NULL,
	[OpisEng] nvarchar(64) NULL,
	[TrosakID] int NULL,
	[AktivnostID] int NULL,
	[PartnerID] int NULL,
	[ObrJedID] int NULL,
	[DOK] nvarchar(32) NULL,
	[OpisLoc] nvarchar(64) NULL,
	[Knjizeno] bit NULL,
	[VNID] nvarchar(4) NULL,
	[Nalog] int NULL,
	[SOE] int NULL,
	[PDVDA] float NULL,
	[PDVNE] float NULL,
	[PROTUKONTO] nvarchar(16) NULL,
	[PDVPovrat] int NULL,
	[OrganizationID] int NULL
)
GO

-- Web_News
IF OBJECT_ID(N'dbo.tblNews', N'U') IS NULL
CREATE TABLE dbo.tblNews (
	[NewsID] int NULL,
	[Datum] datetime NULL,
	[Traje] datetime NULL,
	[TitleLoc] nvarchar(255) NULL,
	[SubTitleLoc] nvarchar(255) NULL,
	[TekstLoc] nvarchar(4000) NULL,
	[ProjectID] int NULL,
	[OrganizationID] int NULL
)
GO

-- Web_Projects
IF OBJECT_ID(N'dbo.tblProjects', N'U') IS NULL
CREATE TABLE dbo.tblProjects (
	[ProjectID] int NULL,
	[ProjectShortName] nvarchar(16) NULL,
	[ProjectLongNameEng] nvarchar(255) NULL,
	[ProjectLongNameLoc] nvarchar(255) NULL,
	[OrganizationID] int NULL
)
GO

-- Web_Links
IF OBJECT_ID(N'dbo.tblLinks', N'U') IS NULL
CREATE TABLE dbo.tblLinks (
	[ID] int NULL,
	[ProjectID] int NULL,
	[LinkTitleEng] nvarchar(255) NULL,
	[LinkTitleLoc] nvarchar(64) NULL,
	[Link] nvarchar(200) NULL,
	[OrganizationID] int NULL
)
GO

-- Web_Users
IF OBJECT_ID(N'dbo.tblUsers', N'U') IS NULL
CREATE TABLE dbo.tblUsers (
	[UserID] int NULL,
	[UserName] nvarchar(64) NULL,
	[LogIn] nvarchar(64) NULL,
	[Password] nvarchar(256) NULL,
	[OrganizationID] int NULL
)
GO

-- Web_Reports
IF OBJECT_ID(N'dbo.tblReportsWeb', N'U') IS NULL
CREATE TABLE dbo.tblReportsWeb (
	[ID] int NULL,
	[OrganizationID] int NULL,
	[ProjectID] int NULL,
	[ReportID] int NULL,
	[Private] int NULL
)
GO

-- Web_Oglasi: the advertisements.
IF OBJECT_ID(N'dbo.tblOglasi', N'U') IS NULL
CREATE TABLE dbo.tblOglasi (
	[OglasID] int NULL,
	[DatumObjave] datetime NULL,
	[NazivLoc] nvarchar(64) NULL,
	[ObjavljenU] nvarchar(256) NULL,
	[DatumZatvaranja] datetime NULL,
	[TekstLocHTML] ntext NULL,
	[ProjectID] int NULL,
	[NazivEng] nvarchar(64) NULL,
	[TekstEngHTML] ntext NULL,
	[OrganizationID] int NULL
)
GO
