-- CALNOVEX database: the procedures of the General ledger menu (journal entry, posting, reversal,
-- journal prints) that CALNOVEX.sql and CALNOVEX_SP.sql do not hold. clsKreiranjeBaze runs this
-- script after them; each object is dropped and created again, so the script may run over an
-- existing database.

-- Journal entry (GKSingleForm, GKShemaForm, GKSingleBEEP) -------------------------------------------

IF OBJECT_ID(N'dbo.GKMasterNew', N'P') IS NOT NULL DROP PROCEDURE dbo.GKMasterNew
GO
CREATE PROCEDURE dbo.GKMasterNew
	@ID int OUTPUT,
	@VNID nvarchar(4),
	@NALOG int,
	@DATNALOG smalldatetime,
	@KONTO nvarchar(16),
	@ProjectID int,
	@PartnerID int,
	@DOK nvarchar(32),
	@DATDOK smalldatetime,
	@DUGUJE float,
	@POTRAZUJE float,
	@PDVDa float = 0,
	@PDVNe float = 0,
	@OPISLOC nvarchar(64) = N'',
	@PROTUKONTO nvarchar(16) = N'',
	@TRANS int = 0,
	@IzvorID int = 0,
	@UgovorID int = 0,
	@OPISENG nvarchar(64) = N'',
	@TrosakID int = 0,
	@AktivnostID int = 0,
	@Knjizeno bit = 0,
	@SOE int = 0,
	@ObrJedID int = 1,
	@PDVPovrat int = 0
AS
INSERT INTO dbo.tblGkMaster (VNID, Nalog, DatNalog, Konto, ProjectID, PartnerID, DOK, DatDok, DUGUJE, POTRAZUJE, PDVDA, PDVNE,
	OpisLoc, PROTUKONTO, TRANS, IzvorID, UgovorID, OpisEng, TrosakID, AktivnostID, Knjizeno, SOE, ObrJedID, PDVPovrat)
VALUES (@VNID, @NALOG, @DATNALOG, @KONTO, @ProjectID, @PartnerID, @DOK, @DATDOK, @DUGUJE, @POTRAZUJE, @PDVDa, @PDVNe,
	@OPISLOC, @PROTUKONTO, @TRANS, @IzvorID, @UgovorID, @OPISENG, @TrosakID, @AktivnostID, @Knjizeno, @SOE, @ObrJedID, @PDVPovrat)
SET @ID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.GKMasterModify', N'P') IS NOT NULL DROP PROCEDURE dbo.GKMasterModify
GO
CREATE PROCEDURE dbo.GKMasterModify
	@ID int,
	@VNID nvarchar(4),
	@NALOG int,
	@DATNALOG smalldatetime,
	@KONTO nvarchar(16),
	@ProjectID int,
	@PartnerID int,
	@DOK nvarchar(32),
	@DATDOK smalldatetime,
	@DUGUJE float,
	@POTRAZUJE float,
	@PDVDa float = 0,
	@PDVNe float = 0,
	@OPISLOC nvarchar(64) = N'',
	@PROTUKONTO nvarchar(16) = N'',
	@TRANS int = 0,
	@IzvorID int = 0,
	@UgovorID int = 0,
	@OPISENG nvarchar(64) = N'',
	@TrosakID int = 0,
	@AktivnostID int = 0,
	@Knjizeno bit = 0,
	@SOE int = 0,
	@ObrJedID int = 1,
	@PDVPovrat int = 0
AS
UPDATE dbo.tblGkMaster SET VNID = @VNID, Nalog = @NALOG, DatNalog = @DATNALOG, Konto = @KONTO, ProjectID = @ProjectID,
	PartnerID = @PartnerID, DOK = @DOK, DatDok = @DATDOK, DUGUJE = @DUGUJE, POTRAZUJE = @POTRAZUJE, PDVDA = @PDVDa,
	PDVNE = @PDVNe, OpisLoc = @OPISLOC, PROTUKONTO = @PROTUKONTO, TRANS = @TRANS, IzvorID = @IzvorID, UgovorID = @UgovorID,
	OpisEng = @OPISENG, TrosakID = @TrosakID, AktivnostID = @AktivnostID, Knjizeno = @Knjizeno, SOE = @SOE,
	ObrJedID = @ObrJedID, PDVPovrat = @PDVPovrat
WHERE ID = @ID
GO

-- The lines of one journal with the names of their codes (GKDnevniForm).
IF OBJECT_ID(N'dbo.GKMasterLV', N'P') IS NOT NULL DROP PROCEDURE dbo.GKMasterLV
GO
CREATE PROCEDURE dbo.GKMasterLV
	@VNID nvarchar(4),
	@NALOG int,
	@knjizeno bit
AS
SELECT dbo.tblGkMaster.ID, dbo.tblGkMaster.Konto, dbo.tblKonta.KontoEng, dbo.tblKonta.KontoLoc, dbo.tblKonta.KontoTypeID,
	dbo.tblProjects.ProjectShortName, dbo.tblPartners.PartnerName, dbo.tblGkMaster.DOK AS Dok, dbo.tblGkMaster.DatDok,
	dbo.tblGkMaster.DUGUJE AS Duguje, dbo.tblGkMaster.POTRAZUJE AS Potrazuje, dbo.tblGkMaster.OpisEng, dbo.tblGkMaster.OpisLoc,
	dbo.tblGkMaster.TRANS, dbo.tblTransakcije.TransakcijaNazivEng, dbo.tblTransakcije.TransakcijaNazivLoc,
	dbo.tblIzvori.IzvorNazivEng, dbo.tblIzvori.IzvorNazivLoc, dbo.tblGkMaster.UgovorID,
	dbo.tblTenderi.NazivEng AS UgovorNazivEng, dbo.tblTenderi.NazivLoc AS UgovorNazivLoc,
	dbo.tblTroskovi.TrosakNazivENG AS TrosakNazivEng, dbo.tblTroskovi.TrosakNazivLOC AS TrosakNazivLoc,
	dbo.tblAktivnostiSub.SubAktivnostNazivENG AS SubAktivnostNazivEng, dbo.tblAktivnostiSub.SubAktivnostNazivLOC AS SubAktivnostNazivLoc,
	dbo.tblGkMaster.SOE, dbo.tblObrJedinice.ObrJedEng, dbo.tblObrJedinice.ObrJedLoc
FROM dbo.tblGkMaster LEFT OUTER JOIN
	dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto LEFT OUTER JOIN
	dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN
	dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN
	dbo.tblTransakcije ON dbo.tblGkMaster.TRANS = dbo.tblTransakcije.TransakcijaID LEFT OUTER JOIN
	dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID LEFT OUTER JOIN
	dbo.tblTenderi ON dbo.tblGkMaster.UgovorID = dbo.tblTenderi.TenderID LEFT OUTER JOIN
	dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID LEFT OUTER JOIN
	dbo.tblAktivnostiSub ON dbo.tblGkMaster.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID LEFT OUTER JOIN
	dbo.tblObrJedinice ON dbo.tblGkMaster.ObrJedID = dbo.tblObrJedinice.ObrJedID
WHERE dbo.tblGkMaster.VNID = @VNID AND dbo.tblGkMaster.Nalog = @NALOG AND dbo.tblGkMaster.Knjizeno = @knjizeno
ORDER BY dbo.tblGkMaster.ID
GO

-- Posts (1) or returns (0) every line of one journal (GKDnevniForm, PovratNalogaForm, FMRTroskoviForm).
IF OBJECT_ID(N'dbo.GKMasterKnjizi', N'P') IS NOT NULL DROP PROCEDURE dbo.GKMasterKnjizi
GO
CREATE PROCEDURE dbo.GKMasterKnjizi
	@VNID nvarchar(4),
	@NALOG int,
	@KNJIZENO bit
AS
UPDATE dbo.tblGkMaster SET Knjizeno = @KNJIZENO WHERE VNID = @VNID AND Nalog = @NALOG
GO

-- One journal as printed (GKDnevniForm, GKPrintForm, PovratNalogaForm).
IF OBJECT_ID(N'dbo.GKDnevniReport', N'P') IS NOT NULL DROP PROCEDURE dbo.GKDnevniReport
GO
CREATE PROCEDURE dbo.GKDnevniReport
	@Jezik nvarchar(16),
	@VNID nvarchar(4),
	@Nalog int
AS
SELECT dbo.tblGkMaster.ID, dbo.tblGkMaster.VNID,
	CASE WHEN @Jezik = N'English' THEN dbo.tblVrsteNaloga.VNENG ELSE dbo.tblVrsteNaloga.VNLOC END AS VNNAZIV,
	dbo.tblGkMaster.Nalog AS NALOG, dbo.tblGkMaster.DatNalog AS DATNALOG, dbo.tblGkMaster.Konto AS KONTO,
	CASE WHEN @Jezik = N'English' THEN dbo.tblKonta.KontoEng ELSE dbo.tblKonta.KontoLoc END AS KONTONAZIV,
	dbo.tblProjects.ProjectShortName, dbo.tblGkMaster.PartnerID, dbo.tblPartners.PartnerName,
	dbo.tblGkMaster.DOK, dbo.tblGkMaster.DatDok AS DATDOK, dbo.tblGkMaster.DUGUJE, dbo.tblGkMaster.POTRAZUJE,
	CASE WHEN @Jezik = N'English' THEN dbo.tblGkMaster.OpisEng ELSE dbo.tblGkMaster.OpisLoc END AS OPIS,
	dbo.tblGkMaster.PROTUKONTO, dbo.tblGkMaster.PDVDA, dbo.tblGkMaster.PDVNE, dbo.tblGkMaster.Knjizeno
FROM dbo.tblGkMaster LEFT OUTER JOIN
	dbo.tblVrsteNaloga ON dbo.tblGkMaster.VNID = dbo.tblVrsteNaloga.VNID LEFT OUTER JOIN
	dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto LEFT OUTER JOIN
	dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN
	dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID
WHERE dbo.tblGkMaster.VNID = @VNID AND dbo.tblGkMaster.Nalog = @Nalog
ORDER BY dbo.tblGkMaster.ID
GO

-- Journal lists (PovratNalogaForm) ------------------------------------------------------------------

-- Posted journals of one type ('%' all), to be returned to entry.
IF OBJECT_ID(N'dbo.PovratLV', N'P') IS NOT NULL DROP PROCEDURE dbo.PovratLV
GO
CREATE PROCEDURE dbo.PovratLV
	@VNID nvarchar(8)
AS
SELECT DISTINCT dbo.tblGkMaster.VNID, dbo.tblVrsteNaloga.VNEng, dbo.tblVrsteNaloga.VNLoc, dbo.tblGkMaster.Nalog AS NALOG,
	dbo.tblGkMaster.DatNalog AS DATNALOG
FROM dbo.tblGkMaster LEFT OUTER JOIN dbo.tblVrsteNaloga ON dbo.tblGkMaster.VNID = dbo.tblVrsteNaloga.VNID
WHERE dbo.tblGkMaster.Knjizeno = 1 AND dbo.tblGkMaster.VNID LIKE @VNID
ORDER BY dbo.tblGkMaster.VNID, dbo.tblGkMaster.Nalog
GO

-- Posted journals, to be printed.
IF OBJECT_ID(N'dbo.BrziNalog', N'P') IS NOT NULL DROP PROCEDURE dbo.BrziNalog
GO
CREATE PROCEDURE dbo.BrziNalog
AS
SELECT DISTINCT dbo.tblGkMaster.VNID, dbo.tblVrsteNaloga.VNEng, dbo.tblVrsteNaloga.VNLoc, dbo.tblGkMaster.Nalog AS NALOG,
	dbo.tblGkMaster.DatNalog AS DATNALOG
FROM dbo.tblGkMaster LEFT OUTER JOIN dbo.tblVrsteNaloga ON dbo.tblGkMaster.VNID = dbo.tblVrsteNaloga.VNID
WHERE dbo.tblGkMaster.Knjizeno = 1
ORDER BY dbo.tblGkMaster.VNID, dbo.tblGkMaster.Nalog
GO

-- Purchase VAT ledger (UpitnaDatumiFrom "KUF") ------------------------------------------------------

-- Posted supplier invoices (credit lines of type 2 accounts) of the period and project ('%' all).
-- P1 to P5 are the supplier's name, address, city, JIB and PIB as the report prints them.
IF OBJECT_ID(N'dbo.KUFReport', N'P') IS NOT NULL DROP PROCEDURE dbo.KUFReport
GO
CREATE PROCEDURE dbo.KUFReport
	@OdDat smalldatetime,
	@DoDat smalldatetime,
	@ProjectID nvarchar(16)
AS
SELECT dbo.tblGkMaster.ID, dbo.tblGkMaster.VNID, dbo.tblGkMaster.Nalog AS NALOG, dbo.tblGkMaster.DatNalog AS DATNALOG,
	dbo.tblGkMaster.DOK, dbo.tblGkMaster.DatDok AS DATDOK, dbo.tblPartners.PartnerName AS P1, dbo.tblPartners.PartnerAddress AS P2,
	dbo.tblGradovi.GradNaziv AS P3, dbo.tblPartners.PartnerJIB AS P4, dbo.tblPartners.PIB AS P5,
	dbo.tblGkMaster.POTRAZUJE AS IZNOS, dbo.tblGkMaster.POTRAZUJE - ISNULL(dbo.tblGkMaster.PDVDA, 0) - ISNULL(dbo.tblGkMaster.PDVNE, 0) AS OSNOVICA,
	dbo.tblGkMaster.PDVDA, dbo.tblGkMaster.PDVNE, dbo.tblProjects.ProjectShortName
FROM dbo.tblGkMaster INNER JOIN
	dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto LEFT OUTER JOIN
	dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN
	dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID LEFT OUTER JOIN
	dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID
WHERE dbo.tblGkMaster.Knjizeno = 1 AND dbo.tblKonta.KontoTypeID = 2 AND dbo.tblGkMaster.POTRAZUJE <> 0
	AND dbo.tblGkMaster.DatDok BETWEEN @OdDat AND @DoDat AND CAST(dbo.tblGkMaster.ProjectID AS nvarchar(16)) LIKE @ProjectID
ORDER BY dbo.tblGkMaster.DatDok, dbo.tblGkMaster.ID
GO

-- The same, one row a supplier.
IF OBJECT_ID(N'dbo.KUFReport_Zbirno', N'P') IS NOT NULL DROP PROCEDURE dbo.KUFReport_Zbirno
GO
CREATE PROCEDURE dbo.KUFReport_Zbirno
	@OdDat smalldatetime,
	@DoDat smalldatetime,
	@ProjectID nvarchar(16)
AS
SELECT MIN(dbo.tblGkMaster.ID) AS ID, N'' AS VNID, 0 AS NALOG, MAX(dbo.tblGkMaster.DatNalog) AS DATNALOG,
	N'' AS DOK, MAX(dbo.tblGkMaster.DatDok) AS DATDOK, dbo.tblPartners.PartnerName AS P1, dbo.tblPartners.PartnerAddress AS P2,
	dbo.tblGradovi.GradNaziv AS P3, dbo.tblPartners.PartnerJIB AS P4, dbo.tblPartners.PIB AS P5,
	SUM(dbo.tblGkMaster.POTRAZUJE) AS IZNOS, SUM(dbo.tblGkMaster.POTRAZUJE - ISNULL(dbo.tblGkMaster.PDVDA, 0) - ISNULL(dbo.tblGkMaster.PDVNE, 0)) AS OSNOVICA,
	SUM(dbo.tblGkMaster.PDVDA) AS PDVDA, SUM(dbo.tblGkMaster.PDVNE) AS PDVNE, N'' AS ProjectShortName
FROM dbo.tblGkMaster INNER JOIN
	dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto LEFT OUTER JOIN
	dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN
	dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID
WHERE dbo.tblGkMaster.Knjizeno = 1 AND dbo.tblKonta.KontoTypeID = 2 AND dbo.tblGkMaster.POTRAZUJE <> 0
	AND dbo.tblGkMaster.DatDok BETWEEN @OdDat AND @DoDat AND CAST(dbo.tblGkMaster.ProjectID AS nvarchar(16)) LIKE @ProjectID
GROUP BY dbo.tblGkMaster.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress, dbo.tblGradovi.GradNaziv,
	dbo.tblPartners.PartnerJIB, dbo.tblPartners.PIB
ORDER BY dbo.tblPartners.PartnerName
GO

-- Supplier invoices whose VAT is claimed back (PDVPovrat = 1).
IF OBJECT_ID(N'dbo.KUFReport_Povrat', N'P') IS NOT NULL DROP PROCEDURE dbo.KUFReport_Povrat
GO
CREATE PROCEDURE dbo.KUFReport_Povrat
	@OdDat smalldatetime,
	@DoDat smalldatetime,
	@ProjectID nvarchar(16)
AS
SELECT dbo.tblGkMaster.ID, dbo.tblGkMaster.VNID, dbo.tblGkMaster.Nalog AS NALOG, dbo.tblGkMaster.DatNalog AS DATNALOG,
	dbo.tblGkMaster.DOK, dbo.tblGkMaster.DatDok AS DATDOK, dbo.tblPartners.PartnerName AS P1, dbo.tblPartners.PartnerAddress AS P2,
	dbo.tblGradovi.GradNaziv AS P3, dbo.tblPartners.PartnerJIB AS P4, dbo.tblPartners.PIB AS P5,
	dbo.tblGkMaster.POTRAZUJE AS IZNOS, dbo.tblGkMaster.POTRAZUJE - ISNULL(dbo.tblGkMaster.PDVDA, 0) - ISNULL(dbo.tblGkMaster.PDVNE, 0) AS OSNOVICA,
	dbo.tblGkMaster.PDVDA, dbo.tblGkMaster.PDVNE, dbo.tblProjects.ProjectShortName
FROM dbo.tblGkMaster INNER JOIN
	dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto LEFT OUTER JOIN
	dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN
	dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID LEFT OUTER JOIN
	dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID
WHERE dbo.tblGkMaster.Knjizeno = 1 AND dbo.tblKonta.KontoTypeID = 2 AND dbo.tblGkMaster.POTRAZUJE <> 0
	AND dbo.tblGkMaster.PDVPovrat = 1
	AND dbo.tblGkMaster.DatDok BETWEEN @OdDat AND @DoDat AND CAST(dbo.tblGkMaster.ProjectID AS nvarchar(16)) LIKE @ProjectID
ORDER BY dbo.tblGkMaster.DatDok, dbo.tblGkMaster.ID
GO

-- Electronic KUF/KIF (eKUFKIFForm) reads the partner's tax number next to the JIB.
IF COL_LENGTH('dbo.tblPartners', 'PIB') IS NULL ALTER TABLE dbo.tblPartners ADD PIB nvarchar(255) NULL
GO

-- Report creator (ReportCreatorForm, ReportCreatorPrint) --------------------------------------------

-- A report is one row an account: its recapitulation, group and account.
IF COL_LENGTH('dbo.tblReports', 'Rekapitulacija') IS NULL ALTER TABLE dbo.tblReports ADD Rekapitulacija nvarchar(128) NULL
GO
IF COL_LENGTH('dbo.tblReports', 'Grupa') IS NULL ALTER TABLE dbo.tblReports ADD Grupa nvarchar(128) NULL
GO
IF COL_LENGTH('dbo.tblReports', 'Konto') IS NULL ALTER TABLE dbo.tblReports ADD Konto nvarchar(16) NULL
GO

IF OBJECT_ID(N'dbo.ReportsNew', N'P') IS NOT NULL DROP PROCEDURE dbo.ReportsNew
GO
CREATE PROCEDURE dbo.ReportsNew
	@ID int OUTPUT,
	@ReportName nvarchar(128),
	@Rekapitulacija nvarchar(128),
	@Grupa nvarchar(128),
	@Konto nvarchar(16)
AS
INSERT INTO dbo.tblReports (ReportName, Rekapitulacija, Grupa, Konto) VALUES (@ReportName, @Rekapitulacija, @Grupa, @Konto)
SET @ID = SCOPE_IDENTITY()
GO

-- The tree of one report, ordered by recapitulation, group and account.
IF OBJECT_ID(N'dbo.ReportsTV', N'P') IS NOT NULL DROP PROCEDURE dbo.ReportsTV
GO
CREATE PROCEDURE dbo.ReportsTV
	@ReportName nvarchar(128)
AS
SELECT dbo.tblReports.ReportName, dbo.tblReports.Rekapitulacija, dbo.tblReports.Grupa, dbo.tblReports.Konto,
	dbo.tblKonta.KontoEng, dbo.tblKonta.KontoLoc
FROM dbo.tblReports LEFT OUTER JOIN dbo.tblKonta ON dbo.tblReports.Konto = dbo.tblKonta.Konto
WHERE dbo.tblReports.ReportName = @ReportName
ORDER BY dbo.tblReports.Rekapitulacija, dbo.tblReports.Grupa, dbo.tblReports.Konto
GO

-- The posted turnover of the report's accounts in the period, with project and unit of each line.
IF OBJECT_ID(N'dbo.ReportCreatorPrint', N'P') IS NOT NULL DROP PROCEDURE dbo.ReportCreatorPrint
GO
CREATE PROCEDURE dbo.ReportCreatorPrint
	@ReportName nvarchar(128),
	@OdDat smalldatetime,
	@DoDat smalldatetime
AS
SELECT dbo.tblReports.Rekapitulacija, dbo.tblReports.Grupa, dbo.tblReports.Konto, dbo.tblKonta.KontoEng, dbo.tblKonta.KontoLoc,
	dbo.tblProjects.ProjectShortName, dbo.tblObrJedinice.ObrJedLoc, dbo.tblObrJedinice.ObrJedEng,
	SUM(dbo.tblGkMaster.DUGUJE) AS DUGUJE, SUM(dbo.tblGkMaster.POTRAZUJE) AS POTRAZUJE,
	SUM(dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE) AS SALDO
FROM dbo.tblReports INNER JOIN
	dbo.tblGkMaster ON dbo.tblReports.Konto = dbo.tblGkMaster.Konto LEFT OUTER JOIN
	dbo.tblKonta ON dbo.tblReports.Konto = dbo.tblKonta.Konto LEFT OUTER JOIN
	dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN
	dbo.tblObrJedinice ON dbo.tblGkMaster.ObrJedID = dbo.tblObrJedinice.ObrJedID
WHERE dbo.tblReports.ReportName = @ReportName AND dbo.tblGkMaster.Knjizeno = 1
	AND dbo.tblGkMaster.DatDok BETWEEN @OdDat AND @DoDat
GROUP BY dbo.tblReports.Rekapitulacija, dbo.tblReports.Grupa, dbo.tblReports.Konto, dbo.tblKonta.KontoEng, dbo.tblKonta.KontoLoc,
	dbo.tblProjects.ProjectShortName, dbo.tblObrJedinice.ObrJedLoc, dbo.tblObrJedinice.ObrJedEng
ORDER BY dbo.tblReports.Rekapitulacija, dbo.tblReports.Grupa, dbo.tblReports.Konto
GO

-- The lines of one account in a period (KarticeForm, account card) with the names of their transaction, source, cost
-- and activity in the language @Jezik; the program puts its grouping key (date, transaction, source, cost or
-- activity) into Jezik.
IF OBJECT_ID(N'dbo.Account', N'P') IS NOT NULL DROP PROCEDURE dbo.Account
GO
CREATE PROCEDURE dbo.Account
	@Jezik nvarchar(16),
	@Konto nvarchar(16),
	@OdDat smalldatetime,
	@DoDat smalldatetime
AS
SELECT m.ID, m.VNID, m.Nalog AS NALOG, m.DatNalog AS DATNALOG, m.DOK, m.DatDok AS DatDok, m.Konto AS KONTO, p.ProjectShortName,
	CASE WHEN @Jezik = N'English' THEN m.OpisEng ELSE m.OpisLoc END AS OPIS, ISNULL(m.DUGUJE, 0) AS Duguje, ISNULL(m.POTRAZUJE, 0) AS Potrazuje,
	CAST(N'' AS nvarchar(255)) AS Jezik,
	ISNULL(CASE WHEN @Jezik = N'English' THEN tr.TransakcijaNazivEng ELSE tr.TransakcijaNazivLoc END, N'') AS TransNaziv,
	ISNULL(CASE WHEN @Jezik = N'English' THEN i.IzvorNazivEng ELSE i.IzvorNazivLoc END, N'') AS Izvor,
	ISNULL(CASE WHEN @Jezik = N'English' THEN t.TrosakNazivENG ELSE t.TrosakNazivLOC END, N'') AS Trosak,
	ISNULL(CASE WHEN @Jezik = N'English' THEN a.SubAktivnostNazivENG ELSE a.SubAktivnostNazivLOC END, N'') AS Aktivnost
FROM dbo.tblGkMaster m LEFT OUTER JOIN
	dbo.tblProjects p ON m.ProjectID = p.ProjectID LEFT OUTER JOIN
	dbo.tblTransakcije tr ON m.TRANS = tr.TransakcijaID LEFT OUTER JOIN
	dbo.tblIzvori i ON m.IzvorID = i.IzvorID LEFT OUTER JOIN
	dbo.tblTroskovi t ON m.TrosakID = t.TrosakID LEFT OUTER JOIN
	dbo.tblAktivnostiSub a ON m.AktivnostID = a.SubActivnostID
WHERE m.Konto = @Konto AND m.DatDok BETWEEN @OdDat AND @DoDat
ORDER BY m.DatDok, m.ID
GO
