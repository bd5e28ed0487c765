-- CALNOVEX database: the procedures of the payroll runs of the first calculation (PlaceFBIH and PlaceRS, tables
-- tblPlaZag_FBIH and tblPlaSta_FBIH): the run and its lines, the employees a run lacks, the totals a run posts, its
-- payment orders (also those of the new calculation's runs), its prints and the yearly reports; and the view of the
-- lines of all the calculations' runs that the procedures doing the same for each calculation share. clsKreiranjeBaze
-- runs this script after CALNOVEX.sql and CALNOVEX_SP.sql; each object is dropped and created again, so the script may
-- run over an existing database.

-- The lines of the runs of the three calculations (0 the first, tblPlaSta_FBIH; 1 the new FBiH, tblNewPlaSta_FBIH; 2 the
-- new RS, tblNewPlaSta_RS) with their run's period, the amounts the payment orders pay and the deductions, which the
-- procedures that do the same for each calculation read. -----------------------------------------------------------

IF OBJECT_ID(N'dbo.PlaceStavke_vw', N'V') IS NOT NULL DROP VIEW dbo.PlaceStavke_vw
GO
CREATE VIEW dbo.PlaceStavke_vw
AS
SELECT 0 AS Obracun, z.PLZID, z.Godina, z.Mjesec, z.Dio, s.ZaposleniID, ISNULL(s.POR_IZNOS, 0) AS POR, ISNULL(s.PORN_IZNOS, 0) AS PORN,
	ISNULL(s.POREZV_IZNOS, 0) AS PORV, ISNULL(s.PIOR_IZNOS, 0) + ISNULL(s.PIOF_IZNOS, 0) AS PIO, ISNULL(s.ZDRR_IZNOS, 0) + ISNULL(s.ZDRF_IZNOS, 0) AS ZDR,
	ISNULL(s.NEZR_IZNOS, 0) + ISNULL(s.NEZF_IZNOS, 0) AS NEZ, CAST(0 AS float) AS DOPRINOSI, s.OB1_NAZIV, s.OB1_IZNOS, s.OB1_BANKA, s.OB1_RACUN,
	s.OB1_PNB, s.OB2_NAZIV, s.OB2_IZNOS, s.OB2_BANKA, s.OB2_RACUN, s.OB2_PNB, s.OB3_NAZIV, s.OB3_IZNOS, s.OB3_BANKA, s.OB3_RACUN, s.OB3_PNB,
	s.DOD1_NAZIV, s.DOD1_IZNOS, s.DOD2_NAZIV, s.DOD2_IZNOS, s.CASH
FROM dbo.tblPlaSta_FBIH AS s INNER JOIN dbo.tblPlaZag_FBIH AS z ON s.PLZID = z.PLZID
UNION ALL
SELECT 1, z.PLZID, z.Godina, z.Mjesec, z.Dio, s.ZaposleniID, ISNULL(s.POR_IZNOS, 0), ISNULL(s.PORN_IZNOS, 0), ISNULL(s.POREZV_IZNOS, 0),
	ISNULL(s.PIOR_IZNOS, 0) + ISNULL(s.PIOF_IZNOS, 0), ISNULL(s.ZDRR_IZNOS, 0) + ISNULL(s.ZDRF_IZNOS, 0), ISNULL(s.NEZR_IZNOS, 0) + ISNULL(s.NEZF_IZNOS, 0),
	0, s.OB1_NAZIV, s.OB1_IZNOS, s.OB1_BANKA, s.OB1_RACUN, s.OB1_PNB, s.OB2_NAZIV, s.OB2_IZNOS, s.OB2_BANKA, s.OB2_RACUN, s.OB2_PNB, s.OB3_NAZIV,
	s.OB3_IZNOS, s.OB3_BANKA, s.OB3_RACUN, s.OB3_PNB, s.DOD1_NAZIV, s.DOD1_IZNOS, s.DOD2_NAZIV, s.DOD2_IZNOS, s.CASH
FROM dbo.tblNewPlaSta_FBIH AS s INNER JOIN dbo.tblNewPlaZag_FBIH AS z ON s.PLZID = z.PLZID
UNION ALL
SELECT 2, z.PLZID, z.Godina, z.Mjesec, z.Dio, s.ZaposleniID, ISNULL(s.POR_IZNOS, 0), 0, 0, 0, 0, 0,
	ISNULL(s.PIO_IZNOS, 0) + ISNULL(s.ZDR_IZNOS, 0) + ISNULL(s.NEZ_IZNOS, 0) + ISNULL(s.DJE_IZNOS, 0), s.OB1_NAZIV, s.OB1_IZNOS, s.OB1_BANKA,
	s.OB1_RACUN, s.OB1_PNB, s.OB2_NAZIV, s.OB2_IZNOS, s.OB2_BANKA, s.OB2_RACUN, s.OB2_PNB, s.OB3_NAZIV, s.OB3_IZNOS, s.OB3_BANKA, s.OB3_RACUN,
	s.OB3_PNB, s.DOD1_NAZIV, s.DOD1_IZNOS, s.DOD2_NAZIV, s.DOD2_IZNOS, s.CASH
FROM dbo.tblNewPlaSta_RS AS s INNER JOIN dbo.tblNewPlaZag_RS AS z ON s.PLZID = z.PLZID
GO

-- A run and its lines (PlaceFBIH, PlaceRS) -------------------------------------------------------------------------

IF OBJECT_ID(N'dbo.PlaceFBIH_NewZag', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBIH_NewZag
GO
CREATE PROCEDURE dbo.PlaceFBIH_NewZag
	@PLZID int OUTPUT,
	@Godina int,
	@Mjesec int,
	@Dio int,
	@FOND float,
	@OSNOV float,
	@ZDRR_POSTO float,
	@ZDRF_POSTO float,
	@PIOR_POSTO float,
	@PIOF_POSTO float,
	@NEZR_POSTO float,
	@NEZF_POSTO float,
	@POREZ_POSTO float,
	@POREZN_POSTO float,
	@POREZV_POSTO float
AS
INSERT INTO dbo.tblPlaZag_FBIH (Godina, Mjesec, Dio, FOND, OSNOV, ZDRR_POSTO, ZDRF_POSTO, PIOR_POSTO, PIOF_POSTO, NEZR_POSTO, NEZF_POSTO,
	POREZ_POSTO, POREZN_POSTO, POREZV_POSTO)
VALUES (@Godina, @Mjesec, @Dio, @FOND, @OSNOV, @ZDRR_POSTO, @ZDRF_POSTO, @PIOR_POSTO, @PIOF_POSTO, @NEZR_POSTO, @NEZF_POSTO,
	@POREZ_POSTO, @POREZN_POSTO, @POREZV_POSTO)
SET @PLZID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.PlaceFBIH_ModifyZag', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBIH_ModifyZag
GO
CREATE PROCEDURE dbo.PlaceFBIH_ModifyZag
	@PLZID int,
	@Godina int,
	@Mjesec int,
	@Dio int,
	@FOND float,
	@OSNOV float,
	@ZDRR_POSTO float,
	@ZDRF_POSTO float,
	@PIOR_POSTO float,
	@PIOF_POSTO float,
	@NEZR_POSTO float,
	@NEZF_POSTO float,
	@POREZ_POSTO float,
	@POREZN_POSTO float,
	@POREZV_POSTO float
AS
UPDATE dbo.tblPlaZag_FBIH SET Godina = @Godina, Mjesec = @Mjesec, Dio = @Dio, FOND = @FOND, OSNOV = @OSNOV, ZDRR_POSTO = @ZDRR_POSTO,
	ZDRF_POSTO = @ZDRF_POSTO, PIOR_POSTO = @PIOR_POSTO, PIOF_POSTO = @PIOF_POSTO, NEZR_POSTO = @NEZR_POSTO, NEZF_POSTO = @NEZF_POSTO,
	POREZ_POSTO = @POREZ_POSTO, POREZN_POSTO = @POREZN_POSTO, POREZV_POSTO = @POREZV_POSTO
WHERE PLZID = @PLZID
GO

IF OBJECT_ID(N'dbo.PlaceFBIH_NewSta', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBIH_NewSta
GO
CREATE PROCEDURE dbo.PlaceFBIH_NewSta
	@PLSID int OUTPUT,
	@PLZID int,
	@ZaposleniID int,
	@RED_SATI float,
	@RED_IZNOS float,
	@VAN_SATI float,
	@VAN_STOPA float,
	@VAN_IZNOS float,
	@BOL_SATI float,
	@BOL_STOPA float,
	@BOL_IZNOS float,
	@OST_NAZIV nvarchar(64),
	@OST_SATI float,
	@OST_IZNOS float,
	@NETO float,
	@SATI float,
	@PIOR_IZNOS float,
	@ZDRR_IZNOS float,
	@NEZR_IZNOS float,
	@BRUTO float,
	@PIOF_IZNOS float,
	@ZDRF_IZNOS float,
	@NEZF_IZNOS float,
	@POR_IZNOS float,
	@PORN_IZNOS float,
	@POREZV_IZNOS float,
	@BRUTOII float,
	@OB1_NAZIV nvarchar(64),
	@OB1_IZNOS float,
	@OB1_BANKA nvarchar(64),
	@OB1_RACUN nvarchar(64),
	@OB1_PNB nvarchar(64),
	@OB2_NAZIV nvarchar(64),
	@OB2_IZNOS float,
	@OB2_BANKA nvarchar(64),
	@OB2_RACUN nvarchar(64),
	@OB2_PNB nvarchar(64),
	@OB3_NAZIV nvarchar(64),
	@OB3_IZNOS float,
	@OB3_BANKA nvarchar(64),
	@OB3_RACUN nvarchar(64),
	@OB3_PNB nvarchar(64),
	@DOD1_NAZIV nvarchar(64),
	@DOD1_IZNOS float,
	@DOD2_NAZIV nvarchar(64),
	@DOD2_IZNOS float,
	@CASH float,
	@MASA float
AS
INSERT INTO dbo.tblPlaSta_FBIH (PLZID, ZaposleniID, RED_SATI, RED_IZNOS, VAN_SATI, VAN_STOPA, VAN_IZNOS, BOL_SATI,
	BOL_STOPA, BOL_IZNOS, OST_NAZIV, OST_SATI, OST_IZNOS, NETO, SATI, PIOR_IZNOS, ZDRR_IZNOS, NEZR_IZNOS, BRUTO,
	PIOF_IZNOS, ZDRF_IZNOS, NEZF_IZNOS, POR_IZNOS, PORN_IZNOS, POREZV_IZNOS, BRUTOII, OB1_NAZIV, OB1_IZNOS, OB1_BANKA,
	OB1_RACUN, OB1_PNB, OB2_NAZIV, OB2_IZNOS, OB2_BANKA, OB2_RACUN, OB2_PNB, OB3_NAZIV, OB3_IZNOS, OB3_BANKA, OB3_RACUN,
	OB3_PNB, DOD1_NAZIV, DOD1_IZNOS, DOD2_NAZIV, DOD2_IZNOS, CASH, MASA)
VALUES (@PLZID, @ZaposleniID, @RED_SATI, @RED_IZNOS, @VAN_SATI, @VAN_STOPA, @VAN_IZNOS, @BOL_SATI, @BOL_STOPA,
	@BOL_IZNOS, @OST_NAZIV, @OST_SATI, @OST_IZNOS, @NETO, @SATI, @PIOR_IZNOS, @ZDRR_IZNOS, @NEZR_IZNOS, @BRUTO,
	@PIOF_IZNOS, @ZDRF_IZNOS, @NEZF_IZNOS, @POR_IZNOS, @PORN_IZNOS, @POREZV_IZNOS, @BRUTOII, @OB1_NAZIV, @OB1_IZNOS,
	@OB1_BANKA, @OB1_RACUN, @OB1_PNB, @OB2_NAZIV, @OB2_IZNOS, @OB2_BANKA, @OB2_RACUN, @OB2_PNB, @OB3_NAZIV, @OB3_IZNOS,
	@OB3_BANKA, @OB3_RACUN, @OB3_PNB, @DOD1_NAZIV, @DOD1_IZNOS, @DOD2_NAZIV, @DOD2_IZNOS, @CASH, @MASA)
SET @PLSID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.PlaceFBIH_ModifySta', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBIH_ModifySta
GO
CREATE PROCEDURE dbo.PlaceFBIH_ModifySta
	@PLSID int,
	@PLZID int,
	@ZaposleniID int,
	@RED_SATI float,
	@RED_IZNOS float,
	@VAN_SATI float,
	@VAN_STOPA float,
	@VAN_IZNOS float,
	@BOL_SATI float,
	@BOL_STOPA float,
	@BOL_IZNOS float,
	@OST_NAZIV nvarchar(64),
	@OST_SATI float,
	@OST_IZNOS float,
	@NETO float,
	@SATI float,
	@PIOR_IZNOS float,
	@ZDRR_IZNOS float,
	@NEZR_IZNOS float,
	@BRUTO float,
	@PIOF_IZNOS float,
	@ZDRF_IZNOS float,
	@NEZF_IZNOS float,
	@POR_IZNOS float,
	@PORN_IZNOS float,
	@POREZV_IZNOS float,
	@BRUTOII float,
	@OB1_NAZIV nvarchar(64),
	@OB1_IZNOS float,
	@OB1_BANKA nvarchar(64),
	@OB1_RACUN nvarchar(64),
	@OB1_PNB nvarchar(64),
	@OB2_NAZIV nvarchar(64),
	@OB2_IZNOS float,
	@OB2_BANKA nvarchar(64),
	@OB2_RACUN nvarchar(64),
	@OB2_PNB nvarchar(64),
	@OB3_NAZIV nvarchar(64),
	@OB3_IZNOS float,
	@OB3_BANKA nvarchar(64),
	@OB3_RACUN nvarchar(64),
	@OB3_PNB nvarchar(64),
	@DOD1_NAZIV nvarchar(64),
	@DOD1_IZNOS float,
	@DOD2_NAZIV nvarchar(64),
	@DOD2_IZNOS float,
	@CASH float,
	@MASA float
AS
UPDATE dbo.tblPlaSta_FBIH SET PLZID = @PLZID, ZaposleniID = @ZaposleniID, RED_SATI = @RED_SATI,
	RED_IZNOS = @RED_IZNOS, VAN_SATI = @VAN_SATI, VAN_STOPA = @VAN_STOPA, VAN_IZNOS = @VAN_IZNOS, BOL_SATI = @BOL_SATI,
	BOL_STOPA = @BOL_STOPA, BOL_IZNOS = @BOL_IZNOS, OST_NAZIV = @OST_NAZIV, OST_SATI = @OST_SATI,
	OST_IZNOS = @OST_IZNOS, NETO = @NETO, SATI = @SATI, PIOR_IZNOS = @PIOR_IZNOS, ZDRR_IZNOS = @ZDRR_IZNOS,
	NEZR_IZNOS = @NEZR_IZNOS, BRUTO = @BRUTO, PIOF_IZNOS = @PIOF_IZNOS, ZDRF_IZNOS = @ZDRF_IZNOS,
	NEZF_IZNOS = @NEZF_IZNOS, POR_IZNOS = @POR_IZNOS, PORN_IZNOS = @PORN_IZNOS, POREZV_IZNOS = @POREZV_IZNOS,
	BRUTOII = @BRUTOII, OB1_NAZIV = @OB1_NAZIV, OB1_IZNOS = @OB1_IZNOS, OB1_BANKA = @OB1_BANKA, OB1_RACUN = @OB1_RACUN,
	OB1_PNB = @OB1_PNB, OB2_NAZIV = @OB2_NAZIV, OB2_IZNOS = @OB2_IZNOS, OB2_BANKA = @OB2_BANKA, OB2_RACUN = @OB2_RACUN,
	OB2_PNB = @OB2_PNB, OB3_NAZIV = @OB3_NAZIV, OB3_IZNOS = @OB3_IZNOS, OB3_BANKA = @OB3_BANKA, OB3_RACUN = @OB3_RACUN,
	OB3_PNB = @OB3_PNB, DOD1_NAZIV = @DOD1_NAZIV, DOD1_IZNOS = @DOD1_IZNOS, DOD2_NAZIV = @DOD2_NAZIV,
	DOD2_IZNOS = @DOD2_IZNOS, CASH = @CASH, MASA = @MASA
WHERE PLSID = @PLSID
GO
-- The employees a run lacks (PlaceFBIHServisi): those on the payroll (NEPLATE 0) with no line in the run of that
-- year, month and part; Place_Nedostajuci for each calculation (@Obracun as in PlaceStavke_vw). --------------------------

IF OBJECT_ID(N'dbo.Place_Nedostajuci', N'P') IS NOT NULL DROP PROCEDURE dbo.Place_Nedostajuci
GO
CREATE PROCEDURE dbo.Place_Nedostajuci
	@Obracun int,
	@Godina int,
	@Mjesec int,
	@Dio int
AS
SELECT UserID, UserName
FROM dbo.tblUsers
WHERE NEPLATE = 0 AND UserID NOT IN (SELECT ZaposleniID
	FROM dbo.PlaceStavke_vw
	WHERE Obracun = @Obracun AND Godina = @Godina AND Mjesec = @Mjesec AND Dio = @Dio AND ZaposleniID IS NOT NULL)
ORDER BY UserName
GO

IF OBJECT_ID(N'dbo.PlaceFBIH_Nedostajuci', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBIH_Nedostajuci
GO
CREATE PROCEDURE dbo.PlaceFBIH_Nedostajuci @Godina int, @Mjesec int, @Dio int
AS
EXEC dbo.Place_Nedostajuci 0, @Godina, @Mjesec, @Dio
GO

-- The totals a run posts to the journal (PlaceFBIHServisi: FinNalogFBIH, FinNalogRS and FinNalogRSNew); one row. ------

IF OBJECT_ID(N'dbo.PlaceFBIHFinNalog', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBIHFinNalog
GO
CREATE PROCEDURE dbo.PlaceFBIHFinNalog
	@PLZID int
AS
SELECT ISNULL(SUM(ISNULL(NETO, 0)), 0) AS NETO,
	ISNULL(SUM(ISNULL(OB1_IZNOS, 0) + ISNULL(OB2_IZNOS, 0) + ISNULL(OB3_IZNOS, 0)), 0) AS OBUSTAVE,
	ISNULL(SUM(ISNULL(PIOR_IZNOS, 0) + ISNULL(PIOF_IZNOS, 0)), 0) AS PIO,
	ISNULL(SUM(ISNULL(ZDRR_IZNOS, 0) + ISNULL(ZDRF_IZNOS, 0)), 0) AS ZDR,
	ISNULL(SUM(ISNULL(NEZR_IZNOS, 0) + ISNULL(NEZF_IZNOS, 0)), 0) AS NEZ,
	ISNULL(SUM(ISNULL(POR_IZNOS, 0)), 0) AS POR, ISNULL(SUM(ISNULL(PORN_IZNOS, 0)), 0) AS PORN,
	ISNULL(SUM(ISNULL(POREZV_IZNOS, 0)), 0) AS PORV
FROM dbo.tblPlaSta_FBIH
WHERE PLZID = @PLZID
GO

IF OBJECT_ID(N'dbo.PlaceRSFinNalog', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceRSFinNalog
GO
CREATE PROCEDURE dbo.PlaceRSFinNalog
	@PLZID int
AS
SELECT ISNULL(SUM(ISNULL(NETO, 0)), 0) AS NETO, ISNULL(SUM(ISNULL(PIO_IZNOS, 0)), 0) AS PIO, ISNULL(SUM(ISNULL(ZDR_IZNOS, 0)), 0) AS ZDR,
	ISNULL(SUM(ISNULL(NEZ_IZNOS, 0)), 0) AS NEZ, ISNULL(SUM(ISNULL(DJE_IZNOS, 0)), 0) AS DJE, ISNULL(SUM(ISNULL(POR_IZNOS, 0)), 0) AS POR
FROM dbo.tblNewPlaSta_RS
WHERE PLZID = @PLZID
GO

-- Prints of a run (OptionsForm, sender "Place"): the summary, which the FBiH specification prints as well, and the
-- payslips (one row per employee), the RS specification (the run's totals) and the deductions (one row per deduction).

IF OBJECT_ID(N'dbo.PlaceFBIH_Zbirni', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBIH_Zbirni
GO
CREATE PROCEDURE dbo.PlaceFBIH_Zbirni
	@PLZID int
AS
SELECT dbo.tblPlaZag_FBIH.Godina AS GODINA, dbo.tblPlaZag_FBIH.Mjesec AS MJESEC, dbo.tblPlaZag_FBIH.Dio AS DIO, dbo.tblPlaZag_FBIH.FOND,
	dbo.tblPlaZag_FBIH.OSNOV, dbo.tblPlaSta_FBIH.ZaposleniID, dbo.tblUsers.UserName AS IME, dbo.tblUsers.JMB, dbo.tblUsers.KOEF,
	dbo.tblPlaSta_FBIH.SATI, dbo.tblPlaSta_FBIH.NETO, dbo.tblPlaSta_FBIH.PIOR_IZNOS, dbo.tblPlaSta_FBIH.ZDRR_IZNOS,
	dbo.tblPlaSta_FBIH.NEZR_IZNOS, dbo.tblPlaSta_FBIH.POR_IZNOS, dbo.tblPlaSta_FBIH.PORN_IZNOS, dbo.tblPlaSta_FBIH.POREZV_IZNOS,
	dbo.tblPlaSta_FBIH.BRUTO, dbo.tblPlaSta_FBIH.PIOF_IZNOS, dbo.tblPlaSta_FBIH.ZDRF_IZNOS, dbo.tblPlaSta_FBIH.NEZF_IZNOS,
	dbo.tblPlaSta_FBIH.BRUTOII, ISNULL(dbo.tblPlaSta_FBIH.OB1_IZNOS, 0) + ISNULL(dbo.tblPlaSta_FBIH.OB2_IZNOS, 0)
	+ ISNULL(dbo.tblPlaSta_FBIH.OB3_IZNOS, 0) AS OBUSTAVE, ISNULL(dbo.tblPlaSta_FBIH.DOD1_IZNOS, 0) + ISNULL(dbo.tblPlaSta_FBIH.DOD2_IZNOS, 0) AS DODACI,
	dbo.tblPlaSta_FBIH.CASH, dbo.tblPlaSta_FBIH.MASA
FROM dbo.tblPlaSta_FBIH INNER JOIN dbo.tblPlaZag_FBIH ON dbo.tblPlaSta_FBIH.PLZID = dbo.tblPlaZag_FBIH.PLZID
	LEFT OUTER JOIN dbo.tblUsers ON dbo.tblPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID
WHERE dbo.tblPlaSta_FBIH.PLZID = @PLZID
ORDER BY dbo.tblUsers.UserName
GO

IF OBJECT_ID(N'dbo.PlaceFBIH_Pojedinacni', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBIH_Pojedinacni
GO
CREATE PROCEDURE dbo.PlaceFBIH_Pojedinacni
	@PLZID int
AS
SELECT dbo.tblPlaZag_FBIH.Godina AS GODINA, dbo.tblPlaZag_FBIH.Mjesec AS MJESEC, dbo.tblPlaZag_FBIH.Dio AS DIO, dbo.tblPlaZag_FBIH.FOND,
	dbo.tblPlaZag_FBIH.OSNOV, dbo.tblPlaZag_FBIH.PIOR_POSTO, dbo.tblPlaZag_FBIH.ZDRR_POSTO, dbo.tblPlaZag_FBIH.NEZR_POSTO,
	dbo.tblPlaZag_FBIH.PIOF_POSTO, dbo.tblPlaZag_FBIH.ZDRF_POSTO, dbo.tblPlaZag_FBIH.NEZF_POSTO, dbo.tblPlaZag_FBIH.POREZ_POSTO,
	dbo.tblPlaZag_FBIH.POREZN_POSTO, dbo.tblPlaZag_FBIH.POREZV_POSTO, dbo.tblUsers.UserName AS IME, dbo.tblUsers.JMB, dbo.tblUsers.KOEF,
	dbo.tblUsers.RadnoMjesto, dbo.tblUsers.TEKRACUN, dbo.tblPlaSta_FBIH.*
FROM dbo.tblPlaSta_FBIH INNER JOIN dbo.tblPlaZag_FBIH ON dbo.tblPlaSta_FBIH.PLZID = dbo.tblPlaZag_FBIH.PLZID
	LEFT OUTER JOIN dbo.tblUsers ON dbo.tblPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID
WHERE dbo.tblPlaSta_FBIH.PLZID = @PLZID
ORDER BY dbo.tblUsers.UserName
GO

IF OBJECT_ID(N'dbo.PlaceRSSpecifikacija', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceRSSpecifikacija
GO
CREATE PROCEDURE dbo.PlaceRSSpecifikacija
	@PLZID int
AS
SELECT dbo.tblPlaZag_FBIH.Godina AS GODINA, dbo.tblPlaZag_FBIH.Mjesec AS MJESEC, dbo.tblPlaZag_FBIH.Dio AS DIO,
	COUNT(dbo.tblPlaSta_FBIH.PLSID) AS ZAPOSLENIH, SUM(dbo.tblPlaSta_FBIH.SATI) AS SATI, SUM(dbo.tblPlaSta_FBIH.NETO) AS NETO,
	SUM(dbo.tblPlaSta_FBIH.PIOR_IZNOS) AS PIOR_IZNOS, SUM(dbo.tblPlaSta_FBIH.ZDRR_IZNOS) AS ZDRR_IZNOS, SUM(dbo.tblPlaSta_FBIH.NEZR_IZNOS) AS NEZR_IZNOS,
	SUM(dbo.tblPlaSta_FBIH.POR_IZNOS) AS POR_IZNOS, SUM(dbo.tblPlaSta_FBIH.PORN_IZNOS) AS PORN_IZNOS, SUM(dbo.tblPlaSta_FBIH.POREZV_IZNOS) AS POREZV_IZNOS,
	SUM(dbo.tblPlaSta_FBIH.BRUTO) AS BRUTO, SUM(dbo.tblPlaSta_FBIH.PIOF_IZNOS) AS PIOF_IZNOS, SUM(dbo.tblPlaSta_FBIH.ZDRF_IZNOS) AS ZDRF_IZNOS,
	SUM(dbo.tblPlaSta_FBIH.NEZF_IZNOS) AS NEZF_IZNOS, SUM(dbo.tblPlaSta_FBIH.BRUTOII) AS BRUTOII,
	SUM(ISNULL(dbo.tblPlaSta_FBIH.OB1_IZNOS, 0) + ISNULL(dbo.tblPlaSta_FBIH.OB2_IZNOS, 0) + ISNULL(dbo.tblPlaSta_FBIH.OB3_IZNOS, 0)) AS OBUSTAVE,
	SUM(dbo.tblPlaSta_FBIH.CASH) AS CASH, SUM(dbo.tblPlaSta_FBIH.MASA) AS MASA
FROM dbo.tblPlaZag_FBIH INNER JOIN dbo.tblPlaSta_FBIH ON dbo.tblPlaZag_FBIH.PLZID = dbo.tblPlaSta_FBIH.PLZID
WHERE dbo.tblPlaZag_FBIH.PLZID = @PLZID
GROUP BY dbo.tblPlaZag_FBIH.Godina, dbo.tblPlaZag_FBIH.Mjesec, dbo.tblPlaZag_FBIH.Dio
GO

IF OBJECT_ID(N'dbo.PlaceFBIH_Obustave', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBIH_Obustave
GO
CREATE PROCEDURE dbo.PlaceFBIH_Obustave
	@PLZID int
AS
SELECT dbo.tblUsers.UserName AS IME, 1 AS RBR, dbo.tblPlaSta_FBIH.OB1_NAZIV AS NAZIV, dbo.tblPlaSta_FBIH.OB1_IZNOS AS IZNOS,
	dbo.tblPlaSta_FBIH.OB1_BANKA AS BANKA, dbo.tblPlaSta_FBIH.OB1_RACUN AS RACUN, dbo.tblPlaSta_FBIH.OB1_PNB AS PNB
FROM dbo.tblPlaSta_FBIH LEFT OUTER JOIN dbo.tblUsers ON dbo.tblPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID
WHERE dbo.tblPlaSta_FBIH.PLZID = @PLZID AND ISNULL(dbo.tblPlaSta_FBIH.OB1_IZNOS, 0) <> 0
UNION ALL
SELECT dbo.tblUsers.UserName, 2, dbo.tblPlaSta_FBIH.OB2_NAZIV, dbo.tblPlaSta_FBIH.OB2_IZNOS, dbo.tblPlaSta_FBIH.OB2_BANKA,
	dbo.tblPlaSta_FBIH.OB2_RACUN, dbo.tblPlaSta_FBIH.OB2_PNB
FROM dbo.tblPlaSta_FBIH LEFT OUTER JOIN dbo.tblUsers ON dbo.tblPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID
WHERE dbo.tblPlaSta_FBIH.PLZID = @PLZID AND ISNULL(dbo.tblPlaSta_FBIH.OB2_IZNOS, 0) <> 0
UNION ALL
SELECT dbo.tblUsers.UserName, 3, dbo.tblPlaSta_FBIH.OB3_NAZIV, dbo.tblPlaSta_FBIH.OB3_IZNOS, dbo.tblPlaSta_FBIH.OB3_BANKA,
	dbo.tblPlaSta_FBIH.OB3_RACUN, dbo.tblPlaSta_FBIH.OB3_PNB
FROM dbo.tblPlaSta_FBIH LEFT OUTER JOIN dbo.tblUsers ON dbo.tblPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID
WHERE dbo.tblPlaSta_FBIH.PLZID = @PLZID AND ISNULL(dbo.tblPlaSta_FBIH.OB3_IZNOS, 0) <> 0
ORDER BY IME, RBR
GO

-- Payment orders of a run (PlaceFBIHServisi: Virmani, VirmaniNew and VirmaniNewRS). Each order the caller names
-- (VirmaniPla_<x> for a run of the first calculation, VirmaniPla_New_<x> and VirmaniPlaRS_<x> for the new FBiH and RS
-- runs) hands its run and texts to one of three procedures, with the calculation of the run (@Obracun: 0 the first,
-- 1 the new FBiH, 2 the new RS) and what its order takes: VirmaniPla_Opcina, the contributions or the tax of the run's
-- employees by municipality; VirmaniPla_Obustava, a deduction of each employee to its bank; VirmaniPla_Isplata, the
-- net pay or an allowance by the employees' place of payment. The three read the run's lines in PlaceStavke_vw. ------

-- An order per municipality and its account: @Racun names the account of tblGradovi (POREZ, PORN, PORV, PIO, ZDR92,
-- ZDR8, NEZ70, NEZ30), @Iznos the amount of the view (POR, PORN, PORV, PIO, ZDR, NEZ, DOPRINOSI), of which the order
-- pays the share @Udio, with the kind of revenue @VrstaPrihoda.
IF OBJECT_ID(N'dbo.VirmaniPla_Opcina', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_Opcina
GO
CREATE PROCEDURE dbo.VirmaniPla_Opcina
	@Obracun int,
	@Racun nvarchar(8),
	@Iznos nvarchar(16),
	@Udio float,
	@VrstaPrihoda nvarchar(16),
	@PLZID int,
	@Svrha nvarchar(128),
	@Primalac nvarchar(128),
	@Mjesto nvarchar(64),
	@Datum smalldatetime = NULL,
	@OdDat smalldatetime = NULL,
	@DoDat smalldatetime = NULL,
	@Vrsta int
AS
INSERT INTO dbo.tblVirmani (Ide, Uplatio, Svrha, Primalac, Mjesto, Datum, Rac1, Rac2, Iznos, Hitno, BPO, VrstaUplate, VrstaPrihoda, Opcina,
	BudOrg, PNB, OdDat, DoDat, Vrsta)
SELECT 1, dbo.tblSingles.PLACE_FIRMA, @Svrha, @Primalac, @Mjesto, @Datum, dbo.tblSingles.Account, o.Racun, ROUND(SUM(o.Iznos) * @Udio, 2),
	N'', dbo.tblSingles.JIB, N'', @VrstaPrihoda, o.Opcina, N'',
	LEFT(ISNULL(dbo.tblSingles.PLACE_FIRMA_STARIBROJ, N'') + RIGHT(N'0' + CAST(o.Mjesec AS nvarchar(2)), 2), 10), @OdDat, @DoDat, @Vrsta
FROM (SELECT v.Mjesec, g.PLACE_SIFOPCINE AS Opcina,
		CASE @Racun WHEN N'POREZ' THEN g.PLACE_POREZ_RACUN WHEN N'PORN' THEN g.PLACE_PORN_RACUN WHEN N'PORV' THEN g.PLACE_PORV_RACUN
			WHEN N'PIO' THEN g.PLACE_PIO_RACUN WHEN N'ZDR92' THEN g.PLACE_ZDR92_RACUN WHEN N'ZDR8' THEN g.PLACE_ZDR8_RACUN
			WHEN N'NEZ70' THEN g.PLACE_NEZ70_RACUN WHEN N'NEZ30' THEN g.PLACE_NEZ30_RACUN END AS Racun,
		CASE @Iznos WHEN N'POR' THEN v.POR WHEN N'PORN' THEN v.PORN WHEN N'PORV' THEN v.PORV WHEN N'PIO' THEN v.PIO WHEN N'ZDR' THEN v.ZDR
			WHEN N'NEZ' THEN v.NEZ WHEN N'DOPRINOSI' THEN v.DOPRINOSI END AS Iznos
	FROM dbo.PlaceStavke_vw AS v INNER JOIN dbo.tblUsers AS u ON v.ZaposleniID = u.UserID
		LEFT OUTER JOIN dbo.tblGradovi AS g ON u.GradID = g.GradID
	WHERE v.Obracun = @Obracun AND v.PLZID = @PLZID) AS o CROSS JOIN dbo.tblSingles
GROUP BY dbo.tblSingles.PLACE_FIRMA, dbo.tblSingles.Account, dbo.tblSingles.JIB, dbo.tblSingles.PLACE_FIRMA_STARIBROJ, o.Mjesec, o.Opcina, o.Racun
HAVING ROUND(SUM(o.Iznos) * @Udio, 2) <> 0
GO

-- An order per employee for the deduction @Broj (1 to 3) to its bank and account; the purpose and the recipient,
-- where not given, are the deduction's name with the employee's and its bank.
IF OBJECT_ID(N'dbo.VirmaniPla_Obustava', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_Obustava
GO
CREATE PROCEDURE dbo.VirmaniPla_Obustava
	@Obracun int,
	@Broj int,
	@PLZID int,
	@Svrha nvarchar(128),
	@Primalac nvarchar(128),
	@Mjesto nvarchar(64),
	@Datum smalldatetime = NULL,
	@OdDat smalldatetime = NULL,
	@DoDat smalldatetime = NULL,
	@Vrsta int
AS
INSERT INTO dbo.tblVirmani (Ide, Uplatio, Svrha, Primalac, Mjesto, Datum, Rac1, Rac2, Iznos, Hitno, BPO, VrstaUplate, VrstaPrihoda, Opcina,
	BudOrg, PNB, OdDat, DoDat, Vrsta)
SELECT 1, dbo.tblSingles.PLACE_FIRMA, ISNULL(NULLIF(@Svrha, N''), ISNULL(o.Naziv, N'') + N' - ' + ISNULL(u.UserName, N'')),
	ISNULL(NULLIF(@Primalac, N''), o.Banka), @Mjesto, @Datum, dbo.tblSingles.Account, o.Racun, ROUND(o.Iznos, 2), N'', dbo.tblSingles.JIB,
	N'', N'', N'', N'', o.PNB, @OdDat, @DoDat, @Vrsta
FROM (SELECT v.ZaposleniID,
		CASE @Broj WHEN 1 THEN v.OB1_NAZIV WHEN 2 THEN v.OB2_NAZIV ELSE v.OB3_NAZIV END AS Naziv,
		CASE @Broj WHEN 1 THEN v.OB1_IZNOS WHEN 2 THEN v.OB2_IZNOS ELSE v.OB3_IZNOS END AS Iznos,
		CASE @Broj WHEN 1 THEN v.OB1_BANKA WHEN 2 THEN v.OB2_BANKA ELSE v.OB3_BANKA END AS Banka,
		CASE @Broj WHEN 1 THEN v.OB1_RACUN WHEN 2 THEN v.OB2_RACUN ELSE v.OB3_RACUN END AS Racun,
		CASE @Broj WHEN 1 THEN v.OB1_PNB WHEN 2 THEN v.OB2_PNB ELSE v.OB3_PNB END AS PNB
	FROM dbo.PlaceStavke_vw AS v
	WHERE v.Obracun = @Obracun AND v.PLZID = @PLZID) AS o
	INNER JOIN dbo.tblUsers AS u ON o.ZaposleniID = u.UserID CROSS JOIN dbo.tblSingles
WHERE ISNULL(o.Iznos, 0) <> 0
ORDER BY u.UserName
GO

-- An order per place of payment of the employees (its bank and account) for @Isplata: CEK the net pay less the
-- allowances, DOD1 or DOD2 an allowance, whose name is the purpose where none is given.
IF OBJECT_ID(N'dbo.VirmaniPla_Isplata', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_Isplata
GO
CREATE PROCEDURE dbo.VirmaniPla_Isplata
	@Obracun int,
	@Isplata nvarchar(8),
	@PLZID int,
	@Svrha nvarchar(128),
	@Primalac nvarchar(128),
	@Mjesto nvarchar(64),
	@Datum smalldatetime = NULL,
	@OdDat smalldatetime = NULL,
	@DoDat smalldatetime = NULL,
	@Vrsta int
AS
INSERT INTO dbo.tblVirmani (Ide, Uplatio, Svrha, Primalac, Mjesto, Datum, Rac1, Rac2, Iznos, Hitno, BPO, VrstaUplate, VrstaPrihoda, Opcina,
	BudOrg, PNB, OdDat, DoDat, Vrsta)
SELECT 1, dbo.tblSingles.PLACE_FIRMA, ISNULL(NULLIF(@Svrha, N''), MAX(o.Naziv)), ISNULL(NULLIF(@Primalac, N''), u.MJESTOISPLATE), @Mjesto,
	@Datum, dbo.tblSingles.Account, u.MJESTOISPLATERACUN, ROUND(SUM(o.Iznos), 2), N'', dbo.tblSingles.JIB, N'', N'', N'', N'', N'', @OdDat,
	@DoDat, @Vrsta
FROM (SELECT v.ZaposleniID, CASE @Isplata WHEN N'DOD1' THEN v.DOD1_NAZIV WHEN N'DOD2' THEN v.DOD2_NAZIV ELSE @Svrha END AS Naziv,
		CASE @Isplata WHEN N'DOD1' THEN ISNULL(v.DOD1_IZNOS, 0) WHEN N'DOD2' THEN ISNULL(v.DOD2_IZNOS, 0)
			ELSE ISNULL(v.CASH, 0) - ISNULL(v.DOD1_IZNOS, 0) - ISNULL(v.DOD2_IZNOS, 0) END AS Iznos
	FROM dbo.PlaceStavke_vw AS v
	WHERE v.Obracun = @Obracun AND v.PLZID = @PLZID) AS o
	INNER JOIN dbo.tblUsers AS u ON o.ZaposleniID = u.UserID CROSS JOIN dbo.tblSingles
GROUP BY dbo.tblSingles.PLACE_FIRMA, dbo.tblSingles.Account, dbo.tblSingles.JIB, u.MJESTOISPLATE, u.MJESTOISPLATERACUN
HAVING ROUND(SUM(o.Iznos), 2) <> 0
GO

-- The orders of a run of the first calculation (Virmani).
IF OBJECT_ID(N'dbo.VirmaniPla_Porez', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_Porez
GO
CREATE PROCEDURE dbo.VirmaniPla_Porez @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 0, N'POREZ', N'POR', 1, N'716111', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_Zdr92', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_Zdr92
GO
CREATE PROCEDURE dbo.VirmaniPla_Zdr92 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 0, N'ZDR92', N'ZDR', 0.92, N'712112', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_Zdr8', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_Zdr8
GO
CREATE PROCEDURE dbo.VirmaniPla_Zdr8 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 0, N'ZDR8', N'ZDR', 0.08, N'712112', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_PIO', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_PIO
GO
CREATE PROCEDURE dbo.VirmaniPla_PIO @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 0, N'PIO', N'PIO', 1, N'712111', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_Nez70', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_Nez70
GO
CREATE PROCEDURE dbo.VirmaniPla_Nez70 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 0, N'NEZ70', N'NEZ', 0.7, N'712113', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_Nez30', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_Nez30
GO
CREATE PROCEDURE dbo.VirmaniPla_Nez30 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 0, N'NEZ30', N'NEZ', 0.3, N'712113', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_PorN', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_PorN
GO
CREATE PROCEDURE dbo.VirmaniPla_PorN @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 0, N'PORN', N'PORN', 1, N'716111', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_PorV', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_PorV
GO
CREATE PROCEDURE dbo.VirmaniPla_PorV @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 0, N'PORV', N'PORV', 1, N'716111', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_Obustave1', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_Obustave1
GO
CREATE PROCEDURE dbo.VirmaniPla_Obustave1 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Obustava 0, 1, @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_Obustave2', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_Obustave2
GO
CREATE PROCEDURE dbo.VirmaniPla_Obustave2 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Obustava 0, 2, @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_Obustave3', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_Obustave3
GO
CREATE PROCEDURE dbo.VirmaniPla_Obustave3 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Obustava 0, 3, @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_Cek', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_Cek
GO
CREATE PROCEDURE dbo.VirmaniPla_Cek @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Isplata 0, N'CEK', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_Dodatak1', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_Dodatak1
GO
CREATE PROCEDURE dbo.VirmaniPla_Dodatak1 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Isplata 0, N'DOD1', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_Dodatak2', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_Dodatak2
GO
CREATE PROCEDURE dbo.VirmaniPla_Dodatak2 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Isplata 0, N'DOD2', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

-- The orders of a run of the new calculation (VirmaniNew).
IF OBJECT_ID(N'dbo.VirmaniPla_New_Porez', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_New_Porez
GO
CREATE PROCEDURE dbo.VirmaniPla_New_Porez @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 1, N'POREZ', N'POR', 1, N'716111', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_New_Zdr92', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_New_Zdr92
GO
CREATE PROCEDURE dbo.VirmaniPla_New_Zdr92 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 1, N'ZDR92', N'ZDR', 0.92, N'712112', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_New_Zdr8', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_New_Zdr8
GO
CREATE PROCEDURE dbo.VirmaniPla_New_Zdr8 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 1, N'ZDR8', N'ZDR', 0.08, N'712112', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_New_PIO', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_New_PIO
GO
CREATE PROCEDURE dbo.VirmaniPla_New_PIO @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 1, N'PIO', N'PIO', 1, N'712111', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_New_Nez70', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_New_Nez70
GO
CREATE PROCEDURE dbo.VirmaniPla_New_Nez70 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 1, N'NEZ70', N'NEZ', 0.7, N'712113', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_New_Nez30', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_New_Nez30
GO
CREATE PROCEDURE dbo.VirmaniPla_New_Nez30 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 1, N'NEZ30', N'NEZ', 0.3, N'712113', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_New_PorN', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_New_PorN
GO
CREATE PROCEDURE dbo.VirmaniPla_New_PorN @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 1, N'PORN', N'PORN', 1, N'716111', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_New_PorV', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_New_PorV
GO
CREATE PROCEDURE dbo.VirmaniPla_New_PorV @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 1, N'PORV', N'PORV', 1, N'716111', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_New_Obustave1', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_New_Obustave1
GO
CREATE PROCEDURE dbo.VirmaniPla_New_Obustave1 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Obustava 1, 1, @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_New_Obustave2', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_New_Obustave2
GO
CREATE PROCEDURE dbo.VirmaniPla_New_Obustave2 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Obustava 1, 2, @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_New_Obustave3', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_New_Obustave3
GO
CREATE PROCEDURE dbo.VirmaniPla_New_Obustave3 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Obustava 1, 3, @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_New_Cek', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_New_Cek
GO
CREATE PROCEDURE dbo.VirmaniPla_New_Cek @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Isplata 1, N'CEK', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_New_Dodatak1', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_New_Dodatak1
GO
CREATE PROCEDURE dbo.VirmaniPla_New_Dodatak1 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Isplata 1, N'DOD1', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPla_New_Dodatak2', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPla_New_Dodatak2
GO
CREATE PROCEDURE dbo.VirmaniPla_New_Dodatak2 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Isplata 1, N'DOD2', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

-- The orders of a run of the new RS calculation (VirmaniNewRS): the contributions all to the PIO account.
IF OBJECT_ID(N'dbo.VirmaniPlaRS_Doprinosi', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPlaRS_Doprinosi
GO
CREATE PROCEDURE dbo.VirmaniPlaRS_Doprinosi @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 2, N'PIO', N'DOPRINOSI', 1, N'', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPlaRS_Porez', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPlaRS_Porez
GO
CREATE PROCEDURE dbo.VirmaniPlaRS_Porez @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Opcina 2, N'POREZ', N'POR', 1, N'', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPlaRS_Obustave1', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPlaRS_Obustave1
GO
CREATE PROCEDURE dbo.VirmaniPlaRS_Obustave1 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Obustava 2, 1, @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPlaRS_Obustave2', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPlaRS_Obustave2
GO
CREATE PROCEDURE dbo.VirmaniPlaRS_Obustave2 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Obustava 2, 2, @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPlaRS_Obustave3', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPlaRS_Obustave3
GO
CREATE PROCEDURE dbo.VirmaniPlaRS_Obustave3 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Obustava 2, 3, @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPlaRS_Cek', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPlaRS_Cek
GO
CREATE PROCEDURE dbo.VirmaniPlaRS_Cek @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Isplata 2, N'CEK', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPlaRS_Dodatak1', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPlaRS_Dodatak1
GO
CREATE PROCEDURE dbo.VirmaniPlaRS_Dodatak1 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Isplata 2, N'DOD1', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

IF OBJECT_ID(N'dbo.VirmaniPlaRS_Dodatak2', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniPlaRS_Dodatak2
GO
CREATE PROCEDURE dbo.VirmaniPlaRS_Dodatak2 @PLZID int, @Svrha nvarchar(128), @Primalac nvarchar(128), @Mjesto nvarchar(64),
	@Datum smalldatetime = NULL, @OdDat smalldatetime = NULL, @DoDat smalldatetime = NULL, @Vrsta int
AS
EXEC dbo.VirmaniPla_Isplata 2, N'DOD2', @PLZID, @Svrha, @Primalac, @Mjesto, @Datum, @OdDat, @DoDat, @Vrsta
GO

-- Yearly payroll reports (PlaceFBIHGodisnji, sender "PlaceGodisnji"): the runs whose period (year * 100 + month) lies
-- between @OdPeriod and @DoPeriod, by employee, by employee and run, in total, the contributions form, the deductions
-- (one procedure for each of the three deductions, filled into one table) and the contributions form's sheet. ---------

IF OBJECT_ID(N'dbo.PlaceFBiH_God_Zaposleni', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBiH_God_Zaposleni
GO
CREATE PROCEDURE dbo.PlaceFBiH_God_Zaposleni
	@OdPeriod int,
	@DoPeriod int
AS
SELECT dbo.tblPlaSta_FBIH.ZaposleniID, dbo.tblUsers.UserName AS IME, dbo.tblUsers.JMB, COUNT(dbo.tblPlaSta_FBIH.PLSID) AS OBRACUNA,
	SUM(dbo.tblPlaSta_FBIH.SATI) AS SATI, SUM(dbo.tblPlaSta_FBIH.BRUTO) AS BRUTO, SUM(dbo.tblPlaSta_FBIH.NETO) AS NETO,
	SUM(dbo.tblPlaSta_FBIH.PIOR_IZNOS) AS PIOR_IZNOS, SUM(dbo.tblPlaSta_FBIH.ZDRR_IZNOS) AS ZDRR_IZNOS, SUM(dbo.tblPlaSta_FBIH.NEZR_IZNOS) AS NEZR_IZNOS,
	SUM(dbo.tblPlaSta_FBIH.PIOF_IZNOS) AS PIOF_IZNOS, SUM(dbo.tblPlaSta_FBIH.ZDRF_IZNOS) AS ZDRF_IZNOS, SUM(dbo.tblPlaSta_FBIH.NEZF_IZNOS) AS NEZF_IZNOS,
	SUM(dbo.tblPlaSta_FBIH.POR_IZNOS) AS POR_IZNOS, SUM(dbo.tblPlaSta_FBIH.PORN_IZNOS) AS PORN_IZNOS, SUM(dbo.tblPlaSta_FBIH.POREZV_IZNOS) AS POREZV_IZNOS,
	SUM(dbo.tblPlaSta_FBIH.BRUTOII) AS BRUTOII, SUM(dbo.tblPlaSta_FBIH.CASH) AS CASH
FROM dbo.tblPlaZag_FBIH INNER JOIN dbo.tblPlaSta_FBIH ON dbo.tblPlaZag_FBIH.PLZID = dbo.tblPlaSta_FBIH.PLZID
	LEFT OUTER JOIN dbo.tblUsers ON dbo.tblPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID
WHERE dbo.tblPlaZag_FBIH.Godina * 100 + dbo.tblPlaZag_FBIH.Mjesec BETWEEN @OdPeriod AND @DoPeriod
GROUP BY dbo.tblPlaSta_FBIH.ZaposleniID, dbo.tblUsers.UserName, dbo.tblUsers.JMB
ORDER BY dbo.tblUsers.UserName
GO

IF OBJECT_ID(N'dbo.PlaceFBiH_God_Kartice', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBiH_God_Kartice
GO
CREATE PROCEDURE dbo.PlaceFBiH_God_Kartice
	@OdPeriod int,
	@DoPeriod int
AS
SELECT dbo.tblPlaSta_FBIH.ZaposleniID, dbo.tblUsers.UserName AS IME, dbo.tblUsers.JMB, dbo.tblPlaZag_FBIH.Godina AS GODINA,
	dbo.tblPlaZag_FBIH.Mjesec AS MJESEC, dbo.tblPlaZag_FBIH.Dio AS DIO, dbo.tblPlaSta_FBIH.SATI, dbo.tblPlaSta_FBIH.BRUTO, dbo.tblPlaSta_FBIH.NETO,
	dbo.tblPlaSta_FBIH.PIOR_IZNOS, dbo.tblPlaSta_FBIH.ZDRR_IZNOS, dbo.tblPlaSta_FBIH.NEZR_IZNOS, dbo.tblPlaSta_FBIH.PIOF_IZNOS,
	dbo.tblPlaSta_FBIH.ZDRF_IZNOS, dbo.tblPlaSta_FBIH.NEZF_IZNOS, dbo.tblPlaSta_FBIH.POR_IZNOS, dbo.tblPlaSta_FBIH.PORN_IZNOS,
	dbo.tblPlaSta_FBIH.POREZV_IZNOS, dbo.tblPlaSta_FBIH.BRUTOII, dbo.tblPlaSta_FBIH.CASH
FROM dbo.tblPlaZag_FBIH INNER JOIN dbo.tblPlaSta_FBIH ON dbo.tblPlaZag_FBIH.PLZID = dbo.tblPlaSta_FBIH.PLZID
	LEFT OUTER JOIN dbo.tblUsers ON dbo.tblPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID
WHERE dbo.tblPlaZag_FBIH.Godina * 100 + dbo.tblPlaZag_FBIH.Mjesec BETWEEN @OdPeriod AND @DoPeriod
ORDER BY dbo.tblUsers.UserName, dbo.tblPlaZag_FBIH.Godina, dbo.tblPlaZag_FBIH.Mjesec, dbo.tblPlaZag_FBIH.Dio
GO

-- One employee's runs (UpitnaListaForm, sender "Zaposleni").
IF OBJECT_ID(N'dbo.PlaceFBIH_God_Pojedinacni', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBIH_God_Pojedinacni
GO
CREATE PROCEDURE dbo.PlaceFBIH_God_Pojedinacni
	@OdPeriod int,
	@DoPeriod int,
	@UserID int
AS
SELECT dbo.tblUsers.UserName AS IME, dbo.tblUsers.JMB, dbo.tblPlaZag_FBIH.Godina AS GODINA, dbo.tblPlaZag_FBIH.Mjesec AS MJESEC,
	dbo.tblPlaZag_FBIH.Dio AS DIO, dbo.tblPlaSta_FBIH.SATI, dbo.tblPlaSta_FBIH.BRUTO, dbo.tblPlaSta_FBIH.NETO, dbo.tblPlaSta_FBIH.PIOR_IZNOS,
	dbo.tblPlaSta_FBIH.ZDRR_IZNOS, dbo.tblPlaSta_FBIH.NEZR_IZNOS, dbo.tblPlaSta_FBIH.PIOF_IZNOS, dbo.tblPlaSta_FBIH.ZDRF_IZNOS,
	dbo.tblPlaSta_FBIH.NEZF_IZNOS, dbo.tblPlaSta_FBIH.POR_IZNOS, dbo.tblPlaSta_FBIH.PORN_IZNOS, dbo.tblPlaSta_FBIH.POREZV_IZNOS,
	dbo.tblPlaSta_FBIH.BRUTOII, dbo.tblPlaSta_FBIH.CASH
FROM dbo.tblPlaZag_FBIH INNER JOIN dbo.tblPlaSta_FBIH ON dbo.tblPlaZag_FBIH.PLZID = dbo.tblPlaSta_FBIH.PLZID
	LEFT OUTER JOIN dbo.tblUsers ON dbo.tblPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID
WHERE dbo.tblPlaZag_FBIH.Godina * 100 + dbo.tblPlaZag_FBIH.Mjesec BETWEEN @OdPeriod AND @DoPeriod AND dbo.tblPlaSta_FBIH.ZaposleniID = @UserID
ORDER BY dbo.tblPlaZag_FBIH.Godina, dbo.tblPlaZag_FBIH.Mjesec, dbo.tblPlaZag_FBIH.Dio
GO

IF OBJECT_ID(N'dbo.PlaceFBiH_God_Rekapitulacija', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBiH_God_Rekapitulacija
GO
CREATE PROCEDURE dbo.PlaceFBiH_God_Rekapitulacija
	@OdPeriod int,
	@DoPeriod int
AS
SELECT COUNT(DISTINCT dbo.tblPlaSta_FBIH.ZaposleniID) AS ZAPOSLENIH, COUNT(DISTINCT dbo.tblPlaZag_FBIH.PLZID) AS OBRACUNA,
	SUM(dbo.tblPlaSta_FBIH.SATI) AS SATI, SUM(dbo.tblPlaSta_FBIH.BRUTO) AS BRUTO, SUM(dbo.tblPlaSta_FBIH.NETO) AS NETO,
	SUM(dbo.tblPlaSta_FBIH.PIOR_IZNOS) AS PIOR_IZNOS, SUM(dbo.tblPlaSta_FBIH.ZDRR_IZNOS) AS ZDRR_IZNOS, SUM(dbo.tblPlaSta_FBIH.NEZR_IZNOS) AS NEZR_IZNOS,
	SUM(dbo.tblPlaSta_FBIH.PIOF_IZNOS) AS PIOF_IZNOS, SUM(dbo.tblPlaSta_FBIH.ZDRF_IZNOS) AS ZDRF_IZNOS, SUM(dbo.tblPlaSta_FBIH.NEZF_IZNOS) AS NEZF_IZNOS,
	SUM(dbo.tblPlaSta_FBIH.POR_IZNOS) AS POR_IZNOS, SUM(dbo.tblPlaSta_FBIH.PORN_IZNOS) AS PORN_IZNOS, SUM(dbo.tblPlaSta_FBIH.POREZV_IZNOS) AS POREZV_IZNOS,
	SUM(ISNULL(dbo.tblPlaSta_FBIH.OB1_IZNOS, 0) + ISNULL(dbo.tblPlaSta_FBIH.OB2_IZNOS, 0) + ISNULL(dbo.tblPlaSta_FBIH.OB3_IZNOS, 0)) AS OBUSTAVE,
	SUM(dbo.tblPlaSta_FBIH.BRUTOII) AS BRUTOII, SUM(dbo.tblPlaSta_FBIH.CASH) AS CASH, SUM(dbo.tblPlaSta_FBIH.MASA) AS MASA
FROM dbo.tblPlaZag_FBIH INNER JOIN dbo.tblPlaSta_FBIH ON dbo.tblPlaZag_FBIH.PLZID = dbo.tblPlaSta_FBIH.PLZID
WHERE dbo.tblPlaZag_FBIH.Godina * 100 + dbo.tblPlaZag_FBIH.Mjesec BETWEEN @OdPeriod AND @DoPeriod
GO

-- The contributions and tax of each employee over the period.
IF OBJECT_ID(N'dbo.PlaceFBiH_God_ObrazacDP', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBiH_God_ObrazacDP
GO
CREATE PROCEDURE dbo.PlaceFBiH_God_ObrazacDP
	@OdPeriod int,
	@DoPeriod int
AS
SELECT dbo.tblPlaSta_FBIH.ZaposleniID, dbo.tblUsers.UserName AS IME, dbo.tblUsers.JMB, dbo.tblUsers.ADRESA, dbo.tblGradovi.GradNaziv AS GRAD,
	dbo.tblGradovi.PLACE_SIFOPCINE AS OPCINA, dbo.tblUsers.DATZAP, dbo.tblUsers.DATODL, SUM(dbo.tblPlaSta_FBIH.SATI) AS SATI,
	SUM(dbo.tblPlaSta_FBIH.BRUTO) AS BRUTO, SUM(ISNULL(dbo.tblPlaSta_FBIH.PIOR_IZNOS, 0) + ISNULL(dbo.tblPlaSta_FBIH.PIOF_IZNOS, 0)) AS PIO,
	SUM(ISNULL(dbo.tblPlaSta_FBIH.ZDRR_IZNOS, 0) + ISNULL(dbo.tblPlaSta_FBIH.ZDRF_IZNOS, 0)) AS ZDR,
	SUM(ISNULL(dbo.tblPlaSta_FBIH.NEZR_IZNOS, 0) + ISNULL(dbo.tblPlaSta_FBIH.NEZF_IZNOS, 0)) AS NEZ,
	SUM(ISNULL(dbo.tblPlaSta_FBIH.POR_IZNOS, 0) + ISNULL(dbo.tblPlaSta_FBIH.PORN_IZNOS, 0) + ISNULL(dbo.tblPlaSta_FBIH.POREZV_IZNOS, 0)) AS POREZ,
	SUM(dbo.tblPlaSta_FBIH.NETO) AS NETO
FROM dbo.tblPlaZag_FBIH INNER JOIN dbo.tblPlaSta_FBIH ON dbo.tblPlaZag_FBIH.PLZID = dbo.tblPlaSta_FBIH.PLZID
	LEFT OUTER JOIN dbo.tblUsers ON dbo.tblPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID
	LEFT OUTER JOIN dbo.tblGradovi ON dbo.tblUsers.GradID = dbo.tblGradovi.GradID
WHERE dbo.tblPlaZag_FBIH.Godina * 100 + dbo.tblPlaZag_FBIH.Mjesec BETWEEN @OdPeriod AND @DoPeriod
GROUP BY dbo.tblPlaSta_FBIH.ZaposleniID, dbo.tblUsers.UserName, dbo.tblUsers.JMB, dbo.tblUsers.ADRESA, dbo.tblGradovi.GradNaziv,
	dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblUsers.DATZAP, dbo.tblUsers.DATODL
ORDER BY dbo.tblUsers.UserName
GO

-- The deduction @Broj (1 to 3) of each employee's runs; PlaceFBiH_God_Obustave2 and 3 give the second and the third.
IF OBJECT_ID(N'dbo.PlaceFBiH_God_Obustave', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBiH_God_Obustave
GO
CREATE PROCEDURE dbo.PlaceFBiH_God_Obustave
	@OdPeriod int,
	@DoPeriod int,
	@Broj int = 1
AS
SELECT dbo.tblUsers.UserName AS IME, dbo.tblPlaZag_FBIH.Godina AS GODINA, dbo.tblPlaZag_FBIH.Mjesec AS MJESEC, dbo.tblPlaZag_FBIH.Dio AS DIO,
	@Broj AS RBR, o.NAZIV, o.IZNOS, o.BANKA, o.RACUN, o.PNB
FROM dbo.tblPlaZag_FBIH INNER JOIN (SELECT PLZID, ZaposleniID,
		CASE @Broj WHEN 1 THEN OB1_NAZIV WHEN 2 THEN OB2_NAZIV ELSE OB3_NAZIV END AS NAZIV,
		CASE @Broj WHEN 1 THEN OB1_IZNOS WHEN 2 THEN OB2_IZNOS ELSE OB3_IZNOS END AS IZNOS,
		CASE @Broj WHEN 1 THEN OB1_BANKA WHEN 2 THEN OB2_BANKA ELSE OB3_BANKA END AS BANKA,
		CASE @Broj WHEN 1 THEN OB1_RACUN WHEN 2 THEN OB2_RACUN ELSE OB3_RACUN END AS RACUN,
		CASE @Broj WHEN 1 THEN OB1_PNB WHEN 2 THEN OB2_PNB ELSE OB3_PNB END AS PNB
	FROM dbo.tblPlaSta_FBIH) AS o ON dbo.tblPlaZag_FBIH.PLZID = o.PLZID
	LEFT OUTER JOIN dbo.tblUsers ON o.ZaposleniID = dbo.tblUsers.UserID
WHERE dbo.tblPlaZag_FBIH.Godina * 100 + dbo.tblPlaZag_FBIH.Mjesec BETWEEN @OdPeriod AND @DoPeriod AND ISNULL(o.IZNOS, 0) <> 0
ORDER BY dbo.tblUsers.UserName, dbo.tblPlaZag_FBIH.Godina, dbo.tblPlaZag_FBIH.Mjesec, dbo.tblPlaZag_FBIH.Dio
GO

IF OBJECT_ID(N'dbo.PlaceFBiH_God_Obustave2', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBiH_God_Obustave2
GO
CREATE PROCEDURE dbo.PlaceFBiH_God_Obustave2 @OdPeriod int, @DoPeriod int
AS
EXEC dbo.PlaceFBiH_God_Obustave @OdPeriod, @DoPeriod, 2
GO

IF OBJECT_ID(N'dbo.PlaceFBiH_God_Obustave3', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBiH_God_Obustave3
GO
CREATE PROCEDURE dbo.PlaceFBiH_God_Obustave3 @OdPeriod int, @DoPeriod int
AS
EXEC dbo.PlaceFBiH_God_Obustave @OdPeriod, @DoPeriod, 3
GO

-- The contributions form's sheet (PlaceFBIHGodisnji: ExportToExcel), one row per employee, its columns named as the
-- sheet's: the form fills the company (C to I), splits the name (J, K) and the address (M, N), sums the employee's
-- contributions (AA, AB = U + W + Y) and adds the tax (AF, AG = AB + AD), and fills the preparer (AJ, AK).
IF OBJECT_ID(N'dbo.PlaceFBiH_God_ExcelDP', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBiH_God_ExcelDP
GO
CREATE PROCEDURE dbo.PlaceFBiH_God_ExcelDP
	@OdPeriod int,
	@DoPeriod int
AS
SELECT dbo.tblPlaSta_FBIH.ZaposleniID AS A, @OdPeriod / 100 AS B, N'' AS C, N'' AS D, N'' AS E, N'' AS F, N'' AS G, N'' AS H, N'' AS I,
	dbo.tblUsers.UserName AS J, dbo.tblUsers.UserName AS K, dbo.tblUsers.JMB AS L, dbo.tblUsers.ADRESA AS M, dbo.tblUsers.ADRESA AS N,
	dbo.tblGradovi.GradNaziv AS O, dbo.tblGradovi.PLACE_SIFOPCINE AS P, SUM(dbo.tblPlaSta_FBIH.SATI) AS Q, dbo.tblUsers.DATZAP AS R,
	dbo.tblUsers.DATODL AS S, SUM(dbo.tblPlaSta_FBIH.BRUTO) AS T, SUM(dbo.tblPlaSta_FBIH.PIOR_IZNOS) AS U, SUM(dbo.tblPlaSta_FBIH.PIOF_IZNOS) AS V,
	SUM(dbo.tblPlaSta_FBIH.ZDRR_IZNOS) AS W, SUM(dbo.tblPlaSta_FBIH.ZDRF_IZNOS) AS X, SUM(dbo.tblPlaSta_FBIH.NEZR_IZNOS) AS Y,
	SUM(dbo.tblPlaSta_FBIH.NEZF_IZNOS) AS Z, N'' AS AA, N'' AS AB, SUM(dbo.tblPlaSta_FBIH.NETO) AS AC, SUM(dbo.tblPlaSta_FBIH.POR_IZNOS) AS AD,
	SUM(dbo.tblPlaSta_FBIH.PORN_IZNOS) AS AE, N'' AS AF, N'' AS AG, SUM(dbo.tblPlaSta_FBIH.CASH) AS AH,
	ISNULL(MAX(dbo.tblPlaZag_FBIH.DATUM_ISPLATE), GETDATE()) AS AI, N'' AS AJ, N'' AS AK
FROM dbo.tblPlaZag_FBIH INNER JOIN dbo.tblPlaSta_FBIH ON dbo.tblPlaZag_FBIH.PLZID = dbo.tblPlaSta_FBIH.PLZID
	LEFT OUTER JOIN dbo.tblUsers ON dbo.tblPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID
	LEFT OUTER JOIN dbo.tblGradovi ON dbo.tblUsers.GradID = dbo.tblGradovi.GradID
WHERE dbo.tblPlaZag_FBIH.Godina * 100 + dbo.tblPlaZag_FBIH.Mjesec BETWEEN @OdPeriod AND @DoPeriod
GROUP BY dbo.tblPlaSta_FBIH.ZaposleniID, dbo.tblUsers.UserName, dbo.tblUsers.JMB, dbo.tblUsers.ADRESA, dbo.tblGradovi.GradNaziv,
	dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblUsers.DATZAP, dbo.tblUsers.DATODL
ORDER BY dbo.tblUsers.UserName
GO
