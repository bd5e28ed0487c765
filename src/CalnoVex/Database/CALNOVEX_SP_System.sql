-- CALNOVEX database: the procedures, columns and seed values of the System, Help, Web and EU funds
-- menus that CALNOVEX.sql and CALNOVEX_SP.sql do not hold. clsKreiranjeBaze runs this script after
-- them; each object is dropped and created again, so the script may run over an existing database.

-- Web: job adverts keep their English text as HTML as well (OglasiNew, OglasiModify).
IF COL_LENGTH('dbo.tblOglasi', 'TekstEngHTML') IS NULL ALTER TABLE dbo.tblOglasi ADD TekstEngHTML ntext NULL
GO

-- Web: the send type is read as a number (0 Internet, 1 ZIP); the settings row starts with Internet.
UPDATE dbo.tblSingles SET WEB_SendType = 0 WHERE WEB_SendType IS NULL
GO

-- Reminders (InfoSingleForm) -------------------------------------------------------------------------

IF OBJECT_ID(N'dbo.PorukeNew', N'P') IS NOT NULL DROP PROCEDURE dbo.PorukeNew
GO
CREATE PROCEDURE dbo.PorukeNew
	@ID int OUTPUT,
	@Predmet nvarchar(64),
	@Datum smalldatetime,
	@Tekst nvarchar(4000),
	@UserID int,
	@DelegateID int
AS
INSERT INTO dbo.tblPoruke (Predmet, Datum, Tekst, UserID, DelegateID)
VALUES (@Predmet, @Datum, @Tekst, @UserID, @DelegateID)
SET @ID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.PorukeModify', N'P') IS NOT NULL DROP PROCEDURE dbo.PorukeModify
GO
CREATE PROCEDURE dbo.PorukeModify
	@ID int,
	@Predmet nvarchar(64),
	@Datum smalldatetime,
	@Tekst nvarchar(4000),
	@UserID int,
	@DelegateID int
AS
UPDATE dbo.tblPoruke SET Predmet = @Predmet, Datum = @Datum, Tekst = @Tekst, UserID = @UserID, DelegateID = @DelegateID
WHERE ID = @ID
GO

-- Web links (WebLinksForm) -----------------------------------------------------------------------------

IF OBJECT_ID(N'dbo.LinksNew', N'P') IS NOT NULL DROP PROCEDURE dbo.LinksNew
GO
CREATE PROCEDURE dbo.LinksNew
	@ID int OUTPUT,
	@ProjectID int,
	@LinkTitleEng nvarchar(64),
	@LinkTitleLoc nvarchar(64),
	@Link nvarchar(128)
AS
INSERT INTO dbo.tblLinks (ProjectID, LinkTitleEng, LinkTitleLoc, Link)
VALUES (@ProjectID, @LinkTitleEng, @LinkTitleLoc, @Link)
SET @ID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.LinksModify', N'P') IS NOT NULL DROP PROCEDURE dbo.LinksModify
GO
CREATE PROCEDURE dbo.LinksModify
	@ID int,
	@ProjectID int,
	@LinkTitleEng nvarchar(64),
	@LinkTitleLoc nvarchar(64),
	@Link nvarchar(128)
AS
UPDATE dbo.tblLinks SET ProjectID = @ProjectID, LinkTitleEng = @LinkTitleEng, LinkTitleLoc = @LinkTitleLoc, Link = @Link
WHERE ID = @ID
GO

-- Web job adverts (WebOglasiForm) ----------------------------------------------------------------------

IF OBJECT_ID(N'dbo.OglasiNew', N'P') IS NOT NULL DROP PROCEDURE dbo.OglasiNew
GO
CREATE PROCEDURE dbo.OglasiNew
	@OglasID int OUTPUT,
	@ProjectID int,
	@DatumObjave smalldatetime,
	@DatumZatvaranja smalldatetime,
	@NazivEng nvarchar(256),
	@NazivLoc nvarchar(256),
	@TekstEngHTML ntext,
	@TekstLocHTML ntext,
	@TekstEngRTF ntext,
	@TekstLocRTF ntext,
	@ObjavljenU nvarchar(256)
AS
INSERT INTO dbo.tblOglasi (ProjectID, DatumObjave, DatumZatvaranja, NazivEng, NazivLoc, TekstEngHTML, TekstLocHTML, TekstEngRTF, TekstLocRTF, ObjavljenU)
VALUES (@ProjectID, @DatumObjave, @DatumZatvaranja, @NazivEng, @NazivLoc, @TekstEngHTML, @TekstLocHTML, @TekstEngRTF, @TekstLocRTF, @ObjavljenU)
SET @OglasID = SCOPE_IDENTITY()
GO

IF OBJECT_ID(N'dbo.OglasiModify', N'P') IS NOT NULL DROP PROCEDURE dbo.OglasiModify
GO
CREATE PROCEDURE dbo.OglasiModify
	@OglasID int,
	@ProjectID int,
	@DatumObjave smalldatetime,
	@DatumZatvaranja smalldatetime,
	@NazivEng nvarchar(256),
	@NazivLoc nvarchar(256),
	@TekstEngHTML ntext,
	@TekstLocHTML ntext,
	@TekstEngRTF ntext,
	@TekstLocRTF ntext,
	@ObjavljenU nvarchar(256)
AS
UPDATE dbo.tblOglasi SET ProjectID = @ProjectID, DatumObjave = @DatumObjave, DatumZatvaranja = @DatumZatvaranja,
	NazivEng = @NazivEng, NazivLoc = @NazivLoc, TekstEngHTML = @TekstEngHTML, TekstLocHTML = @TekstLocHTML,
	TekstEngRTF = @TekstEngRTF, TekstLocRTF = @TekstLocRTF, ObjavljenU = @ObjavljenU
WHERE OglasID = @OglasID
GO

-- Web exchange (WebRazmjenaForm): the rows of the projects marked for the web (WEB = 1), each with
-- the organisation of the web settings, in the column order of the tables they fill on the web.

IF OBJECT_ID(N'dbo.Web_Source', N'P') IS NOT NULL DROP PROCEDURE dbo.Web_Source
GO
CREATE PROCEDURE dbo.Web_Source
AS
SELECT dbo.tblGkMaster.*, ISNULL(dbo.tblSingles.WEB_OrganizationID, 0) AS OrganizationID
FROM dbo.tblGkMaster INNER JOIN dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID
CROSS JOIN dbo.tblSingles
WHERE dbo.tblProjects.WEB = 1
ORDER BY dbo.tblGkMaster.ID
GO

IF OBJECT_ID(N'dbo.Web_News', N'P') IS NOT NULL DROP PROCEDURE dbo.Web_News
GO
CREATE PROCEDURE dbo.Web_News
AS
SELECT dbo.tblNews.NewsID, dbo.tblNews.Datum, dbo.tblNews.Traje, dbo.tblNews.TitleLoc, dbo.tblNews.SubTitleLoc, dbo.tblNews.TekstLoc,
	dbo.tblNews.ProjectID, ISNULL(dbo.tblSingles.WEB_OrganizationID, 0) AS OrganizationID
FROM dbo.tblNews INNER JOIN dbo.tblProjects ON dbo.tblNews.ProjectID = dbo.tblProjects.ProjectID
CROSS JOIN dbo.tblSingles
WHERE dbo.tblProjects.WEB = 1
ORDER BY dbo.tblNews.NewsID
GO

IF OBJECT_ID(N'dbo.Web_Projects', N'P') IS NOT NULL DROP PROCEDURE dbo.Web_Projects
GO
CREATE PROCEDURE dbo.Web_Projects
AS
SELECT dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectLongNameEng, dbo.tblProjects.ProjectLongNameLoc,
	ISNULL(dbo.tblSingles.WEB_OrganizationID, 0) AS OrganizationID
FROM dbo.tblProjects CROSS JOIN dbo.tblSingles
WHERE dbo.tblProjects.WEB = 1
ORDER BY dbo.tblProjects.ProjectID
GO

IF OBJECT_ID(N'dbo.Web_Links', N'P') IS NOT NULL DROP PROCEDURE dbo.Web_Links
GO
CREATE PROCEDURE dbo.Web_Links
AS
SELECT dbo.tblLinks.ID, dbo.tblLinks.ProjectID, dbo.tblLinks.LinkTitleEng, dbo.tblLinks.LinkTitleLoc, dbo.tblLinks.Link,
	ISNULL(dbo.tblSingles.WEB_OrganizationID, 0) AS OrganizationID
FROM dbo.tblLinks INNER JOIN dbo.tblProjects ON dbo.tblLinks.ProjectID = dbo.tblProjects.ProjectID
CROSS JOIN dbo.tblSingles
WHERE dbo.tblProjects.WEB = 1
ORDER BY dbo.tblLinks.ID
GO

IF OBJECT_ID(N'dbo.Web_Users', N'P') IS NOT NULL DROP PROCEDURE dbo.Web_Users
GO
CREATE PROCEDURE dbo.Web_Users
AS
SELECT dbo.tblUsers.UserID, dbo.tblUsers.UserName, dbo.tblUsers.LogIn, dbo.tblUsers.Password,
	ISNULL(dbo.tblSingles.WEB_OrganizationID, 0) AS OrganizationID
FROM dbo.tblUsers CROSS JOIN dbo.tblSingles
WHERE dbo.tblUsers.UserID IN (SELECT dbo.tblUsersProjects.UserID FROM dbo.tblUsersProjects INNER JOIN dbo.tblProjects ON dbo.tblUsersProjects.ProjectID = dbo.tblProjects.ProjectID
	WHERE dbo.tblProjects.WEB = 1 AND dbo.tblUsersProjects.AccessLevel > 0)
ORDER BY dbo.tblUsers.UserID
GO

IF OBJECT_ID(N'dbo.Web_Reports', N'P') IS NOT NULL DROP PROCEDURE dbo.Web_Reports
GO
CREATE PROCEDURE dbo.Web_Reports
AS
SELECT dbo.tblReportsWeb.ID, ISNULL(dbo.tblSingles.WEB_OrganizationID, 0) AS OrganizationID, dbo.tblReportsWeb.ProjectID,
	dbo.tblReportsWeb.ReportID, ISNULL(dbo.tblReportsWeb.Private, 0) AS Private
FROM dbo.tblReportsWeb INNER JOIN dbo.tblProjects ON dbo.tblReportsWeb.ProjectID = dbo.tblProjects.ProjectID
CROSS JOIN dbo.tblSingles
WHERE dbo.tblProjects.WEB = 1
ORDER BY dbo.tblReportsWeb.ID
GO

IF OBJECT_ID(N'dbo.Web_Oglasi', N'P') IS NOT NULL DROP PROCEDURE dbo.Web_Oglasi
GO
CREATE PROCEDURE dbo.Web_Oglasi
AS
SELECT dbo.tblOglasi.OglasID, dbo.tblOglasi.DatumObjave, dbo.tblOglasi.NazivLoc, dbo.tblOglasi.ObjavljenU, dbo.tblOglasi.DatumZatvaranja,
	dbo.tblOglasi.TekstLocHTML, dbo.tblOglasi.ProjectID, dbo.tblOglasi.NazivEng, dbo.tblOglasi.TekstEngHTML,
	ISNULL(dbo.tblSingles.WEB_OrganizationID, 0) AS OrganizationID
FROM dbo.tblOglasi INNER JOIN dbo.tblProjects ON dbo.tblOglasi.ProjectID = dbo.tblProjects.ProjectID
CROSS JOIN dbo.tblSingles
WHERE dbo.tblProjects.WEB = 1
ORDER BY dbo.tblOglasi.OglasID
GO
