' Adds posting logic and lookup helpers to the form. One helper sums ledger debits for a date
' range and a two-character account suffix. Another maps two-digit codes to labels, and a third
' finds an amount by RBR in a table. Knjizi asks Printaj to fill a table, then picks a caption
' from the checked option button and, for most options, copies F07 or F09 into a new decimal
' column F17. It then hands the table and caption to GKShemaForm and shows that form over this
' one.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports System.Windows

Partial Public Class RaspodjeleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sums DUGUJE over the inclusive date range for 12- or 15-character accounts that start with
    ''' either prefix and a hyphen and end in Kanton. A 12-character account ending "09" counts for
    ''' Kanton "09". The inner join skips ledger rows with no matching project. The sum comes back
    ''' as a two-decimal string.
    ''' </summary>
    Private Function GetKanton6ica(ByVal Kanton As String, ByVal OdDat As Date, ByVal DoDat As Date) As String
        Dim IznosRBR As Decimal = 0
        Dim SQL As String = ""
        Dim myCMD As SqlClient.SqlCommand
        Dim myParam As SqlClient.SqlParameter

        SQL = "SELECT SUM(DUGUJE) AS IZNOS "
        SQL = SQL & " FROM tblGKMaster "
        SQL = SQL & " INNER JOIN tblProjects ON tblProjects.ProjectID=tblGKMaster.ProjectID "
        SQL = SQL & " WHERE DATNALOG BETWEEN @ODDAT AND @DODAT "
        SQL = SQL & " AND "
        SQL = SQL & "( "
        SQL = SQL & "    KONTO LIKE '614114-%' " & " "
        SQL = SQL & " OR KONTO LIKE '614141-%' " & " "
        SQL = SQL & ") "
        SQL = SQL & " AND "
        SQL = SQL & "( "
        SQL = SQL & "    LEN(KONTO) =12 " & " "
        SQL = SQL & " OR LEN(KONTO) =15 " & " "
        SQL = SQL & ") "
        ' RIGHT compares exactly two characters, so a Kanton of any other length matches nothing
        ' and SUM gives NULL, which goes through NullToNula.
        SQL = SQL & " AND RIGHT(KONTO, 2)=@KANTON "

        myCMD = New SqlClient.SqlCommand(SQL, AppGetDB())
        myCMD.CommandType = CommandType.Text

        myParam = New SqlClient.SqlParameter("@ODDAT", SqlDbType.Date)
        myParam.Value = OdDat
        myCMD.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@DODAT", SqlDbType.Date)
        myParam.Value = DoDat
        myCMD.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@KANTON", SqlDbType.VarChar)
        ' A Nothing Kanton becomes an empty string, which no two-character suffix equals.
        myParam.Value = If(Kanton, "")
        myCMD.Parameters.Add(myParam)

        IznosRBR = NullToNula(myCMD.ExecuteScalar())

        myCMD.Dispose()

        GetKanton6ica = FormatNumber((IznosRBR), 2)

    End Function

    ''' <summary>
    ''' Only the exact strings "01" to "12" get their own label. Anything else, such as "1" without
    ''' the leading zero, Nothing or "13", falls to "13.NA". Each label starts with its code, so the
    ''' labels sort in code order as text.
    ''' </summary>
    Private Function GetKantonStr(ByVal RBR As String) As String
        Dim strTMP As String = ""

        Select Case RBR
            Case "01"
                strTMP = "01.USK"
            Case "02"
                strTMP = "02.PK"
            Case "03"
                strTMP = "03.TK"
            Case "04"
                strTMP = "04.ZDK"
            Case "05"
                strTMP = "05.BPK"
            Case "06"
                strTMP = "06.SBK"
            Case "07"
                strTMP = "07.HNK"
            Case "08"
                strTMP = "08.ZHK"
            Case "09"
                strTMP = "09.KS"
            Case "10"
                strTMP = "10.K10"
            Case "11"
                strTMP = "11.BD"
            Case "12"
                strTMP = "12.RS"
            Case Else
                strTMP = "13.NA"
        End Select

        Return strTMP

    End Function

    ''' <summary>
    ''' Scans the rows in order and returns the IZNOS of the first row whose RBR matches. Later
    ''' duplicates are ignored, and the result is 0 when no row matches or the table is empty.
    ''' </summary>
    Private Function GetRBRIznos(ByVal RBR As String, ByVal DT As DataTable) As Decimal
        Dim IZNOS As Decimal = 0

        For I As Integer = 0 To DT.Rows.Count - 1
            If DT.Rows(I)("RBR") = RBR Then
                IZNOS = DT.Rows(I)("IZNOS")
                Exit For
            End If
        Next

        Return IZNOS

    End Function


    Private Sub Knjizi()

        Dim PrijenosDT As New DataTable
        Dim I As Integer = 0
        Dim PrijenosTekst As String = ""

        ' These three options, and an unmatched option further down, end the method without
        ' opening GKShemaForm.
        If rbAAPrij.Checked Then Exit Sub
        If rbEEPrij.Checked Then Exit Sub

        If rbKantoni.Checked Then Exit Sub


        ' Printaj receives the empty table with False before any option branch runs. The branches
        ' below read F07 or F09 from whatever it fills in.
        Call Printaj(PrijenosDT, False)

        If rbZUagadjivaci.Checked Then
            PrijenosTekst = "PRIJENOS Zagađivači"

            ' Columns.Add raises an exception if the table already has a column named F17.
            PrijenosDT.Columns.Add("F17", GetType(Decimal))

            For I = 0 To PrijenosDT.Rows.Count - 1
                PrijenosDT.Rows(I)("F17") = PrijenosDT.Rows(I)("F07")
            Next

            ' AcceptChanges marks the filled F17 values as unchanged, so the table reaches
            ' GKShemaForm with no pending row changes.
            PrijenosDT.AcceptChanges()

            GoTo nastavljamo

        End If

        ' Kese is the only handled option that passes the table on without an F17 column.
        If rbKese.Checked Then
            PrijenosTekst = "PRIJENOS Kese"
            GoTo nastavljamo
        End If


        If rbAARasp.Checked Then
            PrijenosTekst = "PRIJENOS AA"

            ' AA and EE fill F17 from F09, while the other options use F07.
            PrijenosDT.Columns.Add("F17", GetType(Decimal))

            For I = 0 To PrijenosDT.Rows.Count - 1
                PrijenosDT.Rows(I)("F17") = PrijenosDT.Rows(I)("F09")
            Next

            PrijenosDT.AcceptChanges()

            GoTo nastavljamo
        End If

        If rbEERasp.Checked Then
            PrijenosTekst = "PRIJENOS EE"

            PrijenosDT.Columns.Add("F17", GetType(Decimal))

            For I = 0 To PrijenosDT.Rows.Count - 1
                PrijenosDT.Rows(I)("F17") = PrijenosDT.Rows(I)("F09")
            Next

            PrijenosDT.AcceptChanges()

            GoTo nastavljamo
        End If

        If rbBAT.Checked Then
            PrijenosTekst = "PRIJENOS BAT"

            PrijenosDT.Columns.Add("F17", GetType(Decimal))

            For I = 0 To PrijenosDT.Rows.Count - 1
                PrijenosDT.Rows(I)("F17") = PrijenosDT.Rows(I)("F07")
            Next

            PrijenosDT.AcceptChanges()

            GoTo nastavljamo
        End If

        If rbGUM.Checked Then
            PrijenosTekst = "PRIJENOS GUM"

            PrijenosDT.Columns.Add("F17", GetType(Decimal))

            For I = 0 To PrijenosDT.Rows.Count - 1
                PrijenosDT.Rows(I)("F17") = PrijenosDT.Rows(I)("F07")
            Next

            PrijenosDT.AcceptChanges()

            GoTo nastavljamo
        End If

        If rbULJA.Checked Then
            PrijenosTekst = "PRIJENOS ULJA"

            PrijenosDT.Columns.Add("F17", GetType(Decimal))

            For I = 0 To PrijenosDT.Rows.Count - 1
                PrijenosDT.Rows(I)("F17") = PrijenosDT.Rows(I)("F07")
            Next

            PrijenosDT.AcceptChanges()

            GoTo nastavljamo
        End If


        If rbVOZ.Checked Then
            PrijenosTekst = "PRIJENOS VOZ"

            PrijenosDT.Columns.Add("F17", GetType(Decimal))

            For I = 0 To PrijenosDT.Rows.Count - 1
                PrijenosDT.Rows(I)("F17") = PrijenosDT.Rows(I)("F07")
            Next

            PrijenosDT.AcceptChanges()

            GoTo nastavljamo
        End If

        ' Reached only when no handled option is checked, because each handled branch jumps past
        ' this point to nastavljamo.
        MsgBox("Ne postoji KNJIŽENJE za odabranu opciju.")
        Exit Sub
nastavljamo:

        ' Any exception from closing the form is swallowed, so a form that was never open does not
        ' stop the handoff.
        Try
            GKShemaForm.Close()
        Catch ex As Exception

        End Try


        ' The owner, table and caption are all set before Show, so GKShemaForm has them when it
        ' opens.
        GKShemaForm.Owner = Me
        GKShemaForm.myPrijenosDT = PrijenosDT
        GKShemaForm.myPrijenosTekst = PrijenosTekst
        GKShemaForm.Show()
        GKShemaForm.BringToFront()

        PrijenosDT.Dispose()

    End Sub


End Class
