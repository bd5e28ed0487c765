-- CALNOVEX database: the procedures of the Fixed assets and Financial menus that CALNOVEX.sql and
-- CALNOVEX_SP.sql do not hold. clsKreiranjeBaze runs this script after them; each object is dropped and
-- created again, so the script may run over an existing database.

-- Fixed assets: the posted fixed asset journals (PovratNalogaForm, modes PovratSS and BrziNalogSS).
IF OBJECT_ID(N'dbo.PovratLVSS', N'P') IS NOT NULL DROP PROCEDURE dbo.PovratLVSS
GO
CREATE PROCEDURE dbo.PovratLVSS
AS
SELECT dbo.tblSSMaster.VNID, dbo.tblVrsteNaloga.VNEng, dbo.tblVrsteNaloga.VNLoc, dbo.tblSSMaster.Nalog AS NALOG,
	MAX(dbo.tblSSMaster.DatNalog) AS DATNALOG
FROM dbo.tblSSMaster LEFT OUTER JOIN dbo.tblVrsteNaloga ON dbo.tblSSMaster.VNID = dbo.tblVrsteNaloga.VNID
WHERE ISNULL(dbo.tblSSMaster.knjizeno, 0) = 1
GROUP BY dbo.tblSSMaster.VNID, dbo.tblVrsteNaloga.VNEng, dbo.tblVrsteNaloga.VNLoc, dbo.tblSSMaster.Nalog
ORDER BY dbo.tblSSMaster.VNID, dbo.tblSSMaster.Nalog
GO

-- Financial: the posted general ledger journals (PovratNalogaForm, mode Journals).
IF OBJECT_ID(N'dbo.Journals', N'P') IS NOT NULL DROP PROCEDURE dbo.Journals
GO
CREATE PROCEDURE dbo.Journals
AS
SELECT dbo.tblGkMaster.VNID, dbo.tblVrsteNaloga.VNEng, dbo.tblVrsteNaloga.VNLoc, dbo.tblGkMaster.Nalog AS NALOG,
	MAX(dbo.tblGkMaster.DatNalog) AS DATNALOG
FROM dbo.tblGkMaster LEFT OUTER JOIN dbo.tblVrsteNaloga ON dbo.tblGkMaster.VNID = dbo.tblVrsteNaloga.VNID
WHERE ISNULL(dbo.tblGkMaster.Knjizeno, 0) = 1
GROUP BY dbo.tblGkMaster.VNID, dbo.tblVrsteNaloga.VNEng, dbo.tblVrsteNaloga.VNLoc, dbo.tblGkMaster.Nalog
ORDER BY dbo.tblGkMaster.VNID, dbo.tblGkMaster.Nalog
GO

-- Financial: the rows of one general ledger journal for the journal report (PrintJournals converts
-- DUGUJE and POTRAZUJE at the rate of each row's DATDOK).
IF OBJECT_ID(N'dbo.GKDnevniJournalReport', N'P') IS NOT NULL DROP PROCEDURE dbo.GKDnevniJournalReport
GO
CREATE PROCEDURE dbo.GKDnevniJournalReport
	@Jezik nvarchar(16),
	@VNID nvarchar(4),
	@Nalog int
AS
SELECT dbo.tblGkMaster.ID, dbo.tblGkMaster.VNID,
	CASE WHEN @Jezik = N'English' THEN dbo.tblVrsteNaloga.VNEng ELSE dbo.tblVrsteNaloga.VNLoc END AS VNNAZIV,
	dbo.tblGkMaster.Nalog AS NALOG, dbo.tblGkMaster.DatNalog AS DATNALOG, dbo.tblGkMaster.Konto AS KONTO,
	CASE WHEN @Jezik = N'English' THEN dbo.tblKonta.KontoEng ELSE dbo.tblKonta.KontoLoc END AS KONTONAZIV,
	dbo.tblGkMaster.PartnerID, dbo.tblPartners.PartnerName, dbo.tblGkMaster.DOK, dbo.tblGkMaster.DatDok AS DATDOK,
	dbo.tblGkMaster.DUGUJE, dbo.tblGkMaster.POTRAZUJE,
	CASE WHEN @Jezik = N'English' THEN dbo.tblGkMaster.OpisEng ELSE dbo.tblGkMaster.OpisLoc END AS OPIS
FROM dbo.tblGkMaster LEFT OUTER JOIN
	dbo.tblVrsteNaloga ON dbo.tblGkMaster.VNID = dbo.tblVrsteNaloga.VNID LEFT OUTER JOIN
	dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto LEFT OUTER JOIN
	dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID
WHERE dbo.tblGkMaster.VNID = @VNID AND dbo.tblGkMaster.Nalog = @Nalog
ORDER BY dbo.tblGkMaster.ID
GO

-- Fixed assets: small inventory (SitniForm).
IF OBJECT_ID(N'dbo.SitniNew', N'P') IS NOT NULL DROP PROCEDURE dbo.SitniNew
GO
CREATE PROCEDURE dbo.SitniNew
	@SIFRA int OUTPUT,
	@NazivLoc nvarchar(64),
	@NazivEng nvarchar(64),
	@Kol float,
	@Cijena float,
	@Iznos float
AS
SELECT @SIFRA = ISNULL(MAX(Sifra), 0) + 1 FROM dbo.tblSitni
INSERT INTO dbo.tblSitni (Sifra, NazivLoc, NazivEng, KOL, CIJENA, IZNOS)
VALUES (@SIFRA, @NazivLoc, @NazivEng, @Kol, @Cijena, @Iznos)
GO

IF OBJECT_ID(N'dbo.SitniModify', N'P') IS NOT NULL DROP PROCEDURE dbo.SitniModify
GO
CREATE PROCEDURE dbo.SitniModify
	@SIFRA int,
	@NazivLoc nvarchar(64),
	@NazivEng nvarchar(64),
	@Kol float,
	@Cijena float,
	@Iznos float
AS
UPDATE dbo.tblSitni SET NazivLoc = @NazivLoc, NazivEng = @NazivEng, KOL = @Kol, CIJENA = @Cijena, IZNOS = @Iznos
WHERE Sifra = @SIFRA
GO

IF OBJECT_ID(N'dbo.SitniReport', N'P') IS NOT NULL DROP PROCEDURE dbo.SitniReport
GO
CREATE PROCEDURE dbo.SitniReport
AS
SELECT Sifra, NazivLoc, NazivEng, KOL, CIJENA, IZNOS FROM dbo.tblSitni ORDER BY Sifra
GO

-- The numbers of a comma separated list as rows (OrderID); the program joins it to filter by the checked
-- items of a list (fixed asset cards and others).
IF OBJECT_ID(N'dbo.fn_SplitInputValues', N'IF') IS NOT NULL DROP FUNCTION dbo.fn_SplitInputValues
GO
CREATE FUNCTION dbo.fn_SplitInputValues (@Niz nvarchar(max))
RETURNS TABLE
AS
RETURN
WITH Cifre AS (SELECT 0 AS n UNION ALL SELECT 1 UNION ALL SELECT 2 UNION ALL SELECT 3 UNION ALL SELECT 4
	UNION ALL SELECT 5 UNION ALL SELECT 6 UNION ALL SELECT 7 UNION ALL SELECT 8 UNION ALL SELECT 9),
Pozicije AS (SELECT a.n + 10 * b.n + 100 * c.n + 1000 * d.n + 1 AS i FROM Cifre a CROSS JOIN Cifre b CROSS JOIN Cifre c CROSS JOIN Cifre d)
SELECT CAST(SUBSTRING(@Niz, i, CHARINDEX(N',', @Niz + N',', i) - i) AS int) AS OrderID
FROM Pozicije
WHERE i <= LEN(@Niz) AND SUBSTRING(N',' + @Niz, i, 1) = N','
GO

-- Fixed assets lists (OptionsForm, ListeStalnih): every asset with its posted purchase value (debit),
-- value adjustment (credit) and present value up to @Datum, grouped by nomenclature group (STOPA: the
-- share of the group's purchase value written off), by project, by account, and the written off assets.
IF OBJECT_ID(N'dbo.Stalna_Liste_Nomenklature', N'P') IS NOT NULL DROP PROCEDURE dbo.Stalna_Liste_Nomenklature
GO
CREATE PROCEDURE dbo.Stalna_Liste_Nomenklature
	@Datum smalldatetime
AS
SELECT CAST(s.NomGrupaID AS nvarchar(16)) + N' - ' + ISNULL(ng.Naziv, N'') AS GRUPA,
	CAST(s.NomGrupaID AS nvarchar(16)) + N' - ' + ISNULL(ng.Naziv, N'') AS GrupaLoc,
	s.InvBroj AS PODGRUPA, s.InvBroj AS PodGrupaLoc, s.NazivEng AS OPIS, s.NazivLoc AS OpisLoc,
	CASE WHEN ISNULL(g.D, 0) = 0 THEN 0 ELSE ISNULL(g.P, 0) * 100 / g.D END AS STOPA,
	s.Sifra AS SIFRA, s.InvBroj AS INVBROJ, s.DatNabavke AS DATNABAVKE,
	SUM(ISNULL(m.Duguje, 0)) AS NABAVNA, SUM(ISNULL(m.Potrazuje, 0)) AS ISPRAVKA,
	SUM(ISNULL(m.Duguje, 0) - ISNULL(m.Potrazuje, 0)) AS SADASNJA
FROM dbo.tblStalnaSredstva s LEFT OUTER JOIN
	dbo.tblNomGrupe ng ON s.NomGrupaID = ng.NomenklaturaID LEFT OUTER JOIN
	dbo.tblSSMaster m ON m.Sifra = s.Sifra AND ISNULL(m.knjizeno, 0) = 1 AND m.DatDok <= @Datum LEFT OUTER JOIN
	(SELECT s2.NomGrupaID, SUM(m2.Duguje) AS D, SUM(m2.Potrazuje) AS P
	 FROM dbo.tblStalnaSredstva s2 INNER JOIN dbo.tblSSMaster m2 ON m2.Sifra = s2.Sifra
	 WHERE ISNULL(m2.knjizeno, 0) = 1 AND m2.DatDok <= @Datum
	 GROUP BY s2.NomGrupaID) g ON g.NomGrupaID = s.NomGrupaID
GROUP BY s.NomGrupaID, ng.Naziv, s.InvBroj, s.NazivEng, s.NazivLoc, g.D, g.P, s.Sifra, s.DatNabavke
ORDER BY s.NomGrupaID, s.InvBroj
GO

IF OBJECT_ID(N'dbo.Stalna_Liste_Projekti', N'P') IS NOT NULL DROP PROCEDURE dbo.Stalna_Liste_Projekti
GO
CREATE PROCEDURE dbo.Stalna_Liste_Projekti
	@Datum smalldatetime
AS
SELECT p.ProjectLongNameEng AS GRUPA, p.ProjectLongNameLoc AS GrupaLoc,
	CAST(s.NomGrupaID AS nvarchar(16)) + N' - ' + ISNULL(ng.Naziv, N'') AS PODGRUPA,
	CAST(s.NomGrupaID AS nvarchar(16)) + N' - ' + ISNULL(ng.Naziv, N'') AS PodGrupaLoc,
	s.NazivEng AS OPIS, s.NazivLoc AS OpisLoc,
	s.Sifra AS SIFRA, s.InvBroj AS INVBROJ, s.DatNabavke AS DATNABAVKE,
	SUM(ISNULL(m.Duguje, 0)) AS NABAVNA, SUM(ISNULL(m.Potrazuje, 0)) AS ISPRAVKA,
	SUM(ISNULL(m.Duguje, 0) - ISNULL(m.Potrazuje, 0)) AS SADASNJA
FROM dbo.tblStalnaSredstva s LEFT OUTER JOIN
	dbo.tblProjects p ON s.ProjekatID = p.ProjectID LEFT OUTER JOIN
	dbo.tblNomGrupe ng ON s.NomGrupaID = ng.NomenklaturaID LEFT OUTER JOIN
	dbo.tblSSMaster m ON m.Sifra = s.Sifra AND ISNULL(m.knjizeno, 0) = 1 AND m.DatDok <= @Datum
GROUP BY p.ProjectLongNameEng, p.ProjectLongNameLoc, s.NomGrupaID, ng.Naziv, s.NazivEng, s.NazivLoc, s.Sifra, s.InvBroj, s.DatNabavke
ORDER BY p.ProjectLongNameEng, s.NomGrupaID, s.InvBroj
GO

IF OBJECT_ID(N'dbo.Stalna_Liste_Konto', N'P') IS NOT NULL DROP PROCEDURE dbo.Stalna_Liste_Konto
GO
CREATE PROCEDURE dbo.Stalna_Liste_Konto
	@Datum smalldatetime
AS
SELECT ISNULL(ng.Konto, N'') + N' - ' + ISNULL(k.KontoEng, N'') AS GRUPA, ISNULL(ng.Konto, N'') + N' - ' + ISNULL(k.KontoLoc, N'') AS GrupaLoc,
	CAST(s.NomGrupaID AS nvarchar(16)) + N' - ' + ISNULL(ng.Naziv, N'') AS PODGRUPA,
	CAST(s.NomGrupaID AS nvarchar(16)) + N' - ' + ISNULL(ng.Naziv, N'') AS PodGrupaLoc,
	s.NazivEng AS OPIS, s.NazivLoc AS OpisLoc,
	s.Sifra AS SIFRA, s.InvBroj AS INVBROJ, s.DatNabavke AS DATNABAVKE,
	SUM(ISNULL(m.Duguje, 0)) AS NABAVNA, SUM(ISNULL(m.Potrazuje, 0)) AS ISPRAVKA,
	SUM(ISNULL(m.Duguje, 0) - ISNULL(m.Potrazuje, 0)) AS SADASNJA
FROM dbo.tblStalnaSredstva s LEFT OUTER JOIN
	dbo.tblNomGrupe ng ON s.NomGrupaID = ng.NomenklaturaID LEFT OUTER JOIN
	dbo.tblKonta k ON ng.Konto = k.Konto LEFT OUTER JOIN
	dbo.tblSSMaster m ON m.Sifra = s.Sifra AND ISNULL(m.knjizeno, 0) = 1 AND m.DatDok <= @Datum
GROUP BY ng.Konto, k.KontoEng, k.KontoLoc, s.NomGrupaID, ng.Naziv, s.NazivEng, s.NazivLoc, s.Sifra, s.InvBroj, s.DatNabavke
ORDER BY ng.Konto, s.NomGrupaID, s.InvBroj
GO

IF OBJECT_ID(N'dbo.Stalna_Liste_Rashod', N'P') IS NOT NULL DROP PROCEDURE dbo.Stalna_Liste_Rashod
GO
CREATE PROCEDURE dbo.Stalna_Liste_Rashod
	@Datum smalldatetime
AS
SELECT CAST(s.NomGrupaID AS nvarchar(16)) + N' - ' + ISNULL(ng.Naziv, N'') AS GRUPA,
	CAST(s.NomGrupaID AS nvarchar(16)) + N' - ' + ISNULL(ng.Naziv, N'') AS GrupaLoc,
	s.InvBroj AS PODGRUPA, s.InvBroj AS PodGrupaLoc, s.NazivEng AS OPIS, s.NazivLoc AS OpisLoc,
	s.Sifra AS SIFRA, s.InvBroj AS INVBROJ, s.DatNabavke AS DATNABAVKE,
	SUM(ISNULL(m.Duguje, 0)) AS NABAVNA, SUM(ISNULL(m.Potrazuje, 0)) AS ISPRAVKA,
	SUM(ISNULL(m.Duguje, 0) - ISNULL(m.Potrazuje, 0)) AS SADASNJA
FROM dbo.tblStalnaSredstva s LEFT OUTER JOIN
	dbo.tblNomGrupe ng ON s.NomGrupaID = ng.NomenklaturaID INNER JOIN
	dbo.tblSSMaster m ON m.Sifra = s.Sifra AND ISNULL(m.knjizeno, 0) = 1 AND m.DatDok <= @Datum
WHERE s.Sifra IN (SELECT Sifra FROM dbo.tblSSMaster WHERE VNID = N'RASH' AND ISNULL(knjizeno, 0) = 1 AND DatDok <= @Datum)
GROUP BY s.NomGrupaID, ng.Naziv, s.InvBroj, s.NazivEng, s.NazivLoc, s.Sifra, s.DatNabavke
ORDER BY s.NomGrupaID, s.InvBroj
GO

-- Financial: the cost and invoice lines of the ledger (FMRTroskoviForm): the coding of one line is changed,
-- and the line is read back for the list.
IF OBJECT_ID(N'dbo.FMRTroskoviModify', N'P') IS NOT NULL DROP PROCEDURE dbo.FMRTroskoviModify
GO
CREATE PROCEDURE dbo.FMRTroskoviModify
	@ID int,
	@TRANS int,
	@IzvorID int,
	@TrosakID int,
	@AktivnostID int,
	@UgovorID int,
	@ProjectID int,
	@SOE int,
	@ObrJedID int,
	@OPISENG nvarchar(64)
AS
UPDATE dbo.tblGkMaster SET TRANS = @TRANS, IzvorID = @IzvorID, TrosakID = @TrosakID, AktivnostID = @AktivnostID,
	UgovorID = @UgovorID, ProjectID = @ProjectID, SOE = @SOE, ObrJedID = @ObrJedID, OpisEng = @OPISENG
WHERE ID = @ID
GO

IF OBJECT_ID(N'dbo.FMRTroskoviLVSingle', N'P') IS NOT NULL DROP PROCEDURE dbo.FMRTroskoviLVSingle
GO
CREATE PROCEDURE dbo.FMRTroskoviLVSingle
	@ID int
AS
SELECT dbo.tblGkMaster.ID, dbo.tblGkMaster.VNID, CAST(dbo.tblGkMaster.Nalog AS nvarchar) AS NALOG, dbo.tblGkMaster.DatNalog AS DATNALOG,
	dbo.tblGkMaster.Konto AS KONTO, dbo.tblKonta.KontoEng, dbo.tblKonta.KontoLoc, dbo.tblGkMaster.PartnerID,
	ISNULL(dbo.tblPartners.PartnerName, N'') AS PartnerName, dbo.tblGkMaster.DOK, dbo.tblGkMaster.DatDok AS DATDOK,
	dbo.tblGkMaster.DUGUJE, dbo.tblGkMaster.POTRAZUJE, dbo.tblGkMaster.OpisLoc AS OPISLOC, dbo.tblGkMaster.OpisEng AS OPISENG,
	CAST(dbo.tblGkMaster.TRANS AS nvarchar) AS TRANS, dbo.tblGkMaster.IzvorID, dbo.tblIzvori.IzvorNazivEng,
	ISNULL(dbo.tblIzvori.IzvorNazivLoc, N'') AS IzvorNazivLoc, dbo.tblGkMaster.UgovorID, dbo.tblTenderi.WBCode AS WBCODE,
	dbo.tblTenderi.NazivEng, ISNULL(dbo.tblTenderi.NazivLoc, N'') AS NazivLoc, dbo.tblGkMaster.TrosakID,
	dbo.tblTroskovi.TrosakNazivENG AS TrosakNazivEng, ISNULL(dbo.tblTroskovi.TrosakNazivLOC, N'') AS TrosakNazivLOC,
	dbo.tblGkMaster.AktivnostID, dbo.tblAktivnostiSub.SubAktivnostNazivENG, ISNULL(dbo.tblAktivnostiSub.SubAktivnostNazivLOC, N'') AS SubAktivnostNazivLOC,
	CAST(dbo.tblGkMaster.ProjectID AS nvarchar) AS ProjectID, dbo.tblGkMaster.SOE, dbo.tblGkMaster.ObrJedID,
	dbo.tblObrJedinice.ObrJedLoc, dbo.tblObrJedinice.ObrJedEng
FROM dbo.tblGkMaster LEFT OUTER JOIN
	dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto LEFT OUTER JOIN
	dbo.tblObrJedinice ON dbo.tblGkMaster.ObrJedID = dbo.tblObrJedinice.ObrJedID LEFT OUTER JOIN
	dbo.tblAktivnostiSub ON dbo.tblGkMaster.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID LEFT OUTER JOIN
	dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID LEFT OUTER JOIN
	dbo.tblTenderi ON dbo.tblGkMaster.UgovorID = dbo.tblTenderi.TenderID LEFT OUTER JOIN
	dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID LEFT OUTER JOIN
	dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID
WHERE dbo.tblGkMaster.ID = @ID
GO

-- Financial: the budget of a project and year by source, cost group, activity and unit (BudgetMasterForm);
-- the wizard adds one row per combination, the list reads them with their names.
IF OBJECT_ID(N'dbo.tblBudgetMaster', N'U') IS NULL
CREATE TABLE dbo.tblBudgetMaster (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[ProjectID] int NULL,
	[Godina] int NULL,
	[IzvorID] int NULL,
	[TrosakID] int NULL,
	[AktivnostID] int NULL,
	[ObrJedID] int NULL,
	[Q1] float NULL,
	[Q2] float NULL,
	[Q3] float NULL,
	[Q4] float NULL,
	[Total] float NULL,
	[Datum] datetime NULL,
	[Remarks] nvarchar(512) NULL
)
GO

IF OBJECT_ID(N'dbo.BudgetMasterNew', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetMasterNew
GO
CREATE PROCEDURE dbo.BudgetMasterNew
	@ID int OUTPUT,
	@ProjectID int,
	@Godina int,
	@IzvorID int,
	@TrosakID int,
	@AktivnostID int,
	@ObrJedID int,
	@Q1 float,
	@Q2 float,
	@Q3 float,
	@Q4 float,
	@Total float,
	@Datum smalldatetime,
	@Remarks nvarchar(512)
AS
INSERT INTO dbo.tblBudgetMaster (ProjectID, Godina, IzvorID, TrosakID, AktivnostID, ObrJedID, Q1, Q2, Q3, Q4, Total, Datum, Remarks)
VALUES (@ProjectID, @Godina, @IzvorID, @TrosakID, @AktivnostID, @ObrJedID, @Q1, @Q2, @Q3, @Q4, @Total, @Datum, @Remarks)
SET @ID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.BudgetMasterLV', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetMasterLV
GO
CREATE PROCEDURE dbo.BudgetMasterLV
	@ProjectID int,
	@Godina int,
	@Jezik nvarchar(32)
AS
SELECT b.ID,
	CASE WHEN @Jezik = N'English' THEN i.IzvorNazivEng ELSE i.IzvorNazivLoc END AS Izvor,
	CASE WHEN @Jezik = N'English' THEN g.TrosakGrupaEng ELSE g.TrosakGrupaLoc END AS Trosak,
	CASE WHEN @Jezik = N'English' THEN a.AktivnostNazivEng ELSE a.AktivnostNazivLOC END AS Aktivnost,
	CASE WHEN @Jezik = N'English' THEN o.ObrJedEng ELSE o.ObrJedLoc END AS ObrJed,
	b.Q1, b.Q2, b.Q3, b.Q4, b.Total
FROM dbo.tblBudgetMaster b LEFT OUTER JOIN
	dbo.tblIzvori i ON b.IzvorID = i.IzvorID LEFT OUTER JOIN
	dbo.tblTroskoviGrupe g ON b.TrosakID = g.TrosakGrupaID LEFT OUTER JOIN
	dbo.tblAktivnosti a ON b.AktivnostID = a.AktivnostID LEFT OUTER JOIN
	dbo.tblObrJedinice o ON b.ObrJedID = o.ObrJedID
WHERE b.ProjectID = @ProjectID AND b.Godina = @Godina
ORDER BY b.ID
GO

-- Financial: the balance sheet of the project accounts (UpitnaDatumiFrom, BalanceSheet) up to @NaDan, with the
-- part from @OdDat on (TEK); @Valuta XXX keeps the amounts, another currency divides them by its last rate
-- on the document date. Balance1: the expenditures (transactions 5 and 55) by cost; Balance2: the balance of
-- each account; Balance3: the receipts by source and transaction; Balance4_Izvori: each source's balance
-- before @OdDat.
IF OBJECT_ID(N'dbo.Balance1', N'P') IS NOT NULL DROP PROCEDURE dbo.Balance1
GO
CREATE PROCEDURE dbo.Balance1
	@NaDan smalldatetime,
	@ProjectID nvarchar(16),
	@Valuta nvarchar(4),
	@OdDat smalldatetime,
	@Izvor nvarchar(16)
AS
SELECT ISNULL(t.TrosakNazivEng, N'') AS TrosakNazivEng, ISNULL(t.TrosakNazivLOC, N'') AS TrosakNazivLoc,
	SUM(CASE WHEN @Valuta = N'XXX' THEN m.POTRAZUJE - m.DUGUJE ELSE ISNULL((m.POTRAZUJE - m.DUGUJE) / NULLIF((SELECT TOP 1 v.Kurs FROM dbo.tblValute v WHERE v.Valuta = @Valuta AND v.Datum <= m.DatDok ORDER BY v.Datum DESC), 0), m.POTRAZUJE - m.DUGUJE) END) AS IZNOS,
	SUM(CASE WHEN m.DatDok >= @OdDat THEN CASE WHEN @Valuta = N'XXX' THEN m.POTRAZUJE - m.DUGUJE ELSE ISNULL((m.POTRAZUJE - m.DUGUJE) / NULLIF((SELECT TOP 1 v.Kurs FROM dbo.tblValute v WHERE v.Valuta = @Valuta AND v.Datum <= m.DatDok ORDER BY v.Datum DESC), 0), m.POTRAZUJE - m.DUGUJE) END ELSE 0 END) AS TEK
FROM dbo.tblGkMaster m INNER JOIN dbo.tblKonta k ON m.Konto = k.Konto LEFT OUTER JOIN dbo.tblTroskovi t ON m.TrosakID = t.TrosakID
WHERE m.Knjizeno = 1 AND k.KontoTypeID IN (3, 4) AND m.DatDok <= @NaDan
	AND CAST(m.ProjectID AS nvarchar(16)) LIKE @ProjectID AND CAST(ISNULL(m.IzvorID, 0) AS nvarchar(16)) LIKE @Izvor AND m.TRANS IN (5, 55)
GROUP BY t.TrosakNazivEng, t.TrosakNazivLOC
ORDER BY t.TrosakNazivEng
GO

IF OBJECT_ID(N'dbo.Balance2', N'P') IS NOT NULL DROP PROCEDURE dbo.Balance2
GO
CREATE PROCEDURE dbo.Balance2
	@NaDan smalldatetime,
	@ProjectID nvarchar(16),
	@Valuta nvarchar(4),
	@OdDat smalldatetime,
	@Izvor nvarchar(16)
AS
SELECT m.Konto, ISNULL(k.KontoEng, N'') AS KontoEng, ISNULL(k.KontoLoc, N'') AS KontoLoc,
	SUM(CASE WHEN @Valuta = N'XXX' THEN m.DUGUJE - m.POTRAZUJE ELSE ISNULL((m.DUGUJE - m.POTRAZUJE) / NULLIF((SELECT TOP 1 v.Kurs FROM dbo.tblValute v WHERE v.Valuta = @Valuta AND v.Datum <= m.DatDok ORDER BY v.Datum DESC), 0), m.DUGUJE - m.POTRAZUJE) END) AS IZNOS
FROM dbo.tblGkMaster m INNER JOIN dbo.tblKonta k ON m.Konto = k.Konto
WHERE m.Knjizeno = 1 AND k.KontoTypeID IN (3, 4) AND m.DatDok <= @NaDan
	AND CAST(m.ProjectID AS nvarchar(16)) LIKE @ProjectID AND CAST(ISNULL(m.IzvorID, 0) AS nvarchar(16)) LIKE @Izvor
GROUP BY m.Konto, k.KontoEng, k.KontoLoc
ORDER BY m.Konto
GO

IF OBJECT_ID(N'dbo.Balance3', N'P') IS NOT NULL DROP PROCEDURE dbo.Balance3
GO
CREATE PROCEDURE dbo.Balance3
	@NaDan smalldatetime,
	@ProjectID nvarchar(16),
	@Valuta nvarchar(4),
	@OdDat smalldatetime,
	@Izvor nvarchar(16)
AS
SELECT ISNULL(i.IzvorNazivEng, N'') AS IzvorNazivEng, ISNULL(i.IzvorNazivLoc, N'') AS IzvorNazivLoc,
	ISNULL(tr.TransakcijaNazivEng, CAST(m.TRANS AS nvarchar(16))) AS TransakcijaNazivEng,
	ISNULL(tr.TransakcijaNazivLoc, CAST(m.TRANS AS nvarchar(16))) AS TransakcijaNazivLoc,
	SUM(CASE WHEN @Valuta = N'XXX' THEN m.DUGUJE - m.POTRAZUJE ELSE ISNULL((m.DUGUJE - m.POTRAZUJE) / NULLIF((SELECT TOP 1 v.Kurs FROM dbo.tblValute v WHERE v.Valuta = @Valuta AND v.Datum <= m.DatDok ORDER BY v.Datum DESC), 0), m.DUGUJE - m.POTRAZUJE) END) AS IZNOS,
	SUM(CASE WHEN m.DatDok >= @OdDat THEN CASE WHEN @Valuta = N'XXX' THEN m.DUGUJE - m.POTRAZUJE ELSE ISNULL((m.DUGUJE - m.POTRAZUJE) / NULLIF((SELECT TOP 1 v.Kurs FROM dbo.tblValute v WHERE v.Valuta = @Valuta AND v.Datum <= m.DatDok ORDER BY v.Datum DESC), 0), m.DUGUJE - m.POTRAZUJE) END ELSE 0 END) AS TEK
FROM dbo.tblGkMaster m INNER JOIN dbo.tblKonta k ON m.Konto = k.Konto LEFT OUTER JOIN
	dbo.tblIzvori i ON m.IzvorID = i.IzvorID LEFT OUTER JOIN dbo.tblTransakcije tr ON m.TRANS = tr.TransakcijaID
WHERE m.Knjizeno = 1 AND k.KontoTypeID IN (3, 4) AND m.DatDok <= @NaDan
	AND CAST(m.ProjectID AS nvarchar(16)) LIKE @ProjectID AND CAST(ISNULL(m.IzvorID, 0) AS nvarchar(16)) LIKE @Izvor AND m.TRANS NOT IN (5, 55)
GROUP BY i.IzvorNazivEng, i.IzvorNazivLoc, m.TRANS, tr.TransakcijaNazivEng, tr.TransakcijaNazivLoc
ORDER BY i.IzvorNazivEng, m.TRANS
GO

IF OBJECT_ID(N'dbo.Balance4_Izvori', N'P') IS NOT NULL DROP PROCEDURE dbo.Balance4_Izvori
GO
CREATE PROCEDURE dbo.Balance4_Izvori
	@NaDan smalldatetime,
	@ProjectID nvarchar(16),
	@Valuta nvarchar(4),
	@OdDat smalldatetime,
	@Izvor nvarchar(16)
AS
SELECT ISNULL(m.IzvorID, 0) AS IzvorID, ISNULL(i.IzvorNazivEng, N'') AS IzvorNazivEng, ISNULL(i.IzvorNazivLoc, N'') AS IzvorNazivLoc,
	SUM(CASE WHEN @Valuta = N'XXX' THEN m.DUGUJE - m.POTRAZUJE ELSE ISNULL((m.DUGUJE - m.POTRAZUJE) / NULLIF((SELECT TOP 1 v.Kurs FROM dbo.tblValute v WHERE v.Valuta = @Valuta AND v.Datum <= m.DatDok ORDER BY v.Datum DESC), 0), m.DUGUJE - m.POTRAZUJE) END) AS IZNOS
FROM dbo.tblGkMaster m INNER JOIN dbo.tblKonta k ON m.Konto = k.Konto LEFT OUTER JOIN dbo.tblIzvori i ON m.IzvorID = i.IzvorID
WHERE m.Knjizeno = 1 AND k.KontoTypeID IN (3, 4) AND m.DatDok <= @NaDan
	AND CAST(m.ProjectID AS nvarchar(16)) LIKE @ProjectID AND CAST(ISNULL(m.IzvorID, 0) AS nvarchar(16)) LIKE @Izvor AND m.DatDok < @OdDat
GROUP BY m.IzvorID, i.IzvorNazivEng, i.IzvorNazivLoc
ORDER BY m.IzvorID
GO

-- Financial: the share (percent) of a cost that the project's financier covers, as set for the cost and project
-- in tblTroskoviProcenti from a date on (TroskoviProcentiForm): the setting of the latest date on or before
-- @Datum; 0 when none is set. Two callers name the arguments in the other order.
IF OBJECT_ID(N'dbo.VratiPosto_fn', N'FN') IS NOT NULL DROP FUNCTION dbo.VratiPosto_fn
GO
CREATE FUNCTION dbo.VratiPosto_fn (@TrosakID int, @ProjectID int, @Datum datetime)
RETURNS float
AS
BEGIN
	DECLARE @Posto float
	SET @Posto = (SELECT TOP 1 POSTO FROM dbo.tblTroskoviProcenti WHERE TrosakID = @TrosakID AND ProjectID = @ProjectID AND Datum <= @Datum ORDER BY Datum DESC)
	RETURN ISNULL(@Posto, 0)
END
GO

IF OBJECT_ID(N'dbo.TroskoviProcenat_fn', N'FN') IS NOT NULL DROP FUNCTION dbo.TroskoviProcenat_fn
GO
CREATE FUNCTION dbo.TroskoviProcenat_fn (@ProjectID int, @TrosakID int, @Datum datetime)
RETURNS float
AS
BEGIN
	DECLARE @Posto float
	SET @Posto = (SELECT TOP 1 POSTO FROM dbo.tblTroskoviProcenti WHERE TrosakID = @TrosakID AND ProjectID = @ProjectID AND Datum <= @Datum ORDER BY Datum DESC)
	RETURN ISNULL(@Posto, 0)
END
GO

-- The financier's share of an amount, in the currency @Valuta (XXX: as booked; another: divided by its rate of
-- the latest day on or before @Datum, as GetKurs does).
IF OBJECT_ID(N'dbo.VratiIznosKursPosto_fn', N'FN') IS NOT NULL DROP FUNCTION dbo.VratiIznosKursPosto_fn
GO
CREATE FUNCTION dbo.VratiIznosKursPosto_fn (@TrosakID int, @ProjectID int, @Valuta nvarchar(16), @Datum datetime, @Iznos float)
RETURNS float
AS
BEGIN
	DECLARE @Posto float
	DECLARE @Kurs float
	SET @Posto = (SELECT TOP 1 POSTO FROM dbo.tblTroskoviProcenti WHERE TrosakID = @TrosakID AND ProjectID = @ProjectID AND Datum <= @Datum ORDER BY Datum DESC)
	SET @Kurs = (SELECT TOP 1 Kurs FROM dbo.tblValute WHERE Valuta = @Valuta AND Datum <= @Datum ORDER BY Datum DESC)
	IF @Kurs IS NULL SET @Kurs = (SELECT TOP 1 Kurs FROM dbo.tblValute WHERE Valuta = @Valuta ORDER BY Datum)
	IF @Kurs = 0 RETURN 0
	RETURN ISNULL(@Iznos, 0) / ISNULL(@Kurs, 1) * ISNULL(@Posto, 0) / 100
END
GO

-- Financial: the statement of expenditure (SOE): the posted expenditures (transactions 5 and 55) of the period
-- on the project accounts marked for the SOE, with their contract, the amount paid, the financier's share and
-- the contract's amount, in @Valuta. The old form filters by @ProjectID (a project or %), the new one by the
-- lists of projects, sources and account types.
IF OBJECT_ID(N'dbo.FMR_SOE', N'P') IS NOT NULL DROP PROCEDURE dbo.FMR_SOE
GO
CREATE PROCEDURE dbo.FMR_SOE
	@OdDat smalldatetime,
	@DoDat smalldatetime,
	@Valuta nvarchar(4),
	@ProjectID nvarchar(16) = N'%',
	@NIZPROJEKATA nvarchar(4000) = NULL,
	@NIZIZVORA nvarchar(4000) = NULL,
	@NIZTIPOVAKONTA nvarchar(4000) = NULL
AS
SELECT m.ID, m.ProjectID, p.ProjectShortName, m.VNID, m.Nalog AS NALOG, m.DOK, m.DatDok AS DATDOK, m.Konto AS KONTO,
	m.UgovorID, t.WBCode, t.NazivEng, t.NazivLoc, pa.PartnerName, m.TrosakID, tr.TrosakNazivENG, tr.TrosakNazivLOC,
	m.IzvorID, i.IzvorNazivEng, i.IzvorNazivLoc, m.OpisEng AS OPISENG, m.OpisLoc AS OPISLOC,
	CASE WHEN @Valuta = N'XXX' THEN ISNULL(t.Ugovoreno, 0) + ISNULL(t.Aneks, 0)
		ELSE (ISNULL(t.Ugovoreno, 0) + ISNULL(t.Aneks, 0)) / ISNULL(NULLIF((SELECT TOP 1 v.Kurs FROM dbo.tblValute v WHERE v.Valuta = @Valuta AND v.Datum <= t.SignedOn ORDER BY v.Datum DESC), 0), 1) END AS UGOVORENO,
	CASE WHEN @Valuta = N'XXX' THEN m.POTRAZUJE
		ELSE m.POTRAZUJE / ISNULL(NULLIF((SELECT TOP 1 v.Kurs FROM dbo.tblValute v WHERE v.Valuta = @Valuta AND v.Datum <= m.DatDok ORDER BY v.Datum DESC), 0), 1) END AS POTRAZUJE,
	dbo.VratiIznosKursPosto_fn(m.TrosakID, m.ProjectID, @Valuta, m.DatDok, m.POTRAZUJE) AS BANKSHARE,
	dbo.VratiPosto_fn(m.TrosakID, m.ProjectID, m.DatDok) AS POSTO
FROM dbo.tblGkMaster m INNER JOIN
	dbo.tblKonta k ON m.Konto = k.Konto LEFT OUTER JOIN
	dbo.tblProjects p ON m.ProjectID = p.ProjectID LEFT OUTER JOIN
	dbo.tblTenderi t ON m.UgovorID = t.TenderID LEFT OUTER JOIN
	dbo.tblPartners pa ON m.PartnerID = pa.PartnerID LEFT OUTER JOIN
	dbo.tblTroskovi tr ON m.TrosakID = tr.TrosakID LEFT OUTER JOIN
	dbo.tblIzvori i ON m.IzvorID = i.IzvorID
WHERE m.Knjizeno = 1 AND m.TRANS IN (5, 55) AND ISNULL(m.SOE, 0) = 0 AND m.DatDok BETWEEN @OdDat AND @DoDat
	AND CAST(m.ProjectID AS nvarchar(16)) LIKE @ProjectID
	AND (@NIZPROJEKATA IS NULL OR m.ProjectID IN (SELECT OrderID FROM dbo.fn_SplitInputValues(@NIZPROJEKATA)))
	AND (@NIZIZVORA IS NULL OR m.IzvorID IN (SELECT OrderID FROM dbo.fn_SplitInputValues(@NIZIZVORA)))
	AND ((@NIZTIPOVAKONTA IS NULL AND k.KontoTypeID IN (3, 4)) OR k.KontoTypeID IN (SELECT OrderID FROM dbo.fn_SplitInputValues(@NIZTIPOVAKONTA)))
ORDER BY m.ProjectID, m.DatDok, m.ID
GO

-- Financial: the report RS 1 (RSFormUpitna1): the shape of its table, filled row by row by the program (group,
-- helper key, detail, planned P1/P2, spent U1/U2, rest R1/R2 in the two chosen currencies, and the factor
-- DUMMY).
IF OBJECT_ID(N'dbo.RSReport1', N'P') IS NOT NULL DROP PROCEDURE dbo.RSReport1
GO
CREATE PROCEDURE dbo.RSReport1
AS
SELECT CAST(N'' AS nvarchar(255)) AS GRUPA, CAST(0 AS int) AS POMOCNA, CAST(N'' AS nvarchar(255)) AS DETALJI,
	CAST(0 AS float) AS P1, CAST(0 AS float) AS P2, CAST(0 AS float) AS U1, CAST(0 AS float) AS U2,
	CAST(0 AS float) AS R1, CAST(0 AS float) AS R2, CAST(0 AS float) AS DUMMY
WHERE 1 = 0
GO

-- The rate an amount is divided by to show it in the currency @Valuta: the currency's rate (tblValute) of the
-- latest day on or before @Datum, or its first rate when it has none so early; 1 when the currency has no rate
-- (XXX, the company's own currency), so the amount stays as booked.
IF OBJECT_ID(N'dbo.VratiKursStvarno_fn', N'FN') IS NOT NULL DROP FUNCTION dbo.VratiKursStvarno_fn
GO
CREATE FUNCTION dbo.VratiKursStvarno_fn (@Valuta nvarchar(16), @Datum datetime)
RETURNS float
AS
BEGIN
	DECLARE @Kurs float
	SET @Kurs = (SELECT TOP 1 Kurs FROM dbo.tblValute WHERE Valuta = @Valuta AND Datum <= @Datum ORDER BY Datum DESC)
	IF @Kurs IS NULL SET @Kurs = (SELECT TOP 1 Kurs FROM dbo.tblValute WHERE Valuta = @Valuta ORDER BY Datum)
	RETURN ISNULL(@Kurs, 1)
END
GO

-- Financial: the budget of each project and year by source (tblBudget, the source's IzvorID in Konto) and by
-- cost group (tblBudgetKategorije): the periodic checks add a row for every combination (BudgetNew; the
-- cost groups' BudgetKategorijeNew is in CALNOVEX_SP_Codes.sql), BudgetFrom lists them by their BudgetID
-- (BudgetLV, BudgetLV2, @Godina a year or %) and changes them.
IF COL_LENGTH('dbo.tblBudget', 'BudgetID') IS NULL ALTER TABLE dbo.tblBudget ADD BudgetID int IDENTITY(1,1) NOT NULL
GO
IF COL_LENGTH('dbo.tblBudget', 'Opis') IS NULL ALTER TABLE dbo.tblBudget ADD Opis nvarchar(64) NULL
GO
IF COL_LENGTH('dbo.tblBudgetKategorije', 'BudgetID') IS NULL ALTER TABLE dbo.tblBudgetKategorije ADD BudgetID int IDENTITY(1,1) NOT NULL
GO
IF COL_LENGTH('dbo.tblBudgetKategorije', 'Opis') IS NULL ALTER TABLE dbo.tblBudgetKategorije ADD Opis nvarchar(64) NULL
GO

IF OBJECT_ID(N'dbo.BudgetNew', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetNew
GO
CREATE PROCEDURE dbo.BudgetNew
	@Konto nvarchar(16),
	@ProjectID int,
	@Godina int
AS
INSERT INTO dbo.tblBudget (Konto, IzvorID, ProjectID, Godina, Q1, Q2, Q3, Q4) VALUES (@Konto, @Konto, @ProjectID, @Godina, 0, 0, 0, 0)
GO

IF OBJECT_ID(N'dbo.BudgetLV', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetLV
GO
CREATE PROCEDURE dbo.BudgetLV
	@ProjectID int,
	@Godina nvarchar(4)
AS
SELECT b.BudgetID, b.Godina, b.Konto, i.IzvorNazivEng, i.IzvorNazivLoc, b.Q1, b.Q2, b.Q3, b.Q4, b.Opis
FROM dbo.tblBudget b LEFT OUTER JOIN dbo.tblIzvori i ON b.Konto = CAST(i.IzvorID AS nvarchar(16))
WHERE b.ProjectID = @ProjectID AND CAST(b.Godina AS nvarchar(4)) LIKE @Godina
ORDER BY b.Godina, b.Konto
GO

IF OBJECT_ID(N'dbo.BudgetLV2', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetLV2
GO
CREATE PROCEDURE dbo.BudgetLV2
	@ProjectID int,
	@Godina nvarchar(4)
AS
SELECT b.BudgetID, b.Godina, b.KategorijaID, g.TrosakGrupaEng, g.TrosakGrupaLoc, b.Q1, b.Q2, b.Q3, b.Q4, b.Opis
FROM dbo.tblBudgetKategorije b LEFT OUTER JOIN dbo.tblTroskoviGrupe g ON b.KategorijaID = g.TrosakGrupaID
WHERE b.ProjectID = @ProjectID AND CAST(b.Godina AS nvarchar(4)) LIKE @Godina
ORDER BY b.Godina, b.KategorijaID
GO

IF OBJECT_ID(N'dbo.BudgetModify', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetModify
GO
CREATE PROCEDURE dbo.BudgetModify
	@BudgetID int,
	@Q1 float,
	@Q2 float,
	@Q3 float,
	@Q4 float,
	@Opis nvarchar(64)
AS
UPDATE dbo.tblBudget SET Q1 = @Q1, Q2 = @Q2, Q3 = @Q3, Q4 = @Q4, Opis = @Opis WHERE BudgetID = @BudgetID
GO

IF OBJECT_ID(N'dbo.BudgetKategorijeModify', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetKategorijeModify
GO
CREATE PROCEDURE dbo.BudgetKategorijeModify
	@BudgetID int,
	@Q1 float,
	@Q2 float,
	@Q3 float,
	@Q4 float,
	@Opis nvarchar(64)
AS
UPDATE dbo.tblBudgetKategorije SET Q1 = @Q1, Q2 = @Q2, Q3 = @Q3, Q4 = @Q4, Opis = @Opis WHERE BudgetID = @BudgetID
GO

-- Financial: sources and uses of funds (UpitnaDatumiFrom, SourcesAndUsesOfFunds) of the project accounts (types
-- 3 and 4) of @ProjectID (a project or %), in @Valuta (XXX: as booked), TEK the period @OdDat-@DoDat, KUM up to
-- @DoDat: 1 the opening balance of each account, 2 the receipts by source, 4 the expenditures (transactions 5
-- and 55) by component, 4A by sub-activity, 6 the refunds (transaction 7); FMR_01_Closing the closing balance
-- of each account, FMR_01_Forecast the budget of each source (tblBudget) for the quarters of the forecast
-- period, FMR_01_FundingRequested the receipts already booked for the forecast period on each account.
IF OBJECT_ID(N'dbo.SourcesAndUsesofFunds1', N'P') IS NOT NULL DROP PROCEDURE dbo.SourcesAndUsesofFunds1
GO
CREATE PROCEDURE dbo.SourcesAndUsesofFunds1
	@OdDat smalldatetime,
	@ProjectID nvarchar(16),
	@Valuta nvarchar(4)
AS
SELECT m.Konto, ISNULL(k.KontoEng, N'') AS KontoEng, ISNULL(k.KontoLoc, N'') AS KontoLoc,
	SUM((m.DUGUJE - m.POTRAZUJE) / dbo.VratiKursStvarno_fn(@Valuta, m.DatDok)) AS TEK
FROM dbo.tblGkMaster m INNER JOIN dbo.tblKonta k ON m.Konto = k.Konto
WHERE m.Knjizeno = 1 AND k.KontoTypeID IN (3, 4) AND CAST(m.ProjectID AS nvarchar(16)) LIKE @ProjectID AND m.DatDok < @OdDat
GROUP BY m.Konto, k.KontoEng, k.KontoLoc
ORDER BY m.Konto
GO

IF OBJECT_ID(N'dbo.SourcesAndUsesofFunds2', N'P') IS NOT NULL DROP PROCEDURE dbo.SourcesAndUsesofFunds2
GO
CREATE PROCEDURE dbo.SourcesAndUsesofFunds2
	@OdDat smalldatetime,
	@DoDat smalldatetime,
	@ProjectID nvarchar(16),
	@Valuta nvarchar(4)
AS
SELECT ISNULL(i.IzvorNazivEng, N'') AS IzvorNazivEng, ISNULL(i.IzvorNazivLoc, N'') AS IzvorNazivLoc,
	SUM(CASE WHEN m.DatDok >= @OdDat THEN (m.DUGUJE - m.POTRAZUJE) / dbo.VratiKursStvarno_fn(@Valuta, m.DatDok) ELSE 0 END) AS TEK,
	SUM((m.DUGUJE - m.POTRAZUJE) / dbo.VratiKursStvarno_fn(@Valuta, m.DatDok)) AS KUM
FROM dbo.tblGkMaster m INNER JOIN dbo.tblKonta k ON m.Konto = k.Konto LEFT OUTER JOIN dbo.tblIzvori i ON m.IzvorID = i.IzvorID
WHERE m.Knjizeno = 1 AND k.KontoTypeID IN (3, 4) AND CAST(m.ProjectID AS nvarchar(16)) LIKE @ProjectID AND m.DatDok <= @DoDat AND ISNULL(m.TRANS, 0) NOT IN (5, 55, 7)
GROUP BY i.IzvorNazivEng, i.IzvorNazivLoc
ORDER BY i.IzvorNazivEng
GO

IF OBJECT_ID(N'dbo.SourcesAndUsesofFunds4', N'P') IS NOT NULL DROP PROCEDURE dbo.SourcesAndUsesofFunds4
GO
CREATE PROCEDURE dbo.SourcesAndUsesofFunds4
	@OdDat smalldatetime,
	@DoDat smalldatetime,
	@ProjectID nvarchar(16),
	@Valuta nvarchar(4)
AS
SELECT ISNULL(a.AktivnostNazivEng, N'') AS AktivnostNazivENG, ISNULL(a.AktivnostNazivLOC, N'') AS AktivnostNazivLOC,
	SUM(CASE WHEN m.DatDok >= @OdDat THEN (m.POTRAZUJE - m.DUGUJE) / dbo.VratiKursStvarno_fn(@Valuta, m.DatDok) ELSE 0 END) AS TEK,
	SUM((m.POTRAZUJE - m.DUGUJE) / dbo.VratiKursStvarno_fn(@Valuta, m.DatDok)) AS KUM
FROM dbo.tblGkMaster m INNER JOIN dbo.tblKonta k ON m.Konto = k.Konto LEFT OUTER JOIN
	dbo.tblAktivnostiSub s ON m.AktivnostID = s.SubActivnostID LEFT OUTER JOIN dbo.tblAktivnosti a ON s.AktivnostID = a.AktivnostID
WHERE m.Knjizeno = 1 AND k.KontoTypeID IN (3, 4) AND CAST(m.ProjectID AS nvarchar(16)) LIKE @ProjectID AND m.DatDok <= @DoDat AND m.TRANS IN (5, 55)
GROUP BY a.AktivnostNazivEng, a.AktivnostNazivLOC
ORDER BY a.AktivnostNazivEng
GO

IF OBJECT_ID(N'dbo.SourcesAndUsesofFunds4A', N'P') IS NOT NULL DROP PROCEDURE dbo.SourcesAndUsesofFunds4A
GO
CREATE PROCEDURE dbo.SourcesAndUsesofFunds4A
	@OdDat smalldatetime,
	@DoDat smalldatetime,
	@ProjectID nvarchar(16),
	@Valuta nvarchar(4)
AS
SELECT ISNULL(s.SubAktivnostNazivENG, N'') AS AktivnostNazivENG, ISNULL(s.SubAktivnostNazivLOC, N'') AS AktivnostNazivLOC,
	SUM(CASE WHEN m.DatDok >= @OdDat THEN (m.POTRAZUJE - m.DUGUJE) / dbo.VratiKursStvarno_fn(@Valuta, m.DatDok) ELSE 0 END) AS TEK,
	SUM((m.POTRAZUJE - m.DUGUJE) / dbo.VratiKursStvarno_fn(@Valuta, m.DatDok)) AS KUM
FROM dbo.tblGkMaster m INNER JOIN dbo.tblKonta k ON m.Konto = k.Konto LEFT OUTER JOIN dbo.tblAktivnostiSub s ON m.AktivnostID = s.SubActivnostID
WHERE m.Knjizeno = 1 AND k.KontoTypeID IN (3, 4) AND CAST(m.ProjectID AS nvarchar(16)) LIKE @ProjectID AND m.DatDok <= @DoDat AND m.TRANS IN (5, 55)
GROUP BY s.SubAktivnostNazivENG, s.SubAktivnostNazivLOC
ORDER BY s.SubAktivnostNazivENG
GO

IF OBJECT_ID(N'dbo.SourcesAndUsesofFunds6', N'P') IS NOT NULL DROP PROCEDURE dbo.SourcesAndUsesofFunds6
GO
CREATE PROCEDURE dbo.SourcesAndUsesofFunds6
	@OdDat smalldatetime,
	@DoDat smalldatetime,
	@ProjectID nvarchar(16),
	@Valuta nvarchar(4)
AS
SELECT SUM(CASE WHEN m.DatDok >= @OdDat THEN (m.POTRAZUJE - m.DUGUJE) / dbo.VratiKursStvarno_fn(@Valuta, m.DatDok) ELSE 0 END) AS TEK,
	SUM((m.POTRAZUJE - m.DUGUJE) / dbo.VratiKursStvarno_fn(@Valuta, m.DatDok)) AS KUM
FROM dbo.tblGkMaster m INNER JOIN dbo.tblKonta k ON m.Konto = k.Konto
WHERE m.Knjizeno = 1 AND k.KontoTypeID IN (3, 4) AND CAST(m.ProjectID AS nvarchar(16)) LIKE @ProjectID AND m.DatDok <= @DoDat AND m.TRANS = 7
GO

IF OBJECT_ID(N'dbo.FMR_01_Closing', N'IF') IS NOT NULL DROP FUNCTION dbo.FMR_01_Closing
GO
CREATE FUNCTION dbo.FMR_01_Closing (@DoDat smalldatetime, @ProjectID nvarchar(16), @Valuta nvarchar(4))
RETURNS TABLE
AS
RETURN (SELECT m.Konto, ISNULL(k.KontoEng, N'') AS KontoEng, ISNULL(k.KontoLoc, N'') AS KontoLoc,
	SUM((m.DUGUJE - m.POTRAZUJE) / dbo.VratiKursStvarno_fn(@Valuta, m.DatDok)) AS TEK
FROM dbo.tblGkMaster m INNER JOIN dbo.tblKonta k ON m.Konto = k.Konto
WHERE m.Knjizeno = 1 AND k.KontoTypeID IN (3, 4) AND CAST(m.ProjectID AS nvarchar(16)) LIKE @ProjectID AND m.DatDok <= @DoDat
GROUP BY m.Konto, k.KontoEng, k.KontoLoc)
GO

IF OBJECT_ID(N'dbo.FMR_01_Forecast', N'IF') IS NOT NULL DROP FUNCTION dbo.FMR_01_Forecast
GO
CREATE FUNCTION dbo.FMR_01_Forecast (@OdDat smalldatetime, @DoDat smalldatetime, @ProjectID nvarchar(16), @Valuta nvarchar(4))
RETURNS TABLE
AS
RETURN (SELECT b.Konto, ISNULL(i.IzvorNazivEng, N'') AS IzvorNazivEng, ISNULL(i.IzvorNazivLoc, N'') AS IzvorNazivLoc,
	SUM((CASE WHEN b.Godina * 100 + 1 BETWEEN YEAR(@OdDat) * 100 + MONTH(@OdDat) - 2 AND YEAR(@DoDat) * 100 + MONTH(@DoDat) THEN ISNULL(b.Q1, 0) ELSE 0 END
		+ CASE WHEN b.Godina * 100 + 4 BETWEEN YEAR(@OdDat) * 100 + MONTH(@OdDat) - 2 AND YEAR(@DoDat) * 100 + MONTH(@DoDat) THEN ISNULL(b.Q2, 0) ELSE 0 END
		+ CASE WHEN b.Godina * 100 + 7 BETWEEN YEAR(@OdDat) * 100 + MONTH(@OdDat) - 2 AND YEAR(@DoDat) * 100 + MONTH(@DoDat) THEN ISNULL(b.Q3, 0) ELSE 0 END
		+ CASE WHEN b.Godina * 100 + 10 BETWEEN YEAR(@OdDat) * 100 + MONTH(@OdDat) - 2 AND YEAR(@DoDat) * 100 + MONTH(@DoDat) THEN ISNULL(b.Q4, 0) ELSE 0 END)
		/ dbo.VratiKursStvarno_fn(@Valuta, @OdDat)) AS TEK
FROM dbo.tblBudget b LEFT OUTER JOIN dbo.tblIzvori i ON b.Konto = CAST(i.IzvorID AS nvarchar(16))
WHERE CAST(b.ProjectID AS nvarchar(16)) LIKE @ProjectID
GROUP BY b.Konto, i.IzvorNazivEng, i.IzvorNazivLoc)
GO

IF OBJECT_ID(N'dbo.FMR_01_FundingRequested', N'P') IS NOT NULL DROP PROCEDURE dbo.FMR_01_FundingRequested
GO
CREATE PROCEDURE dbo.FMR_01_FundingRequested
	@DoDat smalldatetime,
	@OdDatForeCast smalldatetime,
	@DoDatForeCast smalldatetime,
	@ProjectID nvarchar(16),
	@Valuta nvarchar(4)
AS
SELECT m.Konto, ISNULL(k.KontoEng, N'') AS KontoEng, ISNULL(k.KontoLoc, N'') AS KontoLoc,
	SUM((m.DUGUJE - m.POTRAZUJE) / dbo.VratiKursStvarno_fn(@Valuta, m.DatDok)) AS TEK
FROM dbo.tblGkMaster m INNER JOIN dbo.tblKonta k ON m.Konto = k.Konto
WHERE m.Knjizeno = 1 AND k.KontoTypeID IN (3, 4) AND CAST(m.ProjectID AS nvarchar(16)) LIKE @ProjectID AND m.DatDok > @DoDat AND m.DatDok BETWEEN @OdDatForeCast AND @DoDatForeCast AND ISNULL(m.TRANS, 0) NOT IN (5, 55, 7)
GROUP BY m.Konto, k.KontoEng, k.KontoLoc
ORDER BY m.Konto
GO


-- Financial: budget execution by cost group (UpitnaBudget, Izvrsenje): the posted expenditures (transactions 5
-- and 55 on the project accounts) of the listed projects, by project, cost group and cost, in the period
-- (IZV_CUR) and up to @DoDat (IZV_CUM), in @VALUTA (XXX: as booked); the program adds the budget (BUD_*) and
-- the number of rows of each group (BROJ).
IF OBJECT_ID(N'dbo.BudgetIzvrsenjeTroskovi', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetIzvrsenjeTroskovi
GO
CREATE PROCEDURE dbo.BudgetIzvrsenjeTroskovi
	@OdDat smalldatetime,
	@DoDat smalldatetime,
	@NIZPROJEKATA nvarchar(4000),
	@VALUTA nvarchar(4),
	@JEZIK nvarchar(32)
AS
SELECT m.ProjectID AS GRUPA1ID, p.ProjectShortName AS GRUPA1,
	ISNULL(t.TrosakGrupaID, 0) AS GRUPA2ID,
	ISNULL(CASE WHEN @JEZIK = N'English' THEN g.TrosakGrupaEng ELSE g.TrosakGrupaLoc END, N'') AS GRUPA2,
	ISNULL(m.TrosakID, 0) AS DETAILID,
	ISNULL(CASE WHEN @JEZIK = N'English' THEN t.TrosakNazivENG ELSE t.TrosakNazivLOC END, N'') AS DETAIL,
	SUM(CASE WHEN m.DatDok >= @OdDat THEN (m.POTRAZUJE - m.DUGUJE) / dbo.VratiKursStvarno_fn(@VALUTA, m.DatDok) ELSE 0 END) AS IZV_CUR,
	SUM((m.POTRAZUJE - m.DUGUJE) / dbo.VratiKursStvarno_fn(@VALUTA, m.DatDok)) AS IZV_CUM,
	CAST(0 AS float) AS BUD_CUR, CAST(0 AS float) AS BUD_CUM, 1 AS BROJ
FROM dbo.tblGkMaster m INNER JOIN
	dbo.tblKonta k ON m.Konto = k.Konto INNER JOIN
	dbo.fn_SplitInputValues(@NIZPROJEKATA) fn_SplitInputValues ON m.ProjectID = fn_SplitInputValues.OrderID LEFT OUTER JOIN
	dbo.tblProjects p ON m.ProjectID = p.ProjectID LEFT OUTER JOIN
	dbo.tblTroskovi t ON m.TrosakID = t.TrosakID LEFT OUTER JOIN
	dbo.tblTroskoviGrupe g ON t.TrosakGrupaID = g.TrosakGrupaID
WHERE m.Knjizeno = 1 AND k.KontoTypeID IN (3, 4) AND m.TRANS IN (5, 55) AND m.DatDok <= @DoDat
GROUP BY m.ProjectID, p.ProjectShortName, t.TrosakGrupaID, g.TrosakGrupaEng, g.TrosakGrupaLoc, m.TrosakID, t.TrosakNazivENG, t.TrosakNazivLOC
ORDER BY m.ProjectID, ISNULL(t.TrosakGrupaID, 0), ISNULL(m.TrosakID, 0)
GO

-- The budget report of the listed projects for the year @Godina (or %): by source (BudgetReport) or by cost
-- group (BudgetKategorijeReport), with the quarters and their total.
IF OBJECT_ID(N'dbo.BudgetReport', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetReport
GO
CREATE PROCEDURE dbo.BudgetReport
	@Jezik nvarchar(16),
	@Godina nvarchar(16),
	@NIZPROJEKATA nvarchar(4000)
AS
SELECT b.ProjectID, p.ProjectShortName,
	CASE WHEN @Jezik = N'English' THEN p.ProjectLongNameEng ELSE p.ProjectLongNameLoc END AS ProjectName,
	b.Godina, b.Konto AS IzvorID, CASE WHEN @Jezik = N'English' THEN i.IzvorNazivEng ELSE i.IzvorNazivLoc END AS Naziv,
	ISNULL(b.Q1, 0) AS Q1, ISNULL(b.Q2, 0) AS Q2, ISNULL(b.Q3, 0) AS Q3, ISNULL(b.Q4, 0) AS Q4,
	ISNULL(b.Q1, 0) + ISNULL(b.Q2, 0) + ISNULL(b.Q3, 0) + ISNULL(b.Q4, 0) AS Total, b.Opis
FROM dbo.tblBudget b INNER JOIN
	dbo.fn_SplitInputValues(@NIZPROJEKATA) fn_SplitInputValues ON b.ProjectID = fn_SplitInputValues.OrderID LEFT OUTER JOIN
	dbo.tblProjects p ON b.ProjectID = p.ProjectID LEFT OUTER JOIN
	dbo.tblIzvori i ON b.Konto = CAST(i.IzvorID AS nvarchar(16))
WHERE CAST(b.Godina AS nvarchar(16)) LIKE @Godina
ORDER BY p.ProjectShortName, b.Godina, b.Konto
GO

IF OBJECT_ID(N'dbo.BudgetKategorijeReport', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetKategorijeReport
GO
CREATE PROCEDURE dbo.BudgetKategorijeReport
	@Jezik nvarchar(16),
	@Godina nvarchar(16),
	@NIZPROJEKATA nvarchar(4000)
AS
SELECT b.ProjectID, p.ProjectShortName,
	CASE WHEN @Jezik = N'English' THEN p.ProjectLongNameEng ELSE p.ProjectLongNameLoc END AS ProjectName,
	b.Godina, b.KategorijaID, CASE WHEN @Jezik = N'English' THEN g.TrosakGrupaEng ELSE g.TrosakGrupaLoc END AS Naziv,
	ISNULL(b.Q1, 0) AS Q1, ISNULL(b.Q2, 0) AS Q2, ISNULL(b.Q3, 0) AS Q3, ISNULL(b.Q4, 0) AS Q4,
	ISNULL(b.Q1, 0) + ISNULL(b.Q2, 0) + ISNULL(b.Q3, 0) + ISNULL(b.Q4, 0) AS Total, b.Opis
FROM dbo.tblBudgetKategorije b INNER JOIN
	dbo.fn_SplitInputValues(@NIZPROJEKATA) fn_SplitInputValues ON b.ProjectID = fn_SplitInputValues.OrderID LEFT OUTER JOIN
	dbo.tblProjects p ON b.ProjectID = p.ProjectID LEFT OUTER JOIN
	dbo.tblTroskoviGrupe g ON b.KategorijaID = g.TrosakGrupaID
WHERE CAST(b.Godina AS nvarchar(16)) LIKE @Godina
ORDER BY p.ProjectShortName, b.Godina, b.KategorijaID
GO

-- Financial: the execution of the budget by source (UpitnaBudget, sources): what each source of the listed projects
-- paid (credits of cost accounts, transactions 5 and 55) in the period (IZV_CUR) and up to its end (IZV_CUM), in
-- @VALUTA, by cost; the program adds the budget of each source (BUD_CUR, BUD_CUM) and the rows' count (BROJ).
IF OBJECT_ID(N'dbo.BudgetIzvrsenjeIzvori', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetIzvrsenjeIzvori
GO
CREATE PROCEDURE dbo.BudgetIzvrsenjeIzvori
	@OdDat smalldatetime,
	@DoDat smalldatetime,
	@NIZPROJEKATA nvarchar(4000),
	@VALUTA nvarchar(4),
	@JEZIK nvarchar(32)
AS
SELECT m.ProjectID AS GRUPA1ID, p.ProjectShortName AS GRUPA1,
	ISNULL(m.IzvorID, 0) AS GRUPA2ID,
	ISNULL(CASE WHEN @JEZIK = N'English' THEN i.IzvorNazivEng ELSE i.IzvorNazivLoc END, N'') AS GRUPA2,
	ISNULL(m.TrosakID, 0) AS DETAILID,
	ISNULL(CASE WHEN @JEZIK = N'English' THEN t.TrosakNazivENG ELSE t.TrosakNazivLOC END, N'') AS DETAIL,
	SUM(CASE WHEN m.DatDok >= @OdDat THEN (m.POTRAZUJE - m.DUGUJE) / dbo.VratiKursStvarno_fn(@VALUTA, m.DatDok) ELSE 0 END) AS IZV_CUR,
	SUM((m.POTRAZUJE - m.DUGUJE) / dbo.VratiKursStvarno_fn(@VALUTA, m.DatDok)) AS IZV_CUM,
	CAST(0 AS float) AS BUD_CUR, CAST(0 AS float) AS BUD_CUM, 1 AS BROJ
FROM dbo.tblGkMaster m INNER JOIN
	dbo.tblKonta k ON m.Konto = k.Konto INNER JOIN
	dbo.fn_SplitInputValues(@NIZPROJEKATA) fn_SplitInputValues ON m.ProjectID = fn_SplitInputValues.OrderID LEFT OUTER JOIN
	dbo.tblProjects p ON m.ProjectID = p.ProjectID LEFT OUTER JOIN
	dbo.tblIzvori i ON m.IzvorID = i.IzvorID LEFT OUTER JOIN
	dbo.tblTroskovi t ON m.TrosakID = t.TrosakID
WHERE m.Knjizeno = 1 AND k.KontoTypeID IN (3, 4) AND m.TRANS IN (5, 55) AND m.DatDok <= @DoDat
GROUP BY m.ProjectID, p.ProjectShortName, m.IzvorID, i.IzvorNazivEng, i.IzvorNazivLoc, m.TrosakID, t.TrosakNazivENG, t.TrosakNazivLOC
ORDER BY m.ProjectID, ISNULL(m.IzvorID, 0), ISNULL(m.TrosakID, 0)
GO

-- Financial: the one row of the yearly account statement (UpitnaAccountForm 1E, AnnualForm); the program fills each
-- figure: F1 opening balance, F2A-F2C and F2 debits, F3, F4A-F4C and F4 credits, F5 closing balance, D the same in a
-- second currency.
IF OBJECT_ID(N'dbo.AccountStatement_1E_Dummy', N'P') IS NOT NULL DROP PROCEDURE dbo.AccountStatement_1E_Dummy
GO
CREATE PROCEDURE dbo.AccountStatement_1E_Dummy
AS
SELECT CAST(0 AS float) AS F1, CAST(0 AS float) AS F2A, CAST(0 AS float) AS F2B, CAST(0 AS float) AS F2C, CAST(0 AS float) AS F2,
	CAST(0 AS float) AS F3, CAST(0 AS float) AS F4A, CAST(0 AS float) AS F4B, CAST(0 AS float) AS F4C, CAST(0 AS float) AS F4,
	CAST(0 AS float) AS F5, CAST(0 AS float) AS D1, CAST(0 AS float) AS D2A, CAST(0 AS float) AS D2B, CAST(0 AS float) AS D2C,
	CAST(0 AS float) AS D2, CAST(0 AS float) AS D3, CAST(0 AS float) AS D4A, CAST(0 AS float) AS D4B, CAST(0 AS float) AS D4C,
	CAST(0 AS float) AS D4, CAST(0 AS float) AS D5
GO
