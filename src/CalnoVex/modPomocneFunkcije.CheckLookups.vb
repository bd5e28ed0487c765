' Returns display names and linked IDs for single rows of tblKonta, tblProjects, tblPartners,
' tblTroskovi, tblIzvori, tblAktivnostiSub, tblTenderi and other lookup tables, for use by the
' rest of the program. Each lookup seeds its result with a default, runs one query on AppGetDB
' (CheckKontoSvi takes a connection instead), lets every returned row overwrite the result so the
' last row wins, and closes the reader. When no row comes back the default is returned. Name
' lookups pick the English or local column from CurrentUser.Language. Small helpers split file
' paths and URLs, and SQLNetNameOnly and SQLServerHDD supply machine values that Registracija
' encodes and compares with tblSingles.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System
Imports System.Convert
Imports System.DBNull
Imports System.Security.Cryptography
Partial Module modPomocneFunkcije

    ''' <summary>
    ''' Returns the ProjectID of a tblTroskovi row by going through its group: tblTroskovi gives
    ''' TrosakGrupaID, and tblTroskoviGrupe gives ProjectID. Returns "-1" when no row matches, so
    ''' callers can tell a missing TrosakID from a found one.
    ''' </summary>
    Friend Function CheckTrosak_Project(ByVal TrosakID As String) As String

        CheckTrosak_Project = "-1"

        ' An empty ID becomes "0" before the query, so the parameter is never an empty string
        ' here.
        If TrosakID = "" Then TrosakID = "0"

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = ""
        StrSQL = "SELECT dbo.tblTroskoviGrupe.ProjectID "
        StrSQL = StrSQL & " FROM dbo.tblTroskovi INNER JOIN "
        StrSQL = StrSQL & " dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID "
        StrSQL = StrSQL & " WHERE dbo.tblTroskovi.TrosakID=@TrosakID "

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@TrosakID", If(TrosakID, ""))

        ' The command is disposed straight after ExecuteReader, and only the reader is used from
        ' here on; the same order repeats in every lookup below.
        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        ' Each row overwrites the result. With one matching row the loop runs once, and with none
        ' the "-1" default stays.
        Do While MyRead.Read()
            CheckTrosak_Project = NullToNula(MyRead("ProjectID"))
        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns the tblKonta name for an exact Konto match. The English column is used when
    ''' CurrentUser.Language is exactly "English", and the local column otherwise, so any other
    ''' value, including a different case of the word, gets the local name. Returns an empty string
    ''' when the Konto is unknown.
    ''' </summary>
    Friend Function CheckKonto(ByVal Konto As String) As String

        CheckKonto = ""

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT * FROM dbo.tblKonta WHERE Konto=@Konto"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@Konto", If(Konto, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            If CurrentUser.Language = "English" Then
                CheckKonto = NullToPrazno(MyRead("KontoEng"))
            Else
                CheckKonto = NullToPrazno(MyRead("KontoLoc"))
            End If

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Same lookup as CheckKonto, but on the connection the caller passes instead of AppGetDB, so
    ''' it reads tblKonta wherever oConn points; ExecuteReader needs oConn already open.
    ''' </summary>
    Friend Function CheckKontoSvi(ByVal Konto As String, ByVal oConn As SqlConnection) As String

        CheckKontoSvi = ""

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT * FROM dbo.tblKonta WHERE Konto=@Konto"

        MyComm = New SqlClient.SqlCommand(StrSQL, oConn)
        MyComm.Parameters.AddWithValue("@Konto", If(Konto, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            If CurrentUser.Language = "English" Then
                CheckKontoSvi = NullToPrazno(MyRead("KontoEng"))
            Else
                CheckKontoSvi = NullToPrazno(MyRead("KontoLoc"))
            End If

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns the row's KontoTypeID as an Integer, or 0 when the Konto is unknown; CInt over
    ''' NullToNula turns the column into a number.
    ''' </summary>
    Friend Function CheckKontoType(ByVal Konto As String) As Integer

        CheckKontoType = 0

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT * FROM dbo.tblKonta WHERE Konto=@Konto"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@Konto", If(Konto, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            CheckKontoType = CInt(NullToNula(MyRead("KontoTypeID")))

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns the project's short name. The ID is compared as text through CAST(... as nvarchar),
    ''' so a non-numeric string just matches no row and yields "" instead of a conversion error.
    ''' </summary>
    Friend Function CheckProject(ByVal ProjectID As String) As String


        CheckProject = ""

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT * FROM dbo.tblProjects WHERE CAST(ProjectID as nvarchar)=@ProjectID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@ProjectID", If(ProjectID, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            CheckProject = NullToPrazno(MyRead("ProjectShortName"))

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns the ProjectID assigned to a Konto; an empty Konto returns 0 without touching the
    ''' database.
    ''' </summary>
    Friend Function CheckProjectKonto(ByVal Konto As String) As Integer


        Dim Rez As String = ""

        If Konto = "" Then
            CheckProjectKonto = 0
        Else


            Dim MyComm As SqlCommand
            Dim MyRead As SqlDataReader
            Dim StrSQL As String

            StrSQL = "SELECT ProjectID FROM dbo.tblKonta WHERE KONTO=@Konto"

            MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
            MyComm.Parameters.AddWithValue("@Konto", Konto)

            MyRead = MyComm.ExecuteReader
            MyComm.Dispose()

            Do While MyRead.Read()

                ' Rez is a String, so the value passes through text before the Integer return
                ' converts it; e.g. ProjectID 12 becomes "12" and then 12.
                Rez = NullToNula(MyRead("ProjectID"))

            Loop

            MyRead.Close()
            CheckProjectKonto = Rez

        End If

    End Function

    ''' <summary>
    ''' Returns the short name of the project linked to a Konto. The INNER JOIN drops tblKonta rows
    ''' whose ProjectID has no matching project, so those give "" just like an empty or unknown
    ''' Konto.
    ''' </summary>
    Friend Function CheckProjectNazivKonto(ByVal Konto As String) As String


        Dim Rez As String = ""

        If Konto = "" Then
            CheckProjectNazivKonto = ""
        Else


            Dim MyComm As SqlCommand
            Dim MyRead As SqlDataReader
            Dim StrSQL As String

            StrSQL = ""
            StrSQL = StrSQL & "SELECT     dbo.tblProjects.ProjectShortName "
            StrSQL = StrSQL & "FROM         dbo.tblKonta INNER JOIN "
            StrSQL = StrSQL & "                      dbo.tblProjects ON dbo.tblKonta.ProjectID = dbo.tblProjects.ProjectID "
            StrSQL = StrSQL & "WHERE dbo.tblKonta.Konto=@Konto"

            MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
            MyComm.Parameters.AddWithValue("@Konto", Konto)

            MyRead = MyComm.ExecuteReader
            MyComm.Dispose()

            Do While MyRead.Read()

                Rez = NullToPrazno(MyRead("ProjectShortName"))

            Loop

            MyRead.Close()
            CheckProjectNazivKonto = Rez

        End If

    End Function

    ''' <summary>
    ''' Returns the tblObrJedinice name in the user's language, matching the ID as text, or "" when
    ''' it is not found.
    ''' </summary>
    Friend Function CheckObrJed(ByVal ObrJedID As String) As String

        CheckObrJed = ""

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT * FROM dbo.tblObrJedinice WHERE CAST(ObrJedID as nvarchar)=@ObrJedID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@ObrJedID", If(ObrJedID, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            If CurrentUser.Language = "English" Then
                CheckObrJed = NullToPrazno(MyRead("ObrJedEng"))
            Else
                CheckObrJed = NullToPrazno(MyRead("ObrJedLoc"))
            End If

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns PartnerName for a partner ID matched as text; partners have no language split.
    ''' </summary>
    Friend Function CheckPartner(ByVal PartnerID As String) As String

        CheckPartner = ""

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT * FROM dbo.tblPartners WHERE CAST(PartnerID AS nvarchar)=@PartnerID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@PartnerID", If(PartnerID, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()
            CheckPartner = NullToPrazno(MyRead("PartnerName"))
        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns the tblTransakcije name in the user's language, or "" when the ID matches nothing.
    ''' </summary>
    Friend Function CheckTransakcija(ByVal TransakcijaID As String) As String

        CheckTransakcija = ""

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT * FROM dbo.tblTransakcije WHERE Cast(TransakcijaID as nvarchar)=@TransakcijaID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@TransakcijaID", If(TransakcijaID, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            If CurrentUser.Language = "English" Then
                CheckTransakcija = NullToPrazno(MyRead("TransakcijaNazivEng"))
            Else
                CheckTransakcija = NullToPrazno(MyRead("TransakcijaNazivLoc"))
            End If

        Loop

        MyRead.Close()

    End Function


    ''' <summary>
    ''' Returns a tblIzvori name with its project's short name in brackets, built in SQL; e.g. name
    ''' "Grant" on project "ABC" gives "Grant (ABC)". The LEFT OUTER JOIN keeps rows without a
    ''' project, and ISNULL turns those into "Grant ()" rather than losing the row.
    ''' </summary>
    Friend Function CheckIzvor(ByVal IzvorID As String) As String

        CheckIzvor = ""

        ' An empty ID is replaced by "-1", so the text comparison searches for that value instead
        ' of an empty string.
        If IzvorID = "" Then IzvorID = "-1"

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = ""
        StrSQL = "SELECT dbo.tblIzvori.IzvorNazivEng + N' (' + ISNULL(dbo.tblProjects.ProjectShortName, N'') + N')' AS IzvorNazivEng,  "
        StrSQL = StrSQL & "dbo.tblIzvori.IzvorNazivLoc + N' (' + ISNULL(dbo.tblProjects.ProjectShortName, N'') + N')' AS IzvorNazivLoc "
        StrSQL = StrSQL & "FROM dbo.tblIzvori LEFT OUTER JOIN "
        StrSQL = StrSQL & "dbo.tblProjects ON dbo.tblIzvori.ProjectID = dbo.tblProjects.ProjectID "
        StrSQL = StrSQL & "WHERE CAST(dbo.tblIzvori.IzvorID as nvarchar)=@IzvorID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@IzvorID", If(IzvorID, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            If CurrentUser.Language = "English" Then
                CheckIzvor = NullToPrazno(MyRead("IzvorNazivEng"))
            Else
                CheckIzvor = NullToPrazno(MyRead("IzvorNazivLoc"))
            End If

        Loop

        MyRead.Close()

    End Function


    ''' <summary>
    ''' Returns the ProjectID of a tblIzvori row as text, or "0" when the row does not exist.
    ''' IzvorID is an Integer, so concatenating it puts only digits and an optional minus sign into
    ''' the SQL; e.g. 42 gives WHERE IzvorID=42.
    ''' </summary>
    Friend Function CheckIzvor_Project(ByVal IzvorID As Integer) As String


        CheckIzvor_Project = "0"

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT ProjectID FROM dbo.tblIzvori WHERE IzvorID=" & IzvorID

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            CheckIzvor_Project = NullToNula(MyRead("ProjectID"))

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns the ProjectID of a tblAktivnostiSub row matched on SubActivnostID. It uses the same
    ''' Integer concatenation and the same "0" default as CheckIzvor_Project.
    ''' </summary>
    Friend Function CheckAktivnost_Project(ByVal AktivnostID As Integer) As String


        CheckAktivnost_Project = "0"

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT ProjectID FROM dbo.tblAktivnostiSub WHERE SubActivnostID=" & AktivnostID

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            CheckAktivnost_Project = NullToNula(MyRead("ProjectID"))

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns the ProjectID stored on a tblTenderi row. An empty UgovorID becomes "-1" before the
    ''' query, and when no row matches the result stays "-1".
    ''' </summary>
    Friend Function CheckUgovor_Project(ByVal UgovorID As String) As String

        If UgovorID = "" Then UgovorID = "-1"

        CheckUgovor_Project = "-1"

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT ProjectID FROM dbo.tblTenderi WHERE TenderID=@UgovorID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@UgovorID", UgovorID)

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            CheckUgovor_Project = NullToNula(MyRead("ProjectID"))

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Same lookup as CheckUgovor_Project for the row's PartnerID, with the same "-1" handling.
    ''' </summary>
    Friend Function CheckUgovor_Partner(ByVal UgovorID As String) As String

        If UgovorID = "" Then UgovorID = "-1"

        CheckUgovor_Partner = "-1"

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT PartnerID FROM dbo.tblTenderi WHERE TenderID=@UgovorID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@UgovorID", UgovorID)

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            CheckUgovor_Partner = NullToNula(MyRead("PartnerID"))

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns DefaultSOE as text, with "-1" when no row matches. CheckDefaultSOE reads the same
    ''' column but returns Integer 0 for a missing row and does not rewrite an empty ID, so the two
    ''' are not interchangeable.
    ''' </summary>
    Friend Function CheckUgovor_SOE_SS(ByVal UgovorID As String) As String

        If UgovorID = "" Then UgovorID = "-1"

        CheckUgovor_SOE_SS = "-1"

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT DefaultSOE FROM dbo.tblTenderi WHERE TenderID=@UgovorID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@UgovorID", UgovorID)

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            CheckUgovor_SOE_SS = NullToNula(MyRead("DefaultSOE"))

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns the row's AktivnostID as text, or "-1" when no row matches; CheckDefaultAktivnost is
    ''' the Integer variant with 0 as its default.
    ''' </summary>
    Friend Function CheckUgovor_Aktivnost(ByVal UgovorID As String) As String

        If UgovorID = "" Then UgovorID = "-1"

        CheckUgovor_Aktivnost = "-1"

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT AktivnostID FROM dbo.tblTenderi WHERE TenderID=@UgovorID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@UgovorID", UgovorID)

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            CheckUgovor_Aktivnost = NullToNula(MyRead("AktivnostID"))

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns the row's TrosakID as text, or "-1" when no row matches; CheckDefaultTrosak is the
    ''' Integer variant with 0 as its default.
    ''' </summary>
    Friend Function CheckUgovor_Trosak(ByVal UgovorID As String) As String

        If UgovorID = "" Then UgovorID = "-1"

        CheckUgovor_Trosak = "-1"

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT TrosakID FROM dbo.tblTenderi WHERE TenderID=@UgovorID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@UgovorID", UgovorID)

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            CheckUgovor_Trosak = NullToNula(MyRead("TrosakID"))

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns PLACE_SIFOPCINE for a tblGradovi row, or "" when GradID matches nothing; GradID is
    ''' an Integer, so only its digits enter the SQL text.
    ''' </summary>
    Friend Function CheckOpcinaSifra(ByVal GradID As Integer) As String

        CheckOpcinaSifra = ""

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = ""
        StrSQL = "SELECT PLACE_SIFOPCINE FROM dbo.tblGradovi WHERE GradID=" & GradID

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()
            CheckOpcinaSifra = NullToPrazno(MyRead("PLACE_SIFOPCINE"))
        Loop

        MyRead.Close()

    End Function


    ''' <summary>
    ''' Returns a tender name in the user's language. Kupci = True switches the query from
    ''' tblTenderi to tblTenderiKupci; both tables must expose NazivEng and NazivLoc, since the same
    ''' columns are read either way.
    ''' </summary>
    Friend Function CheckTender(ByVal TenderID As String, Optional ByVal Kupci As Boolean = False) As String

        CheckTender = ""

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = ""

        If Kupci = True Then
            StrSQL = "SELECT * FROM dbo.tblTenderiKupci WHERE CAST(TenderID as nvarchar)=@TenderID"
        Else
            StrSQL = "SELECT * FROM dbo.tblTenderi WHERE CAST(TenderID as nvarchar)=@TenderID"
        End If

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@TenderID", If(TenderID, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            If CurrentUser.Language = "English" Then
                CheckTender = NullToPrazno(MyRead("NazivEng"))
            Else
                CheckTender = NullToPrazno(MyRead("NazivLoc"))
            End If

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns the Upozorenje text of a tblTenderi row, matching TenderID as text, or "" when the
    ''' row is missing.
    ''' </summary>
    Friend Function CheckUgovorUpozorenje(ByVal TenderID As String) As String

        CheckUgovorUpozorenje = ""

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = ""


        StrSQL = "SELECT Upozorenje FROM dbo.tblTenderi WHERE CAST(TenderID as nvarchar)=@TenderID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@TenderID", If(TenderID, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            CheckUgovorUpozorenje = NullToPrazno(MyRead("Upozorenje"))

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns DefaultSOE as an Integer, or 0 when no row matches; the ID is compared as text, so
    ''' an empty TenderID simply finds nothing.
    ''' </summary>
    Friend Function CheckDefaultSOE(ByVal TenderID As String) As Integer

        CheckDefaultSOE = 0

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = ""

        StrSQL = "SELECT DefaultSOE FROM dbo.tblTenderi WHERE CAST(TenderID as nvarchar)=@TenderID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@TenderID", If(TenderID, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            CheckDefaultSOE = CInt(NullToNula(MyRead("DefaultSOE")))

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Integer variant of CheckUgovor_Trosak: returns the row's TrosakID, or 0 when no row matches.
    ''' </summary>
    Friend Function CheckDefaultTrosak(ByVal TenderID As String) As Integer

        CheckDefaultTrosak = 0

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = ""

        StrSQL = "SELECT TrosakID FROM dbo.tblTenderi WHERE CAST(TenderID as nvarchar)=@TenderID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@TenderID", If(TenderID, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            CheckDefaultTrosak = CInt(NullToNula(MyRead("TrosakID")))

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Integer variant of CheckUgovor_Aktivnost: returns the row's AktivnostID, or 0 when no row
    ''' matches.
    ''' </summary>
    Friend Function CheckDefaultAktivnost(ByVal TenderID As String) As Integer

        CheckDefaultAktivnost = 0

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = ""

        StrSQL = "SELECT AktivnostID FROM dbo.tblTenderi WHERE CAST(TenderID as nvarchar)=@TenderID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@TenderID", If(TenderID, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            CheckDefaultAktivnost = CInt(NullToNula(MyRead("AktivnostID")))

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns the ObrJedID stored on a tblTenderi row, or 0 when no row matches; CheckObrJed can
    ''' then turn it into a name.
    ''' </summary>
    Friend Function CheckDefaultObrJed(ByVal TenderID As String) As Integer

        CheckDefaultObrJed = 0

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = ""

        StrSQL = "SELECT ObrJedID FROM dbo.tblTenderi WHERE CAST(TenderID as nvarchar)=@TenderID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@TenderID", If(TenderID, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            CheckDefaultObrJed = CInt(NullToNula(MyRead("ObrJedID")))

        Loop

        MyRead.Close()

    End Function


    ''' <summary>
    ''' Returns the tblTroskovi name in the user's language; CheckTrosak_Project gives the same
    ''' row's project.
    ''' </summary>
    Friend Function CheckTrosak(ByVal TrosakID As String) As String

        CheckTrosak = ""

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT * FROM dbo.tblTroskovi WHERE CAST(TrosakID as nvarchar)=@TrosakID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@TrosakID", If(TrosakID, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            If CurrentUser.Language = "English" Then
                CheckTrosak = NullToPrazno(MyRead("TrosakNazivEng"))
            Else
                CheckTrosak = NullToPrazno(MyRead("TrosakNazivLoc"))
            End If

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns the tblAktivnostiSub name in the user's language, matched on SubActivnostID as text.
    ''' </summary>
    Friend Function CheckAktivnost(ByVal AktivnostID As String) As String

        CheckAktivnost = ""

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT * FROM dbo.tblAktivnostiSub WHERE CAST(SubActivnostID as nvarchar)=@AktivnostID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@AktivnostID", If(AktivnostID, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            If CurrentUser.Language = "English" Then
                CheckAktivnost = NullToPrazno(MyRead("SubAktivnostNazivEng"))
            Else
                CheckAktivnost = NullToPrazno(MyRead("SubAktivnostNazivLoc"))
            End If

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns the tblTroskoviGrupe name in the user's language; the parameter is compared with
    ''' TrosakGrupaID.
    ''' </summary>
    Friend Function CheckKategorija(ByVal KategorijaID As String) As String

        CheckKategorija = ""

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT * FROM dbo.tblTroskoviGrupe WHERE CAST(TrosakGrupaID as nvarchar)=@KategorijaID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@KategorijaID", If(KategorijaID, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            If CurrentUser.Language = "English" Then
                CheckKategorija = NullToPrazno(MyRead("TrosakGrupaEng"))
            Else
                CheckKategorija = NullToPrazno(MyRead("TrosakGrupaLoc"))
            End If

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns False only when a row is found and its Pasivan value comes back from NullToNula as
    ''' 0. Any non-zero value and a missing row both give True, so an unknown ID counts as passive.
    ''' </summary>
    Friend Function CheckAktivnostPasivna(ByVal AktivnostID As String) As Boolean

        CheckAktivnostPasivna = True


        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        ' Unlike CheckAktivnost, SubActivnostID is compared without CAST, so SQL Server converts
        ' between the column type and the string parameter.
        StrSQL = "SELECT * FROM dbo.tblAktivnostiSub WHERE SubActivnostID=@AktivnostID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@AktivnostID", If(AktivnostID, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            If NullToNula(MyRead("Pasivan")) = 0.0 Then
                CheckAktivnostPasivna = False
            Else
                CheckAktivnostPasivna = True
            End If

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns the name of the tblStalnaSredstva row whose Sifra matches exactly, in the user's
    ''' language.
    ''' </summary>
    Friend Function CheckSS(ByVal Sifra As String) As String

        CheckSS = ""

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT * FROM dbo.tblStalnaSredstva WHERE Sifra=@Sifra "

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@Sifra", If(Sifra, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            If CurrentUser.Language = "English" Then
                CheckSS = NullToPrazno(MyRead("NazivEng"))
            Else
                CheckSS = NullToPrazno(MyRead("NazivLoc"))
            End If

        Loop

        MyRead.Close()

    End Function


    ''' <summary>
    ''' Returns "short - long" project text, e.g. "ABC - Alpha Build", choosing ProjectLongNameEng
    ''' or ProjectLongNameLoc by language; a missing project gives "" without the separator.
    ''' </summary>
    Friend Function CheckProjectLongName(ByVal ProjectID As String) As String

        CheckProjectLongName = ""

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT * FROM dbo.tblProjects WHERE ProjectID=@ProjectID"

        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@ProjectID", If(ProjectID, ""))

        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            If CurrentUser.Language = "English" Then
                CheckProjectLongName = NullToPrazno(MyRead("ProjectShortName")) & " - " & NullToPrazno(MyRead("ProjectLongNameEng"))
            Else
                CheckProjectLongName = NullToPrazno(MyRead("ProjectShortName")) & " - " & NullToPrazno(MyRead("ProjectLongNameLoc"))
            End If

        Loop

        MyRead.Close()

    End Function

    ''' <summary>
    ''' Returns the POFrom column of a project as text, or "" when the project is missing.
    ''' </summary>
    Friend Function CheckProjectPOFrom(ByVal ProjectID As String) As String

        CheckProjectPOFrom = ""

        Dim MyComm As SqlCommand
        Dim MyRead As SqlDataReader
        Dim StrSQL As String

        StrSQL = "SELECT * FROM dbo.tblProjects WHERE ProjectID=@ProjectID"


        MyComm = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        MyComm.Parameters.AddWithValue("@ProjectID", If(ProjectID, ""))


        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()

        Do While MyRead.Read()

            CheckProjectPOFrom = NullToPrazno(MyRead("POFrom"))

        Loop

        MyRead.Close()

    End Function


    ''' <summary>
    ''' Returns everything before the last backslash; e.g. "C:\dir\file.txt" gives "C:\dir". A
    ''' backslash at position 0 counts as none, and when there is no folder part the result is a
    ''' single space, not an empty string.
    ''' </summary>
    Friend Function ExtractPathName(ByVal PathFileName As String) As String
        Dim NamePos As Integer

        NamePos = PathFileName.LastIndexOf("\")
        If NamePos > 0 Then
            ExtractPathName = PathFileName.Substring(0, NamePos)
        Else
            ExtractPathName = " "
        End If

    End Function

    ''' <summary>
    ''' Counterpart of ExtractPathName: "C:\dir\file.txt" gives "file.txt". With no backslash past
    ''' position 0 the whole input comes back, so "\file.txt" stays unchanged.
    ''' </summary>
    Friend Function ExtractFileName(ByVal PathFileName As String) As String
        Dim NamePos As Integer

        NamePos = PathFileName.LastIndexOf("\")
        If NamePos > 0 Then
            ExtractFileName = PathFileName.Substring(NamePos + 1)
        Else
            ExtractFileName = PathFileName
        End If

    End Function


    'url se razlikuje
    Friend Function ExtractURLFileName(ByVal PathFileName As String) As String

        ' Same split as ExtractFileName but on forward slashes; e.g. "docs/a/b.pdf" gives "b.pdf",
        ' and a trailing slash yields "".
        Dim NamePos As Integer

        NamePos = PathFileName.LastIndexOf("/")
        If NamePos > 0 Then
            ExtractURLFileName = PathFileName.Substring(NamePos + 1)
        Else
            ExtractURLFileName = PathFileName
        End If

    End Function

    ''' <summary>
    ''' Returns a server name for the machine code: gSQLServer as it stands, unless the connection
    ''' uses integrated security, in which case it asks sp_helpserver on AppGetDB for network_name.
    ''' </summary>
    Friend Function SQLNetNameOnly() As String
        SQLNetNameOnly = ""

        SQLNetNameOnly = gSQLServer
        If gSQLConnType = ConnType.ctINTEGRATED Then

            ' Any failure in the query is caught and leaves gSQLServer as the result, so errors
            ' here do not reach Registracija.
            Try

                Dim MyComm As SqlCommand
                Dim MyRead As SqlDataReader
                Dim StrSQL As String

                StrSQL = "master.dbo.sp_helpserver"

                MyComm = New SqlCommand(StrSQL, AppGetDB)
                MyComm.CommandType = CommandType.StoredProcedure

                MyRead = MyComm.ExecuteReader
                MyComm.Dispose()

                ' Each row overwrites the result, so when sp_helpserver lists more than one server
                ' the last network_name wins; each value is trimmed of surrounding spaces.
                Do While MyRead.Read()

                    SQLNetNameOnly = MyRead("network_name")
                    SQLNetNameOnly = Trim(SQLNetNameOnly)

                Loop

                MyRead.Close()

            Catch oex As Exception


            End Try

        End If

    End Function

    ''' <summary>
    ''' Returns Z_DstID of SinglesStuff.MojaFirma; Registracija appends it to the lowercased network
    ''' name before encoding.
    ''' </summary>
    Friend Function SQLServerHDD() As String
        SQLServerHDD = SinglesStuff.MojaFirma.Z_DstID
    End Function


    ''' <summary>
    ''' Checks registration against tblSingles on a separate connection built from GetDBMaster. It
    ''' encodes the lowercased server network name plus SQLServerHDD, then for each row compares
    ''' that code with the stored Z_PrevDest text, starting at index 6.
    ''' </summary>
    Friend Sub Registracija()

        Dim strConnMaster As String
        strConnMaster = GetDBMaster("Ime Servera-Inace je gSrv", "Korisnicko Ime-Inace je gLogin", "Korisnicka Lozinka-Inace je gPWD", 60, "Baza-Inace je CALNOVEX")
        Dim oConn2 As New SqlClient.SqlConnection(strConnMaster)
        ' Reset before the table is read, so a value left over from an earlier call does not carry
        ' into this check.
        gRegistrovanaApp = False
        Dim StrSQL As String
        StrSQL = ""
        StrSQL = "SELECT * FROM dbo.tblSingles"
        Dim MyComm As New SqlCommand(StrSQL, oConn2)
        MyComm.CommandType = CommandType.Text

        Dim MyRead As SqlDataReader
        Dim Rez As String
        Dim MyKod As String
        oConn2.Open()
        MyRead = MyComm.ExecuteReader
        MyComm.Dispose()
        ' The code is computed after the reader opens. SQLNetNameOnly queries AppGetDB, a
        ' connection other than oConn2, so it does not collide with the open reader.
        MyKod = EncryptCode(SQLNetNameOnly.ToLower & SQLServerHDD)

        Do While MyRead.Read()

            Rez = NullToPrazno(MyRead("Z_PrevDest"))

            ' gRegUser is taken from ShortName before the comparison, so even a row that fails the
            ' check sets it.
            gRegUser = NullToPrazno(MyRead("ShortName"))
            Try
                ' The stored text holds the code at offset 6 with MyKod's length; e.g. a
                ' 20-character code is compared with characters 6 to 25 of Rez, and
                ' ValidnostLicence gets offset 26, just past it. A mismatch ends the loop.
                If MyKod = Rez.Substring(6, MyKod.Length) Then

                    If ValidnostLicence(Rez, MyKod.Length + 6) = True Then
                    End If
                Else
                    Exit Do
                End If
            Catch ex As Exception
                ' A Rez shorter than 6 plus the code length makes Substring throw, which also ends
                ' the loop instead of failing the caller.
                Exit Do
            End Try
        Loop

        ' The reader and oConn2 are released here; oConn2 was opened only for this check.
        MyRead.Close()
        oConn2.Dispose()

    End Sub

End Module
