-- Procedures and functions of the second half of the Technical menu (packaging, loans, pivots, SME reports).

-- One loan contract with its repayment schedule, a row an instalment (loan reports, TenderiSingleKredit report):
-- the method and the kind of calculation as text (the program replaces them with their names), the instalment's
-- number as text (the program marks open ones with " +"), its posting (VN, NALOG) and its whole rate.
IF OBJECT_ID(N'dbo.TenderiSingleKredit', N'P') IS NOT NULL DROP PROCEDURE dbo.TenderiSingleKredit
GO
CREATE PROCEDURE dbo.TenderiSingleKredit
	@TenderID int
AS
SELECT t.TenderID, t.ProjectID, pr.ProjectShortName, t.WBCode, t.NazivLoc, t.NazivEng, t.PartnerID, p.PartnerName, t.SignedOn,
	ISNULL(t.Ugovoreno, 0) AS Ugovoreno, ISNULL(t.Aneks, 0) AS Aneks,
	CAST(ISNULL(t.KR_Metod, 0) AS nvarchar(64)) AS KR_METOD, CAST(ISNULL(t.KR_VrstaObracuna, 0) AS nvarchar(64)) AS KR_VrstaObracuna,
	t.KR_Kamata, t.KR_EurBor, t.KR_NoPayments, t.KR_PrvaGlavnica, t.KR_PrvaKamata,
	CAST(o.RBr AS nvarchar(16)) AS RBR, o.Datum, ISNULL(o.Isplata, 0) AS Isplata, ISNULL(o.Glavnica, 0) AS Glavnica,
	ISNULL(o.Kamata, 0) AS Kamata, o.KNS, ISNULL(o.Zatvoreno, 0) AS Zatvoreno, CAST(ISNULL(o.VN, N'') AS nvarchar(64)) AS VN,
	CAST(ISNULL(o.Nalog, 0) AS float) AS NALOG, ISNULL(o.Balance, 0) AS BALANCE,
	ISNULL(o.Glavnica, 0) + ISNULL(o.Kamata, 0) + ISNULL(o.KNS, 0) AS Rata, o.Napomena
FROM dbo.tblTenderi t INNER JOIN
	dbo.tblTenderiOtplatni o ON o.TenderID = t.TenderID LEFT OUTER JOIN
	dbo.tblPartners p ON p.PartnerID = t.PartnerID LEFT OUTER JOIN
	dbo.tblProjects pr ON pr.ProjectID = t.ProjectID
WHERE t.TenderID = @TenderID
ORDER BY o.Datum, o.RBr
GO

-- Packaging-waste cases (WMSPredmetiForm) load and save the code of item 11 of section III_02 like every other item.
IF COL_LENGTH('dbo.wmsPredmeti', 'III_02_11_S') IS NULL ALTER TABLE dbo.wmsPredmeti ADD III_02_11_S nvarchar(255) NULL
GO
