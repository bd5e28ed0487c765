-- CALNOVEX database: the tables the program reads and writes, and the first rows it needs to start.
-- clsKreiranjeBaze runs this script (embedded in the exe) batch by batch; each batch ends with a GO line.
-- Every statement may run again over an existing database: a table is created only when it is missing
-- and a first row is added only to an empty table.
-- The stored procedures and functions stand in CALNOVEX_SP.sql.

-- Tables ------------------------------------------------------------------------------------------

IF OBJECT_ID(N'dbo.tblAktivnosti', N'U') IS NULL
CREATE TABLE dbo.tblAktivnosti (
	[AktivnostID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[TrosakGrupaID] int NULL,
	[TrosakGrupaEng] nvarchar(255) NULL,
	[AktivnostNazivEng] nvarchar(64) NULL,
	[ProjectID] int NULL,
	[AktivnostNazivLOC] nvarchar(255) NULL
)
GO

IF OBJECT_ID(N'dbo.tblAktivnostiBudget', N'U') IS NULL
CREATE TABLE dbo.tblAktivnostiBudget (
	[PAD] nvarchar(255) NULL,
	[AktivnostID] int NULL,
	[Datum] datetime NULL
)
GO

IF OBJECT_ID(N'dbo.tblAktivnostiSub', N'U') IS NULL
CREATE TABLE dbo.tblAktivnostiSub (
	[SubActivnostID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[AktivnostID] int NULL,
	[SubAktivnostNazivLOC] nvarchar(255) NULL,
	[SubAktivnostNazivENG] nvarchar(255) NULL,
	[ProjectID] int NULL,
	[Pasivan] bit NULL
)
GO

IF OBJECT_ID(N'dbo.tblBudget', N'U') IS NULL
CREATE TABLE dbo.tblBudget (
	[Q1] float NULL,
	[Q2] float NULL,
	[Q3] float NULL,
	[Q4] float NULL,
	[ProjectID] int NULL,
	[Konto] int NULL,
	[Godina] int NULL,
	[IzvorID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblBudgetDALDERIA', N'U') IS NULL
CREATE TABLE dbo.tblBudgetDALDERIA (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Datum] datetime NULL,
	[Iznos] decimal(18, 4) NULL,
	[ProjectID] int NULL,
	[SourceID] int NULL,
	[CategoryID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblBudgetEU', N'U') IS NULL
CREATE TABLE dbo.tblBudgetEU (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Iznos] float NULL,
	[KatID] int NULL,
	[KompID] int NULL,
	[ProjectID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblBudgetKategorije', N'U') IS NULL
CREATE TABLE dbo.tblBudgetKategorije (
	[Q1] float NULL,
	[Q2] float NULL,
	[Q3] float NULL,
	[Q4] float NULL,
	[ProjectID] int NULL,
	[KategorijaID] int NULL,
	[Godina] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblBudgetObrJed', N'U') IS NULL
CREATE TABLE dbo.tblBudgetObrJed (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[ObrJedID] int NULL,
	[IzvorID] int NULL,
	[ProjectID] int NULL,
	[IznosKM] float NULL,
	[Valuta] nvarchar(4) NULL,
	[IznosVal] float NULL
)
GO

IF OBJECT_ID(N'dbo.tblCarinaEEPodaci', N'U') IS NULL
CREATE TABLE dbo.tblCarinaEEPodaci (
	[JIB] nvarchar(20) NULL,
	[Uvoznik] nvarchar(200) NULL,
	[Mjesto] nvarchar(100) NULL,
	[Tarifa] nvarchar(20) NULL,
	[Kolicina] decimal(18, 4) NULL,
	[Godina] int NULL,
	[Mjesec] int NULL,
	[Datum] datetime NULL
)
GO

IF OBJECT_ID(N'dbo.tblDrzave', N'U') IS NULL
CREATE TABLE dbo.tblDrzave (
	[DrzavaID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[DrzavaNaziv] nvarchar(64) NULL
)
GO

IF OBJECT_ID(N'dbo.tblEvaluacija', N'U') IS NULL
CREATE TABLE dbo.tblEvaluacija (
	[EvID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Naziv] nvarchar(512) NULL,
	[TenderID] int NULL,
	[ProjectID] int NULL,
	[RedniBroj] nvarchar(16) NULL,
	[BrojProtokola] nvarchar(16) NULL,
	[Metodologija] int NULL,
	[TT] float NULL,
	[N_UKUPNO] decimal(18, 4) NULL,
	[PRE_13] tinyint NULL,
	[DOD] smallint NULL,
	[N_PRE_16] nvarchar(4) NULL,
	[N_MIN_04] nvarchar(4) NULL,
	[N_KOM_UKUPNO] decimal(18, 4) NULL,
	[LokacijaID] int NULL,
	[PartnerID] int NULL,
	[ListBr] nvarchar(16) NULL,
	[PRE_01] tinyint NULL,
	[PRE_02] tinyint NULL,
	[PRE_03] tinyint NULL,
	[PRE_04] tinyint NULL,
	[PRE_05A] tinyint NULL,
	[PRE_05B] nvarchar(64) NULL,
	[PRE_06A] tinyint NULL,
	[PRE_06B] tinyint NULL,
	[PRE_07A] tinyint NULL,
	[PRE_07B] tinyint NULL,
	[PRE_08] tinyint NULL,
	[PRE_09] tinyint NULL,
	[PRE_10A] tinyint NULL,
	[PRE_10B] nvarchar(200) NULL,
	[PRE_11] tinyint NULL,
	[PRE_12] tinyint NULL,
	[PRE_14] nvarchar(4000) NULL,
	[PRE_C1] nvarchar(4000) NULL,
	[PRE_C2] nvarchar(4000) NULL,
	[PRE_C3] nvarchar(4000) NULL,
	[PRE_C4] nvarchar(4000) NULL,
	[PRE_C5] nvarchar(4000) NULL,
	[PRE_C6] nvarchar(4000) NULL,
	[PRE_C7] nvarchar(4000) NULL,
	[VRIJEDNOST] float NULL,
	[TRAZENO] float NULL,
	[PRIJEDLOG] float NULL,
	[PRE_12A] nvarchar(200) NULL,
	[PRE_12B] tinyint NULL,
	[ZAJEDNICKISTAV] nvarchar(4000) NULL,
	[OPISPROJEKTA] nvarchar(4000) NULL,
	[SUFINANSIRANJE] float NULL,
	[KategorijaID] smallint NULL,
	[NacinID] smallint NULL,
	[DRUGIDONATORI] float NULL,
	[KONTAKT] nvarchar(512) NULL,
	[IzvorID] int NULL,
	[PRE07N] nvarchar(200) NULL,
	[PRE08N] nvarchar(200) NULL,
	[PRE09N] nvarchar(200) NULL,
	[PRE10N] nvarchar(200) NULL,
	[PRE11N] nvarchar(200) NULL,
	[PRE12N] nvarchar(200) NULL,
	[KONTAKTA] nvarchar(100) NULL,
	[KONTAKTT] nvarchar(100) NULL,
	[KONTAKTM] nvarchar(100) NULL,
	[PRE14A] tinyint NULL,
	[PRE14T] nvarchar(100) NULL,
	[PRE14M] tinyint NULL,
	[N_PRE_01] nvarchar(4) NULL,
	[N_PRE_02] nvarchar(4) NULL,
	[N_PRE_03] nvarchar(4) NULL,
	[N_PRE_04] nvarchar(4) NULL,
	[N_PRE_05] nvarchar(4) NULL,
	[N_PRE_06] nvarchar(4) NULL,
	[N_PRE_07] nvarchar(4) NULL,
	[N_PRE_08] nvarchar(4) NULL,
	[N_PRE_09] nvarchar(4) NULL,
	[N_PRE_10A] nvarchar(4) NULL,
	[N_PRE_10B] nvarchar(4) NULL,
	[N_PRE_11] nvarchar(4) NULL,
	[N_PRE_12] nvarchar(4) NULL,
	[N_PRE_13A] nvarchar(4) NULL,
	[N_PRE_13B] nvarchar(4) NULL,
	[N_PRE_14] nvarchar(4) NULL,
	[N_PRE_15] nvarchar(4) NULL,
	[N_EVALUATOR1] nvarchar(64) NULL,
	[N_EVALUATOR2] nvarchar(64) NULL,
	[N_EVALUATOR3] nvarchar(64) NULL,
	[N_EVALUATOR4] nvarchar(64) NULL,
	[N_MIN_01] nvarchar(4) NULL,
	[N_MIN_02] nvarchar(4) NULL,
	[N_MIN_03] nvarchar(4) NULL,
	[N_MIN_NAPOMENA] nvarchar(4000) NULL,
	[N_EV1_01MAX] decimal(18, 4) NULL,
	[N_EV1_01PROS] decimal(18, 4) NULL,
	[N_EV1_01BODOVI] decimal(18, 4) NULL,
	[N_EV1_01A] decimal(18, 4) NULL,
	[N_EV1_01B] decimal(18, 4) NULL,
	[N_EV1_01C] decimal(18, 4) NULL,
	[N_EV1_01D] decimal(18, 4) NULL,
	[N_EV1_02MAX] decimal(18, 4) NULL,
	[N_EV1_02PROS] decimal(18, 4) NULL,
	[N_EV1_02BODOVI] decimal(18, 4) NULL,
	[N_EV1_02A] decimal(18, 4) NULL,
	[N_EV1_02B] decimal(18, 4) NULL,
	[N_EV1_03MAX] decimal(18, 4) NULL,
	[N_EV1_03PROS] decimal(18, 4) NULL,
	[N_EV1_03BODOVI] decimal(18, 4) NULL,
	[N_EV1_03A] decimal(18, 4) NULL,
	[N_EV1_03B] decimal(18, 4) NULL,
	[N_EV1_03C] decimal(18, 4) NULL,
	[N_EV1_03D] decimal(18, 4) NULL,
	[N_EV1_03E] decimal(18, 4) NULL,
	[N_EV1_04MAX] decimal(18, 4) NULL,
	[N_EV1_04PROS] decimal(18, 4) NULL,
	[N_EV1_04BODOVI] decimal(18, 4) NULL,
	[N_EV1_04A] decimal(18, 4) NULL,
	[N_EV1_04B] decimal(18, 4) NULL,
	[N_EV1_05MAX] decimal(18, 4) NULL,
	[N_EV1_05PROS] decimal(18, 4) NULL,
	[N_EV1_05BODOVI] decimal(18, 4) NULL,
	[N_EV1_05A] decimal(18, 4) NULL,
	[N_EV1_05B] decimal(18, 4) NULL,
	[N_EV1_05C] decimal(18, 4) NULL,
	[N_EV1_BODOVI] decimal(18, 4) NULL,
	[N_EV1_NAPOMENA] nvarchar(4000) NULL,
	[N_EV1_IME] nvarchar(64) NULL,
	[N_EV2_01MAX] decimal(18, 4) NULL,
	[N_EV2_01PROS] decimal(18, 4) NULL,
	[N_EV2_01BODOVI] decimal(18, 4) NULL,
	[N_EV2_01A] decimal(18, 4) NULL,
	[N_EV2_01B] decimal(18, 4) NULL,
	[N_EV2_01C] decimal(18, 4) NULL,
	[N_EV2_01D] decimal(18, 4) NULL,
	[N_EV2_02MAX] decimal(18, 4) NULL,
	[N_EV2_02PROS] decimal(18, 4) NULL,
	[N_EV2_02BODOVI] decimal(18, 4) NULL,
	[N_EV2_02A] decimal(18, 4) NULL,
	[N_EV2_02B] decimal(18, 4) NULL,
	[N_EV2_03MAX] decimal(18, 4) NULL,
	[N_EV2_03PROS] decimal(18, 4) NULL,
	[N_EV2_03BODOVI] decimal(18, 4) NULL,
	[N_EV2_03A] decimal(18, 4) NULL,
	[N_EV2_03B] decimal(18, 4) NULL,
	[N_EV2_03C] decimal(18, 4) NULL,
	[N_EV2_03D] decimal(18, 4) NULL,
	[N_EV2_03E] decimal(18, 4) NULL,
	[N_EV2_04MAX] decimal(18, 4) NULL,
	[N_EV2_04PROS] decimal(18, 4) NULL,
	[N_EV2_04BODOVI] decimal(18, 4) NULL,
	[N_EV2_04A] decimal(18, 4) NULL,
	[N_EV2_04B] decimal(18, 4) NULL,
	[N_EV2_05MAX] decimal(18, 4) NULL,
	[N_EV2_05PROS] decimal(18, 4) NULL,
	[N_EV2_05BODOVI] decimal(18, 4) NULL,
	[N_EV2_05A] decimal(18, 4) NULL,
	[N_EV2_05B] decimal(18, 4) NULL,
	[N_EV2_05C] decimal(18, 4) NULL,
	[N_EV2_BODOVI] decimal(18, 4) NULL,
	[N_EV2_NAPOMENA] nvarchar(4000) NULL,
	[N_EV2_IME] nvarchar(64) NULL,
	[N_EV3_01MAX] decimal(18, 4) NULL,
	[N_EV3_01PROS] decimal(18, 4) NULL,
	[N_EV3_01BODOVI] decimal(18, 4) NULL,
	[N_EV3_01A] decimal(18, 4) NULL,
	[N_EV3_01B] decimal(18, 4) NULL,
	[N_EV3_01C] decimal(18, 4) NULL,
	[N_EV3_01D] decimal(18, 4) NULL,
	[N_EV3_02MAX] decimal(18, 4) NULL,
	[N_EV3_02PROS] decimal(18, 4) NULL,
	[N_EV3_02BODOVI] decimal(18, 4) NULL,
	[N_EV3_02A] decimal(18, 4) NULL,
	[N_EV3_02B] decimal(18, 4) NULL,
	[N_EV3_03MAX] decimal(18, 4) NULL,
	[N_EV3_03PROS] decimal(18, 4) NULL,
	[N_EV3_03BODOVI] decimal(18, 4) NULL,
	[N_EV3_03A] decimal(18, 4) NULL,
	[N_EV3_03B] decimal(18, 4) NULL,
	[N_EV3_03C] decimal(18, 4) NULL,
	[N_EV3_03D] decimal(18, 4) NULL,
	[N_EV3_03E] decimal(18, 4) NULL,
	[N_EV3_04MAX] decimal(18, 4) NULL,
	[N_EV3_04PROS] decimal(18, 4) NULL,
	[N_EV3_04BODOVI] decimal(18, 4) NULL,
	[N_EV3_04A] decimal(18, 4) NULL,
	[N_EV3_04B] decimal(18, 4) NULL,
	[N_EV3_05MAX] decimal(18, 4) NULL,
	[N_EV3_05PROS] decimal(18, 4) NULL,
	[N_EV3_05BODOVI] decimal(18, 4) NULL,
	[N_EV3_05A] decimal(18, 4) NULL,
	[N_EV3_05B] decimal(18, 4) NULL,
	[N_EV3_05C] decimal(18, 4) NULL,
	[N_EV3_BODOVI] decimal(18, 4) NULL,
	[N_EV3_NAPOMENA] nvarchar(4000) NULL,
	[N_EV3_IME] nvarchar(64) NULL,
	[N_EV4_01MAX] decimal(18, 4) NULL,
	[N_EV4_01PROS] decimal(18, 4) NULL,
	[N_EV4_01BODOVI] decimal(18, 4) NULL,
	[N_EV4_01A] decimal(18, 4) NULL,
	[N_EV4_01B] decimal(18, 4) NULL,
	[N_EV4_01C] decimal(18, 4) NULL,
	[N_EV4_01D] decimal(18, 4) NULL,
	[N_EV4_02MAX] decimal(18, 4) NULL,
	[N_EV4_02PROS] decimal(18, 4) NULL,
	[N_EV4_02BODOVI] decimal(18, 4) NULL,
	[N_EV4_02A] decimal(18, 4) NULL,
	[N_EV4_02B] decimal(18, 4) NULL,
	[N_EV4_03MAX] decimal(18, 4) NULL,
	[N_EV4_03PROS] decimal(18, 4) NULL,
	[N_EV4_03BODOVI] decimal(18, 4) NULL,
	[N_EV4_03A] decimal(18, 4) NULL,
	[N_EV4_03B] decimal(18, 4) NULL,
	[N_EV4_03C] decimal(18, 4) NULL,
	[N_EV4_03D] decimal(18, 4) NULL,
	[N_EV4_03E] decimal(18, 4) NULL,
	[N_EV4_04MAX] decimal(18, 4) NULL,
	[N_EV4_04PROS] decimal(18, 4) NULL,
	[N_EV4_04BODOVI] decimal(18, 4) NULL,
	[N_EV4_04A] decimal(18, 4) NULL,
	[N_EV4_04B] decimal(18, 4) NULL,
	[N_EV4_05MAX] decimal(18, 4) NULL,
	[N_EV4_05PROS] decimal(18, 4) NULL,
	[N_EV4_05BODOVI] decimal(18, 4) NULL,
	[N_EV4_05A] decimal(18, 4) NULL,
	[N_EV4_05B] decimal(18, 4) NULL,
	[N_EV4_05C] decimal(18, 4) NULL,
	[N_EV4_BODOVI] decimal(18, 4) NULL,
	[N_EV4_NAPOMENA] nvarchar(4000) NULL,
	[N_EV4_IME] nvarchar(64) NULL,
	[N_EV5_01MAX] decimal(18, 4) NULL,
	[N_EV5_01PROS] decimal(18, 4) NULL,
	[N_EV5_01BODOVI] decimal(18, 4) NULL,
	[N_EV5_01A] decimal(18, 4) NULL,
	[N_EV5_01B] decimal(18, 4) NULL,
	[N_EV5_01C] decimal(18, 4) NULL,
	[N_EV5_01D] decimal(18, 4) NULL,
	[N_EV5_02MAX] decimal(18, 4) NULL,
	[N_EV5_02PROS] decimal(18, 4) NULL,
	[N_EV5_02BODOVI] decimal(18, 4) NULL,
	[N_EV5_02A] decimal(18, 4) NULL,
	[N_EV5_02B] decimal(18, 4) NULL,
	[N_EV5_03MAX] decimal(18, 4) NULL,
	[N_EV5_03PROS] decimal(18, 4) NULL,
	[N_EV5_03BODOVI] decimal(18, 4) NULL,
	[N_EV5_03A] decimal(18, 4) NULL,
	[N_EV5_03B] decimal(18, 4) NULL,
	[N_EV5_03C] decimal(18, 4) NULL,
	[N_EV5_03D] decimal(18, 4) NULL,
	[N_EV5_03E] decimal(18, 4) NULL,
	[N_EV5_04MAX] decimal(18, 4) NULL,
	[N_EV5_04PROS] decimal(18, 4) NULL,
	[N_EV5_04BODOVI] decimal(18, 4) NULL,
	[N_EV5_04A] decimal(18, 4) NULL,
	[N_EV5_04B] decimal(18, 4) NULL,
	[N_EV5_05MAX] decimal(18, 4) NULL,
	[N_EV5_05PROS] decimal(18, 4) NULL,
	[N_EV5_05BODOVI] decimal(18, 4) NULL,
	[N_EV5_05A] decimal(18, 4) NULL,
	[N_EV5_05B] decimal(18, 4) NULL,
	[N_EV5_05C] decimal(18, 4) NULL,
	[N_EV5_BODOVI] decimal(18, 4) NULL,
	[N_EV5_NAPOMENA] nvarchar(4000) NULL,
	[N_EV5_IME] nvarchar(64) NULL,
	[N_EV6_01MAX] decimal(18, 4) NULL,
	[N_EV6_01PROS] decimal(18, 4) NULL,
	[N_EV6_01BODOVI] decimal(18, 4) NULL,
	[N_EV6_01A] decimal(18, 4) NULL,
	[N_EV6_01B] decimal(18, 4) NULL,
	[N_EV6_01C] decimal(18, 4) NULL,
	[N_EV6_01D] decimal(18, 4) NULL,
	[N_EV6_02MAX] decimal(18, 4) NULL,
	[N_EV6_02PROS] decimal(18, 4) NULL,
	[N_EV6_02BODOVI] decimal(18, 4) NULL,
	[N_EV6_02A] decimal(18, 4) NULL,
	[N_EV6_02B] decimal(18, 4) NULL,
	[N_EV6_03MAX] decimal(18, 4) NULL,
	[N_EV6_03PROS] decimal(18, 4) NULL,
	[N_EV6_03BODOVI] decimal(18, 4) NULL,
	[N_EV6_03A] decimal(18, 4) NULL,
	[N_EV6_03B] decimal(18, 4) NULL,
	[N_EV6_03C] decimal(18, 4) NULL,
	[N_EV6_03D] decimal(18, 4) NULL,
	[N_EV6_03E] decimal(18, 4) NULL,
	[N_EV6_04MAX] decimal(18, 4) NULL,
	[N_EV6_04PROS] decimal(18, 4) NULL,
	[N_EV6_04BODOVI] decimal(18, 4) NULL,
	[N_EV6_04A] decimal(18, 4) NULL,
	[N_EV6_04B] decimal(18, 4) NULL,
	[N_EV6_05MAX] decimal(18, 4) NULL,
	[N_EV6_05PROS] decimal(18, 4) NULL,
	[N_EV6_05BODOVI] decimal(18, 4) NULL,
	[N_EV6_05A] decimal(18, 4) NULL,
	[N_EV6_05B] decimal(18, 4) NULL,
	[N_EV6_05C] decimal(18, 4) NULL,
	[N_EV6_BODOVI] decimal(18, 4) NULL,
	[N_EV6_NAPOMENA] nvarchar(4000) NULL,
	[N_EV6_IME] nvarchar(64) NULL,
	[N_EV7_01MAX] decimal(18, 4) NULL,
	[N_EV7_01PROS] decimal(18, 4) NULL,
	[N_EV7_01BODOVI] decimal(18, 4) NULL,
	[N_EV7_01A] decimal(18, 4) NULL,
	[N_EV7_01B] decimal(18, 4) NULL,
	[N_EV7_01C] decimal(18, 4) NULL,
	[N_EV7_01D] decimal(18, 4) NULL,
	[N_EV7_02MAX] decimal(18, 4) NULL,
	[N_EV7_02PROS] decimal(18, 4) NULL,
	[N_EV7_02BODOVI] decimal(18, 4) NULL,
	[N_EV7_02A] decimal(18, 4) NULL,
	[N_EV7_02B] decimal(18, 4) NULL,
	[N_EV7_03MAX] decimal(18, 4) NULL,
	[N_EV7_03PROS] decimal(18, 4) NULL,
	[N_EV7_03BODOVI] decimal(18, 4) NULL,
	[N_EV7_03A] decimal(18, 4) NULL,
	[N_EV7_03B] decimal(18, 4) NULL,
	[N_EV7_03C] decimal(18, 4) NULL,
	[N_EV7_03D] decimal(18, 4) NULL,
	[N_EV7_03E] decimal(18, 4) NULL,
	[N_EV7_04MAX] decimal(18, 4) NULL,
	[N_EV7_04PROS] decimal(18, 4) NULL,
	[N_EV7_04BODOVI] decimal(18, 4) NULL,
	[N_EV7_04A] decimal(18, 4) NULL,
	[N_EV7_04B] decimal(18, 4) NULL,
	[N_EV7_05MAX] decimal(18, 4) NULL,
	[N_EV7_05PROS] decimal(18, 4) NULL,
	[N_EV7_05BODOVI] decimal(18, 4) NULL,
	[N_EV7_05A] decimal(18, 4) NULL,
	[N_EV7_05B] decimal(18, 4) NULL,
	[N_EV7_05C] decimal(18, 4) NULL,
	[N_EV7_BODOVI] decimal(18, 4) NULL,
	[N_EV7_NAPOMENA] nvarchar(4000) NULL,
	[N_EV7_IME] nvarchar(64) NULL,
	[N_DIR_01MAX] decimal(18, 4) NULL,
	[N_DIR_01KOEF] decimal(18, 4) NULL,
	[N_DIR_01UKUPNO] decimal(18, 4) NULL,
	[N_DIR_02MAX] decimal(18, 4) NULL,
	[N_DIR_02KOEF] decimal(18, 4) NULL,
	[N_DIR_02UKUPNO] decimal(18, 4) NULL,
	[N_DIR_03MAX] decimal(18, 4) NULL,
	[N_DIR_03KOEF] decimal(18, 4) NULL,
	[N_DIR_03UKUPNO] decimal(18, 4) NULL,
	[N_DIR_UKUPNO] decimal(18, 4) NULL,
	[N_DIR_NAPOMENA] nvarchar(4000) NULL,
	[N_NAPOMENA2] nvarchar(4000) NULL,
	[N_PRE_17] nvarchar(4) NULL,
	[N_PRE_17_NAZIV] nvarchar(50) NULL,
	[N_PRE_18] nvarchar(4) NULL,
	[N_PRE_18_NAZIV] nvarchar(50) NULL,
	[N_PRE_NAPOMENA] nvarchar(4000) NULL,
	[T1] float NULL,
	[T2] float NULL,
	[T3] float NULL,
	[T4] float NULL,
	[T5] float NULL
)
GO

IF OBJECT_ID(N'dbo.tblEvaluacija2', N'U') IS NULL
CREATE TABLE dbo.tblEvaluacija2 (
	[EvID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[TenderID] int NULL,
	[ProjectID] int NULL,
	[RedniBroj] nvarchar(40) NULL,
	[BrojProtokola] nvarchar(40) NULL,
	[Naziv] nvarchar(128) NULL,
	[Tip] nvarchar(64) NULL,
	[Kategorija] nvarchar(64) NULL,
	[TT] float NULL,
	[Status] nvarchar(64) NULL,
	[LokacijaID] int NULL,
	[PartnerID] int NULL,
	[T1] float NULL,
	[T2] float NULL,
	[T3] float NULL,
	[T4] float NULL,
	[T5] float NULL,
	[DOD1] nvarchar(250) NULL,
	[DOD2] nvarchar(250) NULL,
	[DOD3] nvarchar(250) NULL,
	[DOD4] nvarchar(250) NULL,
	[DOD5] nvarchar(250) NULL,
	[DOD6] nvarchar(250) NULL,
	[DOD7] nvarchar(250) NULL,
	[DOD8] nvarchar(250) NULL,
	[DOD9] nvarchar(250) NULL,
	[Evaluator] nvarchar(64) NULL,
	[Napomena] nvarchar(4000) NULL,
	[ZajednickiStav] nvarchar(4000) NULL,
	[OpisProjekta] nvarchar(4000) NULL,
	[Naziv2] nvarchar(128) NULL
)
GO

IF OBJECT_ID(N'dbo.tblEvaluacijaEfikasnost', N'U') IS NULL
CREATE TABLE dbo.tblEvaluacijaEfikasnost (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[PartnerID] int NULL,
	[LokacijaID] int NULL,
	[TIP] nvarchar(50) NULL,
	[TipVlasnistva] nvarchar(20) NULL,
	[TipVlasnistvaJR] nvarchar(20) NULL,
	[Kontakt] nvarchar(50) NULL,
	[Tel] nvarchar(50) NULL,
	[Fax] nvarchar(50) NULL,
	[Email] nvarchar(50) NULL,
	[Naziv] nvarchar(100) NULL,
	[Povrsina] decimal(18, 4) NULL,
	[Spratnost] decimal(18, 4) NULL,
	[EFU_BB] decimal(18, 4) NULL,
	[JPU_BB] decimal(18, 4) NULL,
	[RedniBroj] nvarchar(20) NULL,
	[Protokol] nvarchar(20) NULL,
	[ProjectID] int NULL,
	[EF12_Namjena] tinyint NULL,
	[EF21_Primjenjensot] tinyint NULL,
	[EF22_Svojstva10] tinyint NULL,
	[EF22_Svojstva09] tinyint NULL,
	[EF22_Svojstva08] tinyint NULL,
	[EF22_Svojstva07] tinyint NULL,
	[EF22_Svojstva06] tinyint NULL,
	[EF22_Svojstva05] tinyint NULL,
	[EF23_Izvor10] tinyint NULL,
	[EF23_Izvor09] tinyint NULL,
	[EF23_Izvor08] tinyint NULL,
	[EF23_Izvor07] tinyint NULL,
	[EF23_Izvor06] tinyint NULL,
	[EF23_Izvor05] tinyint NULL,
	[EF24_Nacin10] tinyint NULL,
	[EF24_Nacin09] tinyint NULL,
	[EF24_Nacin08] tinyint NULL,
	[EF24_Nacin07] tinyint NULL,
	[EF24_Nacin06] tinyint NULL,
	[EF24_Nacin05] tinyint NULL,
	[JP_TroskoviElEnergije] decimal(18, 4) NULL,
	[JP_PotrosnjaElEnergije] decimal(18, 4) NULL,
	[VrijednostProjekta] decimal(18, 4) NULL,
	[JR31_OcekivaniVijek] tinyint NULL,
	[JR12_Namjena10] tinyint NULL,
	[JR12_Namjena09] tinyint NULL,
	[JR12_Namjena08] tinyint NULL,
	[JR12_Namjena07] tinyint NULL,
	[JR12_Namjena06] tinyint NULL,
	[JR21_Tip10] tinyint NULL,
	[JR21_Tip09] tinyint NULL,
	[JR21_Tip08] tinyint NULL,
	[JR21_Tip07] tinyint NULL,
	[JR21_Tip06] tinyint NULL,
	[TenderID] int NULL,
	[EvalID] int NULL,
	[DatumMaila] datetime NULL,
	[Link] nvarchar(200) NULL,
	[GodinaIzgradnje] smallint NULL,
	[GodinaPoslje] smallint NULL,
	[GodinaPosljeOpis] nvarchar(1000) NULL,
	[EF11_Adekvatnost] tinyint NULL,
	[EF1A_PovrsinaDaNe] nvarchar(2) NULL,
	[EF1B_VlasnistvoDaNe] nvarchar(2) NULL,
	[EF25_Stepen] tinyint NULL,
	[EF26_Topla10] tinyint NULL,
	[EF26_Topla09] tinyint NULL,
	[EF26_Topla08] tinyint NULL,
	[EF26_Topla07] tinyint NULL,
	[EF26_Topla06] tinyint NULL,
	[EF26_Topla05] tinyint NULL,
	[EF27_Hladjenje10] tinyint NULL,
	[EF27_Hladjenje09] tinyint NULL,
	[EF27_Hladjenje08] tinyint NULL,
	[EF27_Hladjenje07] tinyint NULL,
	[EF27_Hladjenje06] tinyint NULL,
	[EF27_Hladjenje05] tinyint NULL,
	[EF28_Rasvjeta10] tinyint NULL,
	[EF28_Rasvjeta09] tinyint NULL,
	[EF28_Rasvjeta08] tinyint NULL,
	[EF28_Rasvjeta07] tinyint NULL,
	[EF28_Rasvjeta06] tinyint NULL,
	[EF28_Rasvjeta05] tinyint NULL,
	[EF31_Sufinansiranje] tinyint NULL,
	[EF_Napomena] nvarchar(4000) NULL,
	[EF11_PO] decimal(18, 4) NULL,
	[EF12_PO] decimal(18, 4) NULL,
	[EF1A_PO] decimal(18, 4) NULL,
	[EF1B_PO] decimal(18, 4) NULL,
	[EF1_PO] decimal(18, 4) NULL,
	[EF21_PO] decimal(18, 4) NULL,
	[EF22_PO] decimal(18, 4) NULL,
	[EF23_PO] decimal(18, 4) NULL,
	[EF24_PO] decimal(18, 4) NULL,
	[EF25_PO] decimal(18, 4) NULL,
	[EF26_PO] decimal(18, 4) NULL,
	[EF27_PO] decimal(18, 4) NULL,
	[EF28_PO] decimal(18, 4) NULL,
	[EF2_PO] decimal(18, 4) NULL,
	[EF31_PO] decimal(18, 4) NULL,
	[EF3_PO] decimal(18, 4) NULL,
	[EF11_BB] decimal(18, 4) NULL,
	[EF12_BB] decimal(18, 4) NULL,
	[EF1A_BB] decimal(18, 4) NULL,
	[EF1B_BB] decimal(18, 4) NULL,
	[EF1_BB] decimal(18, 4) NULL,
	[EF21_BB] decimal(18, 4) NULL,
	[EF22_BB] decimal(18, 4) NULL,
	[EF23_BB] decimal(18, 4) NULL,
	[EF24_BB] decimal(18, 4) NULL,
	[EF25_BB] decimal(18, 4) NULL,
	[EF26_BB] decimal(18, 4) NULL,
	[EF27_BB] decimal(18, 4) NULL,
	[EF28_BB] decimal(18, 4) NULL,
	[EF2_BB] decimal(18, 4) NULL,
	[EF31_BB] decimal(18, 4) NULL,
	[EF3_BB] decimal(18, 4) NULL,
	[EFU_PO] decimal(18, 4) NULL,
	[Opsrkbljivac] nvarchar(20) NULL,
	[JR11_Adekvatnost] tinyint NULL,
	[JP11_PO] decimal(18, 4) NULL,
	[JP12_PO] decimal(18, 4) NULL,
	[JP1_PO] decimal(18, 4) NULL,
	[JP21_PO] decimal(18, 4) NULL,
	[JP2_PO] decimal(18, 4) NULL,
	[JP31_PO] decimal(18, 4) NULL,
	[JP3_PO] decimal(18, 4) NULL,
	[JP11_BB] decimal(18, 4) NULL,
	[JP12_BB] decimal(18, 4) NULL,
	[JP1_BB] decimal(18, 4) NULL,
	[JP21_BB] decimal(18, 4) NULL,
	[JP2_BB] decimal(18, 4) NULL,
	[JP31_BB] decimal(18, 4) NULL,
	[JP3_BB] decimal(18, 4) NULL,
	[JPU_PO] decimal(18, 4) NULL,
	[JP_EmisijaCO2] decimal(18, 4) NULL,
	[JP41_PO] decimal(18, 4) NULL,
	[JP4_PO] decimal(18, 4) NULL,
	[JP51_PO] decimal(18, 4) NULL,
	[JP5_PO] decimal(18, 4) NULL,
	[JP41_BB] decimal(18, 4) NULL,
	[JP4_BB] decimal(18, 4) NULL,
	[JP51_BB] decimal(18, 4) NULL,
	[JP5_BB] decimal(18, 4) NULL,
	[JR41_PrimjenjenaRasvjeta] tinyint NULL,
	[JR51_Spremnost] tinyint NULL,
	[PredvidjenaUsteda] decimal(18, 4) NULL,
	[PeriodPovrata] decimal(18, 4) NULL,
	[UcesceKorisnika] decimal(18, 4) NULL,
	[PrijedlogDirektora] decimal(18, 4) NULL,
	[Link2] nvarchar(200) NULL
)
GO

IF OBJECT_ID(N'dbo.tblEvaluacijaListovi', N'U') IS NULL
CREATE TABLE dbo.tblEvaluacijaListovi (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[EVID] int NULL,
	[RBR] int NULL,
	[Evaluator] nvarchar(64) NULL,
	[F1MAX] float NULL,
	[F2MAX] float NULL,
	[F3MAX] float NULL,
	[F4MAX] float NULL,
	[F5MAX] float NULL,
	[F1PRO] float NULL,
	[F1BOD] float NULL,
	[F1A] float NULL,
	[F1B] float NULL,
	[F1C] float NULL,
	[F2PRO] float NULL,
	[F2BOD] float NULL,
	[F2A] float NULL,
	[F2B] float NULL,
	[F2C] float NULL,
	[F3PRO] float NULL,
	[F3BOD] float NULL,
	[F3A] float NULL,
	[F4PRO] float NULL,
	[F4BOD] float NULL,
	[F4A] float NULL,
	[F4B] float NULL,
	[F4C] float NULL,
	[F5PRO] float NULL,
	[F5BOD] float NULL,
	[F5A] float NULL,
	[FTOTAL] float NULL,
	[Napomena] nvarchar(4000) NULL,
	[Datum] datetime NULL
)
GO

IF OBJECT_ID(N'dbo.tblEvaluacijaListovi2', N'U') IS NULL
CREATE TABLE dbo.tblEvaluacijaListovi2 (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[EVID] int NULL,
	[F1MAX] float NULL,
	[F1PRO] float NULL,
	[F1BOD] float NULL,
	[F1A] float NULL,
	[F1B] float NULL,
	[F1C] float NULL,
	[F2MAX] float NULL,
	[F2PRO] float NULL,
	[F2BOD] float NULL,
	[F2A] float NULL,
	[F2B] float NULL,
	[F2C] float NULL,
	[F3MAX] float NULL,
	[F3PRO] float NULL,
	[F3BOD] float NULL,
	[F3A] float NULL,
	[F4MAX] float NULL,
	[F4PRO] float NULL,
	[F4BOD] float NULL,
	[F4A] float NULL,
	[F4B] float NULL,
	[F4C] float NULL,
	[F5MAX] float NULL,
	[F5PRO] float NULL,
	[F5BOD] float NULL,
	[F5A] float NULL,
	[FTOTAL] float NULL,
	[Evaluator] nvarchar(64) NULL,
	[Datum] datetime NULL,
	[Napomena] nvarchar(4000) NULL,
	[RBR] float NULL
)
GO

IF OBJECT_ID(N'dbo.tblEvidencija', N'U') IS NULL
CREATE TABLE dbo.tblEvidencija (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Datum] datetime NULL,
	[Napomena] nvarchar(4000) NULL,
	[Sati] float NULL,
	[VrstaRadaID] nvarchar(64) NULL,
	[ProjectID] int NULL,
	[AktivnostID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblEvidencijaVrstaRada', N'U') IS NULL
CREATE TABLE dbo.tblEvidencijaVrstaRada (
	[VrstaRadaID] nvarchar(64) NOT NULL PRIMARY KEY,
	[VrstaLoc] nvarchar(64) NULL,
	[VrstaEng] nvarchar(255) NULL
)
GO

IF OBJECT_ID(N'dbo.tblGkMaster', N'U') IS NULL
CREATE TABLE dbo.tblGkMaster (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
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
	[VNID] nvarchar(4) NULL,
	[Nalog] int NULL,
	[knjizeno] bit NULL,
	[SOE] int NULL,
	[PDVDA] float NULL,
	[PDVNE] float NULL,
	[PROTUKONTO] nvarchar(16) NULL,
	[PDVPovrat] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblGradovi', N'U') IS NULL
CREATE TABLE dbo.tblGradovi (
	[GradID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[GradNaziv] nvarchar(64) NULL,
	[Regija] nvarchar(64) NULL,
	[DrzavaID] int NULL,
	[PLACE_SIFOPCINE] nvarchar(8) NULL,
	[PLACE_POREZ_BANKA] nvarchar(32) NULL,
	[PLACE_POREZ_RACUN] nvarchar(32) NULL,
	[PLACE_PORN_BANKA] nvarchar(32) NULL,
	[PLACE_PORN_RACUN] nvarchar(32) NULL,
	[PLACE_PORV_BANKA] nvarchar(32) NULL,
	[PLACE_PORV_RACUN] nvarchar(32) NULL,
	[PLACE_PIO_BANKA] nvarchar(32) NULL,
	[PLACE_PIO_RACUN] nvarchar(32) NULL,
	[PLACE_ZDR92_BANKA] nvarchar(32) NULL,
	[PLACE_ZDR92_RACUN] nvarchar(32) NULL,
	[PLACE_ZDR8_BANKA] nvarchar(32) NULL,
	[PLACE_ZDR8_RACUN] nvarchar(32) NULL,
	[PLACE_NEZ70_BANKA] nvarchar(32) NULL,
	[PLACE_NEZ70_RACUN] nvarchar(32) NULL,
	[PLACE_NEZ30_BANKA] nvarchar(32) NULL,
	[PLACE_NEZ30_RACUN] nvarchar(32) NULL,
	[Zip] nvarchar(16) NULL
)
GO

IF OBJECT_ID(N'dbo.tblIzvori', N'U') IS NULL
CREATE TABLE dbo.tblIzvori (
	[IzvorID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[ProjectID] int NULL,
	[IzvorNazivEng] nvarchar(64) NULL,
	[IzvorNazivLoc] nvarchar(64) NULL,
	[FOND] nvarchar(2) NULL,
	[Valuta] nvarchar(4) NULL
)
GO

IF OBJECT_ID(N'dbo.tblKonta', N'U') IS NULL
CREATE TABLE dbo.tblKonta (
	[Konto] nvarchar(16) NOT NULL PRIMARY KEY,
	[KontoTypeID] int NULL,
	[ProjectID] nvarchar(64) NULL,
	[KontoEng] nvarchar(64) NULL,
	[KontoLoc] nvarchar(64) NULL
)
GO

IF OBJECT_ID(N'dbo.tblKontaBudget', N'U') IS NULL
CREATE TABLE dbo.tblKontaBudget (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Q1] float NULL,
	[Q2] float NULL,
	[Q3] float NULL,
	[Q4] float NULL,
	[Konto] nvarchar(16) NULL,
	[Godina] int NULL,
	[R1] float NULL,
	[R2] float NULL,
	[R3] float NULL,
	[R4] float NULL,
	[Vrsta] int NULL,
	[Opis] nvarchar(64) NULL
)
GO

IF OBJECT_ID(N'dbo.tblLinks', N'U') IS NULL
CREATE TABLE dbo.tblLinks (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[ProjectID] int NULL,
	[OrganizationID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblLog', N'U') IS NULL
CREATE TABLE dbo.tblLog (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[UserID] int NULL,
	[datum_vrijeme] datetime NULL DEFAULT GETDATE(),
	[RACUNAR] nvarchar(64) NULL,
	[Opis] nvarchar(1024) NULL
)
GO

IF OBJECT_ID(N'dbo.tblMaster', N'U') IS NULL
CREATE TABLE dbo.tblMaster (
	[OrganizationID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblMjesneZajednice', N'U') IS NULL
CREATE TABLE dbo.tblMjesneZajednice (
	[MZID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[GradID] int NULL,
	[Naziv] nvarchar(64) NULL,
	[Kontakt] nvarchar(64) NULL,
	[Povrsina] float NULL,
	[BrojStanovnika] float NULL,
	[NadmorskaVisina] float NULL,
	[Rijeke] nvarchar(512) NULL,
	[Planine] nvarchar(512) NULL,
	[IstSpomenici] nvarchar(512) NULL,
	[PrivObjekti] nvarchar(512) NULL,
	[StokaKrupna] float NULL,
	[StokaSitna] float NULL,
	[Naselja] nvarchar(4000) NULL,
	[Potrebe] nvarchar(4000) NULL
)
GO

IF OBJECT_ID(N'dbo.tblNewPlaSta_FBIH', N'U') IS NULL
CREATE TABLE dbo.tblNewPlaSta_FBIH (
	[PLSID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[SATI] float NULL,
	[NETO] float NULL,
	[CASH] float NULL,
	[BRUTO] float NULL,
	[ZaposleniID] int NULL,
	[PLZID] int NULL,
	[RED_SATI] float NULL,
	[RED_IZNOS] float NULL,
	[VAN_SATI] float NULL,
	[VAN_STOPA] float NULL,
	[VAN_IZNOS] float NULL,
	[BOL_SATI] float NULL,
	[BOL_STOPA] float NULL,
	[BOL_IZNOS] float NULL,
	[OST_NAZIV] nvarchar(64) NULL,
	[OST_SATI] float NULL,
	[OST_IZNOS] float NULL,
	[PIOR_IZNOS] float NULL,
	[PIOF_IZNOS] float NULL,
	[ZDRR_IZNOS] float NULL,
	[ZDRF_IZNOS] float NULL,
	[NEZR_IZNOS] float NULL,
	[NEZF_IZNOS] float NULL,
	[POR_IZNOS] float NULL,
	[PORN_IZNOS] float NULL,
	[POREZV_IZNOS] float NULL,
	[BRUTOII] float NULL,
	[OB1_NAZIV] nvarchar(64) NULL,
	[OB1_IZNOS] float NULL,
	[OB1_BANKA] nvarchar(64) NULL,
	[OB1_RACUN] nvarchar(64) NULL,
	[OB1_PNB] nvarchar(64) NULL,
	[OB2_NAZIV] nvarchar(64) NULL,
	[OB2_IZNOS] float NULL,
	[OB2_BANKA] nvarchar(64) NULL,
	[OB2_RACUN] nvarchar(64) NULL,
	[OB2_PNB] nvarchar(64) NULL,
	[OB3_NAZIV] nvarchar(64) NULL,
	[OB3_IZNOS] float NULL,
	[OB3_BANKA] nvarchar(64) NULL,
	[OB3_RACUN] nvarchar(64) NULL,
	[OB3_PNB] nvarchar(64) NULL,
	[DOD1_NAZIV] nvarchar(64) NULL,
	[DOD1_IZNOS] float NULL,
	[DOD2_NAZIV] nvarchar(64) NULL,
	[DOD2_IZNOS] float NULL,
	[MASA] float NULL,
	[KoefPorez] float NULL,
	[MINULI] float NULL
)
GO

IF OBJECT_ID(N'dbo.tblNewPlaSta_RS', N'U') IS NULL
CREATE TABLE dbo.tblNewPlaSta_RS (
	[PLSID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[SATI] float NULL,
	[NETO] float NULL,
	[CASH] float NULL,
	[BRUTO] float NULL,
	[ZaposleniID] int NULL,
	[PLZID] int NULL,
	[OB1_NAZIV] nvarchar(64) NULL,
	[OB1_IZNOS] float NULL,
	[OB1_BANKA] nvarchar(64) NULL,
	[OB1_RACUN] nvarchar(64) NULL,
	[OB1_PNB] nvarchar(64) NULL,
	[OB2_NAZIV] nvarchar(64) NULL,
	[OB2_IZNOS] float NULL,
	[OB2_BANKA] nvarchar(64) NULL,
	[OB2_RACUN] nvarchar(64) NULL,
	[OB2_PNB] nvarchar(64) NULL,
	[OB3_NAZIV] nvarchar(64) NULL,
	[OB3_IZNOS] float NULL,
	[OB3_BANKA] nvarchar(64) NULL,
	[OB3_RACUN] nvarchar(64) NULL,
	[OB3_PNB] nvarchar(64) NULL,
	[DOD1_NAZIV] nvarchar(64) NULL,
	[DOD1_IZNOS] float NULL,
	[DOD2_NAZIV] nvarchar(64) NULL,
	[DOD2_IZNOS] float NULL,
	[RED_SATI] float NULL,
	[RED_IZNOS] float NULL,
	[VAN_SATI] float NULL,
	[VAN_STOPA] float NULL,
	[VAN_IZNOS] float NULL,
	[BOL_SATI] float NULL,
	[BOL_STOPA] float NULL,
	[BOL_IZNOS] float NULL,
	[OST_NAZIV] nvarchar(64) NULL,
	[OST_SATI] float NULL,
	[OST_IZNOS] float NULL,
	[PIO_IZNOS] float NULL,
	[ZDR_IZNOS] float NULL,
	[NEZ_IZNOS] float NULL,
	[POR_IZNOS] float NULL,
	[DJE_IZNOS] float NULL,
	[BRUTOII] float NULL,
	[MASA] float NULL
)
GO

IF OBJECT_ID(N'dbo.tblNewPlaZag_FBIH', N'U') IS NULL
CREATE TABLE dbo.tblNewPlaZag_FBIH (
	[PLZID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[GODINA] int NULL,
	[MJESEC] int NULL,
	[DIO] int NULL,
	[DATUM_ISPLATE] datetime NULL,
	[LICNIODBITAK] float NULL
)
GO

IF OBJECT_ID(N'dbo.tblNewPlaZag_RS', N'U') IS NULL
CREATE TABLE dbo.tblNewPlaZag_RS (
	[PLZID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[GODINA] int NULL,
	[MJESEC] int NULL,
	[DIO] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblNews', N'U') IS NULL
CREATE TABLE dbo.tblNews (
	[NewsID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Datum] datetime NULL,
	[Traje] datetime NULL,
	[TitleLoc] nvarchar(255) NULL,
	[SubTitleLoc] nvarchar(255) NULL,
	[TekstLoc] nvarchar(max) NULL,
	[ProjectID] int NULL,
	[OrganizationID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblNomGrupe', N'U') IS NULL
CREATE TABLE dbo.tblNomGrupe (
	[Konto] nvarchar(16) NULL,
	[KONTOISP] nvarchar(16) NULL,
	[KONTOAMO] nvarchar(16) NULL,
	[KONTORAS] nvarchar(16) NULL,
	[NomenklaturaID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblObrJedinice', N'U') IS NULL
CREATE TABLE dbo.tblObrJedinice (
	[ObrJedID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[ObrJedLoc] nvarchar(64) NULL,
	[ObrJedEng] nvarchar(64) NULL
)
GO

IF OBJECT_ID(N'dbo.tblOglasi', N'U') IS NULL
CREATE TABLE dbo.tblOglasi (
	[OglasID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[DatumObjave] datetime NULL,
	[NazivLoc] nvarchar(64) NULL,
	[ObjavljenU] nvarchar(256) NULL,
	[DatumZatvaranja] datetime NULL,
	[TekstLocHTML] nvarchar(max) NULL,
	[ProjectID] int NULL,
	[NazivEng] nvarchar(64) NULL,
	[TekstEngRTF] nvarchar(max) NULL,
	[TekstLocRTF] nvarchar(max) NULL,
	[OrganizationID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblOpisi', N'U') IS NULL
CREATE TABLE dbo.tblOpisi (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[OpisLoc] nvarchar(64) NULL,
	[OpisEng] nvarchar(64) NULL
)
GO

IF OBJECT_ID(N'dbo.tblOrganizations', N'U') IS NULL
CREATE TABLE dbo.tblOrganizations (
	[OrganizationID] int NOT NULL PRIMARY KEY,
	[NoteEng] nvarchar(max) NULL,
	[NoteLoc] nvarchar(max) NULL,
	[NoteEngHTML] nvarchar(max) NULL,
	[NoteLocHTML] nvarchar(max) NULL,
	[NoteEngRTF] nvarchar(max) NULL,
	[NoteLocRTF] nvarchar(max) NULL,
	[ImageFile] nvarchar(128) NULL,
	[LastUpdate] datetime NULL
)
GO

IF OBJECT_ID(N'dbo.tblPartners', N'U') IS NULL
CREATE TABLE dbo.tblPartners (
	[PartnerID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[PartnerName] nvarchar(255) NULL,
	[PartnerJIB] nvarchar(255) NULL,
	[PartnerZip] nvarchar(255) NULL,
	[PartnerAddress] nvarchar(255) NULL,
	[PartnerFax] nvarchar(255) NULL,
	[PartnerCityID] int NULL,
	[PartnerBankAccount1] nvarchar(255) NULL,
	[IDD] nvarchar(255) NULL,
	[PartnerPhone] nvarchar(255) NULL,
	[PartnerEMail] nvarchar(255) NULL,
	[OZNAKA] nvarchar(4000) NULL
)
GO

IF OBJECT_ID(N'dbo.tblPaymentOrders', N'U') IS NULL
CREATE TABLE dbo.tblPaymentOrders (
	[PartnerID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblPaymentOrdersSta_MN', N'U') IS NULL
CREATE TABLE dbo.tblPaymentOrdersSta_MN (
	[StaID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[ZagID] int NULL,
	[DC] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblPaymentOrdersZag_MN', N'U') IS NULL
CREATE TABLE dbo.tblPaymentOrdersZag_MN (
	[ZagID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[knjizeno] bit NULL
)
GO

IF OBJECT_ID(N'dbo.tblPlaSta_FBIH', N'U') IS NULL
CREATE TABLE dbo.tblPlaSta_FBIH (
	[PLSID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[PLZID] int NULL,
	[ZaposleniID] int NULL,
	[OB1_NAZIV] nvarchar(64) NULL,
	[OB1_IZNOS] float NULL,
	[OB1_BANKA] nvarchar(64) NULL,
	[OB1_RACUN] nvarchar(64) NULL,
	[OB1_PNB] nvarchar(64) NULL,
	[OB2_NAZIV] nvarchar(64) NULL,
	[OB2_IZNOS] float NULL,
	[OB2_BANKA] nvarchar(64) NULL,
	[OB2_RACUN] nvarchar(64) NULL,
	[OB2_PNB] nvarchar(64) NULL,
	[OB3_NAZIV] nvarchar(64) NULL,
	[OB3_IZNOS] float NULL,
	[OB3_BANKA] nvarchar(64) NULL,
	[OB3_RACUN] nvarchar(64) NULL,
	[OB3_PNB] nvarchar(64) NULL,
	[DOD1_NAZIV] nvarchar(64) NULL,
	[DOD1_IZNOS] float NULL,
	[DOD2_NAZIV] nvarchar(64) NULL,
	[DOD2_IZNOS] float NULL,
	[RED_SATI] float NULL,
	[RED_IZNOS] float NULL,
	[VAN_SATI] float NULL,
	[VAN_STOPA] float NULL,
	[VAN_IZNOS] float NULL,
	[BOL_SATI] float NULL,
	[BOL_STOPA] float NULL,
	[BOL_IZNOS] float NULL,
	[OST_NAZIV] nvarchar(64) NULL,
	[OST_SATI] float NULL,
	[OST_IZNOS] float NULL,
	[SATI] float NULL,
	[NETO] float NULL,
	[PIOR_IZNOS] float NULL,
	[PIOF_IZNOS] float NULL,
	[ZDRR_IZNOS] float NULL,
	[ZDRF_IZNOS] float NULL,
	[NEZR_IZNOS] float NULL,
	[NEZF_IZNOS] float NULL,
	[POR_IZNOS] float NULL,
	[PORN_IZNOS] float NULL,
	[POREZV_IZNOS] float NULL,
	[BRUTO] float NULL,
	[BRUTOII] float NULL,
	[MASA] float NULL,
	[CASH] float NULL
)
GO

IF OBJECT_ID(N'dbo.tblPlaZag_FBIH', N'U') IS NULL
CREATE TABLE dbo.tblPlaZag_FBIH (
	[PLZID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Godina] int NULL,
	[Mjesec] int NULL,
	[Dio] int NULL,
	[FOND] float NULL,
	[OSNOV] float NULL,
	[PIOR_POSTO] float NULL,
	[ZDRR_POSTO] float NULL,
	[NEZR_POSTO] float NULL,
	[POREZ_POSTO] float NULL,
	[POREZN_POSTO] float NULL,
	[POREZV_POSTO] float NULL,
	[PIOF_POSTO] float NULL,
	[ZDRF_POSTO] float NULL,
	[NEZF_POSTO] float NULL
)
GO

IF OBJECT_ID(N'dbo.tblPoruke', N'U') IS NULL
CREATE TABLE dbo.tblPoruke (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[UserID] int NULL,
	[DelegateID] int NULL,
	[Predmet] nvarchar(64) NULL,
	[Datum] datetime NULL,
	[Tekst] nvarchar(4000) NULL
)
GO

IF OBJECT_ID(N'dbo.tblProjects', N'U') IS NULL
CREATE TABLE dbo.tblProjects (
	[ProjectID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[ProjectShortName] nvarchar(16) NULL,
	[ProjectLongNameLoc] nvarchar(255) NULL,
	[ProjectLongNameEng] nvarchar(255) NULL,
	[BrRacunSpec] nvarchar(255) NULL,
	[BrRacunLoc] nvarchar(255) NULL,
	[Web] int NULL,
	[PrimaryLoanNo] nvarchar(255) NULL,
	[Krediti] int NULL,
	[PosebnoTroskovi] float NULL,
	[ProjectManager] nvarchar(255) NULL,
	[OrganizationID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblProtokol', N'U') IS NULL
CREATE TABLE dbo.tblProtokol (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Godina] int NULL,
	[DatumPrijema] datetime NULL,
	[Predmet] nvarchar(64) NULL,
	[Posiljalac] nvarchar(512) NULL,
	[Primalac] nvarchar(128) NULL,
	[BrojDatumDok] nvarchar(128) NULL,
	[Napomena] nvarchar(4000) NULL,
	[RBR] float NULL
)
GO

IF OBJECT_ID(N'dbo.tblPutniZaposleni', N'U') IS NULL
CREATE TABLE dbo.tblPutniZaposleni (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Datum] datetime NULL,
	[Vozac] nvarchar(64) NULL,
	[Zvanje] nvarchar(64) NULL,
	[UMjesto] nvarchar(64) NULL,
	[Radi] nvarchar(64) NULL,
	[Trajanje] nvarchar(64) NULL,
	[Akontacija] nvarchar(64) NULL,
	[Troskovi] nvarchar(64) NULL,
	[Pravac] nvarchar(64) NULL,
	[U] nvarchar(64) NULL
)
GO

IF OBJECT_ID(N'dbo.tblReconsiliation', N'U') IS NULL
CREATE TABLE dbo.tblReconsiliation (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[ProjectID] int NULL,
	[Datum] datetime NULL,
	[GrantNo] nvarchar(32) NULL,
	[Bank] nvarchar(32) NULL,
	[F5] float NULL,
	[ACCOUNTNO] nvarchar(32) NULL,
	[VALUTA] nvarchar(4) NULL,
	[F1] float NULL,
	[F2] float NULL,
	[F3] float NULL,
	[F4] float NULL,
	[F6] float NULL,
	[F7] float NULL,
	[F8] float NULL,
	[F9] float NULL,
	[F10] float NULL,
	[RNaziv1] nvarchar(32) NULL,
	[RIznos1] float NULL,
	[RNaziv2] nvarchar(32) NULL,
	[RIznos2] float NULL,
	[RNaziv3] nvarchar(32) NULL,
	[RIznos3] float NULL,
	[RNaziv4] nvarchar(32) NULL,
	[RIznos4] float NULL,
	[RNaziv5] nvarchar(32) NULL,
	[RIznos5] float NULL,
	[RNaziv6] nvarchar(32) NULL,
	[RIznos6] float NULL,
	[RNaziv7] nvarchar(32) NULL,
	[RIznos7] float NULL,
	[RNaziv8] nvarchar(32) NULL,
	[RIznos8] float NULL,
	[RNaziv9] nvarchar(32) NULL,
	[RIznos9] float NULL,
	[RTotal] float NULL,
	[P1_Application] nvarchar(32) NULL,
	[P1_Amount] float NULL,
	[P1_Date] datetime NULL,
	[P1_AmountA] float NULL,
	[P2_Application] nvarchar(32) NULL,
	[P2_Amount] float NULL,
	[P2_Date] datetime NULL,
	[P2_AmountA] float NULL,
	[P3_Application] nvarchar(32) NULL,
	[P3_Amount] float NULL,
	[P3_Date] datetime NULL,
	[P3_AmountA] float NULL,
	[Remarks] nvarchar(512) NULL
)
GO

IF OBJECT_ID(N'dbo.tblReports', N'U') IS NULL
CREATE TABLE dbo.tblReports (
	[ReportName] nvarchar(128) NULL
)
GO

IF OBJECT_ID(N'dbo.tblReportsWeb', N'U') IS NULL
CREATE TABLE dbo.tblReportsWeb (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[OrganizationID] int NULL,
	[ProjectID] int NULL,
	[ReportID] int NULL,
	[Private] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblRevolving', N'U') IS NULL
CREATE TABLE dbo.tblRevolving (
	[TenderID] int NULL,
	[PartnerID] int NULL,
	[LokacijaID] int NULL,
	[VrstaKorisnika] nvarchar(255) NULL,
	[VrstaProjekta] nvarchar(255) NULL,
	[KvalifikacijaProjekta] nvarchar(255) NULL,
	[KvalifikacijaPosto] float NULL,
	[NazivProjekta] nvarchar(255) NULL,
	[Napomena] nvarchar(4000) NULL,
	[ProjectID] int NULL,
	[RedniBroj] nvarchar(255) NULL,
	[BrojProtokola] nvarchar(40) NULL,
	[IzvorID] int NULL,
	[SVE] nvarchar(255) NULL,
	[Korisnik] decimal(18, 4) NULL,
	[UGOVORENO] float NULL
)
GO

IF OBJECT_ID(N'dbo.tblRevolvingSituacije', N'U') IS NULL
CREATE TABLE dbo.tblRevolvingSituacije (
	[TenderID] int NULL,
	[Iznos] float NULL
)
GO

IF OBJECT_ID(N'dbo.tblSheme', N'U') IS NULL
CREATE TABLE dbo.tblSheme (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[NAZIV] nvarchar(50) NULL,
	[KONTO] nvarchar(16) NULL,
	[PROJECTID] int NULL,
	[PARTNERID] int NULL,
	[POSTO] float NULL,
	[DP] nvarchar(255) NULL,
	[OPIS] nvarchar(64) NULL,
	[TRANSAKCIJA] nvarchar(255) NULL,
	[IZVORID] int NULL,
	[UgovorID] int NULL,
	[TROSAKID] int NULL,
	[AKTIVNOST] nvarchar(150) NULL,
	[OBRJEDID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblSingles', N'U') IS NULL
CREATE TABLE dbo.tblSingles (
	[ID] int NOT NULL PRIMARY KEY,
	[Z_PrevDest] nvarchar(256) NULL,
	[ObmetroPath] nvarchar(255) NULL,
	[WEB_OrganizationID] int NULL,
	[WEB_SendType] nvarchar(255) NULL,
	[WEB_NoteEng] nvarchar(255) NULL,
	[WEB_NoteLoc] nvarchar(255) NULL,
	[WEB_NoteEngHTML] nvarchar(max) NULL,
	[WEB_NoteLocHTML] nvarchar(max) NULL,
	[WEB_NoteEngRTF] nvarchar(max) NULL,
	[WEB_NoteLocRTF] nvarchar(max) NULL,
	[WEB_ImageFile] nvarchar(255) NULL,
	[ShortName] nvarchar(32) NULL,
	[Major] int NULL,
	[Minor] int NULL,
	[Build] int NULL,
	[AppNo] nvarchar(16) NULL,
	[Name] nvarchar(1024) NULL,
	[Address] nvarchar(64) NULL,
	[City] nvarchar(64) NULL,
	[Country] nvarchar(64) NULL,
	[Phone] nvarchar(32) NULL,
	[Fax] nvarchar(32) NULL,
	[EMail] nvarchar(32) NULL,
	[WWW] nvarchar(32) NULL,
	[Director] nvarchar(64) NULL,
	[Z_Password] nvarchar(256) NULL,
	[Kurs] float NULL,
	[Currency] nvarchar(4) NULL,
	[JIB] nvarchar(16) NULL,
	[Lokalizacija] int NULL,
	[Bank] nvarchar(32) NULL,
	[Account] nvarchar(32) NULL,
	[Sistem] int NULL,
	[ImportExcel] int NULL,
	[TestKey] int NULL,
	[OnLineFirma] nvarchar(100) NULL,
	[Osnovica] float NULL,
	[PLACE_FIRMA] nvarchar(128) NULL,
	[PLACE_FIRMA_SIFOPCINE] nvarchar(8) NULL,
	[PLACE_FIRMA_STARIBROJ] nvarchar(32) NULL,
	[PL_MN_PIO] nvarchar(32) NULL,
	[PL_MN_POREZ] nvarchar(32) NULL,
	[PL_MN_PRIREZ] nvarchar(32) NULL,
	[PL_MN_OB_PIO] nvarchar(16) NULL,
	[PL_MN_TR_PIO] nvarchar(16) NULL,
	[PL_MN_OB_POREZ] nvarchar(16) NULL,
	[PL_MN_TR_POREZ] nvarchar(16) NULL,
	[PL_MN_OB_PRIREZ] nvarchar(16) NULL,
	[PL_MN_TR_PRIREZ] nvarchar(16) NULL,
	[PL_MN_OB_NETO] nvarchar(16) NULL,
	[PL_MN_TR_NETO] nvarchar(16) NULL,
	[FMRFakture] int NULL,
	[Virman_Visina] int NULL,
	[Virman_PF] int NULL,
	[ObaveznoProtukonto] int NULL,
	[ABS_IZNOS] int NULL,
	[UseAutoConvert] int NULL,
	[CurrencyAutoConvert] nvarchar(3) NULL,
	[VrstaUnosa] int NULL,
	[KR_KontoObav] nvarchar(16) NULL,
	[KR_KontoPotGla] nvarchar(16) NULL,
	[KR_KontoPotKam] nvarchar(16) NULL,
	[KR_KontoPrihKam] nvarchar(16) NULL,
	[KR_KontoDugKred] nvarchar(16) NULL,
	[KR_VNObaveze] nvarchar(4) NULL,
	[KR_VNPotrazivanja] nvarchar(4) NULL,
	[KR_KontoKNSPot] nvarchar(16) NULL,
	[KR_KontoKNSPrih] nvarchar(16) NULL,
	[KR_KNS] float NULL,
	[KR_KNSDani] int NULL,
	[SIF_DJELAT] nvarchar(20) NULL,
	[NadleznoMinistarstvo] nvarchar(64) NULL,
	[PotrosackaJedinica] nvarchar(64) NULL,
	[SjedistePotrosackeJedinice] nvarchar(64) NULL,
	[OrganizacijskiKod] nvarchar(16) NULL,
	[FunkcionalniKod] nvarchar(16) NULL,
	[UDKonto] nvarchar(16) NULL,
	[UDKontoTrosak] nvarchar(16) NULL,
	[UDKontoZDRO] nvarchar(16) NULL,
	[UDKontoZDRT] nvarchar(16) NULL,
	[UDKontoPIOO] nvarchar(16) NULL,
	[UDKontoPIOT] nvarchar(16) NULL,
	[UDKontoPorezO] nvarchar(16) NULL,
	[UDKontoPorezT] nvarchar(16) NULL,
	[UDKontoPORNO] nvarchar(16) NULL,
	[UDKontoPORNT] nvarchar(16) NULL,
	[UDKontoPORVO] nvarchar(16) NULL,
	[UDKontoPORVT] nvarchar(16) NULL,
	[OstaviKonto] int NULL,
	[DodOpis] smallint NULL,
	[Z_DstID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblSitni', N'U') IS NULL
CREATE TABLE dbo.tblSitni (
	[Sifra] int NULL,
	[NazivLoc] nvarchar(64) NULL,
	[NazivEng] nvarchar(64) NULL,
	[KOL] float NULL,
	[CIJENA] float NULL,
	[IZNOS] float NULL
)
GO

IF OBJECT_ID(N'dbo.tblSQLExplorer', N'U') IS NULL
CREATE TABLE dbo.tblSQLExplorer (
	[Tekst] nvarchar(4000) NULL
)
GO

IF OBJECT_ID(N'dbo.tblSSMaster', N'U') IS NULL
CREATE TABLE dbo.tblSSMaster (
	[SSID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[VNID] nvarchar(4) NULL,
	[Nalog] int NULL,
	[knjizeno] bit NULL,
	[DatNalog] datetime NULL,
	[Dok] nvarchar(32) NULL,
	[DatDok] datetime NULL,
	[Duguje] float NULL,
	[Potrazuje] float NULL,
	[OpisLoc] nvarchar(64) NULL,
	[OpisEng] nvarchar(64) NULL,
	[Sifra] int NULL,
	[PROTUKONTO] nvarchar(16) NULL,
	[PartnerID] int NULL,
	[PDVDA] float NULL,
	[PDVNE] float NULL
)
GO

IF OBJECT_ID(N'dbo.tblStalnaSredstva', N'U') IS NULL
CREATE TABLE dbo.tblStalnaSredstva (
	[Sifra] int NULL,
	[NazivLoc] nvarchar(64) NULL,
	[NazivEng] nvarchar(64) NULL,
	[InvBroj] nvarchar(255) NULL,
	[ProjekatID] int NULL,
	[DatNabavke] datetime NULL,
	[NomGrupaID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblStatusTip', N'U') IS NULL
CREATE TABLE dbo.tblStatusTip (
	[StatusID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[StatusLoc] nvarchar(64) NULL,
	[StatusEng] nvarchar(64) NULL,
	[StatusSys] nvarchar(8) NULL
)
GO

IF OBJECT_ID(N'dbo.tblTelefoni', N'U') IS NULL
CREATE TABLE dbo.tblTelefoni (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Datum] datetime NULL,
	[Telefon] nvarchar(30) NULL,
	[Zvao] nvarchar(50) NULL,
	[ZaposleniID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblTenderi', N'U') IS NULL
CREATE TABLE dbo.tblTenderi (
	[TenderID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[ObrJedID] int NULL,
	[SignedOn] datetime NULL,
	[WBCode] nvarchar(64) NULL,
	[NazivLoc] nvarchar(64) NULL,
	[NazivEng] nvarchar(64) NULL,
	[ProjectID] int NULL,
	[PL_Fond] float NULL,
	[PartnerID] int NULL,
	[GradID] int NULL,
	[Ugovoreno] float NULL,
	[Aneks] float NULL,
	[CompletedPlan] datetime NULL,
	[Archive] datetime NULL,
	[NoDatePlan] datetime NULL,
	[Received] datetime NULL,
	[TMPCurrentStatus] int NULL,
	[OpisLoc] nvarchar(64) NULL,
	[OpisEng] nvarchar(64) NULL,
	[Slika] nvarchar(255) NULL,
	[Slika2] nvarchar(255) NULL,
	[KR_Metod] int NULL,
	[KR_VrstaObracuna] int NULL,
	[KR_Kamata] float NULL,
	[KR_EurBor] float NULL,
	[KR_NoPayments] int NULL,
	[KR_PrvaGlavnica] datetime NULL,
	[KR_PrvaKamata] datetime NULL,
	[NODate] datetime NULL,
	[Completed] datetime NULL,
	[tmpIzvor] int NULL,
	[KR_Privremeni] smallint NULL,
	[Datum] datetime NULL,
	[Isplata] float NULL,
	[Glavnica] float NULL,
	[Kamata] float NULL,
	[KNS] float NULL,
	[Zatvoreno] float NULL,
	[VN] nvarchar(255) NULL,
	[NALOG] int NULL,
	[BALANCE] float NULL,
	[Rata] int NULL,
	[TrosakID] int NULL,
	[AktivnostID] int NULL,
	[Canceled] datetime NULL,
	[PL_User] int NULL,
	[Zabiljeske] nvarchar(4000) NULL,
	[TipUgovorID] int NULL,
	[JM] nvarchar(4) NULL,
	[Kol] float NULL,
	[SignedOnPlan] datetime NULL,
	[DefaultSOE] int NULL,
	[Upozorenje] nvarchar(128) NULL
)
GO

IF OBJECT_ID(N'dbo.tblTenderiBudget', N'U') IS NULL
CREATE TABLE dbo.tblTenderiBudget (
	[IznosKM] float NULL,
	[TenderID] int NULL,
	[IzvorID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblTenderiDokumenti', N'U') IS NULL
CREATE TABLE dbo.tblTenderiDokumenti (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[TenderID] int NULL,
	[Datum2] datetime NULL,
	[Opis] nvarchar(64) NULL,
	[Zavreno] bit NULL,
	[Datum1] datetime NULL
)
GO

IF OBJECT_ID(N'dbo.tblTenderiFinansiraneAktivnosti', N'U') IS NULL
CREATE TABLE dbo.tblTenderiFinansiraneAktivnosti (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Fond] decimal(18, 4) NULL,
	[Korisnik] decimal(18, 4) NULL,
	[Ostali] decimal(18, 4) NULL,
	[Opis] nvarchar(1000) NULL,
	[Aktivnost] nvarchar(150) NULL,
	[Dokaz] nvarchar(10) NULL,
	[Arhiva] nvarchar(100) NULL,
	[TenderID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblTenderiGodIzvjestaji', N'U') IS NULL
CREATE TABLE dbo.tblTenderiGodIzvjestaji (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[TenderID] int NULL,
	[Datum] datetime NULL,
	[Godina] int NULL,
	[Komentar] nvarchar(255) NULL
)
GO

IF OBJECT_ID(N'dbo.tblTenderiKupci', N'U') IS NULL
CREATE TABLE dbo.tblTenderiKupci (
	[ProjectID] int NULL,
	[TenderID] int NULL,
	[WBCode] nvarchar(64) NULL,
	[Z_BROJ] nvarchar(255) NULL,
	[NazivLoc] nvarchar(64) NULL,
	[Z_DATUM] datetime NULL,
	[Z_KM_UKUPNO] decimal(18, 4) NULL,
	[LocationID] int NULL,
	[PartnerID] int NULL,
	[E_POLUGOD] int NULL,
	[F03_DATUM_PRIJEMA] datetime NULL,
	[F03_DATUM_DOSTAVE] datetime NULL,
	[F05_DATUM_DOC] datetime NULL,
	[F08_DATUM_DOSTAVE] datetime NULL,
	[F08_DATUM_ZAPRIMANJA] datetime NULL,
	[F09_BROJ] nvarchar(255) NULL,
	[F09_DATUM] datetime NULL,
	[F09_DATUM_ZAPRIMANJA] datetime NULL,
	[F09_DATUM_KOPIJE] datetime NULL,
	[F10_DATUM_DOSTAVE] datetime NULL,
	[F10_BROJ] nvarchar(255) NULL,
	[F10_DATUM] datetime NULL,
	[F10_KOR_BROJ] nvarchar(255) NULL,
	[F10_KOR_DATUM] datetime NULL,
	[F10_DATUM_FIN] datetime NULL,
	[F10_DATUM_ZAPRIMANJA] datetime NULL,
	[F11_NIJE] nvarchar(255) NULL,
	[F12_DATUM_IZDAVANJA] datetime NULL,
	[F12_DATUM_PRIJEMA] datetime NULL,
	[F12_DATUM_DOSTAVA] datetime NULL,
	[F14_DATUM_DOC] datetime NULL,
	[F15_BROJ_DANA] nvarchar(255) NULL,
	[F16_KAMATA] float NULL,
	[F16_DATUM_ISTORIJAT] datetime NULL,
	[F16_DATUM_CBBH] datetime NULL,
	[F17_DATUM] datetime NULL,
	[F18_IZNOS] float NULL,
	[F18_IZNOSA] float NULL,
	[F19_DATUM] datetime NULL,
	[F20_IZVRSENA] nvarchar(255) NULL,
	[F20_RAZLOG] nvarchar(255) NULL,
	[F11_DATUM] datetime NULL,
	[F11_IZNOS] float NULL,
	[F09_DATUM_D] datetime NULL,
	[Vrsta] int NULL,
	[A_KAT_OTPAD] nvarchar(20) NULL,
	[A_SIFDJELATNOSTI] nvarchar(10) NULL,
	[A_NAZDJELATNOSTI] nvarchar(50) NULL,
	[A_KATEGORIJA] nvarchar(20) NULL,
	[A_PRED_IME] nvarchar(30) NULL,
	[A_PRED_TELEFON] nvarchar(20) NULL,
	[A_PRED_EMAIL] nvarchar(50) NULL,
	[Napomena] nvarchar(4000) NULL,
	[A_PREN_NAZIV] nvarchar(30) NULL,
	[Z_IZDATUM] datetime NULL,
	[Z_STATUS] nvarchar(255) NULL,
	[Z_DOPUNA] nvarchar(255) NULL,
	[A_KM] decimal(18, 4) NULL,
	[A_OPCA_KM] decimal(18, 4) NULL,
	[ID_BROJ] nvarchar(255) NULL,
	[ID_DATUM] datetime NULL,
	[E_KMO] decimal(18, 4) NULL,
	[E_KMP] decimal(18, 4) NULL,
	[K_PS] nvarchar(255) NULL,
	[K_KU] nvarchar(255) NULL,
	[K_PR] nvarchar(255) NULL,
	[K_ZS] nvarchar(255) NULL,
	[K_UK] decimal(18, 4) NULL,
	[K_KM] decimal(18, 4) NULL,
	[K_PRILOG] nvarchar(255) NULL,
	[K_BROJ3] nvarchar(255) NULL,
	[K_PROIZVODJAC3] nvarchar(255) NULL,
	[K_PROIZVODJAC2] nvarchar(255) NULL,
	[K_PROIZVODJAC1] nvarchar(255) NULL,
	[A_PAPIR_UU] decimal(18, 4) NULL,
	[A_PAPIR_UP] decimal(18, 4) NULL,
	[A_PAPIR_UI] decimal(18, 4) NULL,
	[A_PLASTIKA_UU] decimal(18, 4) NULL,
	[A_PLASTIKA_UP] decimal(18, 4) NULL,
	[A_PLASTIKA_UI] decimal(18, 4) NULL,
	[A_DRVO_UU] decimal(18, 4) NULL,
	[A_DRVO_UP] decimal(18, 4) NULL,
	[A_DRVO_UI] decimal(18, 4) NULL,
	[A_METAL_UU] decimal(18, 4) NULL,
	[A_METAL_UP] decimal(18, 4) NULL,
	[A_METAL_UI] decimal(18, 4) NULL,
	[A_KOMPOZIT_UU] decimal(18, 4) NULL,
	[A_KOMPOZIT_UP] decimal(18, 4) NULL,
	[A_KOMPOZIT_UI] decimal(18, 4) NULL,
	[A_MJESANI_UU] decimal(18, 4) NULL,
	[A_MJESANI_UP] decimal(18, 4) NULL,
	[A_MJESANI_UI] decimal(18, 4) NULL,
	[A_STAKLO_UU] decimal(18, 4) NULL,
	[A_STAKLO_UP] decimal(18, 4) NULL,
	[A_STAKLO_UI] decimal(18, 4) NULL,
	[A_OPASNI_UU] decimal(18, 4) NULL,
	[A_OPASNI_UP] decimal(18, 4) NULL,
	[A_OPASNI_UI] decimal(18, 4) NULL,
	[A_PREN_REG] nvarchar(20) NULL,
	[A_PREN_TELEFON] nvarchar(20) NULL,
	[Ugovoreno] float NULL,
	[Z_KM_OBAVEZA] float NULL,
	[E_PNB_OPCA] nvarchar(255) NULL,
	[E_PNB_POSEBNA] nvarchar(255) NULL,
	[NazivEng] nvarchar(64) NULL,
	[Aneks] float NULL,
	[F12_BROJ] nvarchar(255) NULL,
	[Z_Nacin] nvarchar(255) NULL,
	[Potpisan] datetime NULL,
	[Z_KONTAKT] nvarchar(255) NULL,
	[F16_KAMATANULA] float NULL,
	[OBMETRO] nvarchar(50) NULL,
	[UserID] int NULL,
	[A_PRED_FUNKCIJA] nvarchar(30) NULL,
	[A_PREN_EMAIL] nvarchar(50) NULL,
	[A_PAPIR_PS] decimal(18, 4) NULL,
	[A_PAPIR_PL_NEP_FBIH] decimal(18, 4) NULL,
	[A_PAPIR_PL_NEP_RS] decimal(18, 4) NULL,
	[A_PAPIR_PL_NEP_BD] decimal(18, 4) NULL,
	[A_PAPIR_PL_POV_FBIH] decimal(18, 4) NULL,
	[A_PAPIR_PL_POV_RS] decimal(18, 4) NULL,
	[A_PAPIR_PL_POV_BD] decimal(18, 4) NULL,
	[A_PAPIR_ZS] decimal(18, 4) NULL,
	[A_PLASTIKA_PS] decimal(18, 4) NULL,
	[A_PLASTIKA_PL_NEP_FBIH] decimal(18, 4) NULL,
	[A_PLASTIKA_PL_NEP_RS] decimal(18, 4) NULL,
	[A_PLASTIKA_PL_NEP_BD] decimal(18, 4) NULL,
	[A_PLASTIKA_PL_POV_FBIH] decimal(18, 4) NULL,
	[A_PLASTIKA_PL_POV_RS] decimal(18, 4) NULL,
	[A_PLASTIKA_PL_POV_BD] decimal(18, 4) NULL,
	[A_PLASTIKA_ZS] decimal(18, 4) NULL,
	[A_DRVO_PS] decimal(18, 4) NULL,
	[A_DRVO_PL_NEP_FBIH] decimal(18, 4) NULL,
	[A_DRVO_PL_NEP_RS] decimal(18, 4) NULL,
	[A_DRVO_PL_NEP_BD] decimal(18, 4) NULL,
	[A_DRVO_PL_POV_FBIH] decimal(18, 4) NULL,
	[A_DRVO_PL_POV_RS] decimal(18, 4) NULL,
	[A_DRVO_PL_POV_BD] decimal(18, 4) NULL,
	[A_DRVO_ZS] decimal(18, 4) NULL,
	[A_METAL_PS] decimal(18, 4) NULL,
	[A_METAL_PL_NEP_FBIH] decimal(18, 4) NULL,
	[A_METAL_PL_NEP_RS] decimal(18, 4) NULL,
	[A_METAL_PL_NEP_BD] decimal(18, 4) NULL,
	[A_METAL_PL_POV_FBIH] decimal(18, 4) NULL,
	[A_METAL_PL_POV_RS] decimal(18, 4) NULL,
	[A_METAL_PL_POV_BD] decimal(18, 4) NULL,
	[A_METAL_ZS] decimal(18, 4) NULL,
	[A_KOMPOZIT_PS] decimal(18, 4) NULL,
	[A_KOMPOZIT_PL_NEP_FBIH] decimal(18, 4) NULL,
	[A_KOMPOZIT_PL_NEP_RS] decimal(18, 4) NULL,
	[A_KOMPOZIT_PL_NEP_BD] decimal(18, 4) NULL,
	[A_KOMPOZIT_PL_POV_FBIH] decimal(18, 4) NULL,
	[A_KOMPOZIT_PL_POV_RS] decimal(18, 4) NULL,
	[A_KOMPOZIT_PL_POV_BD] decimal(18, 4) NULL,
	[A_KOMPOZIT_ZS] decimal(18, 4) NULL,
	[A_MJESANI_PS] decimal(18, 4) NULL,
	[A_MJESANI_PL_NEP_FBIH] decimal(18, 4) NULL,
	[A_MJESANI_PL_NEP_RS] decimal(18, 4) NULL,
	[A_MJESANI_PL_NEP_BD] decimal(18, 4) NULL,
	[A_MJESANI_PL_POV_FBIH] decimal(18, 4) NULL,
	[A_MJESANI_PL_POV_RS] decimal(18, 4) NULL,
	[A_MJESANI_PL_POV_BD] decimal(18, 4) NULL,
	[A_MJESANI_ZS] decimal(18, 4) NULL,
	[A_STAKLO_PS] decimal(18, 4) NULL,
	[A_STAKLO_PL_NEP_FBIH] decimal(18, 4) NULL,
	[A_STAKLO_PL_NEP_RS] decimal(18, 4) NULL,
	[A_STAKLO_PL_NEP_BD] decimal(18, 4) NULL,
	[A_STAKLO_PL_POV_FBIH] decimal(18, 4) NULL,
	[A_STAKLO_PL_POV_RS] decimal(18, 4) NULL,
	[A_STAKLO_PL_POV_BD] decimal(18, 4) NULL,
	[A_STAKLO_ZS] decimal(18, 4) NULL,
	[A_OPASNI_PS] decimal(18, 4) NULL,
	[A_OPASNI_PL_NEP_FBIH] decimal(18, 4) NULL,
	[A_OPASNI_PL_NEP_RS] decimal(18, 4) NULL,
	[A_OPASNI_PL_NEP_BD] decimal(18, 4) NULL,
	[A_OPASNI_PL_POV_FBIH] decimal(18, 4) NULL,
	[A_OPASNI_PL_POV_RS] decimal(18, 4) NULL,
	[A_OPASNI_PL_POV_BD] decimal(18, 4) NULL,
	[A_OPASNI_ZS] decimal(18, 4) NULL,
	[A_KOEF_PAPIR] decimal(18, 4) NULL,
	[A_KOEF_PLASTIKA] decimal(18, 4) NULL,
	[A_KOEF_DRVO] decimal(18, 4) NULL,
	[A_KOEF_METAL] decimal(18, 4) NULL,
	[A_KOEF_KOMPOZIT] decimal(18, 4) NULL,
	[A_KOEF_MJESANI] decimal(18, 4) NULL,
	[A_KOEF_STAKLO] decimal(18, 4) NULL,
	[A_KOEF_OPASNI] decimal(18, 4) NULL,
	[A_KOEF_NAC] decimal(18, 4) NULL,
	[A_OPCA_KOEF] decimal(18, 4) NULL,
	[A_TONE_PAPIR] decimal(18, 4) NULL,
	[A_TONE_PLASTIKA] decimal(18, 4) NULL,
	[A_TONE_DRVO] decimal(18, 4) NULL,
	[A_TONE_METAL] decimal(18, 4) NULL,
	[A_TONE_KOMPOZIT] decimal(18, 4) NULL,
	[A_TONE_MJESANI] decimal(18, 4) NULL,
	[A_TONE_STAKLO] decimal(18, 4) NULL,
	[A_TONE_OPASNI] decimal(18, 4) NULL,
	[A_KM_PAPIR] decimal(18, 4) NULL,
	[A_KM_PLASTIKA] decimal(18, 4) NULL,
	[A_KM_DRVO] decimal(18, 4) NULL,
	[A_KM_METAL] decimal(18, 4) NULL,
	[A_KM_KOMPOZIT] decimal(18, 4) NULL,
	[A_KM_MJESANI] decimal(18, 4) NULL,
	[A_KM_STAKLO] decimal(18, 4) NULL,
	[A_KM_OPASNI] decimal(18, 4) NULL,
	[A_TONE] decimal(18, 4) NULL,
	[E_KOM_VELIKI] decimal(18, 4) NULL,
	[E_KOM_HLADJENJE] decimal(18, 4) NULL,
	[E_KOM_MALI] decimal(18, 4) NULL,
	[E_KOM_IT] decimal(18, 4) NULL,
	[E_KOM_MONITORI] decimal(18, 4) NULL,
	[E_KOM_SIROKE] decimal(18, 4) NULL,
	[E_KOM_TV] decimal(18, 4) NULL,
	[E_KOM_OSVJETLJENJE] decimal(18, 4) NULL,
	[E_KOM_SIJALICE] decimal(18, 4) NULL,
	[E_KOM_ALATI] decimal(18, 4) NULL,
	[E_KOM_IGRACKE] decimal(18, 4) NULL,
	[E_KOM_MEDICINSKI] decimal(18, 4) NULL,
	[E_KOM_NADZOR] decimal(18, 4) NULL,
	[E_KOM_AUTOMATI] decimal(18, 4) NULL,
	[E_KOEFO_VELIKI] decimal(18, 4) NULL,
	[E_KOEFO_HLADJENJE] decimal(18, 4) NULL,
	[E_KOEFO_MALI] decimal(18, 4) NULL,
	[E_KOEFO_IT] decimal(18, 4) NULL,
	[E_KOEFO_MONITORI] decimal(18, 4) NULL,
	[E_KOEFO_SIROKE] decimal(18, 4) NULL,
	[E_KOEFO_TV] decimal(18, 4) NULL,
	[E_KOEFO_OSVJETLJENJE] decimal(18, 4) NULL,
	[E_KOEFO_SIJALICE] decimal(18, 4) NULL,
	[E_KOEFO_ALATI] decimal(18, 4) NULL,
	[E_KOEFO_IGRACKE] decimal(18, 4) NULL,
	[E_KOEFO_MEDICINSKI] decimal(18, 4) NULL,
	[E_KOEFO_NADZOR] decimal(18, 4) NULL,
	[E_KOEFO_AUTOMATI] decimal(18, 4) NULL,
	[E_KMO_VELIKI] decimal(18, 4) NULL,
	[E_KMO_HLADJENJE] decimal(18, 4) NULL,
	[E_KMO_MALI] decimal(18, 4) NULL,
	[E_KMO_IT] decimal(18, 4) NULL,
	[E_KMO_MONITORI] decimal(18, 4) NULL,
	[E_KMO_SIROKE] decimal(18, 4) NULL,
	[E_KMO_TV] decimal(18, 4) NULL,
	[E_KMO_OSVJETLJENJE] decimal(18, 4) NULL,
	[E_KMO_SIJALICE] decimal(18, 4) NULL,
	[E_KMO_ALATI] decimal(18, 4) NULL,
	[E_KMO_IGRACKE] decimal(18, 4) NULL,
	[E_KMO_MEDICINSKI] decimal(18, 4) NULL,
	[E_KMO_NADZOR] decimal(18, 4) NULL,
	[E_KMO_AUTOMATI] decimal(18, 4) NULL,
	[E_KOEFP_VELIKI] decimal(18, 4) NULL,
	[E_KOEFP_HLADJENJE] decimal(18, 4) NULL,
	[E_KOEFP_MALI] decimal(18, 4) NULL,
	[E_KOEFP_IT] decimal(18, 4) NULL,
	[E_KOEFP_MONITORI] decimal(18, 4) NULL,
	[E_KOEFP_SIROKE] decimal(18, 4) NULL,
	[E_KOEFP_TV] decimal(18, 4) NULL,
	[E_KOEFP_OSVJETLJENJE] decimal(18, 4) NULL,
	[E_KOEFP_SIJALICE] decimal(18, 4) NULL,
	[E_KOEFP_ALATI] decimal(18, 4) NULL,
	[E_KOEFP_IGRACKE] decimal(18, 4) NULL,
	[E_KOEFP_MEDICINSKI] decimal(18, 4) NULL,
	[E_KOEFP_NADZOR] decimal(18, 4) NULL,
	[E_KOEFP_AUTOMATI] decimal(18, 4) NULL,
	[E_KMP_VELIKI] decimal(18, 4) NULL,
	[E_KMP_HLADJENJE] decimal(18, 4) NULL,
	[E_KMP_MALI] decimal(18, 4) NULL,
	[E_KMP_IT] decimal(18, 4) NULL,
	[E_KMP_MONITORI] decimal(18, 4) NULL,
	[E_KMP_SIROKE] decimal(18, 4) NULL,
	[E_KMP_TV] decimal(18, 4) NULL,
	[E_KMP_OSVJETLJENJE] decimal(18, 4) NULL,
	[E_KMP_SIJALICE] decimal(18, 4) NULL,
	[E_KMP_ALATI] decimal(18, 4) NULL,
	[E_KMP_IGRACKE] decimal(18, 4) NULL,
	[E_KMP_MEDICINSKI] decimal(18, 4) NULL,
	[E_KMP_NADZOR] decimal(18, 4) NULL,
	[E_KMP_AUTOMATI] decimal(18, 4) NULL,
	[E_KM] decimal(18, 4) NULL,
	[K_KOEF] decimal(18, 4) NULL,
	[Z_IZBROJ] nvarchar(255) NULL,
	[Z_KM_POPUST] float NULL,
	[Z_KM_SO2] float NULL,
	[Z_KM_NO2] float NULL,
	[Z_KM_PRASINA] float NULL,
	[Z_NAPOMENARJESENJE] nvarchar(max) NULL,
	[Z_KMA_Proizvodnja] float NULL,
	[Z_KMA_Faktor] float NULL,
	[Z_KMA_Emisija] float NULL,
	[Z_KMA_Naknada] float NULL,
	[Z_ODBROJ] nvarchar(255) NULL,
	[Z_MJERITELJ] nvarchar(255) NULL,
	[Z_VRSTAMJERENJA] nvarchar(255) NULL,
	[Z_ODDATUM] datetime NULL,
	[Z_ODNIVO] nvarchar(255) NULL,
	[Z_GRANA] nvarchar(255) NULL,
	[Z_PODGRANA] nvarchar(255) NULL,
	[Z_AKTIVNOST] nvarchar(255) NULL,
	[Z_SIFPOSTROJENJA] nvarchar(255) NULL,
	[K_BROJ1] nvarchar(255) NULL,
	[K_BROJ2] nvarchar(255) NULL,
	[E_POSTO] float NULL,
	[E_POSTO_KM] float NULL,
	[AE_NEPLACANJE] nvarchar(255) NULL,
	[F_LINK] nvarchar(255) NULL,
	[Z_PRAVNA] nvarchar(255) NULL,
	[Prijavljen] datetime NULL,
	[Zavrsen] datetime NULL,
	[Arhiviran] datetime NULL,
	[UgovorDobaljacID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblTenderiKupciEE', N'U') IS NULL
CREATE TABLE dbo.tblTenderiKupciEE (
	[RazredID] nvarchar(10) NULL,
	[PlasiranoFBIH] decimal(18, 4) NULL,
	[PlasiranoRS] decimal(18, 4) NULL,
	[PlasiranoBD] decimal(18, 4) NULL,
	[TenderID] int NULL,
	[Uvezeno] decimal(18, 4) NULL,
	[Proizvedeno] decimal(18, 4) NULL,
	[Izvezeno] decimal(18, 4) NULL,
	[Tezina] decimal(18, 4) NULL,
	[PodRazredID] nvarchar(10) NULL,
	[TarifniBroj] nvarchar(20) NULL,
	[PocStanje] decimal(18, 4) NULL,
	[ZakStanje] decimal(18, 4) NULL
)
GO

IF OBJECT_ID(N'dbo.tblTenderiKupciIspusti', N'U') IS NULL
CREATE TABLE dbo.tblTenderiKupciIspusti (
	[SO2_E] nvarchar(255) NULL,
	[SO2_ET] nvarchar(255) NULL,
	[SO2_P] nvarchar(255) NULL,
	[SO2_N1] nvarchar(255) NULL,
	[SO2_K1] nvarchar(255) NULL,
	[SO2_K2] nvarchar(255) NULL,
	[SO2_K3] nvarchar(255) NULL,
	[SO2_N] nvarchar(255) NULL,
	[NO2_E] nvarchar(255) NULL,
	[NO2_ET] nvarchar(255) NULL,
	[NO2_P] nvarchar(255) NULL,
	[NO2_N1] nvarchar(255) NULL,
	[NO2_K1] nvarchar(255) NULL,
	[NO2_K2] nvarchar(255) NULL,
	[NO2_K3] nvarchar(255) NULL,
	[NO2_N] nvarchar(255) NULL,
	[PR_E] nvarchar(255) NULL,
	[PR_ET] nvarchar(255) NULL,
	[PR_P] nvarchar(255) NULL,
	[PR_N1] nvarchar(255) NULL,
	[PR_K1] nvarchar(255) NULL,
	[PR_K2] nvarchar(255) NULL,
	[PR_K3] nvarchar(255) NULL,
	[PR_N] nvarchar(255) NULL,
	[TOTAL] float NULL,
	[Ispust] nvarchar(255) NULL,
	[Naziv] nvarchar(50) NULL,
	[TenderID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblTenderiOpcine', N'U') IS NULL
CREATE TABLE dbo.tblTenderiOpcine (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[TenderID] int NULL,
	[Datum] datetime NULL,
	[Opcina_Iznos] float NULL,
	[PCU_Iznos] float NULL,
	[Opis] nvarchar(64) NULL,
	[Opcina_Avans] nvarchar(255) NULL,
	[PCU_Avans] nvarchar(255) NULL
)
GO

IF OBJECT_ID(N'dbo.tblTenderiOtplatni', N'U') IS NULL
CREATE TABLE dbo.tblTenderiOtplatni (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[RBr] float NULL,
	[Datum] datetime NULL,
	[Isplata] float NULL,
	[Glavnica] float NULL,
	[Kamata] float NULL,
	[KNS] float NULL,
	[VN] nvarchar(4) NULL,
	[Nalog] int NULL,
	[Balance] float NULL,
	[TenderID] int NULL,
	[Zatvoreno] float NULL,
	[Napomena] nvarchar(200) NULL
)
GO

IF OBJECT_ID(N'dbo.tblTenderiPosto', N'U') IS NULL
CREATE TABLE dbo.tblTenderiPosto (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Plan] float NULL,
	[TenderID] int NULL,
	[IzvorID] int NULL,
	[Posto] float NULL
)
GO

IF OBJECT_ID(N'dbo.tblTipDefinicije', N'U') IS NULL
CREATE TABLE dbo.tblTipDefinicije (
	[TipID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[ProjectID] int NULL,
	[TipType] int NULL,
	[TipNazivEng] nvarchar(64) NULL,
	[TipNazivLoc] nvarchar(64) NULL,
	[Izbornik] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblTipIzbornik', N'U') IS NULL
CREATE TABLE dbo.tblTipIzbornik (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[TipID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblTipPodaci', N'U') IS NULL
CREATE TABLE dbo.tblTipPodaci (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[TipID] int NULL,
	[TenderID] int NULL,
	[Broj] datetime NULL,
	[Tekst] datetime NULL,
	[Datum] datetime NULL,
	[Napomena] nvarchar(128) NULL
)
GO

IF OBJECT_ID(N'dbo.tblTipUgovora', N'U') IS NULL
CREATE TABLE dbo.tblTipUgovora (
	[TipUgovoraID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[TipUgovoraNazivLoc] nvarchar(64) NULL,
	[TipUgovoraNazivEng] nvarchar(64) NULL
)
GO

IF OBJECT_ID(N'dbo.tblTransakcije', N'U') IS NULL
CREATE TABLE dbo.tblTransakcije (
	[TransakcijaID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[TransakcijaNazivLoc] nvarchar(255) NULL,
	[TransakcijaNazivEng] nvarchar(255) NULL
)
GO

IF OBJECT_ID(N'dbo.tblTroskovi', N'U') IS NULL
CREATE TABLE dbo.tblTroskovi (
	[TrosakID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[TrosakGrupaID] int NULL,
	[TrosakNazivLOC] nvarchar(255) NULL,
	[TrosakNazivENG] nvarchar(255) NULL
)
GO

IF OBJECT_ID(N'dbo.tblTroskoviGrupe', N'U') IS NULL
CREATE TABLE dbo.tblTroskoviGrupe (
	[TrosakGrupaID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[IzvorID] int NULL,
	[IzvorNazivEng] nvarchar(64) NULL,
	[TrosakGrupaEng] nvarchar(64) NULL,
	[ProjectID] int NULL,
	[TrosakGrupaLoc] nvarchar(255) NULL,
	[KategorijaID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblTroskoviProcenti', N'U') IS NULL
CREATE TABLE dbo.tblTroskoviProcenti (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[TrosakID] int NULL,
	[ProjectID] int NULL,
	[Datum] datetime NULL,
	[POSTO] float NULL
)
GO

IF OBJECT_ID(N'dbo.tblUgovori_O_Djelu_MN', N'U') IS NULL
CREATE TABLE dbo.tblUgovori_O_Djelu_MN (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[knjizeno] bit NULL
)
GO

IF OBJECT_ID(N'dbo.tblUgovoriOD', N'U') IS NULL
CREATE TABLE dbo.tblUgovoriOD (
	[UgovorID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[PartnerID] int NULL,
	[Datum] datetime NULL,
	[BrojUgovora] nvarchar(16) NULL,
	[Bruto] float NULL,
	[Neto] float NULL,
	[Rata] int NULL,
	[VNID] nvarchar(4) NULL,
	[NALOG] int NULL,
	[Vrsta] int NULL,
	[OlaksicaPosto] float NULL,
	[OlaksicaIznos] float NULL,
	[Osnovica] float NULL,
	[ZdravstvoPosto] float NULL,
	[ZdravstvoIznos] float NULL,
	[OsnovicaPorez] float NULL,
	[PorezPosto] float NULL,
	[PorezIznos] float NULL,
	[PIOPosto] float NULL,
	[PIOIznos] float NULL,
	[ProjectID] int NULL,
	[TenderID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblUsers', N'U') IS NULL
CREATE TABLE dbo.tblUsers (
	[UserID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[MJESTOISPLATE] nvarchar(64) NULL,
	[MJESTOISPLATERACUN] nvarchar(64) NULL,
	[ProjectID] int NULL,
	[NEPLATE] bit NULL,
	[UserName] nvarchar(64) NULL,
	[Password] nvarchar(256) NULL,
	[LogIn] nvarchar(64) NULL,
	[KOEF] float NULL,
	[KoefPorez] float NULL,
	[GODINE] int NULL,
	[JMB] nvarchar(64) NULL,
	[DATZAP] datetime NULL,
	[GradID] int NULL,
	[LO_Osnovni] float NULL,
	[LO_BracniDrug] float NULL,
	[LO_Djeca] float NULL,
	[LO_ClanoviPorodice] float NULL,
	[LO_Invalidi] float NULL,
	[BD_PrezimeIme] nvarchar(64) NULL,
	[BD_JMB] nvarchar(64) NULL,
	[BD_VlasitiPrihod] float NULL,
	[BD_UdioUIzdrzavanju] float NULL,
	[D1_PrezimeIme] nvarchar(64) NULL,
	[D1_JMB] nvarchar(64) NULL,
	[D1_VlastitiPrihod] float NULL,
	[D1_UdioUIzdrzavanju] float NULL,
	[D1_KoefOdbitka] float NULL,
	[D2_PrezimeIme] nvarchar(64) NULL,
	[D2_JMB] nvarchar(64) NULL,
	[D2_VlastitiPrihod] float NULL,
	[D2_UdioUIzdrzavanju] float NULL,
	[D2_KoefOdbitka] float NULL,
	[D3_PrezimeIme] nvarchar(64) NULL,
	[D3_JMB] nvarchar(64) NULL,
	[D3_VlastitiPrihod] float NULL,
	[D3_UdioUIzdrzavanju] float NULL,
	[D3_KoefOdbitka] float NULL,
	[D4_PrezimeIme] nvarchar(64) NULL,
	[D4_JMB] nvarchar(64) NULL,
	[D4_VlastitiPrihod] float NULL,
	[D4_UdioUIzdrzavanju] float NULL,
	[D4_KoefOdbitka] float NULL,
	[D5_PrezimeIme] nvarchar(64) NULL,
	[D5_JMB] nvarchar(64) NULL,
	[D5_VlastitiPrihod] float NULL,
	[D5_UdioUIzdrzavanju] float NULL,
	[D5_KoefOdbitka] float NULL,
	[C1_PrezimeIme] nvarchar(64) NULL,
	[C1_JMB] nvarchar(64) NULL,
	[C1_SrodstvoNaziv] nvarchar(64) NULL,
	[C1_SrodstvoCode] int NULL,
	[C1_VlastitiPrihod] float NULL,
	[C1_UdioUIzdrzavanju] float NULL,
	[C1_KoefOdbitka] float NULL,
	[C2_PrezimeIme] nvarchar(64) NULL,
	[C2_JMB] nvarchar(64) NULL,
	[C2_SrodstvoNaziv] nvarchar(64) NULL,
	[C2_SrodstvoCode] int NULL,
	[C2_VlastitiPrihod] float NULL,
	[C2_UdioUIzdrzavanju] float NULL,
	[C2_KoefOdbitka] float NULL,
	[C3_PrezimeIme] nvarchar(64) NULL,
	[C3_JMB] nvarchar(64) NULL,
	[C3_SrodstvoNaziv] nvarchar(64) NULL,
	[C3_SrodstvoCode] int NULL,
	[C3_VlastitiPrihod] float NULL,
	[C3_UdioUIzdrzavanju] float NULL,
	[C3_KoefOdbitka] float NULL,
	[I1_PrezimeIme] nvarchar(64) NULL,
	[I1_JMB] nvarchar(64) NULL,
	[I1_SrodstvoNaziv] nvarchar(64) NULL,
	[I1_SrodstvoCode] int NULL,
	[I1_VlastitiPrihod] float NULL,
	[I1_UdioUIzdrzavanju] float NULL,
	[I1_KoefOdbitka] float NULL,
	[I2_PrezimeIme] nvarchar(64) NULL,
	[I2_JMB] nvarchar(64) NULL,
	[I2_SrodstvoNaziv] nvarchar(64) NULL,
	[I2_SrodstvoCode] int NULL,
	[I2_VlastitiPrihod] float NULL,
	[I2_UdioUIzdrzavanju] float NULL,
	[I2_KoefOdbitka] float NULL,
	[EMail] nvarchar(64) NULL,
	[Language] nvarchar(16) NULL,
	[Roditelj] nvarchar(32) NULL,
	[Telefon] nvarchar(32) NULL,
	[Zvuk] bit NULL DEFAULT 0,
	[DirectPrint] smallint NULL DEFAULT 0,
	[SY] int NULL DEFAULT 0,
	[GL] int NULL DEFAULT 0,
	[FA] int NULL DEFAULT 0,
	[FI] int NULL DEFAULT 0,
	[TE] int NULL DEFAULT 0,
	[TL] int NULL DEFAULT 0,
	[SA] int NULL DEFAULT 0,
	[PL] int NULL DEFAULT 0,
	[WEB] int NULL DEFAULT 0,
	[EV] int NULL DEFAULT 0,
	[TEKRACUN] nvarchar(64) NULL,
	[DATODL] datetime NULL,
	[ADRESA] nvarchar(32) NULL,
	[RadnoMjesto] nvarchar(64) NULL,
	[StrucnaSprema] nvarchar(8) NULL,
	[KoefPorezOpis] nvarchar(512) NULL,
	[Fond] nvarchar(100) NULL,
	[OrganizationID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblUsersProjects', N'U') IS NULL
CREATE TABLE dbo.tblUsersProjects (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[ProjectID] int NULL,
	[AccessLevel] tinyint NULL,
	[UserID] int NULL
)
GO

IF OBJECT_ID(N'dbo.tblValute', N'U') IS NULL
CREATE TABLE dbo.tblValute (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Kurs] float NULL,
	[Valuta] nvarchar(3) NULL,
	[Datum] datetime NULL
)
GO

IF OBJECT_ID(N'dbo.tblVirmani', N'U') IS NULL
CREATE TABLE dbo.tblVirmani (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Vrsta] int NULL,
	[Uplatio] nvarchar(128) NULL,
	[Svrha] nvarchar(128) NULL,
	[Primalac] nvarchar(128) NULL,
	[Iznos] float NULL,
	[Ide] bit NULL,
	[Mjesto] nvarchar(64) NULL,
	[Datum] datetime NULL,
	[Rac1] nvarchar(64) NULL,
	[Rac2] nvarchar(64) NULL,
	[Hitno] nvarchar(1) NULL,
	[BPO] nvarchar(64) NULL,
	[VrstaUplate] nvarchar(1) NULL,
	[VrstaPrihoda] nvarchar(6) NULL,
	[Opcina] nvarchar(3) NULL,
	[BudOrg] nvarchar(7) NULL,
	[PNB] nvarchar(64) NULL,
	[OdDat] datetime NULL,
	[DoDat] datetime NULL
)
GO

IF OBJECT_ID(N'dbo.tblVrsteNaloga', N'U') IS NULL
CREATE TABLE dbo.tblVrsteNaloga (
	[VNID] nvarchar(4) NOT NULL PRIMARY KEY,
	[VNLOC] nvarchar(255) NULL,
	[VNENG] nvarchar(255) NULL,
	[ProjectID] int NULL,
	[ValutaID] int NULL
)
GO

IF OBJECT_ID(N'dbo.wmsNomGrupe', N'U') IS NULL
CREATE TABLE dbo.wmsNomGrupe (
	[NG_SIFRA] nvarchar(255) NULL
)
GO

IF OBJECT_ID(N'dbo.wmsPredmeti', N'U') IS NULL
CREATE TABLE dbo.wmsPredmeti (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[GODINA] int NULL,
	[F2A] float NULL,
	[F2B] float NULL,
	[F2C] float NULL,
	[PARTNERID] int NULL
)
GO

IF OBJECT_ID(N'dbo.wmsVrsteDjelatnosti', N'U') IS NULL
CREATE TABLE dbo.wmsVrsteDjelatnosti (
	[VD_ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY
)
GO

IF OBJECT_ID(N'dbo.wmsVrsteOtpada', N'U') IS NULL
CREATE TABLE dbo.wmsVrsteOtpada (
	[VO_ID] nvarchar(20) NOT NULL PRIMARY KEY,
	[VO_NAZIV] nvarchar(255) NULL
)
GO

-- First rows --------------------------------------------------------------------------------------

-- The company row. clsKreiranjeBaze writes the program's version into Major, Minor and Build after the
-- script has run. No licence key: Z_PrevDest stays empty and the program runs unregistered.
IF NOT EXISTS (SELECT * FROM dbo.tblSingles)
INSERT INTO dbo.tblSingles (ID, Name, ShortName, Address, City, Country, Phone, Fax, EMail, WWW, Director, Currency, Kurs, Lokalizacija, Sistem, ImportExcel, TestKey, Major, Minor, Build, Z_DstID, Z_Password, DodOpis)
VALUES (1, N'My Company', N'My Company', N'', N'', N'', N'', N'', N'', N'', N'', N'KM', 1, 0, 0, 0, 0, 0, 0, 0, 0, N'', 1)
GO

-- The first user: login admin, password admin (kept as EncryptString gives it), all rights.
IF NOT EXISTS (SELECT * FROM dbo.tblUsers)
INSERT INTO dbo.tblUsers (UserName, LogIn, Password, Zvuk, Language, EMail, SY, GL, FA, FI, TE, TL, SA, PL, WEB, EV, DirectPrint)
VALUES (N'FMS.Sys Administrator', N'admin', N'1276878728F94657', 0, N'English', N'', 2, 2, 2, 2, 2, 2, 2, 2, 2, 2, 0)
GO
