-- CALNOVEX database: the procedures of the Payroll and Tools menus (time sheets, work types, travel orders,
-- protocol, reposting, contracts and payment orders of the MN localisation) that the other scripts do not
-- hold. clsKreiranjeBaze runs this script after CALNOVEX.sql and CALNOVEX_SP.sql; each object is dropped
-- and created again, so the script may run over an existing database.

-- Time sheets (EvidencijaForm) ----------------------------------------------------------------------------

IF OBJECT_ID(N'dbo.EvidencijaLVGrupe1', N'P') IS NOT NULL DROP PROCEDURE dbo.EvidencijaLVGrupe1
GO
CREATE PROCEDURE dbo.EvidencijaLVGrupe1
	@ZaposleniID int,
	@Godina int,
	@Mjesec int
AS
SELECT Datum AS DATUM, SUM(Sati) AS UkSati
FROM dbo.tblEvidencija
WHERE ZaposleniID = @ZaposleniID AND YEAR(Datum) = @Godina AND MONTH(Datum) = @Mjesec
GROUP BY Datum
ORDER BY Datum DESC
GO

IF OBJECT_ID(N'dbo.EvidencijaLVGrupe2', N'P') IS NOT NULL DROP PROCEDURE dbo.EvidencijaLVGrupe2
GO
CREATE PROCEDURE dbo.EvidencijaLVGrupe2
	@ZaposleniID int,
	@TekGodina int
AS
SELECT YEAR(Datum) AS Godina, MONTH(Datum) AS Mjesec, SUM(Sati) AS UkSati
FROM dbo.tblEvidencija
WHERE ZaposleniID = @ZaposleniID AND YEAR(Datum) * 100 + MONTH(Datum) <> @TekGodina
GROUP BY YEAR(Datum), MONTH(Datum)
ORDER BY YEAR(Datum) DESC, MONTH(Datum) DESC
GO

IF OBJECT_ID(N'dbo.EvidencijaLV', N'P') IS NOT NULL DROP PROCEDURE dbo.EvidencijaLV
GO
CREATE PROCEDURE dbo.EvidencijaLV
	@ZaposleniID int
AS
SELECT dbo.tblEvidencija.ID, dbo.tblEvidencija.Datum, dbo.tblEvidencija.Sati, dbo.tblEvidencija.Napomena,
	dbo.tblProjects.ProjectShortName, dbo.tblAktivnostiSub.SubAktivnostNazivENG AS SubAktivnostNazivEng,
	dbo.tblAktivnostiSub.SubAktivnostNazivLOC AS SubAktivnostNazivLoc, dbo.tblEvidencijaVrstaRada.VrstaEng,
	dbo.tblEvidencijaVrstaRada.VrstaLoc
FROM dbo.tblEvidencija
	LEFT OUTER JOIN dbo.tblProjects ON dbo.tblEvidencija.ProjectID = dbo.tblProjects.ProjectID
	LEFT OUTER JOIN dbo.tblAktivnostiSub ON dbo.tblEvidencija.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID
	LEFT OUTER JOIN dbo.tblEvidencijaVrstaRada ON dbo.tblEvidencija.VrstaRadaID = dbo.tblEvidencijaVrstaRada.VrstaRadaID
WHERE dbo.tblEvidencija.ZaposleniID = @ZaposleniID
ORDER BY dbo.tblEvidencija.Datum DESC, dbo.tblEvidencija.ID
GO

IF OBJECT_ID(N'dbo.EvidencijaNew', N'P') IS NOT NULL DROP PROCEDURE dbo.EvidencijaNew
GO
CREATE PROCEDURE dbo.EvidencijaNew
	@ID int OUTPUT,
	@ZaposleniID int,
	@VrstaRadaID int,
	@Datum smalldatetime,
	@ProjectID int,
	@AktivnostID int,
	@Sati int,
	@Napomena nvarchar(64)
AS
INSERT INTO dbo.tblEvidencija (ZaposleniID, VrstaRadaID, Datum, ProjectID, AktivnostID, Sati, Napomena)
VALUES (@ZaposleniID, @VrstaRadaID, @Datum, @ProjectID, @AktivnostID, @Sati, @Napomena)
SET @ID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.EvidencijaModify', N'P') IS NOT NULL DROP PROCEDURE dbo.EvidencijaModify
GO
CREATE PROCEDURE dbo.EvidencijaModify
	@ID int,
	@ZaposleniID int,
	@VrstaRadaID int,
	@Datum smalldatetime,
	@ProjectID int,
	@AktivnostID int,
	@Sati int,
	@Napomena nvarchar(64)
AS
UPDATE dbo.tblEvidencija SET ZaposleniID = @ZaposleniID, VrstaRadaID = @VrstaRadaID, Datum = @Datum, ProjectID = @ProjectID,
	AktivnostID = @AktivnostID, Sati = @Sati, Napomena = @Napomena
WHERE ID = @ID
GO

-- Work types (VrsteRadovaForm) ------------------------------------------------------------------------------

IF OBJECT_ID(N'dbo.VrsteRadovaModify', N'P') IS NOT NULL DROP PROCEDURE dbo.VrsteRadovaModify
GO
CREATE PROCEDURE dbo.VrsteRadovaModify
	@VrstaRadaID int,
	@VrstaLoc nvarchar(64)
AS
UPDATE dbo.tblEvidencijaVrstaRada SET VrstaLoc = @VrstaLoc WHERE VrstaRadaID = @VrstaRadaID
GO

-- Travel orders (PutniZaposleniForm) ------------------------------------------------------------------------

IF OBJECT_ID(N'dbo.PutniZaposleniNew', N'P') IS NOT NULL DROP PROCEDURE dbo.PutniZaposleniNew
GO
CREATE PROCEDURE dbo.PutniZaposleniNew
	@ID int OUTPUT,
	@Datum smalldatetime,
	@Vozac nvarchar(64),
	@Zvanje nvarchar(64),
	@UMjesto nvarchar(64),
	@Radi nvarchar(64),
	@Trajanje nvarchar(64),
	@Akontacija nvarchar(64),
	@Troskovi nvarchar(64),
	@Pravac nvarchar(64),
	@U nvarchar(64)
AS
INSERT INTO dbo.tblPutniZaposleni (Datum, Vozac, Zvanje, UMjesto, Radi, Trajanje, Akontacija, Troskovi, Pravac, U)
VALUES (@Datum, @Vozac, @Zvanje, @UMjesto, @Radi, @Trajanje, @Akontacija, @Troskovi, @Pravac, @U)
SET @ID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.PutniZaposleniModify', N'P') IS NOT NULL DROP PROCEDURE dbo.PutniZaposleniModify
GO
CREATE PROCEDURE dbo.PutniZaposleniModify
	@ID int,
	@Datum smalldatetime,
	@Vozac nvarchar(64),
	@Zvanje nvarchar(64),
	@UMjesto nvarchar(64),
	@Radi nvarchar(64),
	@Trajanje nvarchar(64),
	@Akontacija nvarchar(64),
	@Troskovi nvarchar(64),
	@Pravac nvarchar(64),
	@U nvarchar(64)
AS
UPDATE dbo.tblPutniZaposleni SET Datum = @Datum, Vozac = @Vozac, Zvanje = @Zvanje, UMjesto = @UMjesto, Radi = @Radi,
	Trajanje = @Trajanje, Akontacija = @Akontacija, Troskovi = @Troskovi, Pravac = @Pravac, U = @U
WHERE ID = @ID
GO

-- Protocol (ProtokolForm) -----------------------------------------------------------------------------------

IF OBJECT_ID(N'dbo.ProtokolNew', N'P') IS NOT NULL DROP PROCEDURE dbo.ProtokolNew
GO
CREATE PROCEDURE dbo.ProtokolNew
	@ID int OUTPUT,
	@Godina int,
	@RBR int,
	@Predmet nvarchar(512),
	@DatumPrijema smalldatetime,
	@Posiljalac nvarchar(512),
	@Primalac nvarchar(512),
	@BrojDatumDok nvarchar(128),
	@Napomena nvarchar(512)
AS
INSERT INTO dbo.tblProtokol (Godina, RBR, Predmet, DatumPrijema, Posiljalac, Primalac, BrojDatumDok, Napomena)
VALUES (@Godina, @RBR, @Predmet, @DatumPrijema, @Posiljalac, @Primalac, @BrojDatumDok, @Napomena)
SET @ID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.ProtokolModify', N'P') IS NOT NULL DROP PROCEDURE dbo.ProtokolModify
GO
CREATE PROCEDURE dbo.ProtokolModify
	@ID int,
	@Godina int,
	@RBR int,
	@Predmet nvarchar(512),
	@DatumPrijema smalldatetime,
	@Posiljalac nvarchar(512),
	@Primalac nvarchar(512),
	@BrojDatumDok nvarchar(128),
	@Napomena nvarchar(512)
AS
UPDATE dbo.tblProtokol SET Godina = @Godina, RBR = @RBR, Predmet = @Predmet, DatumPrijema = @DatumPrijema, Posiljalac = @Posiljalac,
	Primalac = @Primalac, BrojDatumDok = @BrojDatumDok, Napomena = @Napomena
WHERE ID = @ID
GO

-- Reposting of partners (PreknjizavanjeForm) ----------------------------------------------------------------

IF OBJECT_ID(N'dbo.PartnersLV', N'P') IS NOT NULL DROP PROCEDURE dbo.PartnersLV
GO
CREATE PROCEDURE dbo.PartnersLV
AS
SELECT dbo.tblPartners.PartnerID, dbo.tblPartners.PartnerName, dbo.tblGradovi.GradNaziv
FROM dbo.tblPartners LEFT OUTER JOIN dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID
ORDER BY dbo.tblPartners.PartnerName
GO

-- Payment dates of the payroll runs (PlaceFBIHDatumIsplate) ---------------------------------------------------

IF COL_LENGTH('dbo.tblPlaZag_FBIH', 'DATUM_ISPLATE') IS NULL ALTER TABLE dbo.tblPlaZag_FBIH ADD DATUM_ISPLATE datetime NULL
GO
IF COL_LENGTH('dbo.tblNewPlaZag_RS', 'DATUM_ISPLATE') IS NULL ALTER TABLE dbo.tblNewPlaZag_RS ADD DATUM_ISPLATE datetime NULL
GO

IF OBJECT_ID(N'dbo.PlaceFBIH_DatumIsplateLV', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBIH_DatumIsplateLV
GO
CREATE PROCEDURE dbo.PlaceFBIH_DatumIsplateLV
AS
SELECT Godina AS GODINA, Mjesec AS MJESEC, Dio AS DIO, DATUM_ISPLATE, PLZID
FROM dbo.tblPlaZag_FBIH
ORDER BY Godina DESC, Mjesec DESC, Dio DESC
GO

IF OBJECT_ID(N'dbo.PlaceFBIH_DatumIsplateLV_New', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBIH_DatumIsplateLV_New
GO
CREATE PROCEDURE dbo.PlaceFBIH_DatumIsplateLV_New
AS
SELECT Godina AS GODINA, Mjesec AS MJESEC, Dio AS DIO, DATUM_ISPLATE, PLZID
FROM dbo.tblNewPlaZag_FBIH
ORDER BY Godina DESC, Mjesec DESC, Dio DESC
GO

IF OBJECT_ID(N'dbo.PlaceRS_DatumIsplateLV_New', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceRS_DatumIsplateLV_New
GO
CREATE PROCEDURE dbo.PlaceRS_DatumIsplateLV_New
AS
SELECT Godina AS GODINA, Mjesec AS MJESEC, Dio AS DIO, DATUM_ISPLATE, PLZID
FROM dbo.tblNewPlaZag_RS
ORDER BY Godina DESC, Mjesec DESC, Dio DESC
GO

IF OBJECT_ID(N'dbo.PlaceFBIH_DatumIsplate', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBIH_DatumIsplate
GO
CREATE PROCEDURE dbo.PlaceFBIH_DatumIsplate
	@PLZID int,
	@DATUM_ISPLATE smalldatetime
AS
UPDATE dbo.tblPlaZag_FBIH SET DATUM_ISPLATE = @DATUM_ISPLATE WHERE PLZID = @PLZID
GO

IF OBJECT_ID(N'dbo.PlaceFBIH_DatumIsplate_New', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBIH_DatumIsplate_New
GO
CREATE PROCEDURE dbo.PlaceFBIH_DatumIsplate_New
	@PLZID int,
	@DATUM_ISPLATE smalldatetime
AS
UPDATE dbo.tblNewPlaZag_FBIH SET DATUM_ISPLATE = @DATUM_ISPLATE WHERE PLZID = @PLZID
GO

IF OBJECT_ID(N'dbo.PlaceRS_DatumIsplate_New', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceRS_DatumIsplate_New
GO
CREATE PROCEDURE dbo.PlaceRS_DatumIsplate_New
	@PLZID int,
	@DATUM_ISPLATE smalldatetime
AS
UPDATE dbo.tblNewPlaZag_RS SET DATUM_ISPLATE = @DATUM_ISPLATE WHERE PLZID = @PLZID
GO

-- Contracts for work of the MN localisation (UgovoriODjelu_MN) --------------------------------------------------

IF COL_LENGTH('dbo.tblUgovori_O_Djelu_MN', 'UserID') IS NULL ALTER TABLE dbo.tblUgovori_O_Djelu_MN ADD UserID int NULL
GO

IF OBJECT_ID(N'dbo.UgovoriODjeluLV_MN', N'P') IS NOT NULL DROP PROCEDURE dbo.UgovoriODjeluLV_MN
GO
CREATE PROCEDURE dbo.UgovoriODjeluLV_MN
	@UserID int
AS
SELECT dbo.tblUgovori_O_Djelu_MN.ID, dbo.tblUgovori_O_Djelu_MN.Godina, dbo.tblUgovori_O_Djelu_MN.Mjesec, dbo.tblProjects.ProjectShortName,
	dbo.tblUgovori_O_Djelu_MN.Bruto, dbo.tblUgovori_O_Djelu_MN.Neto, dbo.tblUgovori_O_Djelu_MN.knjizeno
FROM dbo.tblUgovori_O_Djelu_MN LEFT OUTER JOIN dbo.tblProjects ON dbo.tblUgovori_O_Djelu_MN.ProjekatID = dbo.tblProjects.ProjectID
WHERE dbo.tblUgovori_O_Djelu_MN.UserID = @UserID
ORDER BY dbo.tblUgovori_O_Djelu_MN.Godina DESC, dbo.tblUgovori_O_Djelu_MN.Mjesec DESC, dbo.tblUgovori_O_Djelu_MN.ID DESC
GO

IF OBJECT_ID(N'dbo.UgovoriODjeluNew_MN', N'P') IS NOT NULL DROP PROCEDURE dbo.UgovoriODjeluNew_MN
GO
CREATE PROCEDURE dbo.UgovoriODjeluNew_MN
	@ID int OUTPUT,
	@UserID int,
	@Mjesec int,
	@Godina int,
	@ProjekatID int,
	@Bruto float,
	@StOdbitci_Posto float,
	@StOdbitci float,
	@Oporezivo_Posto float,
	@Oporezivo float,
	@PIO_Posto float,
	@PIO_Iznos float,
	@Porez_Posto float,
	@Porez_Iznos float,
	@Prirez_Posto float,
	@Prirez_Iznos float,
	@Neto float,
	@PripremioID int,
	@UgovorID int,
	@knjizeno int,
	@Datum smalldatetime,
	@IzvorID int,
	@IzvorID2 int,
	@KontoNaloga nvarchar(16)
AS
INSERT INTO dbo.tblUgovori_O_Djelu_MN (UserID, Mjesec, Godina, ProjekatID, Bruto, StOdbitci_Posto, StOdbitci, Oporezivo_Posto, Oporezivo,
	PIO_Posto, PIO_Iznos, Porez_Posto, Porez_Iznos, Prirez_Posto, Prirez_Iznos, Neto, PripremioID, UgovorID, knjizeno, Datum, IzvorID,
	IzvorID2, KontoNaloga)
VALUES (@UserID, @Mjesec, @Godina, @ProjekatID, @Bruto, @StOdbitci_Posto, @StOdbitci, @Oporezivo_Posto, @Oporezivo,
	@PIO_Posto, @PIO_Iznos, @Porez_Posto, @Porez_Iznos, @Prirez_Posto, @Prirez_Iznos, @Neto, @PripremioID, @UgovorID, @knjizeno, @Datum, @IzvorID,
	@IzvorID2, @KontoNaloga)
SET @ID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.UgovoriODjeluModify_MN', N'P') IS NOT NULL DROP PROCEDURE dbo.UgovoriODjeluModify_MN
GO
CREATE PROCEDURE dbo.UgovoriODjeluModify_MN
	@ID int,
	@UserID int,
	@Mjesec int,
	@Godina int,
	@ProjekatID int,
	@Bruto float,
	@StOdbitci_Posto float,
	@StOdbitci float,
	@Oporezivo_Posto float,
	@Oporezivo float,
	@PIO_Posto float,
	@PIO_Iznos float,
	@Porez_Posto float,
	@Porez_Iznos float,
	@Prirez_Posto float,
	@Prirez_Iznos float,
	@Neto float,
	@PripremioID int,
	@UgovorID int,
	@knjizeno int,
	@Datum smalldatetime,
	@IzvorID int,
	@IzvorID2 int,
	@KontoNaloga nvarchar(16)
AS
UPDATE dbo.tblUgovori_O_Djelu_MN SET UserID = @UserID, Mjesec = @Mjesec, Godina = @Godina, ProjekatID = @ProjekatID, Bruto = @Bruto,
	StOdbitci_Posto = @StOdbitci_Posto, StOdbitci = @StOdbitci, Oporezivo_Posto = @Oporezivo_Posto, Oporezivo = @Oporezivo,
	PIO_Posto = @PIO_Posto, PIO_Iznos = @PIO_Iznos, Porez_Posto = @Porez_Posto, Porez_Iznos = @Porez_Iznos, Prirez_Posto = @Prirez_Posto,
	Prirez_Iznos = @Prirez_Iznos, Neto = @Neto, PripremioID = @PripremioID, UgovorID = @UgovorID, knjizeno = @knjizeno, Datum = @Datum,
	IzvorID = @IzvorID, IzvorID2 = @IzvorID2, KontoNaloga = @KontoNaloga
WHERE ID = @ID
GO

-- Payment orders of the MN localisation (PaymentOrders_MN) -------------------------------------------------------

IF COL_LENGTH('dbo.tblPaymentOrdersSta_MN', 'IDA') IS NULL ALTER TABLE dbo.tblPaymentOrdersSta_MN ADD IDA float NULL
GO
IF COL_LENGTH('dbo.tblPaymentOrdersSta_MN', 'VLADA') IS NULL ALTER TABLE dbo.tblPaymentOrdersSta_MN ADD VLADA float NULL
GO

IF OBJECT_ID(N'dbo.PaymentOrdersLVZag_MN', N'P') IS NOT NULL DROP PROCEDURE dbo.PaymentOrdersLVZag_MN
GO
CREATE PROCEDURE dbo.PaymentOrdersLVZag_MN
	@ProjectID int
AS
SELECT dbo.tblPaymentOrdersZag_MN.ZagID, dbo.tblPaymentOrdersZag_MN.PartnerID, dbo.tblPaymentOrdersZag_MN.Datum, dbo.tblPartners.PartnerName,
	dbo.tblPaymentOrdersZag_MN.Details, dbo.tblPaymentOrdersZag_MN.TestKey, dbo.tblPaymentOrdersZag_MN.knjizeno
FROM dbo.tblPaymentOrdersZag_MN LEFT OUTER JOIN dbo.tblPartners ON dbo.tblPaymentOrdersZag_MN.PartnerID = dbo.tblPartners.PartnerID
WHERE dbo.tblPaymentOrdersZag_MN.ProjectID = @ProjectID
ORDER BY dbo.tblPaymentOrdersZag_MN.Datum DESC, dbo.tblPaymentOrdersZag_MN.ZagID DESC
GO

IF OBJECT_ID(N'dbo.PaymentOrdersLVSta_MN', N'P') IS NOT NULL DROP PROCEDURE dbo.PaymentOrdersLVSta_MN
GO
CREATE PROCEDURE dbo.PaymentOrdersLVSta_MN
	@ZagID int
AS
SELECT dbo.tblPaymentOrdersSta_MN.StaID, dbo.tblPartners.PartnerName, dbo.tblPaymentOrdersSta_MN.Ukupno, dbo.tblPaymentOrdersSta_MN.Konto,
	dbo.tblPaymentOrdersSta_MN.Protukonto, dbo.tblPaymentOrdersSta_MN.DC, dbo.tblPaymentOrdersSta_MN.KontoTroska,
	dbo.tblPaymentOrdersSta_MN.TrosakID, dbo.tblPaymentOrdersSta_MN.AktivnostID, dbo.tblPaymentOrdersSta_MN.IDA, dbo.tblPaymentOrdersSta_MN.VLADA
FROM dbo.tblPaymentOrdersSta_MN LEFT OUTER JOIN dbo.tblPartners ON dbo.tblPaymentOrdersSta_MN.PartnerID = dbo.tblPartners.PartnerID
WHERE dbo.tblPaymentOrdersSta_MN.ZagID = @ZagID
ORDER BY dbo.tblPaymentOrdersSta_MN.StaID
GO

IF OBJECT_ID(N'dbo.PaymentOrdersNewZag_MN', N'P') IS NOT NULL DROP PROCEDURE dbo.PaymentOrdersNewZag_MN
GO
CREATE PROCEDURE dbo.PaymentOrdersNewZag_MN
	@ZagID int OUTPUT,
	@Datum smalldatetime,
	@ProjectID int,
	@PartnerID int,
	@UgovorID int,
	@TestKey nvarchar(64),
	@Details nvarchar(64),
	@Pripremio int,
	@Ovjerio int,
	@Issued smalldatetime,
	@Signed smalldatetime,
	@Paid smalldatetime,
	@Knjizeno int,
	@IzvorID1 int,
	@IzvorID2 int,
	@VNID nvarchar(4),
	@DOK nvarchar(32),
	@DATDOK smalldatetime
AS
INSERT INTO dbo.tblPaymentOrdersZag_MN (Datum, ProjectID, PartnerID, UgovorID, TestKey, Details, Pripremio, Ovjerio, Issued, Signed, Paid,
	knjizeno, IzvorID1, IzvorID2, VNID, DOK, DatDok)
VALUES (@Datum, @ProjectID, @PartnerID, @UgovorID, @TestKey, @Details, @Pripremio, @Ovjerio, @Issued, @Signed, @Paid,
	@Knjizeno, @IzvorID1, @IzvorID2, @VNID, @DOK, @DATDOK)
SET @ZagID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.PaymentOrdersModifyZag_MN', N'P') IS NOT NULL DROP PROCEDURE dbo.PaymentOrdersModifyZag_MN
GO
CREATE PROCEDURE dbo.PaymentOrdersModifyZag_MN
	@ZagID int,
	@Datum smalldatetime,
	@ProjectID int,
	@PartnerID int,
	@UgovorID int,
	@TestKey nvarchar(64),
	@Details nvarchar(64),
	@Pripremio int,
	@Ovjerio int,
	@Issued smalldatetime,
	@Signed smalldatetime,
	@Paid smalldatetime,
	@Knjizeno int,
	@IzvorID1 int,
	@IzvorID2 int,
	@VNID nvarchar(4),
	@DOK nvarchar(32),
	@DATDOK smalldatetime
AS
UPDATE dbo.tblPaymentOrdersZag_MN SET Datum = @Datum, ProjectID = @ProjectID, PartnerID = @PartnerID, UgovorID = @UgovorID, TestKey = @TestKey,
	Details = @Details, Pripremio = @Pripremio, Ovjerio = @Ovjerio, Issued = @Issued, Signed = @Signed, Paid = @Paid, knjizeno = @Knjizeno,
	IzvorID1 = @IzvorID1, IzvorID2 = @IzvorID2, VNID = @VNID, DOK = @DOK, DatDok = @DATDOK
WHERE ZagID = @ZagID
GO

IF OBJECT_ID(N'dbo.PaymentOrdersNewSta_MN', N'P') IS NOT NULL DROP PROCEDURE dbo.PaymentOrdersNewSta_MN
GO
CREATE PROCEDURE dbo.PaymentOrdersNewSta_MN
	@StaID int OUTPUT,
	@ZagID int,
	@PartnerID int,
	@Ukupno float,
	@Konto nvarchar(16),
	@Protukonto nvarchar(16),
	@DC int,
	@KontoTroska nvarchar(16),
	@TrosakID int,
	@AktivnostID int,
	@IDA float,
	@VLADA float
AS
INSERT INTO dbo.tblPaymentOrdersSta_MN (ZagID, PartnerID, Ukupno, Konto, Protukonto, DC, KontoTroska, TrosakID, AktivnostID, IDA, VLADA)
VALUES (@ZagID, @PartnerID, @Ukupno, @Konto, @Protukonto, @DC, @KontoTroska, @TrosakID, @AktivnostID, @IDA, @VLADA)
SET @StaID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.PaymentOrdersModifySta_MN', N'P') IS NOT NULL DROP PROCEDURE dbo.PaymentOrdersModifySta_MN
GO
CREATE PROCEDURE dbo.PaymentOrdersModifySta_MN
	@StaID int,
	@ZagID int,
	@PartnerID int,
	@Ukupno float,
	@Konto nvarchar(16),
	@Protukonto nvarchar(16),
	@DC int,
	@KontoTroska nvarchar(16),
	@TrosakID int,
	@AktivnostID int,
	@IDA float,
	@VLADA float
AS
UPDATE dbo.tblPaymentOrdersSta_MN SET ZagID = @ZagID, PartnerID = @PartnerID, Ukupno = @Ukupno, Konto = @Konto, Protukonto = @Protukonto,
	DC = @DC, KontoTroska = @KontoTroska, TrosakID = @TrosakID, AktivnostID = @AktivnostID, IDA = @IDA, VLADA = @VLADA
WHERE StaID = @StaID
GO

-- Payroll runs of the FBiH localisation (PlaceFBIH) -------------------------------------------------------------

IF OBJECT_ID(N'dbo.PlaceFBIH_LB', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBIH_LB
GO
CREATE PROCEDURE dbo.PlaceFBIH_LB
AS
SELECT PLZID, Godina, Mjesec, Dio
FROM dbo.tblPlaZag_FBIH
ORDER BY Godina DESC, Mjesec DESC, Dio DESC
GO

IF OBJECT_ID(N'dbo.PlaceFBIH_LV', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBIH_LV
GO
CREATE PROCEDURE dbo.PlaceFBIH_LV
	@PLZID int
AS
SELECT dbo.tblPlaSta_FBIH.PLSID, dbo.tblUsers.UserName, dbo.tblPlaSta_FBIH.SATI AS Sati, dbo.tblPlaSta_FBIH.BRUTO AS Bruto,
	dbo.tblPlaSta_FBIH.NETO AS Neto, dbo.tblPlaSta_FBIH.CASH AS Cash
FROM dbo.tblPlaSta_FBIH LEFT OUTER JOIN dbo.tblUsers ON dbo.tblPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID
WHERE dbo.tblPlaSta_FBIH.PLZID = @PLZID
ORDER BY dbo.tblUsers.UserName
GO

-- Time sheet report (EvidencijaPrintForm): the hours of the chosen projects (@NIZPROJEKATA, ids separated by commas)
-- per employee, project and month; the form fills the shares (SATIPROJOPCI, SATIPROJSVI, SATINIV, TROSKOVI). Hours booked
-- on no project (ProjectID 0) are the general ones (Samoobaveza). -----------------------------------------------------------

IF OBJECT_ID(N'dbo.EvindecijaReport_Mjesecni', N'P') IS NOT NULL DROP PROCEDURE dbo.EvindecijaReport_Mjesecni
GO
CREATE PROCEDURE dbo.EvindecijaReport_Mjesecni
	@OdDat smalldatetime,
	@DoDat smalldatetime,
	@NIZPROJEKATA nvarchar(4000)
AS
SELECT ISNULL(dbo.tblEvidencija.ProjectID, 0) AS ProjectID,
	CAST(CASE WHEN ISNULL(dbo.tblEvidencija.ProjectID, 0) = 0 THEN 1 ELSE 0 END AS bit) AS Samoobaveza,
	dbo.tblUsers.UserName AS GRUPA1, ISNULL(dbo.tblProjects.ProjectShortName, N'') AS GRUPA2,
	CAST(YEAR(dbo.tblEvidencija.Datum) AS nvarchar(4)) + N'/' + CAST(MONTH(dbo.tblEvidencija.Datum) AS nvarchar(2)) AS GRUPA3,
	ISNULL(dbo.tblAktivnostiSub.SubAktivnostNazivLOC, N'') AS DETAIL,
	SUM(ISNULL(dbo.tblEvidencija.Sati, 0)) AS SATI,
	CAST(0 AS float) AS SATIPROJOPCI, CAST(0 AS float) AS SATIPROJSVI, CAST(0 AS float) AS SATINIV, CAST(0 AS float) AS TROSKOVI
FROM dbo.tblEvidencija
	LEFT OUTER JOIN dbo.tblUsers ON dbo.tblEvidencija.ZaposleniID = dbo.tblUsers.UserID
	LEFT OUTER JOIN dbo.tblProjects ON dbo.tblEvidencija.ProjectID = dbo.tblProjects.ProjectID
	LEFT OUTER JOIN dbo.tblAktivnostiSub ON dbo.tblEvidencija.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID
WHERE dbo.tblEvidencija.Datum BETWEEN @OdDat AND @DoDat
	AND CHARINDEX(N',' + CAST(ISNULL(dbo.tblEvidencija.ProjectID, 0) AS nvarchar(16)) + N',', N',' + @NIZPROJEKATA + N',') > 0
GROUP BY ISNULL(dbo.tblEvidencija.ProjectID, 0), dbo.tblUsers.UserName, dbo.tblProjects.ProjectShortName,
	YEAR(dbo.tblEvidencija.Datum), MONTH(dbo.tblEvidencija.Datum), dbo.tblAktivnostiSub.SubAktivnostNazivLOC
ORDER BY ISNULL(dbo.tblEvidencija.ProjectID, 0), dbo.tblUsers.UserName
GO

-- Yearly payroll reports by month (PlaceFBIHGodisnji): the totals of each run whose period (year * 100 + month) lies
-- between @OdPeriod and @DoPeriod. ------------------------------------------------------------------------------------

IF OBJECT_ID(N'dbo.PlaceFBiH_God_Mjeseci', N'P') IS NOT NULL DROP PROCEDURE dbo.PlaceFBiH_God_Mjeseci
GO
CREATE PROCEDURE dbo.PlaceFBiH_God_Mjeseci
	@OdPeriod int,
	@DoPeriod int
AS
SELECT dbo.tblPlaZag_FBIH.Godina AS GODINA, dbo.tblPlaZag_FBIH.Mjesec AS MJESEC, dbo.tblPlaZag_FBIH.Dio AS DIO,
	COUNT(dbo.tblPlaSta_FBIH.PLSID) AS ZAPOSLENIH, SUM(dbo.tblPlaSta_FBIH.SATI) AS SATI, SUM(dbo.tblPlaSta_FBIH.BRUTO) AS BRUTO,
	SUM(dbo.tblPlaSta_FBIH.NETO) AS NETO, SUM(dbo.tblPlaSta_FBIH.PIOR_IZNOS) AS PIOR_IZNOS, SUM(dbo.tblPlaSta_FBIH.ZDRR_IZNOS) AS ZDRR_IZNOS,
	SUM(dbo.tblPlaSta_FBIH.NEZR_IZNOS) AS NEZR_IZNOS, SUM(dbo.tblPlaSta_FBIH.PIOF_IZNOS) AS PIOF_IZNOS, SUM(dbo.tblPlaSta_FBIH.ZDRF_IZNOS) AS ZDRF_IZNOS,
	SUM(dbo.tblPlaSta_FBIH.NEZF_IZNOS) AS NEZF_IZNOS, SUM(dbo.tblPlaSta_FBIH.POR_IZNOS) AS POR_IZNOS, SUM(dbo.tblPlaSta_FBIH.CASH) AS CASH
FROM dbo.tblPlaZag_FBIH INNER JOIN dbo.tblPlaSta_FBIH ON dbo.tblPlaZag_FBIH.PLZID = dbo.tblPlaSta_FBIH.PLZID
WHERE dbo.tblPlaZag_FBIH.Godina * 100 + dbo.tblPlaZag_FBIH.Mjesec BETWEEN @OdPeriod AND @DoPeriod
GROUP BY dbo.tblPlaZag_FBIH.Godina, dbo.tblPlaZag_FBIH.Mjesec, dbo.tblPlaZag_FBIH.Dio
ORDER BY dbo.tblPlaZag_FBIH.Godina, dbo.tblPlaZag_FBIH.Mjesec, dbo.tblPlaZag_FBIH.Dio
GO

IF OBJECT_ID(N'dbo.NewPlaceFBiH_God_Mjeseci', N'P') IS NOT NULL DROP PROCEDURE dbo.NewPlaceFBiH_God_Mjeseci
GO
CREATE PROCEDURE dbo.NewPlaceFBiH_God_Mjeseci
	@OdPeriod int,
	@DoPeriod int
AS
SELECT dbo.tblNewPlaZag_FBIH.Godina AS GODINA, dbo.tblNewPlaZag_FBIH.Mjesec AS MJESEC, dbo.tblNewPlaZag_FBIH.Dio AS DIO,
	COUNT(dbo.tblNewPlaSta_FBIH.PLSID) AS ZAPOSLENIH, SUM(dbo.tblNewPlaSta_FBIH.SATI) AS SATI, SUM(dbo.tblNewPlaSta_FBIH.BRUTO) AS BRUTO,
	SUM(dbo.tblNewPlaSta_FBIH.NETO) AS NETO, SUM(dbo.tblNewPlaSta_FBIH.PIOR_IZNOS) AS PIOR_IZNOS, SUM(dbo.tblNewPlaSta_FBIH.ZDRR_IZNOS) AS ZDRR_IZNOS,
	SUM(dbo.tblNewPlaSta_FBIH.NEZR_IZNOS) AS NEZR_IZNOS, SUM(dbo.tblNewPlaSta_FBIH.PIOF_IZNOS) AS PIOF_IZNOS, SUM(dbo.tblNewPlaSta_FBIH.ZDRF_IZNOS) AS ZDRF_IZNOS,
	SUM(dbo.tblNewPlaSta_FBIH.NEZF_IZNOS) AS NEZF_IZNOS, SUM(dbo.tblNewPlaSta_FBIH.POR_IZNOS) AS POR_IZNOS, SUM(dbo.tblNewPlaSta_FBIH.CASH) AS CASH
FROM dbo.tblNewPlaZag_FBIH INNER JOIN dbo.tblNewPlaSta_FBIH ON dbo.tblNewPlaZag_FBIH.PLZID = dbo.tblNewPlaSta_FBIH.PLZID
WHERE dbo.tblNewPlaZag_FBIH.Godina * 100 + dbo.tblNewPlaZag_FBIH.Mjesec BETWEEN @OdPeriod AND @DoPeriod
GROUP BY dbo.tblNewPlaZag_FBIH.Godina, dbo.tblNewPlaZag_FBIH.Mjesec, dbo.tblNewPlaZag_FBIH.Dio
ORDER BY dbo.tblNewPlaZag_FBIH.Godina, dbo.tblNewPlaZag_FBIH.Mjesec, dbo.tblNewPlaZag_FBIH.Dio
GO

-- Reconciliation statements (ReconsiliationForm) ------------------------------------------------------------------

IF OBJECT_ID(N'dbo.ReconsiliationNew', N'P') IS NOT NULL DROP PROCEDURE dbo.ReconsiliationNew
GO
CREATE PROCEDURE dbo.ReconsiliationNew
	@ID int OUTPUT,
	@ProjectID int,
	@Datum smalldatetime,
	@GrantNo nvarchar(32),
	@Bank nvarchar(32),
	@AccountNo nvarchar(32),
	@Valuta nvarchar(4),
	@F1 float,
	@F2 float,
	@F3 float,
	@F4 float,
	@F5 float,
	@F6 float,
	@F7 float,
	@F8 float,
	@F9 float,
	@F10 float,
	@RNaziv1 nvarchar(32),
	@RIznos1 float,
	@RNaziv2 nvarchar(32),
	@RIznos2 float,
	@RNaziv3 nvarchar(32),
	@RIznos3 float,
	@RNaziv4 nvarchar(32),
	@RIznos4 float,
	@RNaziv5 nvarchar(32),
	@RIznos5 float,
	@RNaziv6 nvarchar(32),
	@RIznos6 float,
	@RNaziv7 nvarchar(32),
	@RIznos7 float,
	@RNaziv8 nvarchar(32),
	@RIznos8 float,
	@RNaziv9 nvarchar(32),
	@RIznos9 float,
	@RTotal float,
	@P1_Application nvarchar(32),
	@P1_Amount float,
	@P1_Date smalldatetime,
	@P1_AmountA float,
	@P2_Application nvarchar(32),
	@P2_Amount float,
	@P2_Date smalldatetime,
	@P2_AmountA float,
	@P3_Application nvarchar(32),
	@P3_Amount float,
	@P3_Date smalldatetime,
	@P3_AmountA float,
	@Remarks nvarchar(4000)
AS
INSERT INTO dbo.tblReconsiliation (ProjectID, Datum, GrantNo, Bank, AccountNo, Valuta, F1, F2, F3, F4, F5, F6, F7, F8, F9, F10, RNaziv1, RIznos1, RNaziv2,
	RIznos2, RNaziv3, RIznos3, RNaziv4, RIznos4, RNaziv5, RIznos5, RNaziv6, RIznos6, RNaziv7, RIznos7, RNaziv8, RIznos8,
	RNaziv9, RIznos9, RTotal, P1_Application, P1_Amount, P1_Date, P1_AmountA, P2_Application, P2_Amount, P2_Date,
	P2_AmountA, P3_Application, P3_Amount, P3_Date, P3_AmountA, Remarks)
VALUES (@ProjectID, @Datum, @GrantNo, @Bank, @AccountNo, @Valuta, @F1, @F2, @F3, @F4, @F5, @F6, @F7, @F8, @F9, @F10, @RNaziv1,
	@RIznos1, @RNaziv2, @RIznos2, @RNaziv3, @RIznos3, @RNaziv4, @RIznos4, @RNaziv5, @RIznos5, @RNaziv6, @RIznos6, @RNaziv7,
	@RIznos7, @RNaziv8, @RIznos8, @RNaziv9, @RIznos9, @RTotal, @P1_Application, @P1_Amount, @P1_Date, @P1_AmountA,
	@P2_Application, @P2_Amount, @P2_Date, @P2_AmountA, @P3_Application, @P3_Amount, @P3_Date, @P3_AmountA, @Remarks)
SET @ID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.ReconsiliationModify', N'P') IS NOT NULL DROP PROCEDURE dbo.ReconsiliationModify
GO
CREATE PROCEDURE dbo.ReconsiliationModify
	@ID int,
	@ProjectID int,
	@Datum smalldatetime,
	@GrantNo nvarchar(32),
	@Bank nvarchar(32),
	@AccountNo nvarchar(32),
	@Valuta nvarchar(4),
	@F1 float,
	@F2 float,
	@F3 float,
	@F4 float,
	@F5 float,
	@F6 float,
	@F7 float,
	@F8 float,
	@F9 float,
	@F10 float,
	@RNaziv1 nvarchar(32),
	@RIznos1 float,
	@RNaziv2 nvarchar(32),
	@RIznos2 float,
	@RNaziv3 nvarchar(32),
	@RIznos3 float,
	@RNaziv4 nvarchar(32),
	@RIznos4 float,
	@RNaziv5 nvarchar(32),
	@RIznos5 float,
	@RNaziv6 nvarchar(32),
	@RIznos6 float,
	@RNaziv7 nvarchar(32),
	@RIznos7 float,
	@RNaziv8 nvarchar(32),
	@RIznos8 float,
	@RNaziv9 nvarchar(32),
	@RIznos9 float,
	@RTotal float,
	@P1_Application nvarchar(32),
	@P1_Amount float,
	@P1_Date smalldatetime,
	@P1_AmountA float,
	@P2_Application nvarchar(32),
	@P2_Amount float,
	@P2_Date smalldatetime,
	@P2_AmountA float,
	@P3_Application nvarchar(32),
	@P3_Amount float,
	@P3_Date smalldatetime,
	@P3_AmountA float,
	@Remarks nvarchar(4000)
AS
UPDATE dbo.tblReconsiliation SET ProjectID = @ProjectID, Datum = @Datum, GrantNo = @GrantNo, Bank = @Bank, AccountNo = @AccountNo, Valuta = @Valuta, F1 =
	@F1, F2 = @F2, F3 = @F3, F4 = @F4, F5 = @F5, F6 = @F6, F7 = @F7, F8 = @F8, F9 = @F9, F10 = @F10, RNaziv1 = @RNaziv1,
	RIznos1 = @RIznos1, RNaziv2 = @RNaziv2, RIznos2 = @RIznos2, RNaziv3 = @RNaziv3, RIznos3 = @RIznos3, RNaziv4 = @RNaziv4,
	RIznos4 = @RIznos4, RNaziv5 = @RNaziv5, RIznos5 = @RIznos5, RNaziv6 = @RNaziv6, RIznos6 = @RIznos6, RNaziv7 = @RNaziv7,
	RIznos7 = @RIznos7, RNaziv8 = @RNaziv8, RIznos8 = @RIznos8, RNaziv9 = @RNaziv9, RIznos9 = @RIznos9, RTotal = @RTotal,
	P1_Application = @P1_Application, P1_Amount = @P1_Amount, P1_Date = @P1_Date, P1_AmountA = @P1_AmountA, P2_Application =
	@P2_Application, P2_Amount = @P2_Amount, P2_Date = @P2_Date, P2_AmountA = @P2_AmountA, P3_Application = @P3_Application,
	P3_Amount = @P3_Amount, P3_Date = @P3_Date, P3_AmountA = @P3_AmountA, Remarks = @Remarks
WHERE ID = @ID
GO

-- Work contracts (UgovoriODForm) -----------------------------------------------------------------------------------

IF OBJECT_ID(N'dbo.UgovoriODNew', N'P') IS NOT NULL DROP PROCEDURE dbo.UgovoriODNew
GO
CREATE PROCEDURE dbo.UgovoriODNew
	@UgovorID int OUTPUT,
	@BrojUgovora nvarchar(16),
	@Vrsta int,
	@PartnerID int,
	@Rata int,
	@Datum smalldatetime,
	@Bruto float,
	@OlaksicaPosto float,
	@OlaksicaIznos float,
	@Osnovica float,
	@ZdravstvoPosto float,
	@ZdravstvoIznos float,
	@OsnovicaPorez float,
	@PorezPosto float,
	@PorezIznos float,
	@PIOPosto float,
	@PIOIznos float,
	@Neto float,
	@ProjectID int,
	@TenderID int
AS
INSERT INTO dbo.tblUgovoriOD (BrojUgovora, Vrsta, PartnerID, Rata, Datum, Bruto, OlaksicaPosto, OlaksicaIznos, Osnovica, ZdravstvoPosto,
	ZdravstvoIznos, OsnovicaPorez, PorezPosto, PorezIznos, PIOPosto, PIOIznos, Neto, ProjectID, TenderID)
VALUES (@BrojUgovora, @Vrsta, @PartnerID, @Rata, @Datum, @Bruto, @OlaksicaPosto, @OlaksicaIznos, @Osnovica, @ZdravstvoPosto,
	@ZdravstvoIznos, @OsnovicaPorez, @PorezPosto, @PorezIznos, @PIOPosto, @PIOIznos, @Neto, @ProjectID, @TenderID)
SET @UgovorID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.UgovoriODModify', N'P') IS NOT NULL DROP PROCEDURE dbo.UgovoriODModify
GO
CREATE PROCEDURE dbo.UgovoriODModify
	@UgovorID int,
	@BrojUgovora nvarchar(16),
	@Vrsta int,
	@PartnerID int,
	@Rata int,
	@Datum smalldatetime,
	@Bruto float,
	@OlaksicaPosto float,
	@OlaksicaIznos float,
	@Osnovica float,
	@ZdravstvoPosto float,
	@ZdravstvoIznos float,
	@OsnovicaPorez float,
	@PorezPosto float,
	@PorezIznos float,
	@PIOPosto float,
	@PIOIznos float,
	@Neto float,
	@ProjectID int,
	@TenderID int
AS
UPDATE dbo.tblUgovoriOD SET BrojUgovora = @BrojUgovora, Vrsta = @Vrsta, PartnerID = @PartnerID, Rata = @Rata, Datum = @Datum, Bruto = @Bruto,
	OlaksicaPosto = @OlaksicaPosto, OlaksicaIznos = @OlaksicaIznos, Osnovica = @Osnovica, ZdravstvoPosto = @ZdravstvoPosto,
	ZdravstvoIznos = @ZdravstvoIznos, OsnovicaPorez = @OsnovicaPorez, PorezPosto = @PorezPosto, PorezIznos = @PorezIznos,
	PIOPosto = @PIOPosto, PIOIznos = @PIOIznos, Neto = @Neto, ProjectID = @ProjectID, TenderID = @TenderID
WHERE UgovorID = @UgovorID
GO

-- Payment slips (VirmaniForm) ---------------------------------------------------------------------------------------

IF OBJECT_ID(N'dbo.VirmaniNew', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniNew
GO
CREATE PROCEDURE dbo.VirmaniNew
	@ID int OUTPUT,
	@Ide bit,
	@Uplatio nvarchar(128),
	@Svrha nvarchar(128),
	@Primalac nvarchar(128),
	@Mjesto nvarchar(64),
	@Datum smalldatetime,
	@Rac1 nvarchar(64),
	@Rac2 nvarchar(64),
	@Iznos float,
	@Hitno nvarchar(1),
	@BPO nvarchar(64),
	@VrstaUplate nvarchar(1),
	@VrstaPrihoda nvarchar(6),
	@Opcina nvarchar(3),
	@BudOrg nvarchar(7),
	@PNB nvarchar(10),
	@OdDat smalldatetime,
	@DoDat smalldatetime,
	@Vrsta int
AS
INSERT INTO dbo.tblVirmani (Ide, Uplatio, Svrha, Primalac, Mjesto, Datum, Rac1, Rac2, Iznos, Hitno, BPO, VrstaUplate, VrstaPrihoda, Opcina, BudOrg,
	PNB, OdDat, DoDat, Vrsta)
VALUES (@Ide, @Uplatio, @Svrha, @Primalac, @Mjesto, @Datum, @Rac1, @Rac2, @Iznos, @Hitno, @BPO, @VrstaUplate, @VrstaPrihoda,
	@Opcina, @BudOrg, @PNB, @OdDat, @DoDat, @Vrsta)
SET @ID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.VirmaniModify', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniModify
GO
CREATE PROCEDURE dbo.VirmaniModify
	@ID int,
	@Ide bit,
	@Uplatio nvarchar(128),
	@Svrha nvarchar(128),
	@Primalac nvarchar(128),
	@Mjesto nvarchar(64),
	@Datum smalldatetime,
	@Rac1 nvarchar(64),
	@Rac2 nvarchar(64),
	@Iznos float,
	@Hitno nvarchar(1),
	@BPO nvarchar(64),
	@VrstaUplate nvarchar(1),
	@VrstaPrihoda nvarchar(6),
	@Opcina nvarchar(3),
	@BudOrg nvarchar(7),
	@PNB nvarchar(10),
	@OdDat smalldatetime,
	@DoDat smalldatetime,
	@Vrsta int
AS
UPDATE dbo.tblVirmani SET Ide = @Ide, Uplatio = @Uplatio, Svrha = @Svrha, Primalac = @Primalac, Mjesto = @Mjesto, Datum = @Datum, Rac1 = @Rac1,
	Rac2 = @Rac2, Iznos = @Iznos, Hitno = @Hitno, BPO = @BPO, VrstaUplate = @VrstaUplate, VrstaPrihoda = @VrstaPrihoda,
	Opcina = @Opcina, BudOrg = @BudOrg, PNB = @PNB, OdDat = @OdDat, DoDat = @DoDat, Vrsta = @Vrsta
WHERE ID = @ID
GO

-- Monthly time sheet of one employee (EvidencijaForm, print); the form fills Dan, VrstaRada and Aktivnost in the user's language.

IF OBJECT_ID(N'dbo.EvindecijaReport', N'P') IS NOT NULL DROP PROCEDURE dbo.EvindecijaReport
GO
CREATE PROCEDURE dbo.EvindecijaReport
	@ZaposleniID int,
	@Godina int,
	@Mjesec int
AS
SELECT dbo.tblEvidencija.ID, dbo.tblEvidencija.Datum, N'' AS Dan, dbo.tblEvidencija.Sati, dbo.tblEvidencija.Napomena,
	dbo.tblUsers.UserName, dbo.tblProjects.ProjectShortName, dbo.tblEvidencijaVrstaRada.VrstaEng, dbo.tblEvidencijaVrstaRada.VrstaLoc,
	N'' AS VrstaRada, dbo.tblAktivnostiSub.SubAktivnostNazivENG AS SubAktivnostNazivEng,
	dbo.tblAktivnostiSub.SubAktivnostNazivLOC AS SubAktivnostNazivLoc, N'' AS Aktivnost
FROM dbo.tblEvidencija
	LEFT OUTER JOIN dbo.tblUsers ON dbo.tblEvidencija.ZaposleniID = dbo.tblUsers.UserID
	LEFT OUTER JOIN dbo.tblProjects ON dbo.tblEvidencija.ProjectID = dbo.tblProjects.ProjectID
	LEFT OUTER JOIN dbo.tblAktivnostiSub ON dbo.tblEvidencija.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID
	LEFT OUTER JOIN dbo.tblEvidencijaVrstaRada ON dbo.tblEvidencija.VrstaRadaID = dbo.tblEvidencijaVrstaRada.VrstaRadaID
WHERE dbo.tblEvidencija.ZaposleniID = @ZaposleniID AND YEAR(dbo.tblEvidencija.Datum) = @Godina AND MONTH(dbo.tblEvidencija.Datum) = @Mjesec
ORDER BY dbo.tblEvidencija.Datum, dbo.tblEvidencija.ID
GO

-- Prints of the Payroll and Tools menus ----------------------------------------------------------------------------

-- The work types (VrsteRadovaForm, print).
IF OBJECT_ID(N'dbo.VrsteRadovaReport', N'P') IS NOT NULL DROP PROCEDURE dbo.VrsteRadovaReport
GO
CREATE PROCEDURE dbo.VrsteRadovaReport
AS
SELECT VrstaRadaID, VrstaEng, VrstaLoc
FROM dbo.tblEvidencijaVrstaRada
ORDER BY VrstaLoc, VrstaRadaID
GO

-- One travel order (PutniZaposleniForm, print).
IF OBJECT_ID(N'dbo.PutniZaposleniReport', N'P') IS NOT NULL DROP PROCEDURE dbo.PutniZaposleniReport
GO
CREATE PROCEDURE dbo.PutniZaposleniReport
	@ID int
AS
SELECT ID, Datum, Vozac, Zvanje, UMjesto, Radi, Trajanje, Akontacija, Troskovi, Pravac, U
FROM dbo.tblPutniZaposleni
WHERE ID = @ID
GO

-- One reconciliation statement with its project (ReconsiliationForm, print).
IF OBJECT_ID(N'dbo.ReconsiliationPrint', N'P') IS NOT NULL DROP PROCEDURE dbo.ReconsiliationPrint
GO
CREATE PROCEDURE dbo.ReconsiliationPrint
	@ID int
AS
SELECT dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectLongNameEng, dbo.tblProjects.ProjectLongNameLoc, dbo.tblReconsiliation.*
FROM dbo.tblReconsiliation LEFT OUTER JOIN dbo.tblProjects ON dbo.tblReconsiliation.ProjectID = dbo.tblProjects.ProjectID
WHERE dbo.tblReconsiliation.ID = @ID
GO

-- The payment slips of one kind, the tab of VirmaniForm (print).
IF OBJECT_ID(N'dbo.VirmaniReport', N'P') IS NOT NULL DROP PROCEDURE dbo.VirmaniReport
GO
CREATE PROCEDURE dbo.VirmaniReport
	@Vrsta int
AS
SELECT ID, Vrsta, Uplatio, Svrha, Primalac, Mjesto, Datum, Rac1, Rac2, Iznos, Hitno, BPO, VrstaUplate, VrstaPrihoda, Opcina, BudOrg, PNB,
	OdDat, DoDat, Ide
FROM dbo.tblVirmani
WHERE ISNULL(Vrsta, 0) = @Vrsta
ORDER BY Datum, ID
GO

-- An invoice of the ledger with its supplier, taken over into a payment slip (BrowseFakture).
IF OBJECT_ID(N'dbo.Virmani_Faktura', N'P') IS NOT NULL DROP PROCEDURE dbo.Virmani_Faktura
GO
CREATE PROCEDURE dbo.Virmani_Faktura
	@ID int
AS
SELECT dbo.tblGkMaster.ID, dbo.tblGkMaster.DOK, dbo.tblGkMaster.DatDok AS DATDOK, dbo.tblGkMaster.POTRAZUJE, dbo.tblPartners.PartnerName,
	dbo.tblPartners.PartnerAddress, dbo.tblPartners.PartnerBankAccount1
FROM dbo.tblGkMaster LEFT OUTER JOIN dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID
WHERE dbo.tblGkMaster.ID = @ID
GO

-- The journal types, one of which posts the work contracts (UgovoriODForm through PovratNalogaForm).
IF OBJECT_ID(N'dbo.Nalozi', N'P') IS NOT NULL DROP PROCEDURE dbo.Nalozi
GO
CREATE PROCEDURE dbo.Nalozi
AS
SELECT VNID, VNEng, VNLoc, CAST(NULL AS int) AS NALOG, CAST(NULL AS datetime) AS DATNALOG
FROM dbo.tblVrsteNaloga
ORDER BY VNID
GO

-- One payment order of the MN localisation with its lines (PaymentOrders_MN, print); the program joins the bank
-- fields and the contract's code, and sets the shares of IDA and the government (IDA, VLADA as text).
IF OBJECT_ID(N'dbo.PaymentOrdersPrint_MN', N'P') IS NOT NULL DROP PROCEDURE dbo.PaymentOrdersPrint_MN
GO
CREATE PROCEDURE dbo.PaymentOrdersPrint_MN
	@ZagID int
AS
SELECT z.ZagID, z.Datum, z.Details, z.DOK, z.DatDok AS DATDOK, z.TestKey, z.Issued, z.Signed, z.Paid, z.VNID, z.ProjectID,
	pr.ProjectShortName, p.PartnerName, p.PartnerAddress, CAST(N'' AS nvarchar(255)) AS PartnerBankName1, p.PartnerBankAccount1,
	CAST(N'' AS nvarchar(255)) AS PartnerBankCountry1, CAST(t.WBCode AS nvarchar(255)) AS WBCODE, u1.UserName AS Pripremio, u2.UserName AS Ovjerio,
	s.StaID, s.Ukupno, s.Konto, s.Protukonto, s.KontoTroska, ISNULL(s.TrosakID, 0) AS TrosakID, s.AktivnostID, ISNULL(s.DC, 0) AS DC,
	CAST(0 AS float) AS IDA_Posto, CAST(0 AS float) AS Vlada_Posto, CAST(N'' AS nvarchar(32)) AS IDA, CAST(N'' AS nvarchar(32)) AS VLADA
FROM dbo.tblPaymentOrdersZag_MN z INNER JOIN
	dbo.tblPaymentOrdersSta_MN s ON s.ZagID = z.ZagID LEFT OUTER JOIN
	dbo.tblPartners p ON p.PartnerID = ISNULL(s.PartnerID, z.PartnerID) LEFT OUTER JOIN
	dbo.tblTenderi t ON t.TenderID = z.UgovorID LEFT OUTER JOIN
	dbo.tblProjects pr ON pr.ProjectID = z.ProjectID LEFT OUTER JOIN
	dbo.tblUsers u1 ON u1.UserID = z.Pripremio LEFT OUTER JOIN
	dbo.tblUsers u2 ON u2.UserID = z.Ovjerio
WHERE z.ZagID = @ZagID
ORDER BY s.StaID
GO

-- The calculation of one contract for work of the MN localisation (UgovoriODjelu_MN through OptionsForm, PLMN).
IF OBJECT_ID(N'dbo.UgovoriODjeluReport_MN', N'P') IS NOT NULL DROP PROCEDURE dbo.UgovoriODjeluReport_MN
GO
CREATE PROCEDURE dbo.UgovoriODjeluReport_MN
	@ID int
AS
SELECT c.ID, c.Godina, c.Mjesec, c.Datum, pr.ProjectShortName, u.UserName, u.JMB, t.WBCode, t.NazivLoc, t.NazivEng,
	c.Bruto, c.StOdbitci_Posto, c.StOdbitci, c.Oporezivo_Posto, c.Oporezivo, c.PIO_Posto, c.PIO_Iznos, c.Porez_Posto, c.Porez_Iznos,
	c.Prirez_Posto, c.Prirez_Iznos, c.Neto, c.KontoNaloga, p.UserName AS Pripremio, i1.IzvorNazivLoc AS Izvor, i2.IzvorNazivLoc AS Izvor2
FROM dbo.tblUgovori_O_Djelu_MN c LEFT OUTER JOIN
	dbo.tblUsers u ON u.UserID = c.UserID LEFT OUTER JOIN
	dbo.tblUsers p ON p.UserID = c.PripremioID LEFT OUTER JOIN
	dbo.tblProjects pr ON pr.ProjectID = c.ProjekatID LEFT OUTER JOIN
	dbo.tblTenderi t ON t.TenderID = c.UgovorID LEFT OUTER JOIN
	dbo.tblIzvori i1 ON i1.IzvorID = c.IzvorID LEFT OUTER JOIN
	dbo.tblIzvori i2 ON i2.IzvorID = c.IzvorID2
WHERE c.ID = @ID
GO

-- The four payment orders of one contract for work of the MN localisation (OptionsForm, PLMN): its net pay to the
-- worker, then its pension contribution, income tax and surcharge, one row each with the same columns; the program
-- names the payee of the last three and splits each amount between IDA and the government (IDA, VLADA as text).
IF OBJECT_ID(N'dbo.UgovoriODjeluNalogNeto_MN', N'P') IS NOT NULL DROP PROCEDURE dbo.UgovoriODjeluNalogNeto_MN
GO
CREATE PROCEDURE dbo.UgovoriODjeluNalogNeto_MN
	@ID int
AS
SELECT c.ID, u.UserName AS PartnerName, CAST(u.MJESTOISPLATE AS nvarchar(255)) AS PartnerBankName1, u.MJESTOISPLATERACUN, u.TEKRACUN,
	CAST(t.WBCode AS nvarchar(255)) AS WBCODE, c.UgovorID AS TenderID, c.Mjesec, c.Godina AS GODINA, CAST(c.KontoNaloga AS nvarchar(255)) AS KontoTroska,
	c.Neto AS Ukupno, c.ProjekatID, ISNULL(t.TrosakID, 0) AS TrosakID, c.Datum, CAST(0 AS float) AS IDA_Posto, CAST(0 AS float) AS Vlada_Posto,
	CAST(N'' AS nvarchar(32)) AS IDA, CAST(N'' AS nvarchar(32)) AS VLADA
FROM dbo.tblUgovori_O_Djelu_MN c LEFT OUTER JOIN
	dbo.tblUsers u ON u.UserID = c.UserID LEFT OUTER JOIN
	dbo.tblTenderi t ON t.TenderID = c.UgovorID
WHERE c.ID = @ID
GO

IF OBJECT_ID(N'dbo.UgovoriODjeluNalogPIO_MN', N'P') IS NOT NULL DROP PROCEDURE dbo.UgovoriODjeluNalogPIO_MN
GO
CREATE PROCEDURE dbo.UgovoriODjeluNalogPIO_MN
	@ID int
AS
SELECT c.ID, CAST(N'' AS nvarchar(255)) AS PartnerName, CAST(N'' AS nvarchar(255)) AS PartnerBankName1, CAST(NULL AS nvarchar(64)) AS MJESTOISPLATERACUN,
	CAST(NULL AS nvarchar(64)) AS TEKRACUN, CAST(N'' AS nvarchar(255)) AS WBCODE, c.UgovorID AS TenderID, c.Mjesec, c.Godina AS GODINA,
	CAST(c.KontoNaloga AS nvarchar(255)) AS KontoTroska, c.PIO_Iznos AS Ukupno, c.ProjekatID, ISNULL(t.TrosakID, 0) AS TrosakID, c.Datum,
	CAST(0 AS float) AS IDA_Posto, CAST(0 AS float) AS Vlada_Posto, CAST(N'' AS nvarchar(32)) AS IDA, CAST(N'' AS nvarchar(32)) AS VLADA
FROM dbo.tblUgovori_O_Djelu_MN c LEFT OUTER JOIN dbo.tblTenderi t ON t.TenderID = c.UgovorID
WHERE c.ID = @ID
GO

IF OBJECT_ID(N'dbo.UgovoriODjeluNalogPorez_MN', N'P') IS NOT NULL DROP PROCEDURE dbo.UgovoriODjeluNalogPorez_MN
GO
CREATE PROCEDURE dbo.UgovoriODjeluNalogPorez_MN
	@ID int
AS
SELECT c.ID, CAST(N'' AS nvarchar(255)) AS PartnerName, CAST(N'' AS nvarchar(255)) AS PartnerBankName1, CAST(NULL AS nvarchar(64)) AS MJESTOISPLATERACUN,
	CAST(NULL AS nvarchar(64)) AS TEKRACUN, CAST(N'' AS nvarchar(255)) AS WBCODE, c.UgovorID AS TenderID, c.Mjesec, c.Godina AS GODINA,
	CAST(c.KontoNaloga AS nvarchar(255)) AS KontoTroska, c.Porez_Iznos AS Ukupno, c.ProjekatID, ISNULL(t.TrosakID, 0) AS TrosakID, c.Datum,
	CAST(0 AS float) AS IDA_Posto, CAST(0 AS float) AS Vlada_Posto, CAST(N'' AS nvarchar(32)) AS IDA, CAST(N'' AS nvarchar(32)) AS VLADA
FROM dbo.tblUgovori_O_Djelu_MN c LEFT OUTER JOIN dbo.tblTenderi t ON t.TenderID = c.UgovorID
WHERE c.ID = @ID
GO

IF OBJECT_ID(N'dbo.UgovoriODjeluNalogPrirez_MN', N'P') IS NOT NULL DROP PROCEDURE dbo.UgovoriODjeluNalogPrirez_MN
GO
CREATE PROCEDURE dbo.UgovoriODjeluNalogPrirez_MN
	@ID int
AS
SELECT c.ID, CAST(N'' AS nvarchar(255)) AS PartnerName, CAST(N'' AS nvarchar(255)) AS PartnerBankName1, CAST(NULL AS nvarchar(64)) AS MJESTOISPLATERACUN,
	CAST(NULL AS nvarchar(64)) AS TEKRACUN, CAST(N'' AS nvarchar(255)) AS WBCODE, c.UgovorID AS TenderID, c.Mjesec, c.Godina AS GODINA,
	CAST(c.KontoNaloga AS nvarchar(255)) AS KontoTroska, c.Prirez_Iznos AS Ukupno, c.ProjekatID, ISNULL(t.TrosakID, 0) AS TrosakID, c.Datum,
	CAST(0 AS float) AS IDA_Posto, CAST(0 AS float) AS Vlada_Posto, CAST(N'' AS nvarchar(32)) AS IDA, CAST(N'' AS nvarchar(32)) AS VLADA
FROM dbo.tblUgovori_O_Djelu_MN c LEFT OUTER JOIN dbo.tblTenderi t ON t.TenderID = c.UgovorID
WHERE c.ID = @ID
GO

-- DALDERIA statements of expenditure (IFADSOEForm): the paid expenses (credits of cost accounts, transactions 5 and
-- 55) of the project from the sources in @NizIzvora (ids separated by commas), one row a posting, that the form
-- groups by sub-activity, cost group and financing share (Posto). The opening rows (_pre) carry what was paid before
-- @OdDat in F3A; the rows of the period carry the payment in F5 (the form grosses it up by Posto into F4).
IF OBJECT_ID(N'dbo.DALDERIA_SS2_B_Sin_pre', N'P') IS NOT NULL DROP PROCEDURE dbo.DALDERIA_SS2_B_Sin_pre
GO
CREATE PROCEDURE dbo.DALDERIA_SS2_B_Sin_pre
	@ProjectID nvarchar(16),
	@OdDat smalldatetime,
	@NizIzvora nvarchar(4000)
AS
SELECT 0 AS RecNo, g.TrosakGrupaEng AS GRUPA, a.SubAktivnostNazivENG AS OPIS, m.POTRAZUJE AS F3A, CAST(0 AS float) AS F3B,
	CAST(0 AS float) AS F4, CAST(0 AS float) AS F5, CAST(N'' AS nvarchar(64)) AS F6, CAST(1.95583 AS float) AS F7, CAST(0 AS float) AS F8,
	CAST(N'' AS nvarchar(64)) AS F9, CAST(N'' AS nvarchar(255)) AS MySort, a.SubActivnostID, t.TrosakGrupaID,
	dbo.TroskoviProcenat_fn(m.ProjectID, m.TrosakID, m.DatDok) AS Posto
FROM dbo.tblGkMaster m INNER JOIN
	dbo.fn_SplitInputValues(@NizIzvora) fn_SplitInputValues ON m.IzvorID = fn_SplitInputValues.OrderID INNER JOIN
	dbo.tblTroskovi t ON m.TrosakID = t.TrosakID INNER JOIN
	dbo.tblTroskoviGrupe g ON t.TrosakGrupaID = g.TrosakGrupaID INNER JOIN
	dbo.tblAktivnostiSub a ON m.AktivnostID = a.SubActivnostID INNER JOIN
	dbo.tblKonta k ON m.Konto = k.Konto
WHERE k.KontoTypeID IN (3, 4) AND m.TRANS IN (5, 55) AND m.POTRAZUJE <> 0 AND m.DatDok < @OdDat
	AND CAST(m.ProjectID AS nvarchar(16)) LIKE @ProjectID
GO

IF OBJECT_ID(N'dbo.DALDERIA_SS2_B_Sin', N'P') IS NOT NULL DROP PROCEDURE dbo.DALDERIA_SS2_B_Sin
GO
CREATE PROCEDURE dbo.DALDERIA_SS2_B_Sin
	@ProjectID nvarchar(16),
	@OdDat smalldatetime,
	@DoDat smalldatetime,
	@NizIzvora nvarchar(4000)
AS
SELECT 1 AS RecNo, g.TrosakGrupaEng AS GRUPA, a.SubAktivnostNazivENG AS OPIS, CAST(0 AS float) AS F3A, CAST(0 AS float) AS F3B,
	m.POTRAZUJE AS F4, m.POTRAZUJE AS F5, CAST(N'' AS nvarchar(64)) AS F6, CAST(1.95583 AS float) AS F7, m.POTRAZUJE AS F8,
	CAST(N'' AS nvarchar(64)) AS F9, CAST(N'' AS nvarchar(255)) AS MySort, a.SubActivnostID, t.TrosakGrupaID,
	dbo.TroskoviProcenat_fn(m.ProjectID, m.TrosakID, m.DatDok) AS Posto
FROM dbo.tblGkMaster m INNER JOIN
	dbo.fn_SplitInputValues(@NizIzvora) fn_SplitInputValues ON m.IzvorID = fn_SplitInputValues.OrderID INNER JOIN
	dbo.tblTroskovi t ON m.TrosakID = t.TrosakID INNER JOIN
	dbo.tblTroskoviGrupe g ON t.TrosakGrupaID = g.TrosakGrupaID INNER JOIN
	dbo.tblAktivnostiSub a ON m.AktivnostID = a.SubActivnostID INNER JOIN
	dbo.tblKonta k ON m.Konto = k.Konto
WHERE k.KontoTypeID IN (3, 4) AND m.TRANS IN (5, 55) AND m.POTRAZUJE <> 0 AND m.DatDok BETWEEN @OdDat AND @DoDat
	AND CAST(m.ProjectID AS nvarchar(16)) LIKE @ProjectID
GO

-- DALDERIA summary sheet 1 (IFADSOEForm): the payments of the period from the sources in @NizIzvora, one row a posting
-- with its supplier and the supplier's country; the form joins F7 (country / REF) and F3 (contract / document (date)).
IF OBJECT_ID(N'dbo.DALDERIA_SS1_B', N'P') IS NOT NULL DROP PROCEDURE dbo.DALDERIA_SS1_B
GO
CREATE PROCEDURE dbo.DALDERIA_SS1_B
	@ProjectID nvarchar(16),
	@OdDat smalldatetime,
	@DoDat smalldatetime,
	@NizIzvora nvarchar(4000)
AS
SELECT m.ID AS F1, p.PartnerName AS F2, CAST(ISNULL(c.WBCode, m.OpisEng) AS nvarchar(255)) AS F3, m.POTRAZUJE AS F4,
	dbo.TroskoviProcenat_fn(m.ProjectID, m.TrosakID, m.DatDok) AS F5, i.IzvorNazivEng AS F6, CAST(N'' AS nvarchar(255)) AS F7,
	m.OpisEng AS OPIS, d.DrzavaNaziv, m.VNID + N'-' + CAST(m.Nalog AS nvarchar(16)) AS REF, m.DOK, m.DatDok AS DATDOK
FROM dbo.tblGkMaster m INNER JOIN
	dbo.fn_SplitInputValues(@NizIzvora) fn_SplitInputValues ON m.IzvorID = fn_SplitInputValues.OrderID INNER JOIN
	dbo.tblKonta k ON m.Konto = k.Konto LEFT OUTER JOIN
	dbo.tblIzvori i ON m.IzvorID = i.IzvorID LEFT OUTER JOIN
	dbo.tblTenderi c ON m.UgovorID = c.TenderID LEFT OUTER JOIN
	dbo.tblPartners p ON m.PartnerID = p.PartnerID LEFT OUTER JOIN
	dbo.tblGradovi gr ON p.PartnerCityID = gr.GradID LEFT OUTER JOIN
	dbo.tblDrzave d ON gr.DrzavaID = d.DrzavaID
WHERE k.KontoTypeID IN (3, 4) AND m.TRANS IN (5, 55) AND m.POTRAZUJE <> 0 AND m.DatDok BETWEEN @OdDat AND @DoDat
	AND CAST(m.ProjectID AS nvarchar(16)) LIKE @ProjectID
ORDER BY m.DatDok, m.ID
GO
