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

-- The choices of a drop-down field of the other data (IzbornikForm, from CustomDataForm); New gives the choice's ID.
IF OBJECT_ID(N'dbo.TipIzbornikNew', N'P') IS NOT NULL DROP PROCEDURE dbo.TipIzbornikNew
GO
CREATE PROCEDURE dbo.TipIzbornikNew
	@ID int OUTPUT,
	@TipID int,
	@Tekst nvarchar(128)
AS
INSERT INTO dbo.tblTipIzbornik (TipID, Tekst) VALUES (@TipID, @Tekst)
SET @ID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.TipIzbornikModify', N'P') IS NOT NULL DROP PROCEDURE dbo.TipIzbornikModify
GO
CREATE PROCEDURE dbo.TipIzbornikModify
	@ID int,
	@TipID int,
	@Tekst nvarchar(128)
AS
UPDATE dbo.tblTipIzbornik SET TipID = @TipID, Tekst = @Tekst WHERE ID = @ID
GO
