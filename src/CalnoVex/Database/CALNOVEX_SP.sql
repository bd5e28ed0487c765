-- CALNOVEX database: stored procedures and functions of the start, the main form, the system
-- menu (users, users' rights and projects, my company) and the code lists.
-- clsKreiranjeBaze runs this script after CALNOVEX.sql, and alone when only the procedures are
-- updated. Each object is dropped and created again, so the script may run over an existing database.

-- Start and my company ----------------------------------------------------------------------------

IF OBJECT_ID(N'dbo.SinglesRetrieve', N'P') IS NOT NULL DROP PROCEDURE dbo.SinglesRetrieve
GO
CREATE PROCEDURE dbo.SinglesRetrieve
AS
SET NOCOUNT ON
SELECT * FROM dbo.tblSingles
GO

IF OBJECT_ID(N'dbo.MojaFirmaModify', N'P') IS NOT NULL DROP PROCEDURE dbo.MojaFirmaModify
GO
CREATE PROCEDURE dbo.MojaFirmaModify
	@Name nvarchar(1024),
	@ShortName nvarchar(32),
	@Address nvarchar(64),
	@City nvarchar(64),
	@Country nvarchar(64),
	@Phone nvarchar(32),
	@Fax nvarchar(32),
	@EMail nvarchar(32),
	@WWW nvarchar(32),
	@Director nvarchar(64),
	@AdminPassword nvarchar(256),
	@Kurs float,
	@Currency nvarchar(4),
	@JIB nvarchar(16),
	@Lokalizacija int,
	@Bank nvarchar(32),
	@Account nvarchar(32),
	@Sistem int,
	@ImportExcel int,
	@TestKey int,
	@OnLineFirma nvarchar(100),
	@Osnovica float,
	@PLACE_FIRMA nvarchar(128),
	@PLACE_FIRMA_SIFOPCINE nvarchar(8),
	@PLACE_FIRMA_STARIBROJ nvarchar(32),
	@PL_MN_PIO nvarchar(32),
	@PL_MN_Porez nvarchar(32),
	@PL_MN_Prirez nvarchar(32),
	@PL_MN_OB_PIO nvarchar(16),
	@PL_MN_TR_PIO nvarchar(16),
	@PL_MN_OB_POREZ nvarchar(16),
	@PL_MN_TR_POREZ nvarchar(16),
	@PL_MN_OB_PRIREZ nvarchar(16),
	@PL_MN_TR_PRIREZ nvarchar(16),
	@PL_MN_OB_NETO nvarchar(16),
	@PL_MN_TR_NETO nvarchar(16),
	@FMRFakture int,
	@VIRMAN_VISINA int,
	@VIRMAN_PF int,
	@ObaveznoProtukonto int,
	@ABS_IZNOS int,
	@UseAutoConvert int,
	@CurrencyAutoConvert nvarchar(3),
	@VrstaUnosa int,
	@KR_KontoObav nvarchar(16),
	@KR_KontoPotGla nvarchar(16),
	@KR_KontoPotKam nvarchar(16),
	@KR_KontoPrihKam nvarchar(16),
	@KR_KontoDugKred nvarchar(16),
	@KR_VNObaveze nvarchar(4),
	@KR_VNPotrazivanja nvarchar(4),
	@KR_KontoKNSPot nvarchar(16),
	@KR_KontoKNSPrih nvarchar(16),
	@KR_KNS float,
	@KR_KNSDani int,
	@SIF_DJELAT nvarchar(20),
	@NadleznoMinistarstvo nvarchar(64),
	@PotrosackaJedinica nvarchar(64),
	@SjedistePotrosackeJedinice nvarchar(64),
	@OrganizacijskiKod nvarchar(16),
	@FunkcionalniKod nvarchar(16),
	@UDKonto nvarchar(16),
	@UDKontoTrosak nvarchar(16),
	@UDKontoZDRO nvarchar(16),
	@UDKontoZDRT nvarchar(16),
	@UDKontoPIOO nvarchar(16),
	@UDKontoPIOT nvarchar(16),
	@UDKontoPorezO nvarchar(16),
	@UDKontoPorezT nvarchar(16),
	@UDKontoPORNO nvarchar(16),
	@UDKontoPORNT nvarchar(16),
	@UDKontoPORVO nvarchar(16),
	@UDKontoPORVT nvarchar(16),
	@OstaviKonto int,
	@DodOpis smallint
AS
SET NOCOUNT ON
UPDATE dbo.tblSingles SET
	Name = @Name, ShortName = @ShortName, Address = @Address, City = @City, Country = @Country,
	Phone = @Phone, Fax = @Fax, EMail = @EMail, WWW = @WWW, Director = @Director,
	Z_Password = @AdminPassword, Kurs = @Kurs, Currency = @Currency, JIB = @JIB,
	Lokalizacija = @Lokalizacija, Bank = @Bank, Account = @Account, Sistem = @Sistem,
	ImportExcel = @ImportExcel, TestKey = @TestKey, OnLineFirma = @OnLineFirma, Osnovica = @Osnovica,
	PLACE_FIRMA = @PLACE_FIRMA, PLACE_FIRMA_SIFOPCINE = @PLACE_FIRMA_SIFOPCINE,
	PLACE_FIRMA_STARIBROJ = @PLACE_FIRMA_STARIBROJ,
	PL_MN_PIO = @PL_MN_PIO, PL_MN_POREZ = @PL_MN_Porez, PL_MN_PRIREZ = @PL_MN_Prirez,
	PL_MN_OB_PIO = @PL_MN_OB_PIO, PL_MN_TR_PIO = @PL_MN_TR_PIO,
	PL_MN_OB_POREZ = @PL_MN_OB_POREZ, PL_MN_TR_POREZ = @PL_MN_TR_POREZ,
	PL_MN_OB_PRIREZ = @PL_MN_OB_PRIREZ, PL_MN_TR_PRIREZ = @PL_MN_TR_PRIREZ,
	PL_MN_OB_NETO = @PL_MN_OB_NETO, PL_MN_TR_NETO = @PL_MN_TR_NETO,
	FMRFakture = @FMRFakture, Virman_Visina = @VIRMAN_VISINA, Virman_PF = @VIRMAN_PF,
	ObaveznoProtukonto = @ObaveznoProtukonto, ABS_IZNOS = @ABS_IZNOS,
	UseAutoConvert = @UseAutoConvert, CurrencyAutoConvert = @CurrencyAutoConvert, VrstaUnosa = @VrstaUnosa,
	KR_KontoObav = @KR_KontoObav, KR_KontoPotGla = @KR_KontoPotGla, KR_KontoPotKam = @KR_KontoPotKam,
	KR_KontoPrihKam = @KR_KontoPrihKam, KR_KontoDugKred = @KR_KontoDugKred,
	KR_VNObaveze = @KR_VNObaveze, KR_VNPotrazivanja = @KR_VNPotrazivanja,
	KR_KontoKNSPot = @KR_KontoKNSPot, KR_KontoKNSPrih = @KR_KontoKNSPrih,
	KR_KNS = @KR_KNS, KR_KNSDani = @KR_KNSDani, SIF_DJELAT = @SIF_DJELAT,
	NadleznoMinistarstvo = @NadleznoMinistarstvo, PotrosackaJedinica = @PotrosackaJedinica,
	SjedistePotrosackeJedinice = @SjedistePotrosackeJedinice, OrganizacijskiKod = @OrganizacijskiKod,
	FunkcionalniKod = @FunkcionalniKod,
	UDKonto = @UDKonto, UDKontoTrosak = @UDKontoTrosak, UDKontoZDRO = @UDKontoZDRO, UDKontoZDRT = @UDKontoZDRT,
	UDKontoPIOO = @UDKontoPIOO, UDKontoPIOT = @UDKontoPIOT, UDKontoPorezO = @UDKontoPorezO,
	UDKontoPorezT = @UDKontoPorezT, UDKontoPORNO = @UDKontoPORNO, UDKontoPORNT = @UDKontoPORNT,
	UDKontoPORVO = @UDKontoPORVO, UDKontoPORVT = @UDKontoPORVT,
	OstaviKonto = @OstaviKonto, DodOpis = @DodOpis
GO

-- Users, their rights and projects ----------------------------------------------------------------

IF OBJECT_ID(N'dbo.UsersNew', N'P') IS NOT NULL DROP PROCEDURE dbo.UsersNew
GO
CREATE PROCEDURE dbo.UsersNew
	@UserID int OUTPUT,
	@UserName nvarchar(64),
	@LogIn nvarchar(64),
	@Password nvarchar(256),
	@Zvuk bit,
	@Language nvarchar(16),
	@EMail nvarchar(64),
	@SY int,
	@GL int,
	@FA int,
	@FI int,
	@TE int,
	@TL int,
	@SA int,
	@PL int,
	@GradID int,
	@JMB nvarchar(64),
	@MJESTOISPLATE nvarchar(64),
	@MJESTOISPLATERACUN nvarchar(64),
	@TEKRACUN nvarchar(64),
	@KOEF float,
	@DATZAP smalldatetime,
	@DATODL smalldatetime,
	@NEPLATE bit,
	@ADRESA nvarchar(32),
	@ProjectID int,
	@RadnoMjesto nvarchar(64),
	@StrucnaSprema nvarchar(8),
	@WEB int,
	@KoefPorez float,
	@KoefPorezOpis nvarchar(512),
	@Roditelj nvarchar(32),
	@Telefon nvarchar(32),
	@DirectPrint smallint,
	@EV int,
	@Fond nvarchar(100),
	@Godine int
AS
SET NOCOUNT ON
INSERT INTO dbo.tblUsers (UserName, LogIn, Password, Zvuk, Language, EMail, SY, GL, FA, FI, TE, TL, SA, PL,
	GradID, JMB, MJESTOISPLATE, MJESTOISPLATERACUN, TEKRACUN, KOEF, DATZAP, DATODL, NEPLATE, ADRESA, ProjectID,
	RadnoMjesto, StrucnaSprema, WEB, KoefPorez, KoefPorezOpis, Roditelj, Telefon, DirectPrint, EV, Fond, GODINE)
VALUES (@UserName, @LogIn, @Password, @Zvuk, @Language, @EMail, @SY, @GL, @FA, @FI, @TE, @TL, @SA, @PL,
	@GradID, @JMB, @MJESTOISPLATE, @MJESTOISPLATERACUN, @TEKRACUN, @KOEF, @DATZAP, @DATODL, @NEPLATE, @ADRESA, @ProjectID,
	@RadnoMjesto, @StrucnaSprema, @WEB, @KoefPorez, @KoefPorezOpis, @Roditelj, @Telefon, @DirectPrint, @EV, @Fond, @Godine)
SET @UserID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.UsersModify', N'P') IS NOT NULL DROP PROCEDURE dbo.UsersModify
GO
CREATE PROCEDURE dbo.UsersModify
	@UserID int,
	@UserName nvarchar(64),
	@LogIn nvarchar(64),
	@Password nvarchar(256),
	@Zvuk bit,
	@Language nvarchar(16),
	@EMail nvarchar(64),
	@SY int,
	@GL int,
	@FA int,
	@FI int,
	@TE int,
	@TL int,
	@SA int,
	@PL int,
	@GradID int,
	@JMB nvarchar(64),
	@MJESTOISPLATE nvarchar(64),
	@MJESTOISPLATERACUN nvarchar(64),
	@TEKRACUN nvarchar(64),
	@KOEF float,
	@DATZAP smalldatetime,
	@DATODL smalldatetime,
	@NEPLATE bit,
	@ADRESA nvarchar(32),
	@ProjectID int,
	@RadnoMjesto nvarchar(64),
	@StrucnaSprema nvarchar(8),
	@WEB int,
	@KoefPorez float,
	@KoefPorezOpis nvarchar(512),
	@Roditelj nvarchar(32),
	@Telefon nvarchar(32),
	@DirectPrint smallint,
	@EV int,
	@Fond nvarchar(100),
	@Godine int
AS
SET NOCOUNT ON
UPDATE dbo.tblUsers SET
	UserName = @UserName, LogIn = @LogIn, Password = @Password, Zvuk = @Zvuk, Language = @Language, EMail = @EMail,
	SY = @SY, GL = @GL, FA = @FA, FI = @FI, TE = @TE, TL = @TL, SA = @SA, PL = @PL,
	GradID = @GradID, JMB = @JMB, MJESTOISPLATE = @MJESTOISPLATE, MJESTOISPLATERACUN = @MJESTOISPLATERACUN,
	TEKRACUN = @TEKRACUN, KOEF = @KOEF, DATZAP = @DATZAP, DATODL = @DATODL, NEPLATE = @NEPLATE, ADRESA = @ADRESA,
	ProjectID = @ProjectID, RadnoMjesto = @RadnoMjesto, StrucnaSprema = @StrucnaSprema, WEB = @WEB,
	KoefPorez = @KoefPorez, KoefPorezOpis = @KoefPorezOpis, Roditelj = @Roditelj, Telefon = @Telefon,
	DirectPrint = @DirectPrint, EV = @EV, Fond = @Fond, GODINE = @Godine
WHERE UserID = @UserID
GO

IF OBJECT_ID(N'dbo.UsersPrint', N'P') IS NOT NULL DROP PROCEDURE dbo.UsersPrint
GO
CREATE PROCEDURE dbo.UsersPrint
AS
SET NOCOUNT ON
SELECT dbo.tblUsers.UserID, dbo.tblUsers.UserName, dbo.tblUsers.LogIn, dbo.tblUsers.EMail, dbo.tblUsers.Language,
	dbo.tblUsers.SY, dbo.tblUsers.GL, dbo.tblUsers.FA, dbo.tblUsers.FI, dbo.tblUsers.TE, dbo.tblUsers.TL,
	dbo.tblUsers.SA, dbo.tblUsers.PL, dbo.tblUsers.WEB, dbo.tblUsers.EV, dbo.tblUsers.JMB, dbo.tblUsers.RadnoMjesto,
	dbo.tblGradovi.GradNaziv
FROM dbo.tblUsers LEFT OUTER JOIN dbo.tblGradovi ON dbo.tblUsers.GradID = dbo.tblGradovi.GradID
ORDER BY dbo.tblUsers.UserName
GO

IF OBJECT_ID(N'dbo.UsersProjectsLV', N'P') IS NOT NULL DROP PROCEDURE dbo.UsersProjectsLV
GO
CREATE PROCEDURE dbo.UsersProjectsLV
	@UserID int
AS
SET NOCOUNT ON
SELECT dbo.tblUsersProjects.ID, dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectLongNameEng,
	dbo.tblProjects.ProjectLongNameLoc, dbo.tblUsersProjects.AccessLevel
FROM dbo.tblUsersProjects INNER JOIN dbo.tblProjects ON dbo.tblUsersProjects.ProjectID = dbo.tblProjects.ProjectID
WHERE dbo.tblUsersProjects.UserID = @UserID
ORDER BY dbo.tblProjects.ProjectShortName
GO

IF OBJECT_ID(N'dbo.UsersNewProjectRights', N'P') IS NOT NULL DROP PROCEDURE dbo.UsersNewProjectRights
GO
CREATE PROCEDURE dbo.UsersNewProjectRights
	@UserID int,
	@ProjectID int,
	@AccessLevel tinyint
AS
SET NOCOUNT ON
INSERT INTO dbo.tblUsersProjects (UserID, ProjectID, AccessLevel) VALUES (@UserID, @ProjectID, @AccessLevel)
GO

-- The projects a user may see (access level above 0).
IF OBJECT_ID(N'dbo.ProjectsFilter', N'P') IS NOT NULL DROP PROCEDURE dbo.ProjectsFilter
GO
CREATE PROCEDURE dbo.ProjectsFilter
	@UserID int
AS
SET NOCOUNT ON
SELECT dbo.tblProjects.*
FROM dbo.tblProjects INNER JOIN dbo.tblUsersProjects ON dbo.tblProjects.ProjectID = dbo.tblUsersProjects.ProjectID
WHERE dbo.tblUsersProjects.UserID = @UserID AND dbo.tblUsersProjects.AccessLevel > 0
ORDER BY dbo.tblProjects.ProjectShortName
GO

IF OBJECT_ID(N'dbo.ProjectsFilter_fn', N'IF') IS NOT NULL DROP FUNCTION dbo.ProjectsFilter_fn
GO
CREATE FUNCTION dbo.ProjectsFilter_fn (@UserID int)
RETURNS TABLE
AS
RETURN (SELECT ProjectID, AccessLevel FROM dbo.tblUsersProjects WHERE UserID = @UserID AND AccessLevel > 0)
GO

-- Code lists ------------------------------------------------------------------------------------

IF OBJECT_ID(N'dbo.DrzaveNew', N'P') IS NOT NULL DROP PROCEDURE dbo.DrzaveNew
GO
CREATE PROCEDURE dbo.DrzaveNew
	@DrzavaID int OUTPUT,
	@DrzavaNaziv nvarchar(64)
AS
SET NOCOUNT ON
INSERT INTO dbo.tblDrzave (DrzavaNaziv) VALUES (@DrzavaNaziv)
SET @DrzavaID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.DrzaveModify', N'P') IS NOT NULL DROP PROCEDURE dbo.DrzaveModify
GO
CREATE PROCEDURE dbo.DrzaveModify
	@DrzavaID int,
	@DrzavaNaziv nvarchar(64)
AS
SET NOCOUNT ON
UPDATE dbo.tblDrzave SET DrzavaNaziv = @DrzavaNaziv
WHERE DrzavaID = @DrzavaID
GO

IF OBJECT_ID(N'dbo.GradoviNew', N'P') IS NOT NULL DROP PROCEDURE dbo.GradoviNew
GO
CREATE PROCEDURE dbo.GradoviNew
	@GradID int OUTPUT,
	@GradNaziv nvarchar(64),
	@Zip nvarchar(16),
	@Regija nvarchar(64),
	@DrzavaID int
AS
SET NOCOUNT ON
INSERT INTO dbo.tblGradovi (GradNaziv, Zip, Regija, DrzavaID) VALUES (@GradNaziv, @Zip, @Regija, @DrzavaID)
SET @GradID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.GradoviModify', N'P') IS NOT NULL DROP PROCEDURE dbo.GradoviModify
GO
CREATE PROCEDURE dbo.GradoviModify
	@GradID int,
	@GradNaziv nvarchar(64),
	@Zip nvarchar(16),
	@Regija nvarchar(64),
	@DrzavaID int
AS
SET NOCOUNT ON
UPDATE dbo.tblGradovi SET GradNaziv = @GradNaziv, Zip = @Zip, Regija = @Regija, DrzavaID = @DrzavaID
WHERE GradID = @GradID
GO

IF OBJECT_ID(N'dbo.MjesneZajedniceNew', N'P') IS NOT NULL DROP PROCEDURE dbo.MjesneZajedniceNew
GO
CREATE PROCEDURE dbo.MjesneZajedniceNew
	@MZID int OUTPUT,
	@GradID int,
	@Naziv nvarchar(64),
	@Povrsina float,
	@BrojStanovnika float,
	@NadmorskaVisina float,
	@Rijeke nvarchar(512),
	@Planine nvarchar(512),
	@IstSpomenici nvarchar(512),
	@PrivObjekti nvarchar(512),
	@StokaKrupna float,
	@StokaSitna float,
	@Kontakt nvarchar(64),
	@Naselja nvarchar(4000),
	@Potrebe nvarchar(4000)
AS
SET NOCOUNT ON
INSERT INTO dbo.tblMjesneZajednice (GradID, Naziv, Povrsina, BrojStanovnika, NadmorskaVisina, Rijeke, Planine, IstSpomenici, PrivObjekti, StokaKrupna, StokaSitna, Kontakt, Naselja, Potrebe) VALUES (@GradID, @Naziv, @Povrsina, @BrojStanovnika, @NadmorskaVisina, @Rijeke, @Planine, @IstSpomenici, @PrivObjekti, @StokaKrupna, @StokaSitna, @Kontakt, @Naselja, @Potrebe)
SET @MZID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.MjesneZajedniceModify', N'P') IS NOT NULL DROP PROCEDURE dbo.MjesneZajedniceModify
GO
CREATE PROCEDURE dbo.MjesneZajedniceModify
	@MZID int,
	@GradID int,
	@Naziv nvarchar(64),
	@Povrsina float,
	@BrojStanovnika float,
	@NadmorskaVisina float,
	@Rijeke nvarchar(512),
	@Planine nvarchar(512),
	@IstSpomenici nvarchar(512),
	@PrivObjekti nvarchar(512),
	@StokaKrupna float,
	@StokaSitna float,
	@Kontakt nvarchar(64),
	@Naselja nvarchar(4000),
	@Potrebe nvarchar(4000)
AS
SET NOCOUNT ON
UPDATE dbo.tblMjesneZajednice SET GradID = @GradID, Naziv = @Naziv, Povrsina = @Povrsina, BrojStanovnika = @BrojStanovnika, NadmorskaVisina = @NadmorskaVisina, Rijeke = @Rijeke, Planine = @Planine, IstSpomenici = @IstSpomenici, PrivObjekti = @PrivObjekti, StokaKrupna = @StokaKrupna, StokaSitna = @StokaSitna, Kontakt = @Kontakt, Naselja = @Naselja, Potrebe = @Potrebe
WHERE MZID = @MZID
GO

IF OBJECT_ID(N'dbo.ObrJediniceNew', N'P') IS NOT NULL DROP PROCEDURE dbo.ObrJediniceNew
GO
CREATE PROCEDURE dbo.ObrJediniceNew
	@ObrJedID int OUTPUT,
	@ObrJedEng nvarchar(64),
	@ObrJedLoc nvarchar(64)
AS
SET NOCOUNT ON
INSERT INTO dbo.tblObrJedinice (ObrJedEng, ObrJedLoc) VALUES (@ObrJedEng, @ObrJedLoc)
SET @ObrJedID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.ObrJediniceModify', N'P') IS NOT NULL DROP PROCEDURE dbo.ObrJediniceModify
GO
CREATE PROCEDURE dbo.ObrJediniceModify
	@ObrJedID int,
	@ObrJedEng nvarchar(64),
	@ObrJedLoc nvarchar(64)
AS
SET NOCOUNT ON
UPDATE dbo.tblObrJedinice SET ObrJedEng = @ObrJedEng, ObrJedLoc = @ObrJedLoc
WHERE ObrJedID = @ObrJedID
GO

IF OBJECT_ID(N'dbo.OpisiNew', N'P') IS NOT NULL DROP PROCEDURE dbo.OpisiNew
GO
CREATE PROCEDURE dbo.OpisiNew
	@ID int OUTPUT,
	@OpisEng nvarchar(64),
	@OpisLoc nvarchar(64)
AS
SET NOCOUNT ON
INSERT INTO dbo.tblOpisi (OpisEng, OpisLoc) VALUES (@OpisEng, @OpisLoc)
SET @ID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.OpisiModify', N'P') IS NOT NULL DROP PROCEDURE dbo.OpisiModify
GO
CREATE PROCEDURE dbo.OpisiModify
	@ID int,
	@OpisEng nvarchar(64),
	@OpisLoc nvarchar(64)
AS
SET NOCOUNT ON
UPDATE dbo.tblOpisi SET OpisEng = @OpisEng, OpisLoc = @OpisLoc
WHERE ID = @ID
GO

IF OBJECT_ID(N'dbo.StatusTipNew', N'P') IS NOT NULL DROP PROCEDURE dbo.StatusTipNew
GO
CREATE PROCEDURE dbo.StatusTipNew
	@StatusID int OUTPUT,
	@StatusEng nvarchar(64),
	@StatusLoc nvarchar(64),
	@StatusSys nvarchar(8)
AS
SET NOCOUNT ON
INSERT INTO dbo.tblStatusTip (StatusEng, StatusLoc, StatusSys) VALUES (@StatusEng, @StatusLoc, @StatusSys)
SET @StatusID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.StatusTipModify', N'P') IS NOT NULL DROP PROCEDURE dbo.StatusTipModify
GO
CREATE PROCEDURE dbo.StatusTipModify
	@StatusID int,
	@StatusEng nvarchar(64),
	@StatusLoc nvarchar(64),
	@StatusSys nvarchar(8)
AS
SET NOCOUNT ON
UPDATE dbo.tblStatusTip SET StatusEng = @StatusEng, StatusLoc = @StatusLoc, StatusSys = @StatusSys
WHERE StatusID = @StatusID
GO

IF OBJECT_ID(N'dbo.TipDefinicjeNew', N'P') IS NOT NULL DROP PROCEDURE dbo.TipDefinicjeNew
GO
CREATE PROCEDURE dbo.TipDefinicjeNew
	@TipID int OUTPUT,
	@ProjectID int,
	@TipNazivEng nvarchar(64),
	@TipNazivLoc nvarchar(64),
	@TipType int,
	@Izbornik int
AS
SET NOCOUNT ON
INSERT INTO dbo.tblTipDefinicije (ProjectID, TipNazivEng, TipNazivLoc, TipType, Izbornik) VALUES (@ProjectID, @TipNazivEng, @TipNazivLoc, @TipType, @Izbornik)
SET @TipID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.TipDefinicjeModify', N'P') IS NOT NULL DROP PROCEDURE dbo.TipDefinicjeModify
GO
CREATE PROCEDURE dbo.TipDefinicjeModify
	@TipID int,
	@ProjectID int,
	@TipNazivEng nvarchar(64),
	@TipNazivLoc nvarchar(64),
	@TipType int,
	@Izbornik int
AS
SET NOCOUNT ON
UPDATE dbo.tblTipDefinicije SET ProjectID = @ProjectID, TipNazivEng = @TipNazivEng, TipNazivLoc = @TipNazivLoc, TipType = @TipType, Izbornik = @Izbornik
WHERE TipID = @TipID
GO

IF OBJECT_ID(N'dbo.TipUgovoraNew', N'P') IS NOT NULL DROP PROCEDURE dbo.TipUgovoraNew
GO
CREATE PROCEDURE dbo.TipUgovoraNew
	@TipUgovoraID int OUTPUT,
	@TipUgovoraNazivEng nvarchar(64),
	@TipUgovoraNazivLoc nvarchar(64)
AS
SET NOCOUNT ON
INSERT INTO dbo.tblTipUgovora (TipUgovoraNazivEng, TipUgovoraNazivLoc) VALUES (@TipUgovoraNazivEng, @TipUgovoraNazivLoc)
SET @TipUgovoraID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.TipUgovoraModify', N'P') IS NOT NULL DROP PROCEDURE dbo.TipUgovoraModify
GO
CREATE PROCEDURE dbo.TipUgovoraModify
	@TipUgovoraID int,
	@TipUgovoraNazivEng nvarchar(64),
	@TipUgovoraNazivLoc nvarchar(64)
AS
SET NOCOUNT ON
UPDATE dbo.tblTipUgovora SET TipUgovoraNazivEng = @TipUgovoraNazivEng, TipUgovoraNazivLoc = @TipUgovoraNazivLoc
WHERE TipUgovoraID = @TipUgovoraID
GO

IF OBJECT_ID(N'dbo.TroskoviProcentiNew', N'P') IS NOT NULL DROP PROCEDURE dbo.TroskoviProcentiNew
GO
CREATE PROCEDURE dbo.TroskoviProcentiNew
	@ID int OUTPUT,
	@TrosakID int,
	@ProjectID int,
	@Posto float,
	@Datum smalldatetime
AS
SET NOCOUNT ON
INSERT INTO dbo.tblTroskoviProcenti (TrosakID, ProjectID, Posto, Datum) VALUES (@TrosakID, @ProjectID, @Posto, @Datum)
SET @ID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.TroskoviProcentiModify', N'P') IS NOT NULL DROP PROCEDURE dbo.TroskoviProcentiModify
GO
CREATE PROCEDURE dbo.TroskoviProcentiModify
	@ID int,
	@TrosakID int,
	@ProjectID int,
	@Posto float,
	@Datum smalldatetime
AS
SET NOCOUNT ON
UPDATE dbo.tblTroskoviProcenti SET TrosakID = @TrosakID, ProjectID = @ProjectID, Posto = @Posto, Datum = @Datum
WHERE ID = @ID
GO

IF OBJECT_ID(N'dbo.ValuteNew', N'P') IS NOT NULL DROP PROCEDURE dbo.ValuteNew
GO
CREATE PROCEDURE dbo.ValuteNew
	@ID int OUTPUT,
	@Valuta nvarchar(3),
	@Datum smalldatetime,
	@Kurs float
AS
SET NOCOUNT ON
INSERT INTO dbo.tblValute (Valuta, Datum, Kurs) VALUES (@Valuta, @Datum, @Kurs)
SET @ID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.ValuteModify', N'P') IS NOT NULL DROP PROCEDURE dbo.ValuteModify
GO
CREATE PROCEDURE dbo.ValuteModify
	@ID int,
	@Valuta nvarchar(3),
	@Datum smalldatetime,
	@Kurs float
AS
SET NOCOUNT ON
UPDATE dbo.tblValute SET Valuta = @Valuta, Datum = @Datum, Kurs = @Kurs
WHERE ID = @ID
GO

IF OBJECT_ID(N'dbo.AktivnostiNew', N'P') IS NOT NULL DROP PROCEDURE dbo.AktivnostiNew
GO
CREATE PROCEDURE dbo.AktivnostiNew
	@AktivnostID int OUTPUT,
	@ProjectID int,
	@AktivnostNazivEng nvarchar(64),
	@AktivnostNazivLOC nvarchar(255)
AS
SET NOCOUNT ON
INSERT INTO dbo.tblAktivnosti (ProjectID, AktivnostNazivEng, AktivnostNazivLOC) VALUES (@ProjectID, @AktivnostNazivEng, @AktivnostNazivLOC)
SET @AktivnostID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.AktivnostiModify', N'P') IS NOT NULL DROP PROCEDURE dbo.AktivnostiModify
GO
CREATE PROCEDURE dbo.AktivnostiModify
	@AktivnostID int,
	@ProjectID int,
	@AktivnostNazivEng nvarchar(64),
	@AktivnostNazivLOC nvarchar(255)
AS
SET NOCOUNT ON
UPDATE dbo.tblAktivnosti SET ProjectID = @ProjectID, AktivnostNazivEng = @AktivnostNazivEng, AktivnostNazivLOC = @AktivnostNazivLOC
WHERE AktivnostID = @AktivnostID
GO

IF OBJECT_ID(N'dbo.AktivnostiSubNew', N'P') IS NOT NULL DROP PROCEDURE dbo.AktivnostiSubNew
GO
CREATE PROCEDURE dbo.AktivnostiSubNew
	@SubActivnostID int OUTPUT,
	@AktivnostID int,
	@SubAktivnostNazivLOC nvarchar(255),
	@SubAktivnostNazivENG nvarchar(255),
	@Pasivan bit
AS
SET NOCOUNT ON
INSERT INTO dbo.tblAktivnostiSub (AktivnostID, SubAktivnostNazivLOC, SubAktivnostNazivENG, Pasivan) VALUES (@AktivnostID, @SubAktivnostNazivLOC, @SubAktivnostNazivENG, @Pasivan)
SET @SubActivnostID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.AktivnostiSubModify', N'P') IS NOT NULL DROP PROCEDURE dbo.AktivnostiSubModify
GO
CREATE PROCEDURE dbo.AktivnostiSubModify
	@SubActivnostID int,
	@AktivnostID int,
	@SubAktivnostNazivLOC nvarchar(255),
	@SubAktivnostNazivENG nvarchar(255),
	@Pasivan bit
AS
SET NOCOUNT ON
UPDATE dbo.tblAktivnostiSub SET AktivnostID = @AktivnostID, SubAktivnostNazivLOC = @SubAktivnostNazivLOC, SubAktivnostNazivENG = @SubAktivnostNazivENG, Pasivan = @Pasivan
WHERE SubActivnostID = @SubActivnostID
GO

IF OBJECT_ID(N'dbo.AktivnostiBudgetNew', N'P') IS NOT NULL DROP PROCEDURE dbo.AktivnostiBudgetNew
GO
CREATE PROCEDURE dbo.AktivnostiBudgetNew
	@ID int OUTPUT,
	@AktivnostID int,
	@Datum smalldatetime,
	@PAD float
AS
SET NOCOUNT ON
INSERT INTO dbo.tblAktivnostiBudget (AktivnostID, Datum, PAD) VALUES (@AktivnostID, @Datum, @PAD)
SET @ID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.AktivnostiBudgetModify', N'P') IS NOT NULL DROP PROCEDURE dbo.AktivnostiBudgetModify
GO
CREATE PROCEDURE dbo.AktivnostiBudgetModify
	@ID int,
	@AktivnostID int,
	@Datum smalldatetime,
	@PAD float
AS
SET NOCOUNT ON
UPDATE dbo.tblAktivnostiBudget SET AktivnostID = @AktivnostID, Datum = @Datum, PAD = @PAD
WHERE ID = @ID
GO

IF OBJECT_ID(N'dbo.KontaNew', N'P') IS NOT NULL DROP PROCEDURE dbo.KontaNew
GO
CREATE PROCEDURE dbo.KontaNew
	@Konto nvarchar(16),
	@KontoTypeID int,
	@ProjectID int,
	@KontoEng nvarchar(64),
	@KontoLoc nvarchar(64)
AS
SET NOCOUNT ON
INSERT INTO dbo.tblKonta (Konto, KontoTypeID, ProjectID, KontoEng, KontoLoc) VALUES (@Konto, @KontoTypeID, @ProjectID, @KontoEng, @KontoLoc)
GO

IF OBJECT_ID(N'dbo.KontaModify', N'P') IS NOT NULL DROP PROCEDURE dbo.KontaModify
GO
CREATE PROCEDURE dbo.KontaModify
	@Konto nvarchar(16),
	@KontoTypeID int,
	@ProjectID int,
	@KontoEng nvarchar(64),
	@KontoLoc nvarchar(64)
AS
SET NOCOUNT ON
UPDATE dbo.tblKonta SET KontoTypeID = @KontoTypeID, ProjectID = @ProjectID, KontoEng = @KontoEng, KontoLoc = @KontoLoc
WHERE Konto = @Konto
GO

IF OBJECT_ID(N'dbo.PartnersNew', N'P') IS NOT NULL DROP PROCEDURE dbo.PartnersNew
GO
CREATE PROCEDURE dbo.PartnersNew
	@PartnerID int OUTPUT,
	@PartnerName nvarchar(255),
	@PartnerAddress nvarchar(255),
	@PartnerZip nvarchar(255),
	@PartnerCityID int,
	@PartnerJIB nvarchar(255),
	@PartnerPhone nvarchar(255),
	@PartnerFax nvarchar(255),
	@PartnerEMail nvarchar(255),
	@PartnerBankAccount1 nvarchar(255),
	@OZNAKA nvarchar(64)
AS
SET NOCOUNT ON
INSERT INTO dbo.tblPartners (PartnerName, PartnerAddress, PartnerZip, PartnerCityID, PartnerJIB, PartnerPhone, PartnerFax, PartnerEMail, PartnerBankAccount1, OZNAKA) VALUES (@PartnerName, @PartnerAddress, @PartnerZip, @PartnerCityID, @PartnerJIB, @PartnerPhone, @PartnerFax, @PartnerEMail, @PartnerBankAccount1, @OZNAKA)
SET @PartnerID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.PartnersModify', N'P') IS NOT NULL DROP PROCEDURE dbo.PartnersModify
GO
CREATE PROCEDURE dbo.PartnersModify
	@PartnerID int,
	@PartnerName nvarchar(255),
	@PartnerAddress nvarchar(255),
	@PartnerZip nvarchar(255),
	@PartnerCityID int,
	@PartnerJIB nvarchar(255),
	@PartnerPhone nvarchar(255),
	@PartnerFax nvarchar(255),
	@PartnerEMail nvarchar(255),
	@PartnerBankAccount1 nvarchar(255),
	@OZNAKA nvarchar(64)
AS
SET NOCOUNT ON
UPDATE dbo.tblPartners SET PartnerName = @PartnerName, PartnerAddress = @PartnerAddress, PartnerZip = @PartnerZip, PartnerCityID = @PartnerCityID, PartnerJIB = @PartnerJIB, PartnerPhone = @PartnerPhone, PartnerFax = @PartnerFax, PartnerEMail = @PartnerEMail, PartnerBankAccount1 = @PartnerBankAccount1, OZNAKA = @OZNAKA
WHERE PartnerID = @PartnerID
GO

IF OBJECT_ID(N'dbo.ProjectsNew', N'P') IS NOT NULL DROP PROCEDURE dbo.ProjectsNew
GO
CREATE PROCEDURE dbo.ProjectsNew
	@ProjectID int OUTPUT,
	@ProjectShortName nvarchar(16),
	@ProjectLongNameEng nvarchar(255),
	@ProjectLongNameLoc nvarchar(255),
	@BrRacunSpec nvarchar(255),
	@BrRacunLoc nvarchar(255),
	@PrimaryLoanNo nvarchar(255),
	@ProjectManager nvarchar(255),
	@PosebnoTroskovi int,
	@Krediti int,
	@Web int
AS
SET NOCOUNT ON
INSERT INTO dbo.tblProjects (ProjectShortName, ProjectLongNameEng, ProjectLongNameLoc, BrRacunSpec, BrRacunLoc, PrimaryLoanNo, ProjectManager, PosebnoTroskovi, Krediti, Web) VALUES (@ProjectShortName, @ProjectLongNameEng, @ProjectLongNameLoc, @BrRacunSpec, @BrRacunLoc, @PrimaryLoanNo, @ProjectManager, @PosebnoTroskovi, @Krediti, @Web)
SET @ProjectID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.ProjectsModify', N'P') IS NOT NULL DROP PROCEDURE dbo.ProjectsModify
GO
CREATE PROCEDURE dbo.ProjectsModify
	@ProjectID int,
	@ProjectShortName nvarchar(16),
	@ProjectLongNameEng nvarchar(255),
	@ProjectLongNameLoc nvarchar(255),
	@BrRacunSpec nvarchar(255),
	@BrRacunLoc nvarchar(255),
	@PrimaryLoanNo nvarchar(255),
	@ProjectManager nvarchar(255),
	@PosebnoTroskovi int,
	@Krediti int,
	@Web int
AS
SET NOCOUNT ON
UPDATE dbo.tblProjects SET ProjectShortName = @ProjectShortName, ProjectLongNameEng = @ProjectLongNameEng, ProjectLongNameLoc = @ProjectLongNameLoc, BrRacunSpec = @BrRacunSpec, BrRacunLoc = @BrRacunLoc, PrimaryLoanNo = @PrimaryLoanNo, ProjectManager = @ProjectManager, PosebnoTroskovi = @PosebnoTroskovi, Krediti = @Krediti, Web = @Web
WHERE ProjectID = @ProjectID
GO

IF OBJECT_ID(N'dbo.ShemeNew', N'P') IS NOT NULL DROP PROCEDURE dbo.ShemeNew
GO
CREATE PROCEDURE dbo.ShemeNew
	@ID int OUTPUT,
	@NAZIV nvarchar(50),
	@KONTO nvarchar(16),
	@PROJECTID int,
	@PARTNERID int,
	@POSTO float,
	@DP int,
	@OPIS nvarchar(64),
	@TRANSAKCIJA int,
	@IZVORID int,
	@UgovorID int,
	@TROSAKID int,
	@AKTIVNOST int,
	@OBRJEDID int
AS
SET NOCOUNT ON
INSERT INTO dbo.tblSheme (NAZIV, KONTO, PROJECTID, PARTNERID, POSTO, DP, OPIS, TRANSAKCIJA, IZVORID, UgovorID, TROSAKID, AKTIVNOST, OBRJEDID) VALUES (@NAZIV, @KONTO, @PROJECTID, @PARTNERID, @POSTO, @DP, @OPIS, @TRANSAKCIJA, @IZVORID, @UgovorID, @TROSAKID, @AKTIVNOST, @OBRJEDID)
SET @ID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.ShemeModify', N'P') IS NOT NULL DROP PROCEDURE dbo.ShemeModify
GO
CREATE PROCEDURE dbo.ShemeModify
	@ID int,
	@NAZIV nvarchar(50),
	@KONTO nvarchar(16),
	@PROJECTID int,
	@PARTNERID int,
	@POSTO float,
	@DP int,
	@OPIS nvarchar(64),
	@TRANSAKCIJA int,
	@IZVORID int,
	@UgovorID int,
	@TROSAKID int,
	@AKTIVNOST int,
	@OBRJEDID int
AS
SET NOCOUNT ON
UPDATE dbo.tblSheme SET NAZIV = @NAZIV, KONTO = @KONTO, PROJECTID = @PROJECTID, PARTNERID = @PARTNERID, POSTO = @POSTO, DP = @DP, OPIS = @OPIS, TRANSAKCIJA = @TRANSAKCIJA, IZVORID = @IZVORID, UgovorID = @UgovorID, TROSAKID = @TROSAKID, AKTIVNOST = @AKTIVNOST, OBRJEDID = @OBRJEDID
WHERE ID = @ID
GO

IF OBJECT_ID(N'dbo.TroskoviNew', N'P') IS NOT NULL DROP PROCEDURE dbo.TroskoviNew
GO
CREATE PROCEDURE dbo.TroskoviNew
	@TrosakID int OUTPUT,
	@TrosakGrupaID int,
	@TrosakNazivLOC nvarchar(255),
	@TrosakNazivENG nvarchar(255)
AS
SET NOCOUNT ON
INSERT INTO dbo.tblTroskovi (TrosakGrupaID, TrosakNazivLOC, TrosakNazivENG) VALUES (@TrosakGrupaID, @TrosakNazivLOC, @TrosakNazivENG)
SET @TrosakID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.TroskoviModify', N'P') IS NOT NULL DROP PROCEDURE dbo.TroskoviModify
GO
CREATE PROCEDURE dbo.TroskoviModify
	@TrosakID int,
	@TrosakGrupaID int,
	@TrosakNazivLOC nvarchar(255),
	@TrosakNazivENG nvarchar(255)
AS
SET NOCOUNT ON
UPDATE dbo.tblTroskovi SET TrosakGrupaID = @TrosakGrupaID, TrosakNazivLOC = @TrosakNazivLOC, TrosakNazivENG = @TrosakNazivENG
WHERE TrosakID = @TrosakID
GO

IF OBJECT_ID(N'dbo.TroskoviGrupeNew', N'P') IS NOT NULL DROP PROCEDURE dbo.TroskoviGrupeNew
GO
CREATE PROCEDURE dbo.TroskoviGrupeNew
	@TrosakGrupaID int OUTPUT,
	@TrosakGrupaEng nvarchar(64),
	@TrosakGrupaLoc nvarchar(255),
	@ProjectID int
AS
SET NOCOUNT ON
INSERT INTO dbo.tblTroskoviGrupe (TrosakGrupaEng, TrosakGrupaLoc, ProjectID) VALUES (@TrosakGrupaEng, @TrosakGrupaLoc, @ProjectID)
SET @TrosakGrupaID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.TroskoviGrupeModify', N'P') IS NOT NULL DROP PROCEDURE dbo.TroskoviGrupeModify
GO
CREATE PROCEDURE dbo.TroskoviGrupeModify
	@TrosakGrupaID int,
	@TrosakGrupaEng nvarchar(64),
	@TrosakGrupaLoc nvarchar(255),
	@ProjectID int
AS
SET NOCOUNT ON
UPDATE dbo.tblTroskoviGrupe SET TrosakGrupaEng = @TrosakGrupaEng, TrosakGrupaLoc = @TrosakGrupaLoc, ProjectID = @ProjectID
WHERE TrosakGrupaID = @TrosakGrupaID
GO

IF OBJECT_ID(N'dbo.VrsteNalogaNew', N'P') IS NOT NULL DROP PROCEDURE dbo.VrsteNalogaNew
GO
CREATE PROCEDURE dbo.VrsteNalogaNew
	@VNID nvarchar(4),
	@VNLOC nvarchar(255),
	@VNENG nvarchar(255),
	@ProjectID int
AS
SET NOCOUNT ON
INSERT INTO dbo.tblVrsteNaloga (VNID, VNLOC, VNENG, ProjectID) VALUES (@VNID, @VNLOC, @VNENG, @ProjectID)
GO

IF OBJECT_ID(N'dbo.VrsteNalogaModify', N'P') IS NOT NULL DROP PROCEDURE dbo.VrsteNalogaModify
GO
CREATE PROCEDURE dbo.VrsteNalogaModify
	@VNID nvarchar(4),
	@VNLOC nvarchar(255),
	@VNENG nvarchar(255),
	@ProjectID int
AS
SET NOCOUNT ON
UPDATE dbo.tblVrsteNaloga SET VNLOC = @VNLOC, VNENG = @VNENG, ProjectID = @ProjectID
WHERE VNID = @VNID
GO

IF OBJECT_ID(N'dbo.BudgetObrJedModify', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetObrJedModify
GO
CREATE PROCEDURE dbo.BudgetObrJedModify
	@ID int,
	@IznosKM float,
	@IznosVal float
AS
SET NOCOUNT ON
UPDATE dbo.tblBudgetObrJed SET IznosKM = @IznosKM, IznosVal = @IznosVal WHERE ID = @ID
GO

IF OBJECT_ID(N'dbo.LokacijeLV', N'P') IS NOT NULL DROP PROCEDURE dbo.LokacijeLV
GO
CREATE PROCEDURE dbo.LokacijeLV
AS
SET NOCOUNT ON
SELECT dbo.tblGradovi.GradID, dbo.tblGradovi.GradNaziv, dbo.tblGradovi.Zip, dbo.tblGradovi.Regija,
	dbo.tblGradovi.DrzavaID, dbo.tblDrzave.DrzavaNaziv
FROM dbo.tblGradovi LEFT OUTER JOIN dbo.tblDrzave ON dbo.tblGradovi.DrzavaID = dbo.tblDrzave.DrzavaID
ORDER BY dbo.tblGradovi.GradNaziv
GO

IF OBJECT_ID(N'dbo.TroskoviProcentiLV', N'P') IS NOT NULL DROP PROCEDURE dbo.TroskoviProcentiLV
GO
CREATE PROCEDURE dbo.TroskoviProcentiLV
	@ProjectID int
AS
SET NOCOUNT ON
SELECT dbo.tblTroskoviProcenti.ID, dbo.tblTroskoviProcenti.TrosakID, dbo.tblTroskoviProcenti.Datum,
	dbo.tblTroskoviProcenti.Posto, dbo.tblTroskovi.TrosakNazivEng, dbo.tblTroskovi.TrosakNazivLoc,
	dbo.tblTroskoviGrupe.TrosakGrupaEng, dbo.tblTroskoviGrupe.TrosakGrupaLoc
FROM dbo.tblTroskoviProcenti
	LEFT OUTER JOIN dbo.tblTroskovi ON dbo.tblTroskoviProcenti.TrosakID = dbo.tblTroskovi.TrosakID
	LEFT OUTER JOIN dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID
WHERE dbo.tblTroskoviProcenti.ProjectID = @ProjectID
ORDER BY dbo.tblTroskovi.TrosakNazivEng, dbo.tblTroskoviProcenti.Datum
GO

IF OBJECT_ID(N'dbo.TroskoviProcentiLoad', N'P') IS NOT NULL DROP PROCEDURE dbo.TroskoviProcentiLoad
GO
CREATE PROCEDURE dbo.TroskoviProcentiLoad
	@ID int
AS
SET NOCOUNT ON
SELECT ID, TrosakID, ProjectID, Posto, Datum FROM dbo.tblTroskoviProcenti WHERE ID = @ID
GO

IF OBJECT_ID(N'dbo.BudgetKontaLV', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetKontaLV
GO
CREATE PROCEDURE dbo.BudgetKontaLV
	@Godina nvarchar(4)
AS
SET NOCOUNT ON
SELECT dbo.tblKontaBudget.ID, dbo.tblKontaBudget.Konto, dbo.tblKonta.KontoEng, dbo.tblKonta.KontoLoc,
	dbo.tblKontaBudget.Godina, dbo.tblKontaBudget.Q1, dbo.tblKontaBudget.Q2, dbo.tblKontaBudget.Q3,
	dbo.tblKontaBudget.Q4, dbo.tblKontaBudget.Opis
FROM dbo.tblKontaBudget LEFT OUTER JOIN dbo.tblKonta ON dbo.tblKontaBudget.Konto = dbo.tblKonta.Konto
WHERE dbo.tblKontaBudget.Godina = @Godina
ORDER BY dbo.tblKontaBudget.Konto
GO

IF OBJECT_ID(N'dbo.BudgetKontaNew', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetKontaNew
GO
CREATE PROCEDURE dbo.BudgetKontaNew
	@Konto nvarchar(16),
	@Godina int,
	@Q1 float,
	@Q2 float,
	@Q3 float,
	@Q4 float,
	@R1 float,
	@R2 float,
	@R3 float,
	@R4 float,
	@Vrsta int
AS
SET NOCOUNT ON
INSERT INTO dbo.tblKontaBudget (Konto, Godina, Q1, Q2, Q3, Q4, R1, R2, R3, R4, Vrsta)
VALUES (@Konto, @Godina, @Q1, @Q2, @Q3, @Q4, @R1, @R2, @R3, @R4, @Vrsta)
GO

IF OBJECT_ID(N'dbo.BudgetKontaModify', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetKontaModify
GO
CREATE PROCEDURE dbo.BudgetKontaModify
	@ID int,
	@Q1 float,
	@Q2 float,
	@Q3 float,
	@Q4 float,
	@Opis nvarchar(64)
AS
SET NOCOUNT ON
UPDATE dbo.tblKontaBudget SET Q1 = @Q1, Q2 = @Q2, Q3 = @Q3, Q4 = @Q4, Opis = @Opis WHERE ID = @ID
GO

-- Code list prints ---------------------------------------------------------------------------------

IF OBJECT_ID(N'dbo.DrzaveReport', N'P') IS NOT NULL DROP PROCEDURE dbo.DrzaveReport
GO
CREATE PROCEDURE dbo.DrzaveReport
AS
SET NOCOUNT ON
SELECT DrzavaID, DrzavaNaziv FROM dbo.tblDrzave ORDER BY DrzavaNaziv
GO

IF OBJECT_ID(N'dbo.LokacijeReport', N'P') IS NOT NULL DROP PROCEDURE dbo.LokacijeReport
GO
CREATE PROCEDURE dbo.LokacijeReport
AS
SET NOCOUNT ON
SELECT dbo.tblGradovi.GradID, dbo.tblGradovi.GradNaziv, dbo.tblGradovi.Zip, dbo.tblGradovi.Regija, dbo.tblDrzave.DrzavaNaziv
FROM dbo.tblGradovi LEFT OUTER JOIN dbo.tblDrzave ON dbo.tblGradovi.DrzavaID = dbo.tblDrzave.DrzavaID
ORDER BY dbo.tblGradovi.GradNaziv
GO

IF OBJECT_ID(N'dbo.IzvoriReport', N'P') IS NOT NULL DROP PROCEDURE dbo.IzvoriReport
GO
CREATE PROCEDURE dbo.IzvoriReport
AS
SET NOCOUNT ON
SELECT dbo.tblIzvori.IzvorID, dbo.tblIzvori.IzvorNazivEng, dbo.tblIzvori.IzvorNazivLoc, dbo.tblIzvori.Valuta,
	dbo.tblIzvori.ProjectID, dbo.tblProjects.ProjectShortName
FROM dbo.tblIzvori LEFT OUTER JOIN dbo.tblProjects ON dbo.tblIzvori.ProjectID = dbo.tblProjects.ProjectID
ORDER BY dbo.tblProjects.ProjectShortName, dbo.tblIzvori.IzvorNazivEng
GO

IF OBJECT_ID(N'dbo.ObrJediniceReport', N'P') IS NOT NULL DROP PROCEDURE dbo.ObrJediniceReport
GO
CREATE PROCEDURE dbo.ObrJediniceReport
AS
SET NOCOUNT ON
SELECT ObrJedID, ObrJedEng, ObrJedLoc FROM dbo.tblObrJedinice ORDER BY ObrJedEng
GO

IF OBJECT_ID(N'dbo.OpisiReport', N'P') IS NOT NULL DROP PROCEDURE dbo.OpisiReport
GO
CREATE PROCEDURE dbo.OpisiReport
AS
SET NOCOUNT ON
SELECT ID, OpisEng, OpisLoc FROM dbo.tblOpisi ORDER BY OpisEng
GO

IF OBJECT_ID(N'dbo.StatusiReport', N'P') IS NOT NULL DROP PROCEDURE dbo.StatusiReport
GO
CREATE PROCEDURE dbo.StatusiReport
AS
SET NOCOUNT ON
SELECT StatusID, StatusEng, StatusLoc, StatusSys FROM dbo.tblStatusTip ORDER BY StatusEng
GO

IF OBJECT_ID(N'dbo.TipDefinicijeReport', N'P') IS NOT NULL DROP PROCEDURE dbo.TipDefinicijeReport
GO
CREATE PROCEDURE dbo.TipDefinicijeReport
AS
SET NOCOUNT ON
SELECT dbo.tblTipDefinicije.TipID, dbo.tblTipDefinicije.TipNazivEng, dbo.tblTipDefinicije.TipNazivLoc,
	dbo.tblTipDefinicije.TipType, dbo.tblTipDefinicije.Izbornik, dbo.tblTipDefinicije.ProjectID,
	dbo.tblProjects.ProjectShortName
FROM dbo.tblTipDefinicije LEFT OUTER JOIN dbo.tblProjects ON dbo.tblTipDefinicije.ProjectID = dbo.tblProjects.ProjectID
ORDER BY dbo.tblProjects.ProjectShortName, dbo.tblTipDefinicije.TipNazivEng
GO

IF OBJECT_ID(N'dbo.TipoviUgovoraReport', N'P') IS NOT NULL DROP PROCEDURE dbo.TipoviUgovoraReport
GO
CREATE PROCEDURE dbo.TipoviUgovoraReport
AS
SET NOCOUNT ON
SELECT TipUgovoraID, TipUgovoraNazivEng, TipUgovoraNazivLoc FROM dbo.tblTipUgovora ORDER BY TipUgovoraNazivEng
GO

IF OBJECT_ID(N'dbo.TroskoviPostotakReport', N'P') IS NOT NULL DROP PROCEDURE dbo.TroskoviPostotakReport
GO
CREATE PROCEDURE dbo.TroskoviPostotakReport
AS
SET NOCOUNT ON
SELECT dbo.tblProjects.ProjectShortName, dbo.tblTroskovi.TrosakNazivEng, dbo.tblTroskovi.TrosakNazivLoc,
	dbo.tblTroskoviProcenti.Datum, dbo.tblTroskoviProcenti.Posto
FROM dbo.tblTroskoviProcenti
	LEFT OUTER JOIN dbo.tblProjects ON dbo.tblTroskoviProcenti.ProjectID = dbo.tblProjects.ProjectID
	LEFT OUTER JOIN dbo.tblTroskovi ON dbo.tblTroskoviProcenti.TrosakID = dbo.tblTroskovi.TrosakID
ORDER BY dbo.tblProjects.ProjectShortName, dbo.tblTroskovi.TrosakNazivEng, dbo.tblTroskoviProcenti.Datum
GO

IF OBJECT_ID(N'dbo.ValuteReport', N'P') IS NOT NULL DROP PROCEDURE dbo.ValuteReport
GO
CREATE PROCEDURE dbo.ValuteReport
AS
SET NOCOUNT ON
SELECT ID, Valuta, Datum, Kurs FROM dbo.tblValute ORDER BY Valuta, Datum DESC
GO

IF OBJECT_ID(N'dbo.BudgetKontaReport', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetKontaReport
GO
CREATE PROCEDURE dbo.BudgetKontaReport
	@Jezik nvarchar(16),
	@Godina nvarchar(16)
AS
SET NOCOUNT ON
SELECT dbo.tblKontaBudget.Konto,
	CASE WHEN @Jezik = N'English' THEN dbo.tblKonta.KontoEng ELSE dbo.tblKonta.KontoLoc END AS KontoNaziv,
	dbo.tblKontaBudget.Godina, dbo.tblKontaBudget.Q1, dbo.tblKontaBudget.Q2, dbo.tblKontaBudget.Q3,
	dbo.tblKontaBudget.Q4, dbo.tblKontaBudget.Q1 + dbo.tblKontaBudget.Q2 + dbo.tblKontaBudget.Q3 + dbo.tblKontaBudget.Q4 AS Ukupno,
	dbo.tblKontaBudget.Opis
FROM dbo.tblKontaBudget LEFT OUTER JOIN dbo.tblKonta ON dbo.tblKontaBudget.Konto = dbo.tblKonta.Konto
WHERE dbo.tblKontaBudget.Godina = @Godina
ORDER BY dbo.tblKontaBudget.Konto
GO

-- Main form ---------------------------------------------------------------------------------------

-- Customers' (1) or suppliers' (2) quick account: posted turnover and balance of each partner.
IF OBJECT_ID(N'dbo.BrziPartnerReport', N'P') IS NOT NULL DROP PROCEDURE dbo.BrziPartnerReport
GO
CREATE PROCEDURE dbo.BrziPartnerReport
	@KontoTypeID int
AS
SET NOCOUNT ON
SELECT dbo.tblPartners.PartnerID, dbo.tblPartners.PartnerName, SUM(dbo.tblGkMaster.DUGUJE) AS DUGUJE,
	SUM(dbo.tblGkMaster.POTRAZUJE) AS POTRAZUJE, SUM(dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE) AS SALDO
FROM dbo.tblGkMaster
	INNER JOIN dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto
	INNER JOIN dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID
WHERE dbo.tblGkMaster.Knjizeno = 1 AND dbo.tblKonta.KontoTypeID = @KontoTypeID
GROUP BY dbo.tblPartners.PartnerID, dbo.tblPartners.PartnerName
ORDER BY dbo.tblPartners.PartnerName
GO

-- Tenders grouped by contract type, with their funding sources, for one project.
IF OBJECT_ID(N'dbo.TEH_IzvjestajneGrupe', N'P') IS NOT NULL DROP PROCEDURE dbo.TEH_IzvjestajneGrupe
GO
CREATE PROCEDURE dbo.TEH_IzvjestajneGrupe
	@ProjectID int
AS
SET NOCOUNT ON
SELECT dbo.tblTipUgovora.TipUgovoraNazivEng AS GRUPA, dbo.tblIzvori.IzvorNazivEng AS IZVOR, dbo.tblIzvori.IzvorNazivLoc,
	dbo.tblTenderi.NazivEng AS NAZIV, dbo.tblTenderi.NazivLoc, dbo.tblTenderi.WBCode AS TENDER
FROM dbo.tblTenderi
	LEFT OUTER JOIN dbo.tblTipUgovora ON dbo.tblTenderi.TipUgovorID = dbo.tblTipUgovora.TipUgovoraID
	LEFT OUTER JOIN dbo.tblTenderiPosto ON dbo.tblTenderi.TenderID = dbo.tblTenderiPosto.TenderID
	LEFT OUTER JOIN dbo.tblIzvori ON dbo.tblTenderiPosto.IzvorID = dbo.tblIzvori.IzvorID
WHERE dbo.tblTenderi.ProjectID = @ProjectID
ORDER BY dbo.tblTipUgovora.TipUgovoraNazivEng, dbo.tblTenderi.WBCode
GO

-- Customers' contracts (tenders) with their customer data; all years, or the year given.
IF OBJECT_ID(N'dbo.TenderiKupciPrint', N'P') IS NOT NULL DROP PROCEDURE dbo.TenderiKupciPrint
GO
CREATE PROCEDURE dbo.TenderiKupciPrint
	@Godina int = NULL
AS
SET NOCOUNT ON
SELECT dbo.tblProjects.ProjectShortName, dbo.tblPartners.PartnerName, dbo.tblTenderiKupci.*
FROM dbo.tblTenderiKupci
	LEFT OUTER JOIN dbo.tblProjects ON dbo.tblTenderiKupci.ProjectID = dbo.tblProjects.ProjectID
	LEFT OUTER JOIN dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID
WHERE @Godina IS NULL OR YEAR(dbo.tblTenderiKupci.Z_DATUM) = @Godina
ORDER BY dbo.tblProjects.ProjectShortName, dbo.tblPartners.PartnerName
GO

-- Fixed-asset tags: inventory number, asset (B) and project (C), in English and local names.
IF OBJECT_ID(N'dbo.Stalna_Plocice', N'P') IS NOT NULL DROP PROCEDURE dbo.Stalna_Plocice
GO
CREATE PROCEDURE dbo.Stalna_Plocice
AS
SET NOCOUNT ON
SELECT dbo.tblStalnaSredstva.InvBroj AS A, dbo.tblStalnaSredstva.NazivEng AS B, dbo.tblProjects.ProjectLongNameEng AS C,
	dbo.tblStalnaSredstva.NazivLoc AS BLoc, dbo.tblProjects.ProjectLongNameLoc AS CLoc, dbo.tblStalnaSredstva.Sifra,
	dbo.tblStalnaSredstva.DatNabavke
FROM dbo.tblStalnaSredstva LEFT OUTER JOIN dbo.tblProjects ON dbo.tblStalnaSredstva.ProjekatID = dbo.tblProjects.ProjectID
ORDER BY dbo.tblStalnaSredstva.InvBroj
GO

-- Fixed assets, nomenclature groups, web news and the fixed asset journal ----------------------------

IF OBJECT_ID(N'dbo.StalnaNew', N'P') IS NOT NULL DROP PROCEDURE dbo.StalnaNew
GO
CREATE PROCEDURE dbo.StalnaNew
	@Sifra int OUTPUT,
	@NazivLoc nvarchar(64),
	@NazivEng nvarchar(64),
	@InvBroj nvarchar(255),
	@ProjekatID int,
	@DatNabavke datetime,
	@NomGrupaID int
AS
SET NOCOUNT ON
SELECT @Sifra = ISNULL(MAX(Sifra), 0) + 1 FROM dbo.tblStalnaSredstva
INSERT INTO dbo.tblStalnaSredstva (Sifra, NazivLoc, NazivEng, InvBroj, ProjekatID, DatNabavke, NomGrupaID)
VALUES (@Sifra, @NazivLoc, @NazivEng, @InvBroj, @ProjekatID, @DatNabavke, @NomGrupaID)
GO

IF OBJECT_ID(N'dbo.StalnaModify', N'P') IS NOT NULL DROP PROCEDURE dbo.StalnaModify
GO
CREATE PROCEDURE dbo.StalnaModify
	@Sifra int,
	@NazivLoc nvarchar(64),
	@NazivEng nvarchar(64),
	@InvBroj nvarchar(255),
	@ProjekatID int,
	@DatNabavke datetime,
	@NomGrupaID int
AS
SET NOCOUNT ON
UPDATE dbo.tblStalnaSredstva SET NazivLoc = @NazivLoc, NazivEng = @NazivEng, InvBroj = @InvBroj,
	ProjekatID = @ProjekatID, DatNabavke = @DatNabavke, NomGrupaID = @NomGrupaID
WHERE Sifra = @Sifra
GO

IF OBJECT_ID(N'dbo.NomGrupeNew', N'P') IS NOT NULL DROP PROCEDURE dbo.NomGrupeNew
GO
CREATE PROCEDURE dbo.NomGrupeNew
	@NomenklaturaID int OUTPUT,
	@Naziv nvarchar(50),
	@Konto nvarchar(16),
	@KONTOISP nvarchar(16),
	@KONTOAMO nvarchar(16),
	@KONTORAS nvarchar(16)
AS
SET NOCOUNT ON
SELECT @NomenklaturaID = ISNULL(MAX(NomenklaturaID), 0) + 1 FROM dbo.tblNomGrupe
INSERT INTO dbo.tblNomGrupe (NomenklaturaID, Naziv, Konto, KONTOISP, KONTOAMO, KONTORAS)
VALUES (@NomenklaturaID, @Naziv, @Konto, @KONTOISP, @KONTOAMO, @KONTORAS)
GO

IF OBJECT_ID(N'dbo.NomGrupeModify', N'P') IS NOT NULL DROP PROCEDURE dbo.NomGrupeModify
GO
CREATE PROCEDURE dbo.NomGrupeModify
	@NomenklaturaID int,
	@Naziv nvarchar(50),
	@Konto nvarchar(16),
	@KONTOISP nvarchar(16),
	@KONTOAMO nvarchar(16),
	@KONTORAS nvarchar(16)
AS
SET NOCOUNT ON
UPDATE dbo.tblNomGrupe SET Naziv = @Naziv, Konto = @Konto, KONTOISP = @KONTOISP, KONTOAMO = @KONTOAMO, KONTORAS = @KONTORAS
WHERE NomenklaturaID = @NomenklaturaID
GO

IF OBJECT_ID(N'dbo.NewsNew', N'P') IS NOT NULL DROP PROCEDURE dbo.NewsNew
GO
CREATE PROCEDURE dbo.NewsNew
	@NewsID int OUTPUT,
	@ProjectID int,
	@Datum datetime,
	@Traje datetime,
	@TitleLoc nvarchar(255),
	@SubTitleLoc nvarchar(255),
	@TekstLoc nvarchar(4000)
AS
SET NOCOUNT ON
INSERT INTO dbo.tblNews (ProjectID, Datum, Traje, TitleLoc, SubTitleLoc, TekstLoc)
VALUES (@ProjectID, @Datum, @Traje, @TitleLoc, @SubTitleLoc, @TekstLoc)
SET @NewsID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.NewsModify', N'P') IS NOT NULL DROP PROCEDURE dbo.NewsModify
GO
CREATE PROCEDURE dbo.NewsModify
	@NewsID int,
	@ProjectID int,
	@Datum datetime,
	@Traje datetime,
	@TitleLoc nvarchar(255),
	@SubTitleLoc nvarchar(255),
	@TekstLoc nvarchar(4000)
AS
SET NOCOUNT ON
UPDATE dbo.tblNews SET ProjectID = @ProjectID, Datum = @Datum, Traje = @Traje, TitleLoc = @TitleLoc,
	SubTitleLoc = @SubTitleLoc, TekstLoc = @TekstLoc
WHERE NewsID = @NewsID
GO

IF OBJECT_ID(N'dbo.SSMasterNew', N'P') IS NOT NULL DROP PROCEDURE dbo.SSMasterNew
GO
CREATE PROCEDURE dbo.SSMasterNew
	@SSID int OUTPUT,
	@VNID nvarchar(4),
	@NALOG int,
	@DATNALOG smalldatetime,
	@Sifra int,
	@DOK nvarchar(32),
	@DATDOK smalldatetime,
	@DUGUJE float,
	@POTRAZUJE float,
	@OPISLOC nvarchar(64),
	@OPISENG nvarchar(64),
	@PartnerID int,
	@PROTUKONTO nvarchar(16),
	@PDVDa float,
	@PDVNe float,
	@Knjizeno bit
AS
INSERT INTO dbo.tblSSMaster (VNID, Nalog, DatNalog, Sifra, Dok, DatDok, Duguje, Potrazuje, OpisLoc, OpisEng, PartnerID, PROTUKONTO, PDVDA, PDVNE, knjizeno)
VALUES (@VNID, @NALOG, @DATNALOG, @Sifra, @DOK, @DATDOK, @DUGUJE, @POTRAZUJE, @OPISLOC, @OPISENG, @PartnerID, @PROTUKONTO, @PDVDa, @PDVNe, @Knjizeno)
SET @SSID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.SSMasterModify', N'P') IS NOT NULL DROP PROCEDURE dbo.SSMasterModify
GO
CREATE PROCEDURE dbo.SSMasterModify
	@SSID int,
	@VNID nvarchar(4),
	@NALOG int,
	@DATNALOG smalldatetime,
	@Sifra int,
	@DOK nvarchar(32),
	@DATDOK smalldatetime,
	@DUGUJE float,
	@POTRAZUJE float,
	@OPISLOC nvarchar(64),
	@OPISENG nvarchar(64),
	@PartnerID int,
	@PROTUKONTO nvarchar(16),
	@PDVDa float,
	@PDVNe float,
	@Knjizeno bit
AS
UPDATE dbo.tblSSMaster SET VNID = @VNID, Nalog = @NALOG, DatNalog = @DATNALOG, Sifra = @Sifra, Dok = @DOK, DatDok = @DATDOK,
	Duguje = @DUGUJE, Potrazuje = @POTRAZUJE, OpisLoc = @OPISLOC, OpisEng = @OPISENG, PartnerID = @PartnerID,
	PROTUKONTO = @PROTUKONTO, PDVDA = @PDVDa, PDVNE = @PDVNe, knjizeno = @Knjizeno
WHERE SSID = @SSID
GO

IF OBJECT_ID(N'dbo.SSMasterKnjizi', N'P') IS NOT NULL DROP PROCEDURE dbo.SSMasterKnjizi
GO
CREATE PROCEDURE dbo.SSMasterKnjizi
	@VNID nvarchar(4),
	@NALOG int,
	@KNJIZENO bit
AS
UPDATE dbo.tblSSMaster SET knjizeno = @KNJIZENO WHERE VNID = @VNID AND Nalog = @NALOG
GO

IF OBJECT_ID(N'dbo.SSDnevniReport', N'P') IS NOT NULL DROP PROCEDURE dbo.SSDnevniReport
GO
CREATE PROCEDURE dbo.SSDnevniReport
	@Jezik nvarchar(16),
	@VNID nvarchar(4),
	@Nalog int
AS
SELECT dbo.tblSSMaster.SSID, dbo.tblSSMaster.VNID,
	CASE WHEN @Jezik = N'English' THEN dbo.tblVrsteNaloga.VNENG ELSE dbo.tblVrsteNaloga.VNLOC END AS VNNAZIV,
	dbo.tblSSMaster.Nalog AS NALOG, dbo.tblSSMaster.DatNalog AS DATNALOG, dbo.tblSSMaster.Sifra AS SIFRA,
	CASE WHEN @Jezik = N'English' THEN dbo.tblStalnaSredstva.NazivEng ELSE dbo.tblStalnaSredstva.NazivLoc END AS NAZIV,
	dbo.tblSSMaster.PartnerID, dbo.tblPartners.PartnerName, dbo.tblSSMaster.Dok AS DOK, dbo.tblSSMaster.DatDok AS DATDOK,
	dbo.tblSSMaster.Duguje AS DUGUJE, dbo.tblSSMaster.Potrazuje AS POTRAZUJE,
	CASE WHEN @Jezik = N'English' THEN dbo.tblSSMaster.OpisEng ELSE dbo.tblSSMaster.OpisLoc END AS OPIS,
	dbo.tblSSMaster.PROTUKONTO, dbo.tblSSMaster.PDVDA, dbo.tblSSMaster.PDVNE
FROM dbo.tblSSMaster LEFT OUTER JOIN
	dbo.tblVrsteNaloga ON dbo.tblSSMaster.VNID = dbo.tblVrsteNaloga.VNID LEFT OUTER JOIN
	dbo.tblStalnaSredstva ON dbo.tblSSMaster.Sifra = dbo.tblStalnaSredstva.Sifra LEFT OUTER JOIN
	dbo.tblPartners ON dbo.tblSSMaster.PartnerID = dbo.tblPartners.PartnerID
WHERE dbo.tblSSMaster.VNID = @VNID AND dbo.tblSSMaster.Nalog = @Nalog
ORDER BY dbo.tblSSMaster.SSID
GO

IF OBJECT_ID(N'dbo.ProjectsFilterWeb', N'P') IS NOT NULL DROP PROCEDURE dbo.ProjectsFilterWeb
GO
CREATE PROCEDURE dbo.ProjectsFilterWeb
	@UserID int
AS
SET NOCOUNT ON
SELECT dbo.tblProjects.*
FROM dbo.tblProjects INNER JOIN dbo.tblUsersProjects ON dbo.tblProjects.ProjectID = dbo.tblUsersProjects.ProjectID
WHERE dbo.tblUsersProjects.UserID = @UserID AND dbo.tblUsersProjects.AccessLevel > 0 AND dbo.tblProjects.Web = 1
ORDER BY dbo.tblProjects.ProjectShortName
GO

-- Tenders ------------------------------------------------------------------------------------------

IF OBJECT_ID(N'dbo.UgovoriLV', N'P') IS NOT NULL DROP PROCEDURE dbo.UgovoriLV
GO
CREATE PROCEDURE dbo.UgovoriLV
	@Project nvarchar(64) = N'%',
	@Grad nvarchar(64) = N'%',
	@Partner nvarchar(64) = N'%',
	@Code nvarchar(64) = N'%',
	@NazivEng nvarchar(64) = N'%',
	@NazivLoc nvarchar(64) = N'%'
AS
SET NOCOUNT ON
SELECT dbo.tblTenderi.TenderID, dbo.tblProjects.ProjectShortName, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng,
	dbo.tblTenderi.NazivLoc, dbo.tblGradovi.GradNaziv, dbo.tblPartners.PartnerName, dbo.tblTenderi.Zabiljeske
FROM dbo.tblTenderi
	LEFT OUTER JOIN dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID
	LEFT OUTER JOIN dbo.tblGradovi ON dbo.tblTenderi.GradID = dbo.tblGradovi.GradID
	LEFT OUTER JOIN dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID
WHERE ISNULL(dbo.tblProjects.ProjectShortName, N'') LIKE @Project
	AND ISNULL(dbo.tblGradovi.GradNaziv, N'') LIKE @Grad
	AND ISNULL(dbo.tblPartners.PartnerName, N'') LIKE @Partner
	AND ISNULL(dbo.tblTenderi.WBCode, N'') LIKE @Code
	AND ISNULL(dbo.tblTenderi.NazivEng, N'') LIKE @NazivEng
	AND ISNULL(dbo.tblTenderi.NazivLoc, N'') LIKE @NazivLoc
ORDER BY dbo.tblTenderi.TenderID
GO

-- Exchange rates -----------------------------------------------------------------------------------

-- An amount in the currency @Valuta: divided by the currency's rate (tblValute) of the latest day on or before
-- @Datum, or by its first rate when it has none so early; unchanged when the currency has no rate, 0 when the
-- rate is 0 (as GetKurs does in the program).
IF OBJECT_ID(N'dbo.VratiKurs_fn', N'FN') IS NOT NULL DROP FUNCTION dbo.VratiKurs_fn
GO
CREATE FUNCTION dbo.VratiKurs_fn (@Valuta nvarchar(16), @Datum datetime, @Iznos float)
RETURNS float
AS
BEGIN
	DECLARE @Kurs float
	SET @Kurs = (SELECT TOP 1 Kurs FROM dbo.tblValute WHERE Valuta = @Valuta AND Datum <= @Datum ORDER BY Datum DESC)
	IF @Kurs IS NULL SET @Kurs = (SELECT TOP 1 Kurs FROM dbo.tblValute WHERE Valuta = @Valuta ORDER BY Datum)
	IF @Kurs IS NULL RETURN @Iznos
	IF @Kurs = 0 RETURN 0
	RETURN @Iznos / @Kurs
END
GO
