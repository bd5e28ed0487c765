-- CALNOVEX database: the procedures of the Codes menu (projects, sources, cost centres, accounts,
-- costs, activities and their budgets) that CALNOVEX.sql and CALNOVEX_SP.sql do not hold.
-- clsKreiranjeBaze runs this script after them; each object is dropped and created again, so the
-- script may run over an existing database.

-- The budget row of one cost group of one project and year, made empty by the periodic check
-- (MissingBudgetKategorije) for every pair that has none.
IF OBJECT_ID(N'dbo.BudgetKategorijeNew', N'P') IS NOT NULL DROP PROCEDURE dbo.BudgetKategorijeNew
GO
CREATE PROCEDURE dbo.BudgetKategorijeNew
	@KategorijaID int,
	@ProjectID int,
	@Godina int
AS
INSERT INTO dbo.tblBudgetKategorije (KategorijaID, ProjectID, Godina, Q1, Q2, Q3, Q4) VALUES (@KategorijaID, @ProjectID, @Godina, 0, 0, 0, 0)
GO
