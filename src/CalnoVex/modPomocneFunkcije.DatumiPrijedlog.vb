' Turns preset date-range choices, voucher numbering, feature checks and code-to-label lookups
' into values for the rest of the program. DatumiPrijedlog_CBO builds eight lettered captions A to
' H, and DatumiPrijedlog_Vrati takes the index of one of those entries and works out its start and
' end dates from the current clock. DatumiPrijedlog_Vrati and PredloziSljedeciBrojNaloga both
' query dbo.tblGKMaster through the connection returned by AppGetDB. MozelKreditModul reads the
' Krediti column of dbo.tblProjects, and the other functions consult global lists or return fixed
' text.
Imports System.Data.SqlClient

Partial Module modPomocneFunkcije

    ''' <summary>
    ''' The array position of each caption is the MyIndex that DatumiPrijedlog_Vrati expects, so A
    ''' is 0 and H is 7; reordering one breaks the other.
    ''' </summary>
    Friend Function DatumiPrijedlog_CBO() As String()
        Return New String() {"A. " & LoadRes(774, -1), "B. " & LoadRes(775, -1), "C. " & LoadRes(776, -1), "D. " & LoadRes(777, -1), "E. " & LoadRes(778, -1), "F. " & LoadRes(779, -1), "G. " & LoadRes(780, -1), "H. " & LoadRes(781, -1)}
    End Function

    ''' <summary>
    ''' Both dates are computed for the chosen preset, then Koji picks one: 0 returns the start and
    ''' any other value returns the end. An index outside 0 to 7 leaves both dates at the Date
    ''' default.
    ''' </summary>
    Friend Function DatumiPrijedlog_Vrati(ByVal MyIndex As Integer, ByVal Koji As Integer) As Date
        Dim MyDatum0 As Date
        Dim MyDatum1 As Date
        Dim M As Integer = DateAndTime.Year(Date.Now)
        Dim N As Integer = DateAndTime.Month(Date.Now)
        Dim MyMin As Date
        Dim MyTmp As String = ""
        Dim MyRDR As SqlDataReader
        Dim MyVraceno As Date

        Select Case MyIndex
            Case 0
                ' Date strings are built day first, then month, then year, and CDate parses them
                ' with the current culture; the FormatDateTime round trip yields a date with no
                ' time part.
                MyDatum0 = CDate(FormatDateTime("1/" & N & "/" & M, DateFormat.ShortDate))
                Select Case N
                    Case 1, 3, 5, 7, 8, 10, 12
                        MyDatum1 = CDate(FormatDateTime("31/" & N & "/" & M, DateFormat.ShortDate))
                    Case 4, 6, 9, 11
                        MyDatum1 = CDate(FormatDateTime("30/" & N & "/" & M, DateFormat.ShortDate))
                    Case 2
                        ' Any year divisible by 4 gets 29 February, so in 2024 the range ends on
                        ' 29/2/2024.
                        If M Mod 4 = 0 Then
                            MyDatum1 = CDate(FormatDateTime("29/" & N & "/" & M, DateFormat.ShortDate))
                        Else : MyDatum1 = CDate(FormatDateTime("28/" & N & "/" & M, DateFormat.ShortDate))
                        End If
                End Select

            ' The range runs from 1 January of this year up to today, with the time of day
            ' dropped.
            Case 1
                MyDatum0 = CDate("01/01/" & DateAndTime.Year(Date.Now))
                MyDatum0 = CDate(FormatDateTime(MyDatum0, DateFormat.ShortDate))
                MyDatum1 = CDate(FormatDateTime(Date.Now, DateFormat.ShortDate))

            Case 2
                ' January rolls back to December of the previous year. In January 2025 this gives
                ' 1/12/2024 to 31/12/2024.
                If N = 1 Then
                    N = 12
                    M = M - 1
                Else
                    N = N - 1
                End If
                MyDatum0 = CDate(FormatDateTime("1/" & N & "/" & M, DateFormat.ShortDate))
                Select Case N
                    Case 1, 3, 5, 7, 8, 10, 12
                        MyDatum1 = CDate(FormatDateTime("31/" & N & "/" & M, DateFormat.ShortDate))
                    Case 4, 6, 9, 11
                        MyDatum1 = CDate(FormatDateTime("30/" & N & "/" & M, DateFormat.ShortDate))
                    Case 2
                        If M Mod 4 = 0 Then
                            MyDatum1 = CDate(FormatDateTime("29/" & N & "/" & M, DateFormat.ShortDate))
                        Else
                            MyDatum1 = CDate(FormatDateTime("28/" & N & "/" & M, DateFormat.ShortDate))
                        End If
                End Select

            Case 3
                ' The whole previous calendar year, from 1/1 to 31/12 of M - 1.
                MyDatum0 = CDate(FormatDateTime("1/1/" & M - 1, DateFormat.ShortDate))
                MyDatum1 = CDate(FormatDateTime("31/12/" & M - 1, DateFormat.ShortDate))

            Case 4
                ' This is the fallback start when the table is empty, because MIN then returns
                ' NULL and the assignment in the loop is skipped.
                MyMin = CDate("1/1/2000")
                MyTmp = "SELECT MIN(DATDOK) AS MYDATE FROM dbo.tblGKMaster"
                Dim MyCMD As SqlCommand
                MyCMD = New SqlCommand(MyTmp, AppGetDB)
                MyCMD.CommandType = CommandType.Text
                MyRDR = MyCMD.ExecuteReader()
                MyCMD.Dispose()
                ' MIN without GROUP BY returns exactly one row, so this loop runs once.
                While MyRDR.Read()
                    If Not IsDBNull(MyRDR("MYDATE")) Then MyMin = CDate(MyRDR("MYDATE"))
                End While
                MyRDR.Close()
                MyDatum0 = CDate(FormatDateTime(MyMin, DateFormat.ShortDate))
                MyDatum1 = CDate(FormatDateTime(Date.Now, DateFormat.ShortDate))

            Case 5
                ' Same earliest-date lookup as case 4, but the range ends on 31 December of last
                ' year instead of today.
                MyMin = CDate("1/1/2000")
                MyTmp = "SELECT MIN(DATDOK) AS MYDATE FROM dbo.tblGKMaster"
                Dim MyCMD As SqlCommand
                MyCMD = New SqlCommand(MyTmp, AppGetDB)
                MyCMD.CommandType = CommandType.Text
                MyRDR = MyCMD.ExecuteReader()
                MyCMD.Dispose()
                While MyRDR.Read()
                    If Not IsDBNull(MyRDR("MYDATE")) Then MyMin = CDate(MyRDR("MYDATE"))
                End While
                MyRDR.Close()
                MyDatum0 = CDate(FormatDateTime(MyMin, DateFormat.ShortDate))
                MyDatum1 = CDate(FormatDateTime("31/12/" & M - 1, DateFormat.ShortDate))

            Case 6
                ' The current quarter. Month 5, for example, falls in 4, 5, 6, giving 1/4 to 30/6
                ' of this year.
                Select Case N
                    Case 1, 2, 3
                        MyDatum0 = CDate(FormatDateTime("1/1/" & M, DateFormat.ShortDate))
                        MyDatum1 = CDate(FormatDateTime("31/3/" & M, DateFormat.ShortDate))
                    Case 4, 5, 6
                        MyDatum0 = CDate(FormatDateTime("1/4/" & M, DateFormat.ShortDate))
                        MyDatum1 = CDate(FormatDateTime("30/6/" & M, DateFormat.ShortDate))
                    Case 7, 8, 9
                        MyDatum0 = CDate(FormatDateTime("1/7/" & M, DateFormat.ShortDate))
                        MyDatum1 = CDate(FormatDateTime("30/9/" & M, DateFormat.ShortDate))
                    Case 10, 11, 12
                        MyDatum0 = CDate(FormatDateTime("1/10/" & M, DateFormat.ShortDate))
                        MyDatum1 = CDate(FormatDateTime("31/12/" & M, DateFormat.ShortDate))
                End Select

            Case 7
                ' The previous quarter. Months 1 to 3 roll back to October through December of the
                ' previous year.
                Select Case N
                    Case 1, 2, 3
                        MyDatum0 = CDate(FormatDateTime("1/10/" & M - 1, DateFormat.ShortDate))
                        MyDatum1 = CDate(FormatDateTime("31/12/" & M - 1, DateFormat.ShortDate))
                    Case 4, 5, 6
                        MyDatum0 = CDate(FormatDateTime("1/1/" & M, DateFormat.ShortDate))
                        MyDatum1 = CDate(FormatDateTime("31/3/" & M, DateFormat.ShortDate))
                    Case 7, 8, 9
                        MyDatum0 = CDate(FormatDateTime("1/4/" & M, DateFormat.ShortDate))
                        MyDatum1 = CDate(FormatDateTime("30/6/" & M, DateFormat.ShortDate))
                    Case 10, 11, 12
                        MyDatum0 = CDate(FormatDateTime("1/7/" & M, DateFormat.ShortDate))
                        MyDatum1 = CDate(FormatDateTime("30/9/" & M, DateFormat.ShortDate))
                End Select
        End Select
        If Koji = 0 Then
            MyVraceno = MyDatum0
        Else
            MyVraceno = MyDatum1
        End If
        Return MyVraceno
    End Function

    ''' <summary>
    ''' Suggests the next NALOG number within one VNID: the current maximum plus one. A null VN is
    ''' sent as an empty string.
    ''' </summary>
    Friend Function PredloziSljedeciBrojNaloga(ByVal VN As String) As Integer
        Dim MyMax As Integer = 0
        Dim MyTemp As String = ""
        MyTemp = "SELECT MAX(NALOG) AS MMAX FROM dbo.tblGKMaster WHERE VNID=@VN"
        Dim MyCMD As SqlCommand
        Dim MyRDR As SqlDataReader
        MyCMD = New SqlCommand(MyTemp, AppGetDB)
        MyCMD.CommandType = CommandType.Text
        MyCMD.Parameters.AddWithValue("@VN", If(VN, ""))
        MyRDR = MyCMD.ExecuteReader
        MyCMD.Dispose()
        ' MAX returns one row even with no matches, and its value is passed through NullToNula
        ' before CInt. If no row is read, MyMax stays 0 and the result is 1. A maximum of 41 gives
        ' 42.
        While MyRDR.Read()
            MyMax = CInt(NullToNula(MyRDR(0)))
        End While
        MyRDR.Close()
        MyMax = MyMax + 1
        Return MyMax
    End Function

    Friend Function MozelMonitoringModul()
        ' True only when the company's OnLineFirma value is not in gNIZMonitoringNeTreba, since
        ' IndexOf returns -1 when nothing is found.
        If gNIZMonitoringNeTreba.IndexOf(MojaFirma.OnLineFirma) = -1 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Vrsta selects how the Krediti flag is found: 0 reaches the project through a tender's
    ''' ProjectID, 1 reads the project directly, and 2 checks a global list without touching the
    ''' database.
    ''' </summary>
    Friend Function MozelKreditModul(ByVal ID As String, ByVal Vrsta As Integer)
        Dim MyTmp As String = ""
        Dim M As Integer = 0
        Dim MyVraceno As Boolean = False

        If Vrsta = 0 Then MyTmp = "SELECT dbo.tblProjects.Krediti FROM dbo.tblTenderi INNER JOIN dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID WHERE dbo.tblTenderi.TenderID=@ID"
        If Vrsta = 1 Then MyTmp = "SELECT Krediti FROM dbo.tblProjects WHERE ProjectID=@ID"
        If Vrsta = 2 Then
            ' For Vrsta 2 the result depends only on whether MojaFirma.ShortName is in
            ' gNIZFirmiKrediti.
            If gNIZFirmiKrediti.IndexOf(MojaFirma.ShortName) = -1 Then Return False Else Return True
        End If
        Dim MyCMD As SqlCommand
        MyCMD = New SqlCommand(MyTmp, AppGetDB)
        MyCMD.CommandType = CommandType.Text
        MyCMD.Parameters.AddWithValue("@ID", If(ID, ""))
        ' The single Krediti value is passed through NullToNula before being stored in M.
        M = NullToNula(MyCMD.ExecuteScalar)
        MyCMD.Dispose()
        ' Any nonzero Krediti counts as enabled.
        If M <> 0 Then MyVraceno = True Else MyVraceno = False
        Return MyVraceno
    End Function

    ''' <summary>
    ''' Codes 0 to 6 map to resource entries 867 to 873 in order; any other code returns an empty
    ''' string.
    ''' </summary>
    Friend Function VratiVrstuObracuna(ByVal Vrsta As Integer) As String
        Dim MyVraceno As String = ""
        Select Case Vrsta
            Case 0
                MyVraceno = LoadRes(867, -1)
            Case 1
                MyVraceno = LoadRes(868, -1)
            Case 2
                MyVraceno = LoadRes(869, -1)
            Case 3
                MyVraceno = LoadRes(870, -1)
            Case 4
                MyVraceno = LoadRes(871, -1)
            Case 5
                MyVraceno = LoadRes(872, -1)
            Case 6
                MyVraceno = LoadRes(873, -1)
        End Select
        Return MyVraceno
    End Function

    ''' <summary>
    ''' Codes 0 to 2 map to fixed English method names that are not loaded through LoadRes; any
    ''' other code returns an empty string.
    ''' </summary>
    Friend Function VratiMetod(ByVal Vrsta As Integer) As String
        Dim MyVraceno As String = ""
        Select Case Vrsta
            Case 0
                MyVraceno = "Declining Balance"
            Case 1
                MyVraceno = "Simple"
            Case 2
                MyVraceno = "Flat"
        End Select
        Return MyVraceno
    End Function

End Module
