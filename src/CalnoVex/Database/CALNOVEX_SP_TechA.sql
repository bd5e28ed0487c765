-- CALNOVEX database: the functions, procedures and columns of the first half of the Technical menu (tenders, plan,
-- overviews, evaluations, energy evaluations, customer contracts, packaging entry) that CALNOVEX.sql and
-- CALNOVEX_SP.sql do not hold. clsKreiranjeBaze runs this script after them; each object is dropped and created
-- again, so the script may run over an existing database.

-- The user's saved layout of the contract lists (ListaUgovoraForm, LoadPS/SavePS).
IF COL_LENGTH('dbo.tblUsers', 'PS_TenderiUgovori') IS NULL ALTER TABLE dbo.tblUsers ADD PS_TenderiUgovori nvarchar(4000) NULL
GO

-- Invoiced under each contract: the supplier side (KontoTypeID 2) of the ledger rows that name the contract.
IF OBJECT_ID(N'dbo.Tenderi_Fakture_fn', N'IF') IS NOT NULL DROP FUNCTION dbo.Tenderi_Fakture_fn
GO
CREATE FUNCTION dbo.Tenderi_Fakture_fn ()
RETURNS TABLE
AS
RETURN (SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.tblGkMaster.POTRAZUJE) AS FAKTURIRANO
	FROM dbo.tblGkMaster INNER JOIN dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto
	WHERE dbo.tblKonta.KontoTypeID = 2 AND dbo.tblGkMaster.UgovorID IS NOT NULL
	GROUP BY dbo.tblGkMaster.UgovorID)
GO

-- Paid under each contract: the bank side (KontoTypeID 3) of the payment rows (TRANS 5 and 55) that name the contract.
IF OBJECT_ID(N'dbo.Tenderi_Placanja_fn', N'IF') IS NOT NULL DROP FUNCTION dbo.Tenderi_Placanja_fn
GO
CREATE FUNCTION dbo.Tenderi_Placanja_fn ()
RETURNS TABLE
AS
RETURN (SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.tblGkMaster.POTRAZUJE) AS PLACENO
	FROM dbo.tblGkMaster INNER JOIN dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto
	WHERE dbo.tblKonta.KontoTypeID = 3 AND (dbo.tblGkMaster.TRANS = 5 OR dbo.tblGkMaster.TRANS = 55) AND dbo.tblGkMaster.UgovorID IS NOT NULL
	GROUP BY dbo.tblGkMaster.UgovorID)
GO

-- The same in the currency @Valuta (dbo.VratiKurs_fn on each row's document date).
IF OBJECT_ID(N'dbo.Tenderi_Fakture_Valuta_fn', N'IF') IS NOT NULL DROP FUNCTION dbo.Tenderi_Fakture_Valuta_fn
GO
CREATE FUNCTION dbo.Tenderi_Fakture_Valuta_fn (@Valuta nvarchar(16))
RETURNS TABLE
AS
RETURN (SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DatDok, dbo.tblGkMaster.POTRAZUJE)) AS FAKTURIRANO
	FROM dbo.tblGkMaster INNER JOIN dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto
	WHERE dbo.tblKonta.KontoTypeID = 2 AND dbo.tblGkMaster.UgovorID IS NOT NULL
	GROUP BY dbo.tblGkMaster.UgovorID)
GO

IF OBJECT_ID(N'dbo.Tenderi_Placanja_Valuta_fn', N'IF') IS NOT NULL DROP FUNCTION dbo.Tenderi_Placanja_Valuta_fn
GO
CREATE FUNCTION dbo.Tenderi_Placanja_Valuta_fn (@Valuta nvarchar(16))
RETURNS TABLE
AS
RETURN (SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DatDok, dbo.tblGkMaster.POTRAZUJE)) AS PLACENO
	FROM dbo.tblGkMaster INNER JOIN dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto
	WHERE dbo.tblKonta.KontoTypeID = 3 AND (dbo.tblGkMaster.TRANS = 5 OR dbo.tblGkMaster.TRANS = 55) AND dbo.tblGkMaster.UgovorID IS NOT NULL
	GROUP BY dbo.tblGkMaster.UgovorID)
GO

-- Invoiced in a period (ListaUgovoraForm).
IF OBJECT_ID(N'dbo.Tenderi_Fakture_Valuta_Datum_fn', N'IF') IS NOT NULL DROP FUNCTION dbo.Tenderi_Fakture_Valuta_Datum_fn
GO
CREATE FUNCTION dbo.Tenderi_Fakture_Valuta_Datum_fn (@Valuta nvarchar(16), @OdDat datetime, @DoDat datetime)
RETURNS TABLE
AS
RETURN (SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DatDok, dbo.tblGkMaster.POTRAZUJE)) AS FAKTURIRANO
	FROM dbo.tblGkMaster INNER JOIN dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto
	WHERE dbo.tblKonta.KontoTypeID = 2 AND dbo.tblGkMaster.UgovorID IS NOT NULL AND dbo.tblGkMaster.DatDok BETWEEN @OdDat AND @DoDat
	GROUP BY dbo.tblGkMaster.UgovorID)
GO

-- Paid in a period, a row a contract and source (ListaUgovoraForm).
IF OBJECT_ID(N'dbo.Tenderi_Placanja_Valuta_Datum_Izvor_fn', N'IF') IS NOT NULL DROP FUNCTION dbo.Tenderi_Placanja_Valuta_Datum_Izvor_fn
GO
CREATE FUNCTION dbo.Tenderi_Placanja_Valuta_Datum_Izvor_fn (@Valuta nvarchar(16), @OdDat datetime, @DoDat datetime)
RETURNS TABLE
AS
RETURN (SELECT dbo.tblGkMaster.UgovorID, dbo.tblGkMaster.IzvorID, dbo.tblIzvori.IzvorNazivEng, dbo.tblIzvori.IzvorNazivLoc,
		SUM(dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DatDok, dbo.tblGkMaster.POTRAZUJE)) AS PLACENO
	FROM dbo.tblGkMaster INNER JOIN dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto LEFT OUTER JOIN
		dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID
	WHERE dbo.tblKonta.KontoTypeID = 3 AND (dbo.tblGkMaster.TRANS = 5 OR dbo.tblGkMaster.TRANS = 55) AND dbo.tblGkMaster.UgovorID IS NOT NULL
		AND dbo.tblGkMaster.DatDok BETWEEN @OdDat AND @DoDat
	GROUP BY dbo.tblGkMaster.UgovorID, dbo.tblGkMaster.IzvorID, dbo.tblIzvori.IzvorNazivEng, dbo.tblIzvori.IzvorNazivLoc)
GO

-- Paid and invoiced up to a day (TEHListeForm).
IF OBJECT_ID(N'dbo.Tenderi_Placanja_Valuta_Datum_fn', N'IF') IS NOT NULL DROP FUNCTION dbo.Tenderi_Placanja_Valuta_Datum_fn
GO
CREATE FUNCTION dbo.Tenderi_Placanja_Valuta_Datum_fn (@Valuta nvarchar(16), @NaDan datetime)
RETURNS TABLE
AS
RETURN (SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DatDok, dbo.tblGkMaster.POTRAZUJE)) AS PLACENO
	FROM dbo.tblGkMaster INNER JOIN dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto
	WHERE dbo.tblKonta.KontoTypeID = 3 AND (dbo.tblGkMaster.TRANS = 5 OR dbo.tblGkMaster.TRANS = 55) AND dbo.tblGkMaster.UgovorID IS NOT NULL
		AND dbo.tblGkMaster.DatDok <= @NaDan
	GROUP BY dbo.tblGkMaster.UgovorID)
GO

IF OBJECT_ID(N'dbo.Tenderi_Fakture_Valuta_Datum2_fn', N'IF') IS NOT NULL DROP FUNCTION dbo.Tenderi_Fakture_Valuta_Datum2_fn
GO
CREATE FUNCTION dbo.Tenderi_Fakture_Valuta_Datum2_fn (@Valuta nvarchar(16), @NaDan datetime)
RETURNS TABLE
AS
RETURN (SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DatDok, dbo.tblGkMaster.POTRAZUJE)) AS FAKTURIRANO
	FROM dbo.tblGkMaster INNER JOIN dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto
	WHERE dbo.tblKonta.KontoTypeID = 2 AND dbo.tblGkMaster.UgovorID IS NOT NULL AND dbo.tblGkMaster.DatDok <= @NaDan
	GROUP BY dbo.tblGkMaster.UgovorID)
GO

-- The budget (planned amounts) of each activity in the currency @Valuta.
IF OBJECT_ID(N'dbo.AktivnostiBudget_Valuta_fn', N'IF') IS NOT NULL DROP FUNCTION dbo.AktivnostiBudget_Valuta_fn
GO
CREATE FUNCTION dbo.AktivnostiBudget_Valuta_fn (@Valuta nvarchar(16))
RETURNS TABLE
AS
RETURN (SELECT AktivnostID, SUM(dbo.VratiKurs_fn(@Valuta, Datum, PAD)) AS PAD
	FROM dbo.tblAktivnostiBudget
	GROUP BY AktivnostID)
GO

-- The contract's columns that the contract form (TenderSingleForm) and the evaluation transfer save and read.
IF COL_LENGTH('dbo.tblTenderi', 'ReceivedPlan') IS NULL ALTER TABLE dbo.tblTenderi ADD ReceivedPlan datetime NULL
IF COL_LENGTH('dbo.tblTenderi', 'ArchivePlan') IS NULL ALTER TABLE dbo.tblTenderi ADD ArchivePlan datetime NULL
IF COL_LENGTH('dbo.tblTenderi', 'KR_Trajanje') IS NULL ALTER TABLE dbo.tblTenderi ADD KR_Trajanje int NULL
IF COL_LENGTH('dbo.tblTenderi', 'DatumEuriBor') IS NULL ALTER TABLE dbo.tblTenderi ADD DatumEuriBor datetime NULL
IF COL_LENGTH('dbo.tblTenderi', 'EurBorOld') IS NULL ALTER TABLE dbo.tblTenderi ADD EurBorOld float NULL
IF COL_LENGTH('dbo.tblTenderi', 'Kofinansiranje') IS NULL ALTER TABLE dbo.tblTenderi ADD Kofinansiranje float NULL
IF COL_LENGTH('dbo.tblTenderi', 'Zabiljeske2') IS NULL ALTER TABLE dbo.tblTenderi ADD Zabiljeske2 nvarchar(100) NULL
IF COL_LENGTH('dbo.tblTenderi', 'PRA_DOKUZAPLIKACIJU') IS NULL ALTER TABLE dbo.tblTenderi ADD PRA_DOKUZAPLIKACIJU nvarchar(500) NULL
IF COL_LENGTH('dbo.tblTenderi', 'PRA_DOKUZAPLIKACIJU_STATUS') IS NULL ALTER TABLE dbo.tblTenderi ADD PRA_DOKUZAPLIKACIJU_STATUS nvarchar(100) NULL
IF COL_LENGTH('dbo.tblTenderi', 'PRA_FOTO_MEDIJ') IS NULL ALTER TABLE dbo.tblTenderi ADD PRA_FOTO_MEDIJ nvarchar(100) NULL
IF COL_LENGTH('dbo.tblTenderi', 'PRA_FOTO_ARHIVA') IS NULL ALTER TABLE dbo.tblTenderi ADD PRA_FOTO_ARHIVA nvarchar(100) NULL
IF COL_LENGTH('dbo.tblTenderi', 'PRA_FOTO_STATUS') IS NULL ALTER TABLE dbo.tblTenderi ADD PRA_FOTO_STATUS nvarchar(100) NULL
IF COL_LENGTH('dbo.tblTenderi', 'PRA_FOTO_KOMPLETNOST') IS NULL ALTER TABLE dbo.tblTenderi ADD PRA_FOTO_KOMPLETNOST nvarchar(100) NULL
IF COL_LENGTH('dbo.tblTenderi', 'PRA_FOTO_NAPOMENA') IS NULL ALTER TABLE dbo.tblTenderi ADD PRA_FOTO_NAPOMENA nvarchar(500) NULL
IF COL_LENGTH('dbo.tblTenderi', 'B01') IS NULL ALTER TABLE dbo.tblTenderi ADD B01 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B02') IS NULL ALTER TABLE dbo.tblTenderi ADD B02 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B03') IS NULL ALTER TABLE dbo.tblTenderi ADD B03 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B04') IS NULL ALTER TABLE dbo.tblTenderi ADD B04 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B05') IS NULL ALTER TABLE dbo.tblTenderi ADD B05 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B06') IS NULL ALTER TABLE dbo.tblTenderi ADD B06 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B07') IS NULL ALTER TABLE dbo.tblTenderi ADD B07 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B08') IS NULL ALTER TABLE dbo.tblTenderi ADD B08 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B09') IS NULL ALTER TABLE dbo.tblTenderi ADD B09 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B10') IS NULL ALTER TABLE dbo.tblTenderi ADD B10 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B11') IS NULL ALTER TABLE dbo.tblTenderi ADD B11 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B12') IS NULL ALTER TABLE dbo.tblTenderi ADD B12 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B13') IS NULL ALTER TABLE dbo.tblTenderi ADD B13 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B14') IS NULL ALTER TABLE dbo.tblTenderi ADD B14 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B15') IS NULL ALTER TABLE dbo.tblTenderi ADD B15 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B16') IS NULL ALTER TABLE dbo.tblTenderi ADD B16 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B17') IS NULL ALTER TABLE dbo.tblTenderi ADD B17 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B18') IS NULL ALTER TABLE dbo.tblTenderi ADD B18 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B19') IS NULL ALTER TABLE dbo.tblTenderi ADD B19 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B20') IS NULL ALTER TABLE dbo.tblTenderi ADD B20 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B21') IS NULL ALTER TABLE dbo.tblTenderi ADD B21 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B22') IS NULL ALTER TABLE dbo.tblTenderi ADD B22 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B23') IS NULL ALTER TABLE dbo.tblTenderi ADD B23 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B24') IS NULL ALTER TABLE dbo.tblTenderi ADD B24 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B25') IS NULL ALTER TABLE dbo.tblTenderi ADD B25 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B26') IS NULL ALTER TABLE dbo.tblTenderi ADD B26 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B27') IS NULL ALTER TABLE dbo.tblTenderi ADD B27 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B28') IS NULL ALTER TABLE dbo.tblTenderi ADD B28 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B29') IS NULL ALTER TABLE dbo.tblTenderi ADD B29 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B30') IS NULL ALTER TABLE dbo.tblTenderi ADD B30 bit NULL
IF COL_LENGTH('dbo.tblTenderi', 'B30Opis') IS NULL ALTER TABLE dbo.tblTenderi ADD B30Opis nvarchar(200) NULL
GO

-- A new contract (TenderSingleForm, EvidencijaPrebacivanjeForm); gives its TenderID. A value the caller leaves
-- unset stays NULL.
IF OBJECT_ID(N'dbo.TenderNew', N'P') IS NOT NULL DROP PROCEDURE dbo.TenderNew
GO
CREATE PROCEDURE dbo.TenderNew
	@TenderID int OUTPUT,
	@ProjectID int = NULL,
	@WBCode nvarchar(64) = NULL,
	@NazivEng nvarchar(512) = NULL,
	@NazivLoc nvarchar(512) = NULL,
	@PartnerID int = NULL,
	@GradID int = NULL,
	@TrosakID int = NULL,
	@AktivnostID int = NULL,
	@Received smalldatetime = NULL,
	@SignedOn smalldatetime = NULL,
	@NODate smalldatetime = NULL,
	@Archive smalldatetime = NULL,
	@Completed smalldatetime = NULL,
	@Zabiljeske nvarchar(4000) = NULL,
	@Ugovoreno float = NULL,
	@Aneks float = NULL,
	@TipUgovorID int = NULL,
	@JM nvarchar(4) = NULL,
	@KOL float = NULL,
	@TMPCurrentStatus int = NULL,
	@ObrJedID int = NULL,
	@DefaultSOE int = NULL,
	@PL_USER int = NULL,
	@PL_FOND float = NULL,
	@ReceivedPlan smalldatetime = NULL,
	@SignedOnPlan smalldatetime = NULL,
	@NODatePlan smalldatetime = NULL,
	@ArchivePlan smalldatetime = NULL,
	@CompletedPlan smalldatetime = NULL,
	@Canceled smalldatetime = NULL,
	@Upozorenje nvarchar(128) = NULL,
	@OpisLoc nvarchar(4000) = NULL,
	@OpisEng nvarchar(4000) = NULL,
	@KR_METOD int = NULL,
	@KR_VRSTAOBRACUNA int = NULL,
	@KR_NOPAYMENTS int = NULL,
	@KR_KAMATA float = NULL,
	@KR_EURBOR float = NULL,
	@KR_PRVAGLAVNICA smalldatetime = NULL,
	@KR_PRVAKAMATA smalldatetime = NULL,
	@KR_PRIVREMENI smallint = NULL,
	@KR_TRAJANJE int = NULL,
	@DatumEuriBor smalldatetime = NULL,
	@EurBorOld float = NULL,
	@Kofinansiranje float = NULL,
	@Zabiljeske2 nvarchar(100) = NULL,
	@PRA_DOKUZAPLIKACIJU nvarchar(500) = NULL,
	@PRA_DOKUZAPLIKACIJU_STATUS nvarchar(100) = NULL,
	@PRA_FOTO_MEDIJ nvarchar(100) = NULL,
	@PRA_FOTO_ARHIVA nvarchar(100) = NULL,
	@PRA_FOTO_STATUS nvarchar(100) = NULL,
	@PRA_FOTO_KOMPLETNOST nvarchar(100) = NULL,
	@PRA_FOTO_NAPOMENA nvarchar(500) = NULL,
	@B01 bit = NULL,
	@B02 bit = NULL,
	@B03 bit = NULL,
	@B04 bit = NULL,
	@B05 bit = NULL,
	@B06 bit = NULL,
	@B07 bit = NULL,
	@B08 bit = NULL,
	@B09 bit = NULL,
	@B10 bit = NULL,
	@B11 bit = NULL,
	@B12 bit = NULL,
	@B13 bit = NULL,
	@B14 bit = NULL,
	@B15 bit = NULL,
	@B16 bit = NULL,
	@B17 bit = NULL,
	@B18 bit = NULL,
	@B19 bit = NULL,
	@B20 bit = NULL,
	@B21 bit = NULL,
	@B22 bit = NULL,
	@B23 bit = NULL,
	@B24 bit = NULL,
	@B25 bit = NULL,
	@B26 bit = NULL,
	@B27 bit = NULL,
	@B28 bit = NULL,
	@B29 bit = NULL,
	@B30 bit = NULL,
	@B30Opis nvarchar(200) = NULL
AS
INSERT INTO dbo.tblTenderi (ProjectID, WBCode, NazivEng, NazivLoc, PartnerID, GradID, TrosakID, AktivnostID, Received, SignedOn, NODate, Archive, Completed, Zabiljeske, Ugovoreno, Aneks, TipUgovorID, JM, Kol, TMPCurrentStatus, ObrJedID, DefaultSOE, PL_User, PL_Fond, ReceivedPlan, SignedOnPlan, NoDatePlan, ArchivePlan, CompletedPlan, Canceled, Upozorenje, OpisLoc, OpisEng, KR_Metod, KR_VrstaObracuna, KR_NoPayments, KR_Kamata, KR_EurBor, KR_PrvaGlavnica, KR_PrvaKamata, KR_Privremeni, KR_Trajanje, DatumEuriBor, EurBorOld, Kofinansiranje, Zabiljeske2, PRA_DOKUZAPLIKACIJU, PRA_DOKUZAPLIKACIJU_STATUS, PRA_FOTO_MEDIJ, PRA_FOTO_ARHIVA, PRA_FOTO_STATUS, PRA_FOTO_KOMPLETNOST, PRA_FOTO_NAPOMENA, B01, B02, B03, B04, B05, B06, B07, B08, B09, B10, B11, B12, B13, B14, B15, B16, B17, B18, B19, B20, B21, B22, B23, B24, B25, B26, B27, B28, B29, B30, B30Opis)
VALUES (@ProjectID, @WBCode, @NazivEng, @NazivLoc, @PartnerID, @GradID, @TrosakID, @AktivnostID, @Received, @SignedOn, @NODate, @Archive, @Completed, @Zabiljeske, @Ugovoreno, @Aneks, @TipUgovorID, @JM, @KOL, @TMPCurrentStatus, @ObrJedID, @DefaultSOE, @PL_USER, @PL_FOND, @ReceivedPlan, @SignedOnPlan, @NODatePlan, @ArchivePlan, @CompletedPlan, @Canceled, @Upozorenje, @OpisLoc, @OpisEng, @KR_METOD, @KR_VRSTAOBRACUNA, @KR_NOPAYMENTS, @KR_KAMATA, @KR_EURBOR, @KR_PRVAGLAVNICA, @KR_PRVAKAMATA, @KR_PRIVREMENI, @KR_TRAJANJE, @DatumEuriBor, @EurBorOld, @Kofinansiranje, @Zabiljeske2, @PRA_DOKUZAPLIKACIJU, @PRA_DOKUZAPLIKACIJU_STATUS, @PRA_FOTO_MEDIJ, @PRA_FOTO_ARHIVA, @PRA_FOTO_STATUS, @PRA_FOTO_KOMPLETNOST, @PRA_FOTO_NAPOMENA, @B01, @B02, @B03, @B04, @B05, @B06, @B07, @B08, @B09, @B10, @B11, @B12, @B13, @B14, @B15, @B16, @B17, @B18, @B19, @B20, @B21, @B22, @B23, @B24, @B25, @B26, @B27, @B28, @B29, @B30, @B30Opis)
SET @TenderID = SCOPE_IDENTITY()
GO

-- The contract's fields as the contract form saves them.
IF OBJECT_ID(N'dbo.TenderModify', N'P') IS NOT NULL DROP PROCEDURE dbo.TenderModify
GO
CREATE PROCEDURE dbo.TenderModify
	@TenderID int,
	@ProjectID int = NULL,
	@WBCode nvarchar(64) = NULL,
	@NazivEng nvarchar(512) = NULL,
	@NazivLoc nvarchar(512) = NULL,
	@PartnerID int = NULL,
	@GradID int = NULL,
	@TrosakID int = NULL,
	@AktivnostID int = NULL,
	@Received smalldatetime = NULL,
	@SignedOn smalldatetime = NULL,
	@NODate smalldatetime = NULL,
	@Archive smalldatetime = NULL,
	@Completed smalldatetime = NULL,
	@Zabiljeske nvarchar(4000) = NULL,
	@Ugovoreno float = NULL,
	@Aneks float = NULL,
	@TipUgovorID int = NULL,
	@JM nvarchar(4) = NULL,
	@KOL float = NULL,
	@TMPCurrentStatus int = NULL,
	@ObrJedID int = NULL,
	@DefaultSOE int = NULL,
	@PL_USER int = NULL,
	@PL_FOND float = NULL,
	@ReceivedPlan smalldatetime = NULL,
	@SignedOnPlan smalldatetime = NULL,
	@NODatePlan smalldatetime = NULL,
	@ArchivePlan smalldatetime = NULL,
	@CompletedPlan smalldatetime = NULL,
	@Canceled smalldatetime = NULL,
	@Upozorenje nvarchar(128) = NULL,
	@OpisLoc nvarchar(4000) = NULL,
	@OpisEng nvarchar(4000) = NULL,
	@KR_METOD int = NULL,
	@KR_VRSTAOBRACUNA int = NULL,
	@KR_NOPAYMENTS int = NULL,
	@KR_KAMATA float = NULL,
	@KR_EURBOR float = NULL,
	@KR_PRVAGLAVNICA smalldatetime = NULL,
	@KR_PRVAKAMATA smalldatetime = NULL,
	@KR_PRIVREMENI smallint = NULL,
	@KR_TRAJANJE int = NULL,
	@DatumEuriBor smalldatetime = NULL,
	@EurBorOld float = NULL,
	@Kofinansiranje float = NULL,
	@Zabiljeske2 nvarchar(100) = NULL,
	@PRA_DOKUZAPLIKACIJU nvarchar(500) = NULL,
	@PRA_DOKUZAPLIKACIJU_STATUS nvarchar(100) = NULL,
	@PRA_FOTO_MEDIJ nvarchar(100) = NULL,
	@PRA_FOTO_ARHIVA nvarchar(100) = NULL,
	@PRA_FOTO_STATUS nvarchar(100) = NULL,
	@PRA_FOTO_KOMPLETNOST nvarchar(100) = NULL,
	@PRA_FOTO_NAPOMENA nvarchar(500) = NULL,
	@B01 bit = NULL,
	@B02 bit = NULL,
	@B03 bit = NULL,
	@B04 bit = NULL,
	@B05 bit = NULL,
	@B06 bit = NULL,
	@B07 bit = NULL,
	@B08 bit = NULL,
	@B09 bit = NULL,
	@B10 bit = NULL,
	@B11 bit = NULL,
	@B12 bit = NULL,
	@B13 bit = NULL,
	@B14 bit = NULL,
	@B15 bit = NULL,
	@B16 bit = NULL,
	@B17 bit = NULL,
	@B18 bit = NULL,
	@B19 bit = NULL,
	@B20 bit = NULL,
	@B21 bit = NULL,
	@B22 bit = NULL,
	@B23 bit = NULL,
	@B24 bit = NULL,
	@B25 bit = NULL,
	@B26 bit = NULL,
	@B27 bit = NULL,
	@B28 bit = NULL,
	@B29 bit = NULL,
	@B30 bit = NULL,
	@B30Opis nvarchar(200) = NULL
AS
UPDATE dbo.tblTenderi SET ProjectID = @ProjectID, WBCode = @WBCode, NazivEng = @NazivEng, NazivLoc = @NazivLoc, PartnerID = @PartnerID, GradID = @GradID, TrosakID = @TrosakID, AktivnostID = @AktivnostID, Received = @Received, SignedOn = @SignedOn, NODate = @NODate, Archive = @Archive, Completed = @Completed, Zabiljeske = @Zabiljeske, Ugovoreno = @Ugovoreno, Aneks = @Aneks, TipUgovorID = @TipUgovorID, JM = @JM, Kol = @KOL, TMPCurrentStatus = @TMPCurrentStatus, ObrJedID = @ObrJedID, DefaultSOE = @DefaultSOE, PL_User = @PL_USER, PL_Fond = @PL_FOND, ReceivedPlan = @ReceivedPlan, SignedOnPlan = @SignedOnPlan, NoDatePlan = @NODatePlan, ArchivePlan = @ArchivePlan, CompletedPlan = @CompletedPlan, Canceled = @Canceled, Upozorenje = @Upozorenje, OpisLoc = @OpisLoc, OpisEng = @OpisEng, KR_Metod = @KR_METOD, KR_VrstaObracuna = @KR_VRSTAOBRACUNA, KR_NoPayments = @KR_NOPAYMENTS, KR_Kamata = @KR_KAMATA, KR_EurBor = @KR_EURBOR, KR_PrvaGlavnica = @KR_PRVAGLAVNICA, KR_PrvaKamata = @KR_PRVAKAMATA, KR_Privremeni = @KR_PRIVREMENI, KR_Trajanje = @KR_TRAJANJE, DatumEuriBor = @DatumEuriBor, EurBorOld = @EurBorOld, Kofinansiranje = @Kofinansiranje, Zabiljeske2 = @Zabiljeske2, PRA_DOKUZAPLIKACIJU = @PRA_DOKUZAPLIKACIJU, PRA_DOKUZAPLIKACIJU_STATUS = @PRA_DOKUZAPLIKACIJU_STATUS, PRA_FOTO_MEDIJ = @PRA_FOTO_MEDIJ, PRA_FOTO_ARHIVA = @PRA_FOTO_ARHIVA, PRA_FOTO_STATUS = @PRA_FOTO_STATUS, PRA_FOTO_KOMPLETNOST = @PRA_FOTO_KOMPLETNOST, PRA_FOTO_NAPOMENA = @PRA_FOTO_NAPOMENA, B01 = @B01, B02 = @B02, B03 = @B03, B04 = @B04, B05 = @B05, B06 = @B06, B07 = @B07, B08 = @B08, B09 = @B09, B10 = @B10, B11 = @B11, B12 = @B12, B13 = @B13, B14 = @B14, B15 = @B15, B16 = @B16, B17 = @B17, B18 = @B18, B19 = @B19, B20 = @B20, B21 = @B21, B22 = @B22, B23 = @B23, B24 = @B24, B25 = @B25, B26 = @B26, B27 = @B27, B28 = @B28, B29 = @B29, B30 = @B30, B30Opis = @B30Opis
WHERE TenderID = @TenderID
GO

-- Overviews of the signed contracts (Technical > Overview, OptionsForm "Pregledi"): a row a contract under its group
-- (SUPER), contracted (with annexes), invoiced and paid up to @Datum from the source @IzvorID ("%" all), for the project
-- @ProjectID ("%" all).

-- By partner.
IF OBJECT_ID(N'dbo.Pregledi_Partner', N'P') IS NOT NULL DROP PROCEDURE dbo.Pregledi_Partner
GO
CREATE PROCEDURE dbo.Pregledi_Partner
	@ProjectID nvarchar(16),
	@IzvorID nvarchar(16),
	@Datum smalldatetime
AS
SELECT dbo.tblPartners.PartnerName AS SUPER, dbo.tblPartners.PartnerName AS DETAIL, dbo.tblTenderi.TenderID, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc,
	dbo.tblProjects.ProjectShortName, ISNULL(dbo.tblTenderi.Ugovoreno, 0) + ISNULL(dbo.tblTenderi.Aneks, 0) AS Ugovoreno,
	ISNULL(F.Iznos, 0) AS Fakturirano, ISNULL(P.Iznos, 0) AS Placeno
FROM dbo.tblTenderi INNER JOIN
	dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN
	dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN
	(SELECT G.UgovorID, SUM(G.POTRAZUJE) AS Iznos FROM dbo.tblGkMaster G INNER JOIN dbo.tblKonta K ON G.Konto = K.Konto
	 WHERE K.KontoTypeID = 2 AND G.DatDok <= @Datum AND CAST(ISNULL(G.IzvorID, 0) AS nvarchar(16)) LIKE @IzvorID GROUP BY G.UgovorID) F
	ON dbo.tblTenderi.TenderID = F.UgovorID LEFT OUTER JOIN
	(SELECT G.UgovorID, SUM(G.POTRAZUJE) AS Iznos FROM dbo.tblGkMaster G INNER JOIN dbo.tblKonta K ON G.Konto = K.Konto
	 WHERE K.KontoTypeID = 3 AND (G.TRANS = 5 OR G.TRANS = 55) AND G.DatDok <= @Datum AND CAST(ISNULL(G.IzvorID, 0) AS nvarchar(16)) LIKE @IzvorID GROUP BY G.UgovorID) P
	ON dbo.tblTenderi.TenderID = P.UgovorID
WHERE CAST(dbo.tblTenderi.ProjectID AS nvarchar(16)) LIKE @ProjectID AND dbo.tblTenderi.SignedOn IS NOT NULL AND dbo.tblTenderi.SignedOn <= @Datum
ORDER BY SUPER, dbo.tblTenderi.WBCode
GO

-- By cost.
IF OBJECT_ID(N'dbo.Pregledi_Troskovi', N'P') IS NOT NULL DROP PROCEDURE dbo.Pregledi_Troskovi
GO
CREATE PROCEDURE dbo.Pregledi_Troskovi
	@ProjectID nvarchar(16),
	@IzvorID nvarchar(16),
	@Datum smalldatetime
AS
SELECT dbo.tblTroskovi.TrosakNazivENG AS SUPER, dbo.tblTroskovi.TrosakNazivLOC, dbo.tblTenderi.TenderID, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc,
	dbo.tblProjects.ProjectShortName, ISNULL(dbo.tblTenderi.Ugovoreno, 0) + ISNULL(dbo.tblTenderi.Aneks, 0) AS Ugovoreno,
	ISNULL(F.Iznos, 0) AS Fakturirano, ISNULL(P.Iznos, 0) AS Placeno
FROM dbo.tblTenderi INNER JOIN
	dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN
	dbo.tblTroskovi ON dbo.tblTenderi.TrosakID = dbo.tblTroskovi.TrosakID LEFT OUTER JOIN
	(SELECT G.UgovorID, SUM(G.POTRAZUJE) AS Iznos FROM dbo.tblGkMaster G INNER JOIN dbo.tblKonta K ON G.Konto = K.Konto
	 WHERE K.KontoTypeID = 2 AND G.DatDok <= @Datum AND CAST(ISNULL(G.IzvorID, 0) AS nvarchar(16)) LIKE @IzvorID GROUP BY G.UgovorID) F
	ON dbo.tblTenderi.TenderID = F.UgovorID LEFT OUTER JOIN
	(SELECT G.UgovorID, SUM(G.POTRAZUJE) AS Iznos FROM dbo.tblGkMaster G INNER JOIN dbo.tblKonta K ON G.Konto = K.Konto
	 WHERE K.KontoTypeID = 3 AND (G.TRANS = 5 OR G.TRANS = 55) AND G.DatDok <= @Datum AND CAST(ISNULL(G.IzvorID, 0) AS nvarchar(16)) LIKE @IzvorID GROUP BY G.UgovorID) P
	ON dbo.tblTenderi.TenderID = P.UgovorID
WHERE CAST(dbo.tblTenderi.ProjectID AS nvarchar(16)) LIKE @ProjectID AND dbo.tblTenderi.SignedOn IS NOT NULL AND dbo.tblTenderi.SignedOn <= @Datum
ORDER BY SUPER, dbo.tblTenderi.WBCode
GO

-- By activity.
IF OBJECT_ID(N'dbo.Pregledi_Aktivnosti', N'P') IS NOT NULL DROP PROCEDURE dbo.Pregledi_Aktivnosti
GO
CREATE PROCEDURE dbo.Pregledi_Aktivnosti
	@ProjectID nvarchar(16),
	@IzvorID nvarchar(16),
	@Datum smalldatetime
AS
SELECT dbo.tblAktivnostiSub.SubAktivnostNazivENG AS SUPER, dbo.tblAktivnostiSub.SubAktivnostNazivLOC, dbo.tblTenderi.TenderID, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc,
	dbo.tblProjects.ProjectShortName, ISNULL(dbo.tblTenderi.Ugovoreno, 0) + ISNULL(dbo.tblTenderi.Aneks, 0) AS Ugovoreno,
	ISNULL(F.Iznos, 0) AS Fakturirano, ISNULL(P.Iznos, 0) AS Placeno
FROM dbo.tblTenderi INNER JOIN
	dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN
	dbo.tblAktivnostiSub ON dbo.tblTenderi.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID LEFT OUTER JOIN
	(SELECT G.UgovorID, SUM(G.POTRAZUJE) AS Iznos FROM dbo.tblGkMaster G INNER JOIN dbo.tblKonta K ON G.Konto = K.Konto
	 WHERE K.KontoTypeID = 2 AND G.DatDok <= @Datum AND CAST(ISNULL(G.IzvorID, 0) AS nvarchar(16)) LIKE @IzvorID GROUP BY G.UgovorID) F
	ON dbo.tblTenderi.TenderID = F.UgovorID LEFT OUTER JOIN
	(SELECT G.UgovorID, SUM(G.POTRAZUJE) AS Iznos FROM dbo.tblGkMaster G INNER JOIN dbo.tblKonta K ON G.Konto = K.Konto
	 WHERE K.KontoTypeID = 3 AND (G.TRANS = 5 OR G.TRANS = 55) AND G.DatDok <= @Datum AND CAST(ISNULL(G.IzvorID, 0) AS nvarchar(16)) LIKE @IzvorID GROUP BY G.UgovorID) P
	ON dbo.tblTenderi.TenderID = P.UgovorID
WHERE CAST(dbo.tblTenderi.ProjectID AS nvarchar(16)) LIKE @ProjectID AND dbo.tblTenderi.SignedOn IS NOT NULL AND dbo.tblTenderi.SignedOn <= @Datum
ORDER BY SUPER, dbo.tblTenderi.WBCode
GO

-- By region (the city under it).
IF OBJECT_ID(N'dbo.Pregledi_Regionalni', N'P') IS NOT NULL DROP PROCEDURE dbo.Pregledi_Regionalni
GO
CREATE PROCEDURE dbo.Pregledi_Regionalni
	@ProjectID nvarchar(16),
	@IzvorID nvarchar(16),
	@Datum smalldatetime
AS
SELECT dbo.tblGradovi.Regija AS SUPER, dbo.tblGradovi.GradNaziv AS DETAIL, dbo.tblTenderi.TenderID, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc,
	dbo.tblProjects.ProjectShortName, ISNULL(dbo.tblTenderi.Ugovoreno, 0) + ISNULL(dbo.tblTenderi.Aneks, 0) AS Ugovoreno,
	ISNULL(F.Iznos, 0) AS Fakturirano, ISNULL(P.Iznos, 0) AS Placeno
FROM dbo.tblTenderi INNER JOIN
	dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN
	dbo.tblGradovi ON dbo.tblTenderi.GradID = dbo.tblGradovi.GradID LEFT OUTER JOIN
	(SELECT G.UgovorID, SUM(G.POTRAZUJE) AS Iznos FROM dbo.tblGkMaster G INNER JOIN dbo.tblKonta K ON G.Konto = K.Konto
	 WHERE K.KontoTypeID = 2 AND G.DatDok <= @Datum AND CAST(ISNULL(G.IzvorID, 0) AS nvarchar(16)) LIKE @IzvorID GROUP BY G.UgovorID) F
	ON dbo.tblTenderi.TenderID = F.UgovorID LEFT OUTER JOIN
	(SELECT G.UgovorID, SUM(G.POTRAZUJE) AS Iznos FROM dbo.tblGkMaster G INNER JOIN dbo.tblKonta K ON G.Konto = K.Konto
	 WHERE K.KontoTypeID = 3 AND (G.TRANS = 5 OR G.TRANS = 55) AND G.DatDok <= @Datum AND CAST(ISNULL(G.IzvorID, 0) AS nvarchar(16)) LIKE @IzvorID GROUP BY G.UgovorID) P
	ON dbo.tblTenderi.TenderID = P.UgovorID
WHERE CAST(dbo.tblTenderi.ProjectID AS nvarchar(16)) LIKE @ProjectID AND dbo.tblTenderi.SignedOn IS NOT NULL AND dbo.tblTenderi.SignedOn <= @Datum
ORDER BY SUPER, dbo.tblTenderi.WBCode
GO

-- By contract type.
IF OBJECT_ID(N'dbo.Pregledi_TipoviUgovora', N'P') IS NOT NULL DROP PROCEDURE dbo.Pregledi_TipoviUgovora
GO
CREATE PROCEDURE dbo.Pregledi_TipoviUgovora
	@ProjectID nvarchar(16),
	@IzvorID nvarchar(16),
	@Datum smalldatetime
AS
SELECT dbo.tblTipUgovora.TipUgovoraNazivEng AS SUPER, dbo.tblTipUgovora.TipUgovoraNazivLoc, dbo.tblTenderi.TenderID, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc,
	dbo.tblProjects.ProjectShortName, ISNULL(dbo.tblTenderi.Ugovoreno, 0) + ISNULL(dbo.tblTenderi.Aneks, 0) AS Ugovoreno,
	ISNULL(F.Iznos, 0) AS Fakturirano, ISNULL(P.Iznos, 0) AS Placeno
FROM dbo.tblTenderi INNER JOIN
	dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN
	dbo.tblTipUgovora ON dbo.tblTenderi.TipUgovorID = dbo.tblTipUgovora.TipUgovoraID LEFT OUTER JOIN
	(SELECT G.UgovorID, SUM(G.POTRAZUJE) AS Iznos FROM dbo.tblGkMaster G INNER JOIN dbo.tblKonta K ON G.Konto = K.Konto
	 WHERE K.KontoTypeID = 2 AND G.DatDok <= @Datum AND CAST(ISNULL(G.IzvorID, 0) AS nvarchar(16)) LIKE @IzvorID GROUP BY G.UgovorID) F
	ON dbo.tblTenderi.TenderID = F.UgovorID LEFT OUTER JOIN
	(SELECT G.UgovorID, SUM(G.POTRAZUJE) AS Iznos FROM dbo.tblGkMaster G INNER JOIN dbo.tblKonta K ON G.Konto = K.Konto
	 WHERE K.KontoTypeID = 3 AND (G.TRANS = 5 OR G.TRANS = 55) AND G.DatDok <= @Datum AND CAST(ISNULL(G.IzvorID, 0) AS nvarchar(16)) LIKE @IzvorID GROUP BY G.UgovorID) P
	ON dbo.tblTenderi.TenderID = P.UgovorID
WHERE CAST(dbo.tblTenderi.ProjectID AS nvarchar(16)) LIKE @ProjectID AND dbo.tblTenderi.SignedOn IS NOT NULL AND dbo.tblTenderi.SignedOn <= @Datum
ORDER BY SUPER, dbo.tblTenderi.WBCode
GO

-- By unit.
IF OBJECT_ID(N'dbo.Pregledi_UgovoriObrJed', N'P') IS NOT NULL DROP PROCEDURE dbo.Pregledi_UgovoriObrJed
GO
CREATE PROCEDURE dbo.Pregledi_UgovoriObrJed
	@ProjectID nvarchar(16),
	@IzvorID nvarchar(16),
	@Datum smalldatetime
AS
SELECT dbo.tblObrJedinice.ObrJedEng AS SUPER, dbo.tblObrJedinice.ObrJedLoc, dbo.tblTenderi.TenderID, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc,
	dbo.tblProjects.ProjectShortName, ISNULL(dbo.tblTenderi.Ugovoreno, 0) + ISNULL(dbo.tblTenderi.Aneks, 0) AS Ugovoreno,
	ISNULL(F.Iznos, 0) AS Fakturirano, ISNULL(P.Iznos, 0) AS Placeno
FROM dbo.tblTenderi INNER JOIN
	dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN
	dbo.tblObrJedinice ON dbo.tblTenderi.ObrJedID = dbo.tblObrJedinice.ObrJedID LEFT OUTER JOIN
	(SELECT G.UgovorID, SUM(G.POTRAZUJE) AS Iznos FROM dbo.tblGkMaster G INNER JOIN dbo.tblKonta K ON G.Konto = K.Konto
	 WHERE K.KontoTypeID = 2 AND G.DatDok <= @Datum AND CAST(ISNULL(G.IzvorID, 0) AS nvarchar(16)) LIKE @IzvorID GROUP BY G.UgovorID) F
	ON dbo.tblTenderi.TenderID = F.UgovorID LEFT OUTER JOIN
	(SELECT G.UgovorID, SUM(G.POTRAZUJE) AS Iznos FROM dbo.tblGkMaster G INNER JOIN dbo.tblKonta K ON G.Konto = K.Konto
	 WHERE K.KontoTypeID = 3 AND (G.TRANS = 5 OR G.TRANS = 55) AND G.DatDok <= @Datum AND CAST(ISNULL(G.IzvorID, 0) AS nvarchar(16)) LIKE @IzvorID GROUP BY G.UgovorID) P
	ON dbo.tblTenderi.TenderID = P.UgovorID
WHERE CAST(dbo.tblTenderi.ProjectID AS nvarchar(16)) LIKE @ProjectID AND dbo.tblTenderi.SignedOn IS NOT NULL AND dbo.tblTenderi.SignedOn <= @Datum
ORDER BY SUPER, dbo.tblTenderi.WBCode
GO

-- By funding source (the contract's source), for one project.
IF OBJECT_ID(N'dbo.Pregledi_UgovoriIzvori', N'P') IS NOT NULL DROP PROCEDURE dbo.Pregledi_UgovoriIzvori
GO
CREATE PROCEDURE dbo.Pregledi_UgovoriIzvori
	@ProjectID nvarchar(16)
AS
SELECT dbo.tblIzvori.IzvorNazivEng AS SUPER, dbo.tblIzvori.IzvorNazivLoc, dbo.tblTenderi.TenderID, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc,
	dbo.tblProjects.ProjectShortName, ISNULL(dbo.tblTenderi.Ugovoreno, 0) + ISNULL(dbo.tblTenderi.Aneks, 0) AS Ugovoreno,
	ISNULL(Tenderi_Fakture_fn.FAKTURIRANO, 0) AS Fakturirano, ISNULL(Tenderi_Placanja_fn.PLACENO, 0) AS Placeno
FROM dbo.tblTenderi INNER JOIN
	dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN
	dbo.tblIzvori ON dbo.tblTenderi.tmpIzvor = dbo.tblIzvori.IzvorID LEFT OUTER JOIN
	dbo.Tenderi_Fakture_fn() Tenderi_Fakture_fn ON dbo.tblTenderi.TenderID = Tenderi_Fakture_fn.UgovorID LEFT OUTER JOIN
	dbo.Tenderi_Placanja_fn() Tenderi_Placanja_fn ON dbo.tblTenderi.TenderID = Tenderi_Placanja_fn.UgovorID
WHERE CAST(dbo.tblTenderi.ProjectID AS nvarchar(16)) LIKE @ProjectID AND dbo.tblTenderi.SignedOn IS NOT NULL
ORDER BY SUPER, dbo.tblTenderi.WBCode
GO

-- The procurement plan of a project (@ProjectID, "%" all): a row a contract, grouped by project (GRUPA1) and
-- contract type (GRUPA2), with its cost and activity names and its value with annexes.
IF OBJECT_ID(N'dbo.TEH_ProcurementPlan', N'P') IS NOT NULL DROP PROCEDURE dbo.TEH_ProcurementPlan
GO
CREATE PROCEDURE dbo.TEH_ProcurementPlan
	@ProjectID nvarchar(16)
AS
SELECT dbo.tblProjects.ProjectShortName AS GRUPA1, dbo.tblTipUgovora.TipUgovoraNazivEng AS GRUPA2, dbo.tblTipUgovora.TipUgovoraNazivLoc AS GRUPA2LOC,
	dbo.tblTroskovi.TrosakNazivENG AS TRNaziv, dbo.tblTroskovi.TrosakNazivLOC AS TRNazivLoc,
	dbo.tblAktivnostiSub.SubAktivnostNazivENG AS AKNaziv, dbo.tblAktivnostiSub.SubAktivnostNazivLOC AS AKNazivLoc,
	dbo.tblTenderi.TenderID, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc, dbo.tblPartners.PartnerName,
	ISNULL(dbo.tblTenderi.Ugovoreno, 0) + ISNULL(dbo.tblTenderi.Aneks, 0) AS ContractValue, dbo.tblTenderi.PL_Fond,
	dbo.tblTenderi.Received, dbo.tblTenderi.ReceivedPlan, dbo.tblTenderi.NODate, dbo.tblTenderi.NoDatePlan,
	dbo.tblTenderi.SignedOn, dbo.tblTenderi.SignedOnPlan, dbo.tblTenderi.Completed, dbo.tblTenderi.CompletedPlan
FROM dbo.tblTenderi INNER JOIN
	dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN
	dbo.tblTipUgovora ON dbo.tblTenderi.TipUgovorID = dbo.tblTipUgovora.TipUgovoraID LEFT OUTER JOIN
	dbo.tblTroskovi ON dbo.tblTenderi.TrosakID = dbo.tblTroskovi.TrosakID LEFT OUTER JOIN
	dbo.tblAktivnostiSub ON dbo.tblTenderi.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID LEFT OUTER JOIN
	dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID
WHERE CAST(dbo.tblTenderi.ProjectID AS nvarchar(16)) LIKE @ProjectID AND dbo.tblTenderi.Canceled IS NULL
ORDER BY GRUPA1, GRUPA2, dbo.tblTenderi.WBCode
GO

-- A funding source's share of a contract (MissingTenderiPosto); gives its ID.
IF OBJECT_ID(N'dbo.TenderiPostoNew', N'P') IS NOT NULL DROP PROCEDURE dbo.TenderiPostoNew
GO
CREATE PROCEDURE dbo.TenderiPostoNew
	@ID int OUTPUT,
	@TenderID int,
	@IzvorID int,
	@Posto float
AS
INSERT INTO dbo.tblTenderiPosto (TenderID, IzvorID, Posto) VALUES (@TenderID, @IzvorID, @Posto)
SET @ID = SCOPE_IDENTITY()
GO

-- An empty value of an attribute (tblTipDefinicije) for a contract (MissingTenderOstalo).
IF OBJECT_ID(N'dbo.TenderiOstaloNew', N'P') IS NOT NULL DROP PROCEDURE dbo.TenderiOstaloNew
GO
CREATE PROCEDURE dbo.TenderiOstaloNew
	@TenderID int,
	@TipID int
AS
INSERT INTO dbo.tblTipPodaci (TenderID, TipID) VALUES (@TenderID, @TipID)
GO

-- A new contract with a customer (UgovoriKupci); gives its TenderID. A date the caller leaves empty stays NULL.
IF OBJECT_ID(N'dbo.TenderiKupciNew', N'P') IS NOT NULL DROP PROCEDURE dbo.TenderiKupciNew
GO
CREATE PROCEDURE dbo.TenderiKupciNew
	@TenderID int OUTPUT,
	@ProjectID int,
	@WBCode nvarchar(64),
	@NazivEng nvarchar(64),
	@NazivLoc nvarchar(64),
	@PartnerID int,
	@LocationID int,
	@Prijavljen smalldatetime = NULL,
	@Potpisan smalldatetime = NULL,
	@Zavrsen smalldatetime = NULL,
	@Arhiviran smalldatetime = NULL,
	@UserID int,
	@Ugovoreno float,
	@Aneks float,
	@Napomena nvarchar(4000),
	@UgovorDobaljacID int
AS
INSERT INTO dbo.tblTenderiKupci (ProjectID, WBCode, NazivEng, NazivLoc, PartnerID, LocationID, Prijavljen, Potpisan, Zavrsen, Arhiviran,
	UserID, Ugovoreno, Aneks, Napomena, UgovorDobaljacID)
VALUES (@ProjectID, @WBCode, @NazivEng, @NazivLoc, @PartnerID, @LocationID, @Prijavljen, @Potpisan, @Zavrsen, @Arhiviran,
	@UserID, @Ugovoreno, @Aneks, @Napomena, @UgovorDobaljacID)
SET @TenderID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.TenderiKupciModify', N'P') IS NOT NULL DROP PROCEDURE dbo.TenderiKupciModify
GO
CREATE PROCEDURE dbo.TenderiKupciModify
	@TenderID int,
	@ProjectID int,
	@WBCode nvarchar(64),
	@NazivEng nvarchar(64),
	@NazivLoc nvarchar(64),
	@PartnerID int,
	@LocationID int,
	@Prijavljen smalldatetime = NULL,
	@Potpisan smalldatetime = NULL,
	@Zavrsen smalldatetime = NULL,
	@Arhiviran smalldatetime = NULL,
	@UserID int,
	@Ugovoreno float,
	@Aneks float,
	@Napomena nvarchar(4000),
	@UgovorDobaljacID int
AS
UPDATE dbo.tblTenderiKupci SET ProjectID = @ProjectID, WBCode = @WBCode, NazivEng = @NazivEng, NazivLoc = @NazivLoc, PartnerID = @PartnerID,
	LocationID = @LocationID, Prijavljen = @Prijavljen, Potpisan = @Potpisan, Zavrsen = @Zavrsen, Arhiviran = @Arhiviran, UserID = @UserID,
	Ugovoreno = @Ugovoreno, Aneks = @Aneks, Napomena = @Napomena, UgovorDobaljacID = @UgovorDobaljacID
WHERE TenderID = @TenderID
GO

-- The tender's own screen (TenderSingleForm) and its prints ----------------------------------------------------------

-- The other data (tblTipPodaci) of a contract with the definition of each field (TenderSingleForm, its list of other data).
IF OBJECT_ID(N'dbo.TenderOstaloLV', N'P') IS NOT NULL DROP PROCEDURE dbo.TenderOstaloLV
GO
CREATE PROCEDURE dbo.TenderOstaloLV
	@TenderID int
AS
SELECT dbo.tblTipPodaci.ID, dbo.tblTipPodaci.TipID, dbo.tblTipDefinicije.TipNazivEng, dbo.tblTipDefinicije.TipNazivLoc,
	ISNULL(dbo.tblTipDefinicije.TipType, 0) AS TipType, dbo.tblTipPodaci.Broj, dbo.tblTipPodaci.Tekst, dbo.tblTipPodaci.Datum,
	dbo.tblTipPodaci.Napomena, ISNULL(dbo.tblTipDefinicije.Izbornik, 0) AS Izbornik
FROM dbo.tblTipPodaci INNER JOIN dbo.tblTipDefinicije ON dbo.tblTipPodaci.TipID = dbo.tblTipDefinicije.TipID
WHERE dbo.tblTipPodaci.TenderID = @TenderID
ORDER BY dbo.tblTipDefinicije.TipNazivLoc, dbo.tblTipPodaci.ID
GO

-- The ledger rows that name a contract (TenderSingleForm, its finances): the supplier's invoices (credits of accounts
-- of type 2) as Faktura and the payments (credits of accounts of type 3 or 4, transactions 5 and 55) as Placanje.
IF OBJECT_ID(N'dbo.TenderFinansijeLV_fn', N'IF') IS NOT NULL DROP FUNCTION dbo.TenderFinansijeLV_fn
GO
CREATE FUNCTION dbo.TenderFinansijeLV_fn (@UgovorID int)
RETURNS TABLE
AS
RETURN (SELECT m.ID, m.VNID, m.Nalog AS NALOG, m.DOK, m.DatDok AS DATDOK, m.DatNalog AS DATNALOG,
	CASE WHEN k.KontoTypeID = 2 THEN m.POTRAZUJE ELSE 0 END AS Faktura,
	CASE WHEN k.KontoTypeID IN (3, 4) AND m.TRANS IN (5, 55) THEN m.POTRAZUJE ELSE 0 END AS Placanje,
	m.OpisEng AS OPISENG, m.OpisLoc AS OPISLOC, a.SubAktivnostNazivENG, a.SubAktivnostNazivLOC
	FROM dbo.tblGkMaster m INNER JOIN
		dbo.tblKonta k ON m.Konto = k.Konto LEFT OUTER JOIN
		dbo.tblAktivnostiSub a ON m.AktivnostID = a.SubActivnostID
	WHERE m.UgovorID = @UgovorID AND m.POTRAZUJE <> 0 AND (k.KontoTypeID = 2 OR (k.KontoTypeID IN (3, 4) AND m.TRANS IN (5, 55))))
GO

-- One contract with its partner, project, place, cost and activity (OptionsForm, TenderiSingle: overview).
IF OBJECT_ID(N'dbo.TenderReport', N'P') IS NOT NULL DROP PROCEDURE dbo.TenderReport
GO
CREATE PROCEDURE dbo.TenderReport
	@TenderID int
AS
SELECT t.TenderID, t.WBCode, t.NazivLoc, t.NazivEng, t.OpisLoc, t.OpisEng, pr.ProjectShortName, p.PartnerName, g.GradNaziv,
	tr.TrosakNazivLOC, tr.TrosakNazivENG, a.SubAktivnostNazivLOC, a.SubAktivnostNazivENG, u.UserName, t.Received, t.NODate, t.SignedOn,
	t.Completed, t.Archive, t.Canceled, ISNULL(t.Ugovoreno, 0) AS UGOVORENO, ISNULL(t.Aneks, 0) AS Aneks, t.JM, t.Kol, t.Zabiljeske
FROM dbo.tblTenderi t LEFT OUTER JOIN
	dbo.tblProjects pr ON t.ProjectID = pr.ProjectID LEFT OUTER JOIN
	dbo.tblPartners p ON t.PartnerID = p.PartnerID LEFT OUTER JOIN
	dbo.tblGradovi g ON t.GradID = g.GradID LEFT OUTER JOIN
	dbo.tblTroskovi tr ON t.TrosakID = tr.TrosakID LEFT OUTER JOIN
	dbo.tblAktivnostiSub a ON t.AktivnostID = a.SubActivnostID LEFT OUTER JOIN
	dbo.tblUsers u ON t.PL_User = u.UserID
WHERE t.TenderID = @TenderID
GO

-- The financial card of a contract (OptionsForm, TenderiSingle: card): the contracted amount at the signing date, one
-- row; the program adds the shares of the sources, the invoices and the payments to rows of the same columns.
IF OBJECT_ID(N'dbo.Tenderi_FinKarticaOsnovno', N'P') IS NOT NULL DROP PROCEDURE dbo.Tenderi_FinKarticaOsnovno
GO
CREATE PROCEDURE dbo.Tenderi_FinKarticaOsnovno
	@TenderID int
AS
SELECT TenderID, CAST(NULL AS int) AS IzvorID, CAST(N'' AS nvarchar(255)) AS IzvorNaziv, SignedOn AS Datum,
	CAST(ISNULL(Ugovoreno, 0) + ISNULL(Aneks, 0) AS float) AS Ugov, CAST(0 AS float) AS Fakt, CAST(0 AS float) AS Plac,
	CAST(WBCode AS nvarchar(255)) AS Napomena
FROM dbo.tblTenderi
WHERE TenderID = @TenderID
GO

-- The same by source when the sources' shares are amounts (ABS): the amount of each source.
IF OBJECT_ID(N'dbo.Tenderi_FinKarticaOsnovnoABS', N'P') IS NOT NULL DROP PROCEDURE dbo.Tenderi_FinKarticaOsnovnoABS
GO
CREATE PROCEDURE dbo.Tenderi_FinKarticaOsnovnoABS
	@TenderID int
AS
SELECT t.TenderID, s.IzvorID, CAST(N'' AS nvarchar(255)) AS IzvorNaziv, t.SignedOn AS Datum, CAST(ISNULL(s.Posto, 0) AS float) AS Ugov,
	CAST(0 AS float) AS Fakt, CAST(0 AS float) AS Plac, CAST(t.WBCode AS nvarchar(255)) AS Napomena
FROM dbo.tblTenderi t LEFT OUTER JOIN dbo.tblTenderiPosto s ON s.TenderID = t.TenderID AND s.Posto <> 0
WHERE t.TenderID = @TenderID
ORDER BY s.IzvorID
GO

-- The procurement plan of the projects and users in @NIZPROJEKATA and @NIZKORISNIKA (ids separated by commas; none:
-- all) (PlanPrintanjeForm, print): the contracts with their user and status.
IF OBJECT_ID(N'dbo.PLAN_Korisnici', N'P') IS NOT NULL DROP PROCEDURE dbo.PLAN_Korisnici
GO
CREATE PROCEDURE dbo.PLAN_Korisnici
	@NIZPROJEKATA nvarchar(4000) = NULL,
	@NIZKORISNIKA nvarchar(4000) = NULL
AS
SELECT u.UserName, pr.ProjectShortName, t.TenderID, t.WBCode, t.NazivLoc, t.NazivEng, t.TMPCurrentStatus, t.PL_FOND,
	ISNULL(t.Ugovoreno, 0) + ISNULL(t.Aneks, 0) AS UGOV, t.Received, t.NODate, t.SignedOn, t.Completed, t.Archive,
	t.ReceivedPlan, t.NoDatePlan, t.SignedOnPlan, t.CompletedPlan, t.ArchivePlan, t.Zabiljeske
FROM dbo.tblTenderi t INNER JOIN
	dbo.tblUsers u ON t.PL_User = u.UserID LEFT OUTER JOIN
	dbo.tblProjects pr ON t.ProjectID = pr.ProjectID
WHERE (@NIZPROJEKATA IS NULL OR t.ProjectID IN (SELECT OrderID FROM dbo.fn_SplitInputValues(@NIZPROJEKATA)))
	AND (@NIZKORISNIKA IS NULL OR t.PL_User IN (SELECT OrderID FROM dbo.fn_SplitInputValues(@NIZKORISNIKA)))
ORDER BY u.UserName, pr.ProjectShortName, t.WBCode
GO

-- The same contracts (received ones) with the days of each stage, actual (DS_) and planned (DP_): from receipt to the
-- no objection (Assigned), from it to the signing (NO) and from the signing to the archive (WIP); the program draws
-- the bars (AC, PL).
IF OBJECT_ID(N'dbo.PLAN_Dinamicki', N'P') IS NOT NULL DROP PROCEDURE dbo.PLAN_Dinamicki
GO
CREATE PROCEDURE dbo.PLAN_Dinamicki
	@NIZPROJEKATA nvarchar(4000) = NULL,
	@NIZKORISNIKA nvarchar(4000) = NULL
AS
SELECT u.UserName, pr.ProjectShortName, t.TenderID, t.WBCode, t.NazivLoc, t.NazivEng, t.Received, t.Archive, t.ReceivedPlan,
	ISNULL(DATEDIFF(day, t.Received, t.NODate), 0) AS DS_Assigned, ISNULL(DATEDIFF(day, t.NODate, t.SignedOn), 0) AS DS_NO,
	ISNULL(DATEDIFF(day, t.SignedOn, t.Archive), 0) AS DS_WIP, ISNULL(DATEDIFF(day, t.ReceivedPlan, t.NoDatePlan), 0) AS DP_Assigned,
	ISNULL(DATEDIFF(day, t.NoDatePlan, t.SignedOnPlan), 0) AS DP_NO, ISNULL(DATEDIFF(day, t.SignedOnPlan, t.ArchivePlan), 0) AS DP_WIP,
	CAST(N'' AS nvarchar(4000)) AS AC, CAST(N'' AS nvarchar(4000)) AS PL
FROM dbo.tblTenderi t INNER JOIN
	dbo.tblUsers u ON t.PL_User = u.UserID LEFT OUTER JOIN
	dbo.tblProjects pr ON t.ProjectID = pr.ProjectID
WHERE t.Received IS NOT NULL
	AND (@NIZPROJEKATA IS NULL OR t.ProjectID IN (SELECT OrderID FROM dbo.fn_SplitInputValues(@NIZPROJEKATA)))
	AND (@NIZKORISNIKA IS NULL OR t.PL_User IN (SELECT OrderID FROM dbo.fn_SplitInputValues(@NIZKORISNIKA)))
ORDER BY u.UserName, pr.ProjectShortName, t.WBCode
GO

-- The rows of the simple schedule of a loan as clsScheduler works it out (MakeSimple): disbursements with their
-- balance, and the interest and principal of each day, summed to the instalment on its date.
IF OBJECT_ID(N'dbo.tblScheduleTemp', N'U') IS NULL
CREATE TABLE dbo.tblScheduleTemp (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[KreditID] nvarchar(50) NULL,
	[Rata] smallint NULL,
	[Datum] datetime NULL,
	[Kamata] float NULL,
	[Glavnica] float NULL,
	[Anuitet] float NULL,
	[KamataRata] float NULL,
	[GlavnicaRata] float NULL,
	[AnuitetRata] float NULL,
	[Stanje] float NULL,
	[ObracunskiDatum] datetime NULL
)
GO

IF OBJECT_ID(N'dbo.ScheduleTemp_Add', N'P') IS NOT NULL DROP PROCEDURE dbo.ScheduleTemp_Add
GO
CREATE PROCEDURE dbo.ScheduleTemp_Add
	@KreditID nvarchar(50),
	@Rata smallint = NULL,
	@Datum smalldatetime = NULL,
	@Kamata float = NULL,
	@Glavnica float = NULL,
	@Anuitet float = NULL,
	@KamataRata float = NULL,
	@GlavnicaRata float = NULL,
	@AnuitetRata float = NULL,
	@Stanje float = NULL,
	@ObracunskiDatum smalldatetime = NULL
AS
INSERT INTO dbo.tblScheduleTemp (KreditID, Rata, Datum, Kamata, Glavnica, Anuitet, KamataRata, GlavnicaRata, AnuitetRata, Stanje, ObracunskiDatum)
VALUES (@KreditID, @Rata, @Datum, @Kamata, @Glavnica, @Anuitet, @KamataRata, @GlavnicaRata, @AnuitetRata, @Stanje, @ObracunskiDatum)
GO

-- The other data of the chosen fields (@NIZTIPOVA, ids separated by commas) of the project's contracts (UpitnaOstaliForm,
-- DALDERIA invoice); the program puts the value of each field's type into Tekst.
IF OBJECT_ID(N'dbo.Faktura_DALDERIA', N'P') IS NOT NULL DROP PROCEDURE dbo.Faktura_DALDERIA
GO
CREATE PROCEDURE dbo.Faktura_DALDERIA
	@ProjectID int,
	@NIZTIPOVA nvarchar(4000)
AS
SELECT t.TenderID, t.WBCode, t.NazivLoc, t.NazivEng, p.PartnerName, ISNULL(t.Ugovoreno, 0) + ISNULL(t.Aneks, 0) AS UGOV, d.TipID,
	d.TipNazivLoc, d.TipNazivEng, ISNULL(d.TipType, 0) AS TipType, ISNULL(v.Broj, 0) AS Broj, CAST(v.Tekst AS nvarchar(255)) AS Tekst, v.Datum, v.Napomena
FROM dbo.tblTenderi t INNER JOIN
	dbo.tblTipPodaci v ON v.TenderID = t.TenderID INNER JOIN
	dbo.tblTipDefinicije d ON v.TipID = d.TipID INNER JOIN
	dbo.fn_SplitInputValues(@NIZTIPOVA) fn_SplitInputValues ON d.TipID = fn_SplitInputValues.OrderID LEFT OUTER JOIN
	dbo.tblPartners p ON t.PartnerID = p.PartnerID
WHERE t.ProjectID = @ProjectID
ORDER BY t.WBCode, t.TenderID, d.TipNazivLoc
GO
