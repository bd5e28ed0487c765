-- CALNOVEX database: the procedures of the new payroll calculation (NewPlaceFBIH, NewPlaceRS): runs and their lines,
-- the missing employees and the runs list of the payroll services, the posting, the prints of a run, the yearly reports
-- and the GIP forms. clsKreiranjeBaze runs this script after CALNOVEX.sql and CALNOVEX_SP.sql; each object is dropped
-- and created again, so the script may run over an existing database.

-- Runs of the FBiH localisation (NewPlaceFBIH) ----------------------------------------------------------------------

IF OBJECT_ID(N'dbo.NewPlaceFBIH_NewZag', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBIH_NewZag
GO
CREATE PROCEDURE dbo.NewPlaceFBIH_NewZag
	@PLZID int OUTPUT,
	@Godina int,
	@Mjesec int,
	@Dio int,
	@FOND float,
	@OSNOV float,
	@LICNIODBITAK float,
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
INSERT INTO dbo.tblNewPlaZag_FBIH (Godina, Mjesec, Dio, FOND, OSNOV, LICNIODBITAK, ZDRR_POSTO, ZDRF_POSTO, PIOR_POSTO, PIOF_POSTO,
	NEZR_POSTO, NEZF_POSTO, POREZ_POSTO, POREZN_POSTO, POREZV_POSTO)
VALUES (@Godina, @Mjesec, @Dio, @FOND, @OSNOV, @LICNIODBITAK, @ZDRR_POSTO, @ZDRF_POSTO, @PIOR_POSTO, @PIOF_POSTO,
	@NEZR_POSTO, @NEZF_POSTO, @POREZ_POSTO, @POREZN_POSTO, @POREZV_POSTO)
SET @PLZID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.NewPlaceFBIH_ModifyZag', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBIH_ModifyZag
GO
CREATE PROCEDURE dbo.NewPlaceFBIH_ModifyZag
	@PLZID int,
	@Godina int,
	@Mjesec int,
	@Dio int,
	@FOND float,
	@OSNOV float,
	@LICNIODBITAK float,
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
UPDATE dbo.tblNewPlaZag_FBIH SET Godina = @Godina, Mjesec = @Mjesec, Dio = @Dio, FOND = @FOND, OSNOV = @OSNOV,
	LICNIODBITAK = @LICNIODBITAK, ZDRR_POSTO = @ZDRR_POSTO, ZDRF_POSTO = @ZDRF_POSTO, PIOR_POSTO = @PIOR_POSTO,
	PIOF_POSTO = @PIOF_POSTO, NEZR_POSTO = @NEZR_POSTO, NEZF_POSTO = @NEZF_POSTO, POREZ_POSTO = @POREZ_POSTO,
	POREZN_POSTO = @POREZN_POSTO, POREZV_POSTO = @POREZV_POSTO
WHERE PLZID = @PLZID
GO

IF OBJECT_ID(N'dbo.NewPlaceFBIH_NewSta', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBIH_NewSta
GO
CREATE PROCEDURE dbo.NewPlaceFBIH_NewSta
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
	@MASA float,
	@KoefPorez float,
	@MINULI float
AS
INSERT INTO dbo.tblNewPlaSta_FBIH (PLZID, ZaposleniID, RED_SATI, RED_IZNOS, VAN_SATI, VAN_STOPA, VAN_IZNOS, BOL_SATI, BOL_STOPA,
	BOL_IZNOS, OST_NAZIV, OST_SATI, OST_IZNOS, NETO, SATI, PIOR_IZNOS, ZDRR_IZNOS, NEZR_IZNOS, BRUTO, PIOF_IZNOS, ZDRF_IZNOS,
	NEZF_IZNOS, POR_IZNOS, PORN_IZNOS, POREZV_IZNOS, BRUTOII, OB1_NAZIV, OB1_IZNOS, OB1_BANKA, OB1_RACUN, OB1_PNB, OB2_NAZIV,
	OB2_IZNOS, OB2_BANKA, OB2_RACUN, OB2_PNB, OB3_NAZIV, OB3_IZNOS, OB3_BANKA, OB3_RACUN, OB3_PNB, DOD1_NAZIV, DOD1_IZNOS,
	DOD2_NAZIV, DOD2_IZNOS, CASH, MASA, KoefPorez, MINULI)
VALUES (@PLZID, @ZaposleniID, @RED_SATI, @RED_IZNOS, @VAN_SATI, @VAN_STOPA, @VAN_IZNOS, @BOL_SATI, @BOL_STOPA,
	@BOL_IZNOS, @OST_NAZIV, @OST_SATI, @OST_IZNOS, @NETO, @SATI, @PIOR_IZNOS, @ZDRR_IZNOS, @NEZR_IZNOS, @BRUTO, @PIOF_IZNOS, @ZDRF_IZNOS,
	@NEZF_IZNOS, @POR_IZNOS, @PORN_IZNOS, @POREZV_IZNOS, @BRUTOII, @OB1_NAZIV, @OB1_IZNOS, @OB1_BANKA, @OB1_RACUN, @OB1_PNB, @OB2_NAZIV,
	@OB2_IZNOS, @OB2_BANKA, @OB2_RACUN, @OB2_PNB, @OB3_NAZIV, @OB3_IZNOS, @OB3_BANKA, @OB3_RACUN, @OB3_PNB, @DOD1_NAZIV, @DOD1_IZNOS,
	@DOD2_NAZIV, @DOD2_IZNOS, @CASH, @MASA, @KoefPorez, @MINULI)
SET @PLSID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.NewPlaceFBIH_ModifySta', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBIH_ModifySta
GO
CREATE PROCEDURE dbo.NewPlaceFBIH_ModifySta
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
	@MASA float,
	@KoefPorez float,
	@MINULI float
AS
UPDATE dbo.tblNewPlaSta_FBIH SET PLZID = @PLZID, ZaposleniID = @ZaposleniID, RED_SATI = @RED_SATI, RED_IZNOS = @RED_IZNOS,
	VAN_SATI = @VAN_SATI, VAN_STOPA = @VAN_STOPA, VAN_IZNOS = @VAN_IZNOS, BOL_SATI = @BOL_SATI, BOL_STOPA = @BOL_STOPA,
	BOL_IZNOS = @BOL_IZNOS, OST_NAZIV = @OST_NAZIV, OST_SATI = @OST_SATI, OST_IZNOS = @OST_IZNOS, NETO = @NETO, SATI = @SATI,
	PIOR_IZNOS = @PIOR_IZNOS, ZDRR_IZNOS = @ZDRR_IZNOS, NEZR_IZNOS = @NEZR_IZNOS, BRUTO = @BRUTO, PIOF_IZNOS = @PIOF_IZNOS,
	ZDRF_IZNOS = @ZDRF_IZNOS, NEZF_IZNOS = @NEZF_IZNOS, POR_IZNOS = @POR_IZNOS, PORN_IZNOS = @PORN_IZNOS,
	POREZV_IZNOS = @POREZV_IZNOS, BRUTOII = @BRUTOII, OB1_NAZIV = @OB1_NAZIV, OB1_IZNOS = @OB1_IZNOS, OB1_BANKA = @OB1_BANKA,
	OB1_RACUN = @OB1_RACUN, OB1_PNB = @OB1_PNB, OB2_NAZIV = @OB2_NAZIV, OB2_IZNOS = @OB2_IZNOS, OB2_BANKA = @OB2_BANKA,
	OB2_RACUN = @OB2_RACUN, OB2_PNB = @OB2_PNB, OB3_NAZIV = @OB3_NAZIV, OB3_IZNOS = @OB3_IZNOS, OB3_BANKA = @OB3_BANKA,
	OB3_RACUN = @OB3_RACUN, OB3_PNB = @OB3_PNB, DOD1_NAZIV = @DOD1_NAZIV, DOD1_IZNOS = @DOD1_IZNOS, DOD2_NAZIV = @DOD2_NAZIV,
	DOD2_IZNOS = @DOD2_IZNOS, CASH = @CASH, MASA = @MASA, KoefPorez = @KoefPorez, MINULI = @MINULI
WHERE PLSID = @PLSID
GO

-- Runs of the RS localisation (NewPlaceRS); its lines keep no tax factor, so @KoefPorez is taken and left. -------------

IF OBJECT_ID(N'dbo.NewPlaceRS_NewZag', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceRS_NewZag
GO
CREATE PROCEDURE dbo.NewPlaceRS_NewZag
	@PLZID int OUTPUT,
	@Godina int,
	@Mjesec int,
	@Dio int,
	@FOND float,
	@OSNOV float,
	@LICNIODBITAK float,
	@ZDR_POSTO float,
	@PIO_POSTO float,
	@NEZ_POSTO float,
	@POR_POSTO float,
	@DJE_POSTO float
AS
INSERT INTO dbo.tblNewPlaZag_RS (Godina, Mjesec, Dio, FOND, OSNOV, LICNIODBITAK, ZDR_POSTO, PIO_POSTO, NEZ_POSTO, POR_POSTO, DJE_POSTO)
VALUES (@Godina, @Mjesec, @Dio, @FOND, @OSNOV, @LICNIODBITAK, @ZDR_POSTO, @PIO_POSTO, @NEZ_POSTO, @POR_POSTO, @DJE_POSTO)
SET @PLZID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.NewPlaceRS_ModifyZag', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceRS_ModifyZag
GO
CREATE PROCEDURE dbo.NewPlaceRS_ModifyZag
	@PLZID int,
	@Godina int,
	@Mjesec int,
	@Dio int,
	@FOND float,
	@OSNOV float,
	@LICNIODBITAK float,
	@ZDR_POSTO float,
	@PIO_POSTO float,
	@NEZ_POSTO float,
	@POR_POSTO float,
	@DJE_POSTO float
AS
UPDATE dbo.tblNewPlaZag_RS SET Godina = @Godina, Mjesec = @Mjesec, Dio = @Dio, FOND = @FOND, OSNOV = @OSNOV,
	LICNIODBITAK = @LICNIODBITAK, ZDR_POSTO = @ZDR_POSTO, PIO_POSTO = @PIO_POSTO, NEZ_POSTO = @NEZ_POSTO,
	POR_POSTO = @POR_POSTO, DJE_POSTO = @DJE_POSTO
WHERE PLZID = @PLZID
GO

IF OBJECT_ID(N'dbo.NewPlaceRS_NewSta', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceRS_NewSta
GO
CREATE PROCEDURE dbo.NewPlaceRS_NewSta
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
	@PIO_IZNOS float,
	@ZDR_IZNOS float,
	@NEZ_IZNOS float,
	@POR_IZNOS float,
	@DJE_IZNOS float,
	@BRUTO float,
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
	@MASA float,
	@KoefPorez float
AS
INSERT INTO dbo.tblNewPlaSta_RS (PLZID, ZaposleniID, RED_SATI, RED_IZNOS, VAN_SATI, VAN_STOPA, VAN_IZNOS, BOL_SATI, BOL_STOPA,
	BOL_IZNOS, OST_NAZIV, OST_SATI, OST_IZNOS, NETO, SATI, PIO_IZNOS, ZDR_IZNOS, NEZ_IZNOS, POR_IZNOS, DJE_IZNOS, BRUTO, BRUTOII,
	OB1_NAZIV, OB1_IZNOS, OB1_BANKA, OB1_RACUN, OB1_PNB, OB2_NAZIV, OB2_IZNOS, OB2_BANKA, OB2_RACUN, OB2_PNB, OB3_NAZIV,
	OB3_IZNOS, OB3_BANKA, OB3_RACUN, OB3_PNB, DOD1_NAZIV, DOD1_IZNOS, DOD2_NAZIV, DOD2_IZNOS, CASH, MASA)
VALUES (@PLZID, @ZaposleniID, @RED_SATI, @RED_IZNOS, @VAN_SATI, @VAN_STOPA, @VAN_IZNOS, @BOL_SATI, @BOL_STOPA,
	@BOL_IZNOS, @OST_NAZIV, @OST_SATI, @OST_IZNOS, @NETO, @SATI, @PIO_IZNOS, @ZDR_IZNOS, @NEZ_IZNOS, @POR_IZNOS, @DJE_IZNOS, @BRUTO, @BRUTOII,
	@OB1_NAZIV, @OB1_IZNOS, @OB1_BANKA, @OB1_RACUN, @OB1_PNB, @OB2_NAZIV, @OB2_IZNOS, @OB2_BANKA, @OB2_RACUN, @OB2_PNB, @OB3_NAZIV,
	@OB3_IZNOS, @OB3_BANKA, @OB3_RACUN, @OB3_PNB, @DOD1_NAZIV, @DOD1_IZNOS, @DOD2_NAZIV, @DOD2_IZNOS, @CASH, @MASA)
SET @PLSID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.NewPlaceRS_ModifySta', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceRS_ModifySta
GO
CREATE PROCEDURE dbo.NewPlaceRS_ModifySta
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
	@PIO_IZNOS float,
	@ZDR_IZNOS float,
	@NEZ_IZNOS float,
	@POR_IZNOS float,
	@DJE_IZNOS float,
	@BRUTO float,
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
	@MASA float,
	@KoefPorez float
AS
UPDATE dbo.tblNewPlaSta_RS SET PLZID = @PLZID, ZaposleniID = @ZaposleniID, RED_SATI = @RED_SATI, RED_IZNOS = @RED_IZNOS,
	VAN_SATI = @VAN_SATI, VAN_STOPA = @VAN_STOPA, VAN_IZNOS = @VAN_IZNOS, BOL_SATI = @BOL_SATI, BOL_STOPA = @BOL_STOPA,
	BOL_IZNOS = @BOL_IZNOS, OST_NAZIV = @OST_NAZIV, OST_SATI = @OST_SATI, OST_IZNOS = @OST_IZNOS, NETO = @NETO, SATI = @SATI,
	PIO_IZNOS = @PIO_IZNOS, ZDR_IZNOS = @ZDR_IZNOS, NEZ_IZNOS = @NEZ_IZNOS, POR_IZNOS = @POR_IZNOS, DJE_IZNOS = @DJE_IZNOS,
	BRUTO = @BRUTO, BRUTOII = @BRUTOII, OB1_NAZIV = @OB1_NAZIV, OB1_IZNOS = @OB1_IZNOS, OB1_BANKA = @OB1_BANKA,
	OB1_RACUN = @OB1_RACUN, OB1_PNB = @OB1_PNB, OB2_NAZIV = @OB2_NAZIV, OB2_IZNOS = @OB2_IZNOS, OB2_BANKA = @OB2_BANKA,
	OB2_RACUN = @OB2_RACUN, OB2_PNB = @OB2_PNB, OB3_NAZIV = @OB3_NAZIV, OB3_IZNOS = @OB3_IZNOS, OB3_BANKA = @OB3_BANKA,
	OB3_RACUN = @OB3_RACUN, OB3_PNB = @OB3_PNB, DOD1_NAZIV = @DOD1_NAZIV, DOD1_IZNOS = @DOD1_IZNOS, DOD2_NAZIV = @DOD2_NAZIV,
	DOD2_IZNOS = @DOD2_IZNOS, CASH = @CASH, MASA = @MASA
WHERE PLSID = @PLSID
GO

-- Payroll services (PlaceFBIHServisi): the runs, and the employees paid (NEPLATE 0) who have no line in a run (of
-- Place_Nedostajuci, in CALNOVEX_SP_Payroll.sql). -----------------------------------------------------------------

IF OBJECT_ID(N'dbo.NewPlaceFBIH_LB', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBIH_LB
GO
CREATE PROCEDURE dbo.NewPlaceFBIH_LB
AS
SELECT PLZID, Godina, Mjesec, Dio
FROM dbo.tblNewPlaZag_FBIH
ORDER BY Godina DESC, Mjesec DESC, Dio DESC
GO

IF OBJECT_ID(N'dbo.NewPlaceRS_LB', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceRS_LB
GO
CREATE PROCEDURE dbo.NewPlaceRS_LB
AS
SELECT PLZID, Godina, Mjesec, Dio
FROM dbo.tblNewPlaZag_RS
ORDER BY Godina DESC, Mjesec DESC, Dio DESC
GO

IF OBJECT_ID(N'dbo.NewPlaceFBIH_Nedostajuci', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBIH_Nedostajuci
GO
CREATE PROCEDURE dbo.NewPlaceFBIH_Nedostajuci @Godina int, @Mjesec int, @Dio int
AS
EXEC dbo.Place_Nedostajuci 1, @Godina, @Mjesec, @Dio
GO

IF OBJECT_ID(N'dbo.NewPlaceRS_Nedostajuci', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceRS_Nedostajuci
GO
CREATE PROCEDURE dbo.NewPlaceRS_Nedostajuci @Godina int, @Mjesec int, @Dio int
AS
EXEC dbo.Place_Nedostajuci 2, @Godina, @Mjesec, @Dio
GO

-- Posting a FBiH run (FinNalogFBIHNew): one row of the run's totals, each posted against its accounts of tblSingles;
-- PIO, ZDR, NEZ are the employee's contributions, PIO2, ZDR2, NEZ2 the employer's. ----------------------------------

IF OBJECT_ID(N'dbo.NewPlaceFBIHFinNalog', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBIHFinNalog
GO
CREATE PROCEDURE dbo.NewPlaceFBIHFinNalog
	@PLZID int
AS
SELECT ISNULL(SUM(NETO), 0) AS NETO,
	ISNULL(SUM(ISNULL(OB1_IZNOS, 0) + ISNULL(OB2_IZNOS, 0) + ISNULL(OB3_IZNOS, 0)), 0) AS OBUSTAVE,
	ISNULL(SUM(PIOR_IZNOS), 0) AS PIO, ISNULL(SUM(ZDRR_IZNOS), 0) AS ZDR, ISNULL(SUM(NEZR_IZNOS), 0) AS NEZ,
	ISNULL(SUM(POR_IZNOS), 0) AS POR, ISNULL(SUM(PORN_IZNOS), 0) AS PORN, ISNULL(SUM(POREZV_IZNOS), 0) AS PORV,
	ISNULL(SUM(PIOF_IZNOS), 0) AS PIO2, ISNULL(SUM(ZDRF_IZNOS), 0) AS ZDR2, ISNULL(SUM(NEZF_IZNOS), 0) AS NEZ2
FROM dbo.tblNewPlaSta_FBIH
WHERE PLZID = @PLZID
GO

-- Prints of a run (OptionsForm, PlaceNove): one row per employee of the run. The RS prints share the FBiH layouts,
-- so they give the RS amounts under the same names (the RS contributions are all the employee's). -------------------

IF OBJECT_ID(N'dbo.NewPlaceFBIH_Zbirni', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBIH_Zbirni
GO
CREATE PROCEDURE dbo.NewPlaceFBIH_Zbirni
	@PLZID int
AS
SELECT z.Godina AS GODINA, z.Mjesec AS MJESEC, z.Dio AS DIO, u.UserName, u.JMB, s.SATI, s.RED_IZNOS, s.VAN_IZNOS, s.BOL_IZNOS,
	s.OST_IZNOS, s.MINULI, s.BRUTO, s.PIOR_IZNOS, s.ZDRR_IZNOS, s.NEZR_IZNOS, s.POR_IZNOS, s.NETO,
	ISNULL(s.OB1_IZNOS, 0) + ISNULL(s.OB2_IZNOS, 0) + ISNULL(s.OB3_IZNOS, 0) AS OBUSTAVE,
	ISNULL(s.DOD1_IZNOS, 0) + ISNULL(s.DOD2_IZNOS, 0) AS DODACI, s.CASH, s.PIOF_IZNOS, s.ZDRF_IZNOS, s.NEZF_IZNOS,
	s.PORN_IZNOS, s.POREZV_IZNOS, s.BRUTOII, s.MASA
FROM dbo.tblNewPlaSta_FBIH AS s
	INNER JOIN dbo.tblNewPlaZag_FBIH AS z ON s.PLZID = z.PLZID
	LEFT OUTER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
WHERE s.PLZID = @PLZID
ORDER BY u.UserName
GO

IF OBJECT_ID(N'dbo.NewPlaceRS_Zbirni', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceRS_Zbirni
GO
CREATE PROCEDURE dbo.NewPlaceRS_Zbirni
	@PLZID int
AS
SELECT z.Godina AS GODINA, z.Mjesec AS MJESEC, z.Dio AS DIO, u.UserName, u.JMB, s.SATI, s.RED_IZNOS, s.VAN_IZNOS, s.BOL_IZNOS,
	s.OST_IZNOS, CAST(0 AS float) AS MINULI, s.BRUTO, s.PIO_IZNOS AS PIOR_IZNOS, s.ZDR_IZNOS AS ZDRR_IZNOS,
	s.NEZ_IZNOS AS NEZR_IZNOS, s.POR_IZNOS, s.NETO, ISNULL(s.OB1_IZNOS, 0) + ISNULL(s.OB2_IZNOS, 0) + ISNULL(s.OB3_IZNOS, 0) AS OBUSTAVE,
	ISNULL(s.DOD1_IZNOS, 0) + ISNULL(s.DOD2_IZNOS, 0) AS DODACI, s.CASH, CAST(0 AS float) AS PIOF_IZNOS,
	CAST(0 AS float) AS ZDRF_IZNOS, CAST(0 AS float) AS NEZF_IZNOS, CAST(0 AS float) AS PORN_IZNOS,
	CAST(0 AS float) AS POREZV_IZNOS, s.DJE_IZNOS, s.BRUTOII, s.MASA
FROM dbo.tblNewPlaSta_RS AS s
	INNER JOIN dbo.tblNewPlaZag_RS AS z ON s.PLZID = z.PLZID
	LEFT OUTER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
WHERE s.PLZID = @PLZID
ORDER BY u.UserName
GO

-- The pay slip of each employee: the line, the run's rates and the employee's own data.
IF OBJECT_ID(N'dbo.NewPlaceFBIH_Pojedinacni', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBIH_Pojedinacni
GO
CREATE PROCEDURE dbo.NewPlaceFBIH_Pojedinacni
	@PLZID int
AS
SELECT s.*, z.Godina AS GODINA, z.Mjesec AS MJESEC, z.Dio AS DIO, z.DATUM_ISPLATE, z.FOND, z.OSNOV, z.PIOR_POSTO,
	z.ZDRR_POSTO, z.NEZR_POSTO, z.PIOF_POSTO, z.ZDRF_POSTO, z.NEZF_POSTO, z.POREZ_POSTO, z.POREZN_POSTO, z.POREZV_POSTO,
	z.LICNIODBITAK, ISNULL(s.KoefPorez, 0) * ISNULL(z.LICNIODBITAK, 0) AS LICNI_ODBITAK, u.UserName, u.JMB, u.ADRESA,
	u.RadnoMjesto, u.StrucnaSprema, u.TEKRACUN, u.MJESTOISPLATE, u.KOEF,
	ISNULL(s.OB1_IZNOS, 0) + ISNULL(s.OB2_IZNOS, 0) + ISNULL(s.OB3_IZNOS, 0) AS OBUSTAVE,
	ISNULL(s.DOD1_IZNOS, 0) + ISNULL(s.DOD2_IZNOS, 0) AS DODACI
FROM dbo.tblNewPlaSta_FBIH AS s
	INNER JOIN dbo.tblNewPlaZag_FBIH AS z ON s.PLZID = z.PLZID
	LEFT OUTER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
WHERE s.PLZID = @PLZID
ORDER BY u.UserName
GO

IF OBJECT_ID(N'dbo.NewPlaceRS_Pojedinacni', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceRS_Pojedinacni
GO
CREATE PROCEDURE dbo.NewPlaceRS_Pojedinacni
	@PLZID int
AS
SELECT s.*, z.Godina AS GODINA, z.Mjesec AS MJESEC, z.Dio AS DIO, z.DATUM_ISPLATE, z.FOND, z.OSNOV, z.PIO_POSTO, z.ZDR_POSTO,
	z.NEZ_POSTO, z.POR_POSTO, z.DJE_POSTO, z.LICNIODBITAK, ISNULL(u.KoefPorez, 0) * ISNULL(z.LICNIODBITAK, 0) AS LICNI_ODBITAK,
	u.UserName, u.JMB, u.ADRESA, u.RadnoMjesto, u.StrucnaSprema, u.TEKRACUN, u.MJESTOISPLATE, u.KOEF,
	ISNULL(s.OB1_IZNOS, 0) + ISNULL(s.OB2_IZNOS, 0) + ISNULL(s.OB3_IZNOS, 0) AS OBUSTAVE,
	ISNULL(s.DOD1_IZNOS, 0) + ISNULL(s.DOD2_IZNOS, 0) AS DODACI
FROM dbo.tblNewPlaSta_RS AS s
	INNER JOIN dbo.tblNewPlaZag_RS AS z ON s.PLZID = z.PLZID
	LEFT OUTER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
WHERE s.PLZID = @PLZID
ORDER BY u.UserName
GO

-- The deductions of a run: one row for each deduction (1 to 3) of an employee that has an amount; NewPlace_Obustave for
-- both calculations (@Obracun 1 FBiH, 2 RS, as in PlaceStavke_vw).
IF OBJECT_ID(N'dbo.NewPlace_Obustave', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlace_Obustave
GO
CREATE PROCEDURE dbo.NewPlace_Obustave
	@Obracun int,
	@PLZID int
AS
SELECT u.UserName, 1 AS RBR, s.OB1_NAZIV AS NAZIV, s.OB1_IZNOS AS IZNOS, s.OB1_BANKA AS BANKA, s.OB1_RACUN AS RACUN, s.OB1_PNB AS PNB
FROM dbo.PlaceStavke_vw AS s LEFT OUTER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
WHERE s.Obracun = @Obracun AND s.PLZID = @PLZID AND ISNULL(s.OB1_IZNOS, 0) <> 0
UNION ALL
SELECT u.UserName, 2, s.OB2_NAZIV, s.OB2_IZNOS, s.OB2_BANKA, s.OB2_RACUN, s.OB2_PNB
FROM dbo.PlaceStavke_vw AS s LEFT OUTER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
WHERE s.Obracun = @Obracun AND s.PLZID = @PLZID AND ISNULL(s.OB2_IZNOS, 0) <> 0
UNION ALL
SELECT u.UserName, 3, s.OB3_NAZIV, s.OB3_IZNOS, s.OB3_BANKA, s.OB3_RACUN, s.OB3_PNB
FROM dbo.PlaceStavke_vw AS s LEFT OUTER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
WHERE s.Obracun = @Obracun AND s.PLZID = @PLZID AND ISNULL(s.OB3_IZNOS, 0) <> 0
ORDER BY 1, 2
GO

IF OBJECT_ID(N'dbo.NewPlaceFBIH_Obustave', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBIH_Obustave
GO
CREATE PROCEDURE dbo.NewPlaceFBIH_Obustave @PLZID int
AS
EXEC dbo.NewPlace_Obustave 1, @PLZID
GO

IF OBJECT_ID(N'dbo.NewPlaceRS_Obustave', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceRS_Obustave
GO
CREATE PROCEDURE dbo.NewPlaceRS_Obustave @PLZID int
AS
EXEC dbo.NewPlace_Obustave 2, @PLZID
GO

-- The tax specification of a month (all its parts, or with @Dio the one part): each employee's totals.
IF OBJECT_ID(N'dbo.NewPlaceFBIH_Specifikacija_Dio', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBIH_Specifikacija_Dio
GO
CREATE PROCEDURE dbo.NewPlaceFBIH_Specifikacija_Dio
	@Godina int,
	@Mjesec int,
	@Dio int
AS
SELECT z.Godina AS GODINA, z.Mjesec AS MJESEC, u.UserName, u.JMB, SUM(s.SATI) AS SATI, SUM(s.BRUTO) AS BRUTO,
	SUM(s.PIOR_IZNOS) AS PIOR_IZNOS, SUM(s.ZDRR_IZNOS) AS ZDRR_IZNOS, SUM(s.NEZR_IZNOS) AS NEZR_IZNOS,
	SUM(s.PIOR_IZNOS + s.ZDRR_IZNOS + s.NEZR_IZNOS) AS DOPRINOSI, SUM(ISNULL(s.KoefPorez, 0) * ISNULL(z.LICNIODBITAK, 0)) AS LICNI_ODBITAK,
	SUM(s.POR_IZNOS) AS POR_IZNOS, SUM(s.NETO) AS NETO, SUM(s.PIOF_IZNOS) AS PIOF_IZNOS, SUM(s.ZDRF_IZNOS) AS ZDRF_IZNOS,
	SUM(s.NEZF_IZNOS) AS NEZF_IZNOS, SUM(s.PORN_IZNOS) AS PORN_IZNOS, SUM(s.POREZV_IZNOS) AS POREZV_IZNOS
FROM dbo.tblNewPlaSta_FBIH AS s
	INNER JOIN dbo.tblNewPlaZag_FBIH AS z ON s.PLZID = z.PLZID
	LEFT OUTER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
WHERE z.Godina = @Godina AND z.Mjesec = @Mjesec AND (@Dio IS NULL OR z.Dio = @Dio)
GROUP BY z.Godina, z.Mjesec, s.ZaposleniID, u.UserName, u.JMB
ORDER BY u.UserName
GO

IF OBJECT_ID(N'dbo.NewPlaceFBIH_Specifikacija', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBIH_Specifikacija
GO
CREATE PROCEDURE dbo.NewPlaceFBIH_Specifikacija @Godina int, @Mjesec int
AS
EXEC dbo.NewPlaceFBIH_Specifikacija_Dio @Godina, @Mjesec, NULL
GO

-- The RS specification of a run: each employee's amounts and the period's dates as the caller gives them; the form
-- splits Ime into name and surname and fills the counts and the employer's data.
IF OBJECT_ID(N'dbo.NewPlaceRS_Specifikacija', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceRS_Specifikacija
GO
CREATE PROCEDURE dbo.NewPlaceRS_Specifikacija
	@PLZID int,
	@DatumStart nvarchar(50),
	@DatumEnd nvarchar(50),
	@DatumPodnosenja nvarchar(50)
AS
SELECT CAST(ISNULL(u.UserName, N'') AS nvarchar(64)) AS Ime, CAST(N'' AS nvarchar(64)) AS Prezime, u.JMB, z.Godina AS GODINA,
	z.Mjesec AS MJESEC, z.Dio AS DIO, @DatumStart AS DatumStart, @DatumEnd AS DatumEnd, @DatumPodnosenja AS DatumPodnosenja,
	CAST(0 AS int) AS BrojZaposlenih, CAST(0 AS int) AS BrojIsplacenih, CAST(N'' AS nvarchar(1024)) AS PoslovnaJedinica,
	CAST(N'' AS nvarchar(64)) AS JIB, CAST(N'' AS nvarchar(64)) AS Opstina, CAST(N'' AS nvarchar(64)) AS SifraOpstine,
	CAST(N'' AS nvarchar(64)) AS AdresaPoslodavca, CAST(N'' AS nvarchar(64)) AS TelefonPoslodavca, s.SATI, s.BRUTO,
	s.PIO_IZNOS, s.ZDR_IZNOS, s.NEZ_IZNOS, s.DJE_IZNOS, s.PIO_IZNOS + s.ZDR_IZNOS + s.NEZ_IZNOS + s.DJE_IZNOS AS DOPRINOSI,
	ISNULL(u.KoefPorez, 0) * ISNULL(z.LICNIODBITAK, 0) AS LICNI_ODBITAK, s.POR_IZNOS, s.NETO
FROM dbo.tblNewPlaSta_RS AS s
	INNER JOIN dbo.tblNewPlaZag_RS AS z ON s.PLZID = z.PLZID
	LEFT OUTER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
WHERE s.PLZID = @PLZID
ORDER BY u.UserName
GO

-- GIP 1023 of a run, and of all the parts of a month (Zbirno): one row per employee, with the tax base (F19 = F16 - F18)
-- and the list's totals of T25 to T27 (F25 to F27) as the 1023 print works them out; the form sets the kind of payment.
IF OBJECT_ID(N'dbo.NewPlaceFBIH_1023', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBIH_1023
GO
CREATE PROCEDURE dbo.NewPlaceFBIH_1023
	@PLZID int,
	@MJESEC int = NULL,
	@GODINA int = NULL
AS
SELECT s.ZaposleniID AS ID, 1 AS F02_VRSTAISPLATE, u.JMB AS F03_JMB, g.PLACE_SIFOPCINE AS F04_OPCINA,
	MAX(z.DATUM_ISPLATE) AS F05_DATUM_ISPLATE, SUM(s.SATI) AS F06_SATI, SUM(s.BOL_SATI) AS F07_BOLOVANJE, SUM(s.BRUTO) AS F08_BRUTO,
	0.00 AS F09_KORISTI, SUM(s.BRUTO) AS F10_UKUPAN_PRIHOD, SUM(s.PIOR_IZNOS) AS F11_PIO, u.UserName AS F12_IME_PREZIME,
	SUM(s.ZDRR_IZNOS) AS F13_ZDR, SUM(s.NEZR_IZNOS) AS F14_NEZ, SUM(s.PIOR_IZNOS + s.ZDRR_IZNOS + s.NEZR_IZNOS) AS F15_DOPRINOSI,
	SUM(s.BRUTO - s.PIOR_IZNOS - s.ZDRR_IZNOS - s.NEZR_IZNOS) AS F16_PRIHOD_UMANJEN, MAX(s.KoefPorez) AS F17_FAKTOR,
	SUM(ISNULL(s.KoefPorez, 0) * ISNULL(z.LICNIODBITAK, 0)) AS F18_LICNI_ODBITAK,
	SUM(s.BRUTO - s.PIOR_IZNOS - s.ZDRR_IZNOS - s.NEZR_IZNOS) - SUM(ISNULL(s.KoefPorez, 0) * ISNULL(z.LICNIODBITAK, 0)) AS F19_OSNOVICA,
	SUM(s.POR_IZNOS) AS F20_POREZ, 0.00 AS F21_SATI_UVECANI, 0.00 AS F22_STEPEN_UVECANJA, N'-' AS F23_SIFRA_RADNOG_MJESTA,
	0.00 AS F24_PIO_UVECANI, SUM(SUM(s.PIOF_IZNOS)) OVER () AS F25_PIO, SUM(SUM(s.ZDRF_IZNOS)) OVER () AS F26_ZDR,
	SUM(SUM(s.NEZF_IZNOS)) OVER () AS F27_NEZ, 0.00 AS F28_DOD_ZDR, SUM(s.PIOF_IZNOS) AS T25, SUM(s.ZDRF_IZNOS) AS T26, SUM(s.NEZF_IZNOS) AS T27,
	CAST(z.Mjesec AS nvarchar(2)) AS MJESEC, z.Godina AS GODINA
FROM dbo.tblNewPlaSta_FBIH AS s
	INNER JOIN dbo.tblNewPlaZag_FBIH AS z ON s.PLZID = z.PLZID
	INNER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
	LEFT OUTER JOIN dbo.tblGradovi AS g ON u.GradID = g.GradID
WHERE s.PLZID = @PLZID OR (@PLZID IS NULL AND z.Mjesec = @MJESEC AND z.Godina = @GODINA)
GROUP BY s.ZaposleniID, u.JMB, g.PLACE_SIFOPCINE, u.UserName, z.Mjesec, z.Godina
ORDER BY u.UserName
GO

IF OBJECT_ID(N'dbo.NewPlaceFBIH_1023_Zbirno', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBIH_1023_Zbirno
GO
CREATE PROCEDURE dbo.NewPlaceFBIH_1023_Zbirno @MJESEC int, @GODINA int
AS
EXEC dbo.NewPlaceFBIH_1023 NULL, @MJESEC, @GODINA
GO

-- Yearly reports (PlaceFBIHGodisnji, the new calculation): the runs whose period (year * 100 + month) lies between
-- @OdPeriod and @DoPeriod. -----------------------------------------------------------------------------------------

IF OBJECT_ID(N'dbo.NewPlaceRS_God_Mjeseci', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceRS_God_Mjeseci
GO
CREATE PROCEDURE dbo.NewPlaceRS_God_Mjeseci
	@OdPeriod int,
	@DoPeriod int
AS
SELECT z.Godina AS GODINA, z.Mjesec AS MJESEC, z.Dio AS DIO, COUNT(s.PLSID) AS ZAPOSLENIH, SUM(s.SATI) AS SATI, SUM(s.BRUTO) AS BRUTO,
	SUM(s.NETO) AS NETO, SUM(s.PIO_IZNOS) AS PIOR_IZNOS, SUM(s.ZDR_IZNOS) AS ZDRR_IZNOS, SUM(s.NEZ_IZNOS) AS NEZR_IZNOS,
	CAST(0 AS float) AS PIOF_IZNOS, CAST(0 AS float) AS ZDRF_IZNOS, CAST(0 AS float) AS NEZF_IZNOS, SUM(s.POR_IZNOS) AS POR_IZNOS,
	SUM(s.DJE_IZNOS) AS DJE_IZNOS, SUM(s.CASH) AS CASH
FROM dbo.tblNewPlaZag_RS AS z INNER JOIN dbo.tblNewPlaSta_RS AS s ON z.PLZID = s.PLZID
WHERE z.Godina * 100 + z.Mjesec BETWEEN @OdPeriod AND @DoPeriod
GROUP BY z.Godina, z.Mjesec, z.Dio
ORDER BY z.Godina, z.Mjesec, z.Dio
GO

-- Each employee's totals over the period.
IF OBJECT_ID(N'dbo.NewPlaceFBiH_God_Zaposleni', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBiH_God_Zaposleni
GO
CREATE PROCEDURE dbo.NewPlaceFBiH_God_Zaposleni
	@OdPeriod int,
	@DoPeriod int
AS
SELECT s.ZaposleniID, u.UserName, u.JMB, COUNT(s.PLSID) AS OBRACUNA, SUM(s.SATI) AS SATI, SUM(s.BRUTO) AS BRUTO, SUM(s.NETO) AS NETO,
	SUM(s.PIOR_IZNOS) AS PIOR_IZNOS, SUM(s.ZDRR_IZNOS) AS ZDRR_IZNOS, SUM(s.NEZR_IZNOS) AS NEZR_IZNOS, SUM(s.PIOF_IZNOS) AS PIOF_IZNOS,
	SUM(s.ZDRF_IZNOS) AS ZDRF_IZNOS, SUM(s.NEZF_IZNOS) AS NEZF_IZNOS, SUM(s.POR_IZNOS) AS POR_IZNOS, SUM(s.CASH) AS CASH
FROM dbo.tblNewPlaZag_FBIH AS z
	INNER JOIN dbo.tblNewPlaSta_FBIH AS s ON z.PLZID = s.PLZID
	LEFT OUTER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
WHERE z.Godina * 100 + z.Mjesec BETWEEN @OdPeriod AND @DoPeriod
GROUP BY s.ZaposleniID, u.UserName, u.JMB
ORDER BY u.UserName
GO

IF OBJECT_ID(N'dbo.NewPlaceRS_God_Zaposleni', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceRS_God_Zaposleni
GO
CREATE PROCEDURE dbo.NewPlaceRS_God_Zaposleni
	@OdPeriod int,
	@DoPeriod int
AS
SELECT s.ZaposleniID, u.UserName, u.JMB, COUNT(s.PLSID) AS OBRACUNA, SUM(s.SATI) AS SATI, SUM(s.BRUTO) AS BRUTO, SUM(s.NETO) AS NETO,
	SUM(s.PIO_IZNOS) AS PIOR_IZNOS, SUM(s.ZDR_IZNOS) AS ZDRR_IZNOS, SUM(s.NEZ_IZNOS) AS NEZR_IZNOS, CAST(0 AS float) AS PIOF_IZNOS,
	CAST(0 AS float) AS ZDRF_IZNOS, CAST(0 AS float) AS NEZF_IZNOS, SUM(s.POR_IZNOS) AS POR_IZNOS, SUM(s.DJE_IZNOS) AS DJE_IZNOS,
	SUM(s.CASH) AS CASH
FROM dbo.tblNewPlaZag_RS AS z
	INNER JOIN dbo.tblNewPlaSta_RS AS s ON z.PLZID = s.PLZID
	LEFT OUTER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
WHERE z.Godina * 100 + z.Mjesec BETWEEN @OdPeriod AND @DoPeriod
GROUP BY s.ZaposleniID, u.UserName, u.JMB
ORDER BY u.UserName
GO

-- The totals of the whole period in one row.
IF OBJECT_ID(N'dbo.NewPlaceFBiH_God_Rekapitulacija', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBiH_God_Rekapitulacija
GO
CREATE PROCEDURE dbo.NewPlaceFBiH_God_Rekapitulacija
	@OdPeriod int,
	@DoPeriod int
AS
SELECT COUNT(DISTINCT s.ZaposleniID) AS ZAPOSLENIH, ISNULL(SUM(s.SATI), 0) AS SATI, ISNULL(SUM(s.BRUTO), 0) AS BRUTO,
	ISNULL(SUM(s.PIOR_IZNOS), 0) AS PIOR_IZNOS, ISNULL(SUM(s.ZDRR_IZNOS), 0) AS ZDRR_IZNOS, ISNULL(SUM(s.NEZR_IZNOS), 0) AS NEZR_IZNOS,
	ISNULL(SUM(s.POR_IZNOS), 0) AS POR_IZNOS, ISNULL(SUM(s.NETO), 0) AS NETO,
	ISNULL(SUM(ISNULL(s.OB1_IZNOS, 0) + ISNULL(s.OB2_IZNOS, 0) + ISNULL(s.OB3_IZNOS, 0)), 0) AS OBUSTAVE,
	ISNULL(SUM(ISNULL(s.DOD1_IZNOS, 0) + ISNULL(s.DOD2_IZNOS, 0)), 0) AS DODACI, ISNULL(SUM(s.CASH), 0) AS CASH,
	ISNULL(SUM(s.PIOF_IZNOS), 0) AS PIOF_IZNOS, ISNULL(SUM(s.ZDRF_IZNOS), 0) AS ZDRF_IZNOS, ISNULL(SUM(s.NEZF_IZNOS), 0) AS NEZF_IZNOS,
	ISNULL(SUM(s.PORN_IZNOS), 0) AS PORN_IZNOS, ISNULL(SUM(s.POREZV_IZNOS), 0) AS POREZV_IZNOS, ISNULL(SUM(s.BRUTOII), 0) AS BRUTOII,
	ISNULL(SUM(s.MASA), 0) AS MASA
FROM dbo.tblNewPlaZag_FBIH AS z INNER JOIN dbo.tblNewPlaSta_FBIH AS s ON z.PLZID = s.PLZID
WHERE z.Godina * 100 + z.Mjesec BETWEEN @OdPeriod AND @DoPeriod
GO

IF OBJECT_ID(N'dbo.NewPlaceRS_God_Rekapitulacija', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceRS_God_Rekapitulacija
GO
CREATE PROCEDURE dbo.NewPlaceRS_God_Rekapitulacija
	@OdPeriod int,
	@DoPeriod int
AS
SELECT COUNT(DISTINCT s.ZaposleniID) AS ZAPOSLENIH, ISNULL(SUM(s.SATI), 0) AS SATI, ISNULL(SUM(s.BRUTO), 0) AS BRUTO,
	ISNULL(SUM(s.PIO_IZNOS), 0) AS PIOR_IZNOS, ISNULL(SUM(s.ZDR_IZNOS), 0) AS ZDRR_IZNOS, ISNULL(SUM(s.NEZ_IZNOS), 0) AS NEZR_IZNOS,
	ISNULL(SUM(s.POR_IZNOS), 0) AS POR_IZNOS, ISNULL(SUM(s.NETO), 0) AS NETO,
	ISNULL(SUM(ISNULL(s.OB1_IZNOS, 0) + ISNULL(s.OB2_IZNOS, 0) + ISNULL(s.OB3_IZNOS, 0)), 0) AS OBUSTAVE,
	ISNULL(SUM(ISNULL(s.DOD1_IZNOS, 0) + ISNULL(s.DOD2_IZNOS, 0)), 0) AS DODACI, ISNULL(SUM(s.CASH), 0) AS CASH,
	ISNULL(SUM(s.DJE_IZNOS), 0) AS DJE_IZNOS, ISNULL(SUM(s.BRUTOII), 0) AS BRUTOII, ISNULL(SUM(s.MASA), 0) AS MASA
FROM dbo.tblNewPlaZag_RS AS z INNER JOIN dbo.tblNewPlaSta_RS AS s ON z.PLZID = s.PLZID
WHERE z.Godina * 100 + z.Mjesec BETWEEN @OdPeriod AND @DoPeriod
GO

-- Each deduction's total over the period, by employee, name, bank and account; NewPlace_God_Obustave for both
-- calculations (@Obracun 1 FBiH, 2 RS, as in PlaceStavke_vw).
IF OBJECT_ID(N'dbo.NewPlace_God_Obustave', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlace_God_Obustave
GO
CREATE PROCEDURE dbo.NewPlace_God_Obustave
	@Obracun int,
	@OdPeriod int,
	@DoPeriod int
AS
SELECT o.UserName, o.NAZIV, o.BANKA, o.RACUN, SUM(o.IZNOS) AS IZNOS
FROM (SELECT u.UserName, s.OB1_NAZIV AS NAZIV, s.OB1_BANKA AS BANKA, s.OB1_RACUN AS RACUN, s.OB1_IZNOS AS IZNOS
		FROM dbo.PlaceStavke_vw AS s LEFT OUTER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
		WHERE s.Obracun = @Obracun AND s.Godina * 100 + s.Mjesec BETWEEN @OdPeriod AND @DoPeriod AND ISNULL(s.OB1_IZNOS, 0) <> 0
	UNION ALL
	SELECT u.UserName, s.OB2_NAZIV, s.OB2_BANKA, s.OB2_RACUN, s.OB2_IZNOS
		FROM dbo.PlaceStavke_vw AS s LEFT OUTER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
		WHERE s.Obracun = @Obracun AND s.Godina * 100 + s.Mjesec BETWEEN @OdPeriod AND @DoPeriod AND ISNULL(s.OB2_IZNOS, 0) <> 0
	UNION ALL
	SELECT u.UserName, s.OB3_NAZIV, s.OB3_BANKA, s.OB3_RACUN, s.OB3_IZNOS
		FROM dbo.PlaceStavke_vw AS s LEFT OUTER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
		WHERE s.Obracun = @Obracun AND s.Godina * 100 + s.Mjesec BETWEEN @OdPeriod AND @DoPeriod AND ISNULL(s.OB3_IZNOS, 0) <> 0) AS o
GROUP BY o.UserName, o.NAZIV, o.BANKA, o.RACUN
ORDER BY o.UserName, o.NAZIV
GO

IF OBJECT_ID(N'dbo.NewPlaceFBIH_God_Obustave', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBIH_God_Obustave
GO
CREATE PROCEDURE dbo.NewPlaceFBIH_God_Obustave @OdPeriod int, @DoPeriod int
AS
EXEC dbo.NewPlace_God_Obustave 1, @OdPeriod, @DoPeriod
GO

IF OBJECT_ID(N'dbo.NewPlaceRS_God_Obustave', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceRS_God_Obustave
GO
CREATE PROCEDURE dbo.NewPlaceRS_God_Obustave @OdPeriod int, @DoPeriod int
AS
EXEC dbo.NewPlace_God_Obustave 2, @OdPeriod, @DoPeriod
GO

-- One employee's runs of the period (UpitnaListaForm).
IF OBJECT_ID(N'dbo.NewPlaceFBIH_God_Pojedinacni', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBIH_God_Pojedinacni
GO
CREATE PROCEDURE dbo.NewPlaceFBIH_God_Pojedinacni
	@OdPeriod int,
	@DoPeriod int,
	@UserID int
AS
SELECT z.Godina AS GODINA, z.Mjesec AS MJESEC, z.Dio AS DIO, z.DATUM_ISPLATE, u.UserName, u.JMB, s.SATI, s.BRUTO, s.PIOR_IZNOS,
	s.ZDRR_IZNOS, s.NEZR_IZNOS, s.POR_IZNOS, s.NETO, ISNULL(s.OB1_IZNOS, 0) + ISNULL(s.OB2_IZNOS, 0) + ISNULL(s.OB3_IZNOS, 0) AS OBUSTAVE,
	ISNULL(s.DOD1_IZNOS, 0) + ISNULL(s.DOD2_IZNOS, 0) AS DODACI, s.CASH, s.PIOF_IZNOS, s.ZDRF_IZNOS, s.NEZF_IZNOS, s.PORN_IZNOS,
	s.POREZV_IZNOS, s.BRUTOII
FROM dbo.tblNewPlaZag_FBIH AS z
	INNER JOIN dbo.tblNewPlaSta_FBIH AS s ON z.PLZID = s.PLZID
	LEFT OUTER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
WHERE s.ZaposleniID = @UserID AND z.Godina * 100 + z.Mjesec BETWEEN @OdPeriod AND @DoPeriod
ORDER BY z.Godina, z.Mjesec, z.Dio
GO

IF OBJECT_ID(N'dbo.NewPlaceRS_God_Pojedinacni', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceRS_God_Pojedinacni
GO
CREATE PROCEDURE dbo.NewPlaceRS_God_Pojedinacni
	@OdPeriod int,
	@DoPeriod int,
	@UserID int
AS
SELECT z.Godina AS GODINA, z.Mjesec AS MJESEC, z.Dio AS DIO, z.DATUM_ISPLATE, u.UserName, u.JMB, s.SATI, s.BRUTO,
	s.PIO_IZNOS AS PIOR_IZNOS, s.ZDR_IZNOS AS ZDRR_IZNOS, s.NEZ_IZNOS AS NEZR_IZNOS, s.POR_IZNOS, s.NETO,
	ISNULL(s.OB1_IZNOS, 0) + ISNULL(s.OB2_IZNOS, 0) + ISNULL(s.OB3_IZNOS, 0) AS OBUSTAVE,
	ISNULL(s.DOD1_IZNOS, 0) + ISNULL(s.DOD2_IZNOS, 0) AS DODACI, s.CASH, s.DJE_IZNOS, s.BRUTOII
FROM dbo.tblNewPlaZag_RS AS z
	INNER JOIN dbo.tblNewPlaSta_RS AS s ON z.PLZID = s.PLZID
	LEFT OUTER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
WHERE s.ZaposleniID = @UserID AND z.Godina * 100 + z.Mjesec BETWEEN @OdPeriod AND @DoPeriod
ORDER BY z.Godina, z.Mjesec, z.Dio
GO

-- GIP 1021: each employee's income, contributions, personal deduction and tax of the period.
IF OBJECT_ID(N'dbo.NewPlaceFBiH_1021', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBiH_1021
GO
CREATE PROCEDURE dbo.NewPlaceFBiH_1021
	@OdPeriod int,
	@DoPeriod int
AS
SELECT s.ZaposleniID AS UserID, u.JMB, u.UserName, u.ADRESA, SUM(s.BRUTO) AS BRUTO, SUM(s.PIOR_IZNOS) AS PIO, SUM(s.ZDRR_IZNOS) AS ZDR,
	SUM(s.NEZR_IZNOS) AS NEZ, SUM(s.PIOR_IZNOS + s.ZDRR_IZNOS + s.NEZR_IZNOS) AS DOPRINOSI,
	SUM(s.BRUTO - s.PIOR_IZNOS - s.ZDRR_IZNOS - s.NEZR_IZNOS) AS Osnovica1,
	SUM(ISNULL(s.KoefPorez, 0) * ISNULL(z.LICNIODBITAK, 0)) AS LiceniUkupno, SUM(s.POR_IZNOS) AS POREZ, SUM(s.NETO) AS NETO
FROM dbo.tblNewPlaZag_FBIH AS z
	INNER JOIN dbo.tblNewPlaSta_FBIH AS s ON z.PLZID = s.PLZID
	INNER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
WHERE z.Godina * 100 + z.Mjesec BETWEEN @OdPeriod AND @DoPeriod
GROUP BY s.ZaposleniID, u.JMB, u.UserName, u.ADRESA
ORDER BY u.UserName
GO

-- GIP 1022: each employee's months of the period (the month paid and its payment date); the callers fill MJESEC_OPISNO
-- with the name of MJESECISPLATE, the month of the payment (of the pay, where the run has no payment date).
IF OBJECT_ID(N'dbo.NewPlaceFBiH_1022', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBiH_1022
GO
CREATE PROCEDURE dbo.NewPlaceFBiH_1022
	@OdPeriod int,
	@DoPeriod int
AS
SELECT s.ZaposleniID AS UserID, ISNULL(u.JMB, N'') AS JMB, u.UserName, ISNULL(u.ADRESA, N'') AS ADRESA, z.Godina AS GODINA,
	z.Mjesec AS Mjesec, CAST(z.Mjesec AS nvarchar(2)) + N'/' + CAST(z.Godina AS nvarchar(4)) AS MJESEC_GODINA,
	ISNULL(MONTH(MAX(z.DATUM_ISPLATE)), z.Mjesec) AS MJESECISPLATE, CAST(N'' AS nvarchar(32)) AS MJESEC_OPISNO,
	MAX(z.DATUM_ISPLATE) AS DATUM_ISPLATE, SUM(s.SATI) AS SATI, SUM(s.BRUTO) AS BRUTO, SUM(s.PIOR_IZNOS) AS PIO,
	SUM(s.ZDRR_IZNOS) AS ZDR, SUM(s.NEZR_IZNOS) AS NEZ, SUM(s.BRUTO - s.PIOR_IZNOS - s.ZDRR_IZNOS - s.NEZR_IZNOS) AS Osnovica1,
	MAX(s.KoefPorez) AS KoefPorez, SUM(ISNULL(s.KoefPorez, 0) * ISNULL(z.LICNIODBITAK, 0)) AS LiceniUkupno,
	SUM(s.POR_IZNOS) AS POREZ, SUM(s.NETO) AS NETO
FROM dbo.tblNewPlaZag_FBIH AS z
	INNER JOIN dbo.tblNewPlaSta_FBIH AS s ON z.PLZID = s.PLZID
	INNER JOIN dbo.tblUsers AS u ON s.ZaposleniID = u.UserID
WHERE z.Godina * 100 + z.Mjesec BETWEEN @OdPeriod AND @DoPeriod
GROUP BY s.ZaposleniID, u.JMB, u.UserName, u.ADRESA, z.Godina, z.Mjesec
ORDER BY u.UserName, z.Godina, z.Mjesec
GO
