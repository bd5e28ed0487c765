' Holds small helpers for the rest of the module. They map category codes to labels, build
' half-year period text, read right levels from the current user's comma-separated Fond string,
' and reformat date strings. Two functions run one parameterized scalar query each on the
' connection from AppGetDB and dispose the command afterwards. The rest are pure conversions:
' booleans to and from 0/1, flag codes to text, dates to XML form, length truncation and swapping
' decimal separators.
Imports System.Data.SqlClient

Partial Module modPomocneFunkcije

    ''' <summary>
    ''' Values are positions in the comma-separated CurrentUser.Fond list read by GetBRITENEXRight,
    ''' so reordering or inserting members changes which entry each right reads.
    ''' </summary>
    Public Enum BRITENEXRight As Int16
        BRITENEX_Zagadjivaci = 0
        BRITENEX_Ambalaza = 1
        BRITENEX_Energetska = 2
        BRITENEX_PravnaSluzba = 3
        BRITENEX_Evaluacija2 = 4
        BRITENEX_Revolving = 5
        BRITENEX_WMS = 6
    End Enum

    Public Delegate Sub PrenesiDelegat(ByVal Tekst As String)

#Region "WhoIsWho"
    ''' <summary>
    ''' Matching is exact and case-sensitive, so "1a" and "3a" are separate from "1" and "3", and
    ''' any other code, including "" or " 1", gives "".
    ''' </summary>
    Friend Function GetRazred(ByVal Razred As String) As String

        GetRazred = ""

        Select Case Razred
            Case "1"
                GetRazred = "1. Veliki kućni aparati"
            Case "1a"
                GetRazred = "1a. Aparati za hlađenje i zamrzavanje"""
            Case "2"
                GetRazred = "2. Mali aparati za domaćinstvo"
            Case "3"
                GetRazred = "3. Oprema informatičke tehnologije (IT) i oprema za telekomunikacije"
            Case "3a"
                GetRazred = "3a. Monitori"
            Case "4"
                GetRazred = "4. Oprema široke potrošnje za razonodu"""
            Case "4a"
                GetRazred = "4a. Televizijski prijemnici"
            Case "5"
                GetRazred = "5. Oprema za osvjetljenje: osvjetljenje"
            Case "5a"
                GetRazred = "5a. Oprema za osvjetljenje: sijalice"
            Case "6"
                GetRazred = "6. Eletrično i elektronsko oruđe (osim velikog nepotrebnog industrijskog oruđa)"
            Case "7"
                GetRazred = "7. Igračke, oprema za slobodno vrijeme i sport"
            Case "8"
                GetRazred = "8. Medicinski aparati (osim aparata koji mogu prouzrokovati radijaciju ili infekciju)"
            Case "9"
                GetRazred = "9. Instrumenti za praćenje i nadzor"
            Case "10"
                GetRazred = "10. Automati"
            Case Else
                GetRazred = ""
        End Select

    End Function

    ''' <summary>
    ''' Any Polugodiste other than "1", including "" or "2", gives the second half; for example
    ''' (Godina, "1") yields "januar – juni, " + Godina + ". godine".
    ''' </summary>
    Friend Function BRITENEX_getPeriod(ByVal Godina As String, ByVal Polugodiste As String) As String

        BRITENEX_getPeriod = ""

        If Polugodiste = "1" Then
            BRITENEX_getPeriod = "januar – juni, " + Godina + ". godine"
        Else
            BRITENEX_getPeriod = "juli – decembar, " + Godina + ". godine"
        End If

    End Function

    ''' <summary>
    ''' A result of 0 also stands for a missing or unreadable entry, so callers cannot tell it apart
    ''' from an explicit 0 in Fond.
    ''' </summary>
    Friend Function GetBRITENEXRight(ByVal indeks As BRITENEXRight) As Int16

        GetBRITENEXRight = 0

        Try
            ' Picks the entry at the enum position, e.g. Fond "1,0,2" with BRITENEX_Energetska
            ' gives 2. A short list or a non-numeric entry lands in the catch and gives 0.
            GetBRITENEXRight = CType(CurrentUser.Fond.Split(",")(indeks), Int16)
        Catch ex As Exception
            GetBRITENEXRight = 0
        End Try

    End Function
#End Region

#Region "Calendar Extensions"

    ''' <summary>
    ''' Empty, "-" and non-date input all give "". Valid input is rewritten in the current culture's
    ''' short date pattern, so the output follows regional settings.
    ''' </summary>
    Friend Function FD(ByVal ulaz As String) As String
        ulaz = NullToPrazno(ulaz)
        If ulaz = "" Or ulaz = "-" Then
            Return ""
        End If
        If Not IsDate(ulaz) Then
            Return ""
        End If
        Return FormatDateTime(ulaz, DateFormat.ShortDate)
    End Function

    ''' <summary>
    ''' Same checks as FD, then shifts one day back, so the first of a month gives the last day of
    ''' the month before.
    ''' </summary>
    Friend Function FDMinusJedan(ByVal ulaz As String) As String
        ulaz = NullToPrazno(ulaz)
        If ulaz = "" Or ulaz = "-" Then
            Return ""
        End If
        If Not IsDate(ulaz) Then
            Return ""
        End If
        Return FormatDateTime(DateAdd(DateInterval.Day, -1, CDate(ulaz)), DateFormat.ShortDate)
    End Function

#End Region

#Region "Pravna Service"
    ''' <summary>
    ''' Returns the earliest (IsPrvi) or latest document date of a credit posting (POTRAZUJE not
    ''' zero) for the contract on accounts of KontoTypeID 1, skipping VNID 'PREK' rows.
    ''' </summary>
    Friend Function Pravna_GetDatumUplate(ByVal UgovorID As Int32, ByVal IsPrvi As Boolean) As String
        Dim strSQL As String = ""
        Dim Temp As String = ""
        strSQL = "SELECT TOP 1 dbo.tblGkMaster.DATDOK AS DatPlac "
        strSQL += " FROM dbo.tblGkMaster INNER JOIN "
        strSQL += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        strSQL += " WHERE(dbo.tblKonta.KontoTypeID = 1) "
        strSQL += " AND (dbo.tblGkMaster.UgovorID = @UgovorID) "
        strSQL += " AND (dbo.tblGkMaster.POTRAZUJE<>0) "
        strSQL += " AND (dbo.tblGkMaster.VNID<>'PREK') "

        ' TOP 1 together with this sort direction is what chooses first versus last.
        If IsPrvi Then
            strSQL += " ORDER BY dbo.tblGkMaster.DATDOK ASC "
        Else
            strSQL += " ORDER BY dbo.tblGkMaster.DATDOK DESC "
        End If

        ' ExecuteScalar needs the connection from AppGetDB to be open already; this code neither
        ' opens nor closes it.
        Dim myCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(strSQL, AppGetDB)
        myCommand.CommandType = CommandType.Text
        Dim xOrgID As SqlParameter = New SqlParameter("@UgovorID", SqlDbType.Int)
        xOrgID.Value = UgovorID
        myCommand.Parameters.Add(xOrgID)

        Temp = NullToPrazno(myCommand.ExecuteScalar)
        myCommand.Dispose()

        ' An empty Temp skips formatting and is returned as is; otherwise the text is parsed to
        ' Date with current culture rules.
        If Temp <> "" Then
            Temp = FormatDateTime(CType(Temp, Date), DateFormat.ShortDate)
        End If

        Return Temp

    End Function
#End Region

#Region "Helper funkcije za konverziju"
    ''' <summary>
    ''' True only when the partner's trimmed JIB is longer than two characters and starts with
    ''' neither "42" nor "43". A missing partner, an empty JIB, "42" or "4301…" all leave the
    ''' initial False.
    ''' </summary>
    Friend Function Partner_Nije_4243(ByVal PartnerID As Int32) As Boolean
        Partner_Nije_4243 = False

        Dim Temp As String = ""
        Dim Temp2 As String = ""
        Temp = "SELECT tblPartners.PartnerJIB AS JIB " + vbCrLf
        Temp += " FROM tblPartners " + vbCrLf
        Temp += " WHERE (tblPartners.PartnerID = @PartnerID) " + vbCrLf
        Dim myCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(Temp, AppGetDB)
        myCommand.CommandType = CommandType.Text
        Dim xPartnerID As SqlParameter = New SqlParameter("@PartnerID", SqlDbType.Int)
        xPartnerID.Value = PartnerID
        myCommand.Parameters.Add(xPartnerID)
        ' Trimming first keeps leading spaces from hiding a 42 or 43 prefix.
        Temp2 = NullToPrazno(myCommand.ExecuteScalar).Trim
        myCommand.Dispose()

        If Temp2 <> "" Then
            If Temp2.Length > 2 Then
                If Not Temp2.StartsWith("42") Then
                    If Not Temp2.StartsWith("43") Then
                        Return True
                    End If
                End If
            End If
        End If

    End Function

    Friend Function Boolean2Tiny(ByVal Ulaz As Boolean) As Int16
        If Ulaz = False Then
            Return 0
        End If
        Return 1
    End Function

    ''' <summary>
    ''' Any non-zero value, including negatives, maps to True, so a round trip through Boolean2Tiny
    ''' is exact only for 0 and 1.
    ''' </summary>
    Friend Function Tiny2Boolean(ByVal Ulaz As Int16) As Boolean
        If Ulaz = 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Codes 1, 2 and 3 map to DA, NE and *; 0 and every other value give "N/A".
    ''' </summary>
    Friend Function getRBR16(ByVal Ulaz As Int32) As String

        Select Case NullToNula(Ulaz)
            Case 0
                Return "N/A"
            Case 1
                Return "DA"
            Case 2
                Return "NE"
            Case 3
                Return "*"
            Case Else
                Return "N/A"
        End Select

    End Function

    ''' <summary>
    ''' Builds yyyy-MM-dd by zero-padding month and day; for example, the fifth of March gives
    ''' "-03-05" after the year. A two-digit year gets the "20" prefix, while other lengths are used
    ''' as they are.
    ''' </summary>
    Friend Function XMLDatum(ByVal Datum As Date) As String
        XMLDatum = ""

        If IsDBNull(Datum) Then
            XMLDatum = "2000-01-01"
        Else
            Dim G As String
            Dim M As String
            Dim D As String

            G = CType(DateAndTime.Year(Datum), String)
            M = CType(DateAndTime.Month(Datum), String)
            D = CType(DateAndTime.Day(Datum), String)

            If G.Length = 2 Then
                G = "20" + G
            End If

            If M.Length = 1 Then
                M = "0" + M
            End If

            If D.Length = 1 Then
                D = "0" + D
            End If

            XMLDatum = G + "-" + M + "-" + D

        End If

    End Function

    ''' <summary>
    ''' Cuts value to at most maxDuzina characters, so ("ABCDEF", 4) gives "ABCD" and shorter text
    ''' is unchanged. A Nothing value throws on Length.
    ''' </summary>
    Friend Function YXFisk(ByVal value As String, ByVal maxDuzina As Int32) As String
        YXFisk = value
        If YXFisk.Length > maxDuzina Then
            YXFisk = YXFisk.Substring(0, maxDuzina)
        End If
    End Function

    ''' <summary>
    ''' Turns text with "." thousands and "," decimals into "." decimal form, e.g. "1.234,56"
    ''' becomes "1234.56". Dots must be removed before commas are replaced, or the new decimal point
    ''' would be stripped too.
    ''' </summary>
    Friend Function BrojUString(ByVal Ulaz As String) As String
        BrojUString = ""
        Ulaz = NullToPrazno(Ulaz)
        If Ulaz = "" Then
            BrojUString = ""
        Else
            Ulaz = Ulaz.Replace(".", "")
            Ulaz = Ulaz.Replace(",", ".")
            BrojUString = Ulaz
        End If
        Return BrojUString.Trim
    End Function

    ''' <summary>
    ''' ShortName is trimmed but compared case-sensitively, so "britenex" gets DATNALOG.
    ''' </summary>
    Friend Function GetDDDN() As String
        ' Returns a column name. Only the company whose short name is BRITENEX uses DATDOK.
        If MojaFirma.ShortName.Trim = "BRITENEX" Then
            Return "DATDOK"
        End If

        Return "DATNALOG"
    End Function

#End Region


End Module
