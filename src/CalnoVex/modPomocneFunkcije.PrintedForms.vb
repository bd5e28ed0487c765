' Helpers for printed forms. They check whether the current firm is in the pivot list, lay strings
' out as pipe-separated boxes, pad single characters with a zero, show a message in Notepad, read
' and write AppNo in tblSingles, and compute monthly payroll figures. The DP_ functions all run
' synchronous queries on the AppGetDB connection. They filter payroll headers by the year and
' month of the given date and by DIO = 1, so DP_BrojZaposlenih's count matches the rows
' DP_ProsjecnaPlaca sums.
Imports System.IO
Imports System.Data.SqlClient

Partial Module modPomocneFunkcije
    Friend Function MozelPivotModul() As Boolean
        ' Returns True only when the current firm's ShortName is found in gNizFirmiPivot.
        If gNizFirmiPivot.IndexOf(SinglesStuff.MojaFirma.ShortName) = -1 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Wraps every character in pipes, so "AB" becomes "|A|B|". An empty input, or Nothing (which
    ''' VB compares equal to ""), returns "".
    ''' </summary>
    Friend Function Kucice(ByVal ulaz As String) As String
        Dim IzlazS As String = ""
        If ulaz = "" Then Return IzlazS
        Dim v As Integer = 0
        For v = 0 To ulaz.Length - 1
            IzlazS += "|" & ulaz.Substring(v, 1)
        Next
        IzlazS += "|"
        Return IzlazS
    End Function

    Friend Function MyNotePad(Poruka As String)
        Dim MyFile As String = Path.GetTempPath & "Log.txt"
        Dim FF As Integer = FreeFile()
        ' Any earlier log is deleted first so Notepad shows only this message.
        If File.Exists(MyFile) = True Then
            Try
                File.Delete(MyFile)
            Catch ex As Exception
                MyFile = Path.GetTempPath & "Log.txt"
            End Try
        End If
        Try
            ' OpenMode.Output creates or truncates the file, so the message replaces any prior
            ' content.
            FileOpen(FF, MyFile, OpenMode.Output)
        Catch ex As Exception
            MsgBox("Could not make Error file in Temp folder")
            Exit Function
        End Try
        PrintLine(FF, Poruka)
        FileClose(FF)
        ' Waits briefly after closing the file before Notepad is started on it.
        System.Threading.Thread.Sleep(100)
        Dim MyProcess As New System.Diagnostics.Process
        Try
            MyProcess.StartInfo.FileName = "notepad"
            MyProcess.StartInfo.Arguments = MyFile
            MyProcess.Start()
        Catch ex As Exception
            MsgBox("Error file created in temp folder but Could not be opened.")
        Finally
            ' Close and Dispose free this Process object's resources; they do not end the Notepad
            ' window already launched.
            MyProcess.Close()
            MyProcess.Dispose()
        End Try
    End Function

    Friend Function AppNo_Get() As String
        Dim izlaz As String = ""
        Dim mstring As String = ""
        ' Reads AppNo from whichever row TOP 1 returns; a missing row or NULL value goes through
        ' NullToPrazno.
        mstring = "SELECT TOP 1 AppNo FROM dbo.tblSingles"
        Dim mcommand As New SqlCommand(mstring, AppGetDB)
        mcommand.CommandType = CommandType.Text
        izlaz = NullToPrazno(mcommand.ExecuteScalar)
        mcommand.Dispose()
        Return izlaz
    End Function

    Friend Sub AppNo_Set(AppNo As String)
        Dim mstring As String = ""
        ' With no WHERE clause, every row of tblSingles receives the new AppNo.
        mstring = "UPDATE dbo.tblSingles SET AppNo=@AppNo"
        Dim mcommand As New SqlCommand(mstring, AppGetDB)
        mcommand.CommandType = CommandType.Text
        ' The parameter is declared as NVarChar of length 16.
        Dim prm As New SqlParameter("@AppNo", SqlDbType.NVarChar, 16)
        prm.Value = AppNo
        mcommand.Parameters.Add(prm)
        mcommand.ExecuteNonQuery()
        mcommand.Dispose()
    End Sub

    ''' <summary>
    ''' Same output as Kucice, but the empty check goes through NullToPrazno; "xy" gives "|x|y|".
    ''' </summary>
    Friend Function Boxiraj(ByVal Ulaz As String) As String
        Dim Izlaz As String = ""
        Dim v As Integer = 0
        If NullToPrazno(Ulaz) = "" Then
            Izlaz = ""
        Else
            For v = 0 To Ulaz.Length - 1
                Izlaz += "|" & Ulaz.Substring(v, 1)
            Next
            Izlaz += "|"
        End If
        Return Izlaz
    End Function

    ''' <summary>
    ''' Left-pads only one-character input, so "5" becomes "05", while "12" and longer values are
    ''' unchanged and empty input gives "".
    ''' </summary>
    Friend Function DodajNulu(ByVal Ulaz As String) As String
        Dim Izlaz As String = ""
        If NullToPrazno(Ulaz) = "" Then
            Izlaz = ""
        Else
            If Ulaz.Length = 1 Then
                Izlaz = "0" & Ulaz
            Else
                Izlaz = Ulaz
            End If
        End If
        Return Izlaz
    End Function


    Friend Function DP_BrojZaposlenih(ByVal DoDat As Date) As Integer
        Dim izlaz As Integer = 0
        Dim mstring As String = ""
        ' Only the month and year of DoDat are used, so any day in March gives MJESEC = 3.
        Dim mMjesec As Integer = Month(DoDat)
        Dim mGodina As Integer = Year(DoDat)
        ' Counts payroll line rows (PLSID) joined to headers of that month with DIO = 1; no rows
        ' gives 0 via NullToNula.
        mstring = "SELECT COUNT(dbo.tblNewPlaSta_FBIH.PLSID) AS BROJ "
        mstring += " FROM dbo.tblNewPlaZag_FBIH INNER JOIN "
        mstring += " dbo.tblNewPlaSta_FBIH ON dbo.tblNewPlaZag_FBIH.PLZID = dbo.tblNewPlaSta_FBIH.PLZID "
        mstring += " WHERE (dbo.tblNewPlaZag_FBIH.GODINA = " & CStr(mGodina) & ") AND (dbo.tblNewPlaZag_FBIH.MJESEC = " & CStr(mMjesec) & ") AND (dbo.tblNewPlaZag_FBIH.DIO = 1) "

        Dim mcommand As New SqlCommand(mstring, AppGetDB)
        mcommand.CommandType = CommandType.Text
        izlaz = CInt(NullToNula(mcommand.ExecuteScalar))
        mcommand.Dispose()
        Return izlaz
    End Function

    Friend Function DP_KvalifikacionaStruktura(ByVal DoDat As Date) As String
        Dim Izlaz As String = ""
        Dim MyString As String = ""
        Dim MyCommand As SqlCommand
        Dim mMjesec As Integer = Month(DoDat)
        Dim mGodina As Integer = Year(DoDat)
        ' Groups joined payroll lines by StrucnaSprema. An employee appearing on several lines is
        ' counted once per line, and NULL qualifications form their own group shown with an empty
        ' label.
        MyString = "SELECT ISNULL(dbo.tblUsers.StrucnaSprema,N'') AS StrucnaSprema, COUNT(dbo.tblUsers.UserID) AS BROJ "
        MyString += " FROM dbo.tblNewPlaZag_FBIH INNER JOIN "
        MyString += " dbo.tblNewPlaSta_FBIH ON dbo.tblNewPlaZag_FBIH.PLZID = dbo.tblNewPlaSta_FBIH.PLZID INNER JOIN "
        MyString += " dbo.tblUsers ON dbo.tblNewPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID "
        MyString += " WHERE (dbo.tblNewPlaZag_FBIH.GODINA = " & CStr(mGodina) & ") AND (dbo.tblNewPlaZag_FBIH.MJESEC = " & CStr(mMjesec) & ") AND (dbo.tblNewPlaZag_FBIH.DIO = 1) "
        MyString += " GROUP BY dbo.tblUsers.StrucnaSprema "
        MyCommand = New SqlCommand(MyString, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        Dim mReader As SqlDataReader = MyCommand.ExecuteReader
        Do While mReader.Read
            ' Builds "label:count" pairs joined by ", ", e.g. "A:4, B:2"; no rows returns "".
            If Izlaz = "" Then
                Izlaz = mReader!StrucnaSprema & ":" & mReader!BROJ
            Else
                Izlaz = Izlaz & ", " & mReader!StrucnaSprema & ":" & mReader!BROJ
            End If
        Loop
        mReader.Close()
        MyCommand.Dispose()
        Return Izlaz
    End Function

    Friend Function DP_ProsjecnaPlaca(ByVal DoDat As Date, ByVal BrojZaposlenih As Integer) As String
        Dim izlaz As String = ""
        Dim mstring As String = ""
        Dim mMjesec As Integer = Month(DoDat)
        Dim mGodina As Integer = Year(DoDat)
        Dim mUkupanIznos As Double = 0
        ' Sums NETO over the same rows that DP_BrojZaposlenih counts.
        mstring = "SELECT SUM(dbo.tblNewPlaSta_FBIH.NETO) AS IZNOS "
        mstring += " FROM dbo.tblNewPlaZag_FBIH INNER JOIN "
        mstring += " dbo.tblNewPlaSta_FBIH ON dbo.tblNewPlaZag_FBIH.PLZID = dbo.tblNewPlaSta_FBIH.PLZID "
        mstring += " WHERE (dbo.tblNewPlaZag_FBIH.GODINA = " & CStr(mGodina) & ") AND (dbo.tblNewPlaZag_FBIH.MJESEC = " & CStr(mMjesec) & ") AND (dbo.tblNewPlaZag_FBIH.DIO = 1) "

        Dim mcommand As New SqlCommand(mstring, AppGetDB)
        mcommand.CommandType = CommandType.Text
        mUkupanIznos = NullToNula(mcommand.ExecuteScalar)
        mcommand.Dispose()
        ' A zero headcount yields a formatted 0 instead of dividing.
        If BrojZaposlenih = 0 Then
            izlaz = FormatNumber(0, 2)
        Else
            ' E.g. a total of 3000 over 4 employees gives 750 formatted with two decimals in the
            ' current culture.
            izlaz = FormatNumber(mUkupanIznos / BrojZaposlenih, 2)
        End If
        Return izlaz
    End Function


End Module
