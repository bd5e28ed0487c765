' Writes one posting line to the general ledger through the stored procedure GKMasterNew on the
' shared AppGetDB connection. When a TenderID is given, it first reads ObrJedID, TrosakID and
' AktivnostID from tblTenderi, and the IzvorID of that tender's highest-Posto row from
' tblTenderiPosto. A positive UpisaniIzvorID then replaces the looked-up IzvorID. A line whose
' debit and credit are both zero is skipped before any database work.
Imports System.Data.SqlClient

Partial Public Class UgovoriODForm
    Inherits System.Windows.Forms.Form

    Private Sub SnimiStavku(ByVal NALOG As Integer, ByVal KONTO As String, ByVal DUGUJE As Double, ByVal POTRAZUJE As Double, ByVal PARTNER As Integer, ByVal PROJECTID As Integer, ByVal DatDok As Date, ByVal DatNalog As Date, Optional ByVal TenderID As Integer = 0, Optional ByVal DodatniOpis As String = "", Optional ByVal UpisanaNapomena As String = "", Optional UpisaniIzvorID As Integer = 0)
        Dim Dok As SqlCommand
        Dim Reader As SqlDataReader
        Dim Par As SqlParameter
        Dim A As String = ""
        Dim IDNALOGA As Integer
        Dim ObrJedID As Integer = 1
        Dim TrosakID As Integer = 0
        Dim AktivnostID As Integer = 0
        Dim IzvorID As Integer = 0
        Dim Napomena As String = ""

        If DUGUJE = 0 And POTRAZUJE = 0 Then Exit Sub

        ' The note is either the resource text or the supplied note, always followed by a space
        ' and DodatniOpis, e.g. "Advance" plus "May" gives "Advance May"; @OPISLOC holds at most
        ' 64 characters.
        If UpisanaNapomena = "" Then
            Napomena = JeziciStuff.LoadRes(911, -1) & " " & DodatniOpis
        Else
            Napomena = UpisanaNapomena & " " & DodatniOpis
        End If

        ' If no tender row matches, the defaults stay in place: ObrJedID 1, TrosakID 0 and
        ' AktivnostID 0.
        If TenderID <> 0 Then
            A = "SELECT ObrJedID, TrosakID, AktivnostID " + vbCrLf
            A = A & " FROM dbo.tblTenderi " & vbCrLf
            A = A & " WHERE (TenderID = " & TenderID & ") " & vbCrLf
            Dok = New SqlCommand(A, AppGetDB)
            Dok.CommandType = CommandType.Text
            Reader = Dok.ExecuteReader
            ' If several rows matched, the values of the last row read would be the ones kept.
            While Reader.Read
                ObrJedID = NullToNula(Reader.Item("ObrJedID"))
                TrosakID = NullToNula(Reader.Item("TrosakID"))
                AktivnostID = NullToNula(Reader.Item("AktivnostID"))
            End While
            ' The reader is closed before the next command on the same connection, since a
            ' connection allows only one open reader unless MARS is enabled.
            Reader.Close()
            Dok.Dispose()

            ' TOP 1 with ORDER BY Posto DESC picks the source with the largest share, e.g. shares
            ' 30 and 70 yield the IzvorID of the 70 row.
            A = " SELECT TOP 1 IzvorID " + vbCrLf
            A = A & " FROM dbo.tblTenderiPosto " & vbCrLf
            A = A & " WHERE (TenderID = " & TenderID & ") " & vbCrLf
            A = A & " ORDER BY Posto DESC " & vbCrLf
            Dok = New SqlCommand(A, AppGetDB)
            Dok.CommandType = CommandType.Text
            IzvorID = NullToNula(Dok.ExecuteScalar)
            Dok.Dispose()
        End If

        ' A zero or negative UpisaniIzvorID keeps whatever the tender lookup returned.
        If UpisaniIzvorID > 0 Then
            IzvorID = UpisaniIzvorID
        End If

        ' This also catches a tender row whose ObrJedID came back as 0, so the procedure never
        ' receives 0 here.
        If ObrJedID = 0 Then ObrJedID = 1
        A = "GKMasterNew"
        Dok = New SqlCommand(A, AppGetDB)
        Dok.CommandType = CommandType.StoredProcedure

        ' @ID is declared as output, but its value is not read after execution.
        Par = New SqlParameter("@ID", SqlDbType.Int)
        Par.Direction = ParameterDirection.Output
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        Par.Value = VN
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@NALOG", SqlDbType.Int)
        Par.Value = NALOG
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
        Par.Value = DatNalog
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
        Par.Value = KONTO
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@ProjectID", SqlDbType.Int)
        Par.Value = PROJECTID
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@PartnerID", SqlDbType.Int)
        Par.Value = PARTNER
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
        Par.Value = NALOG
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
        Par.Value = DatDok
        Dok.Parameters.Add(Par)

        ' Both amounts pass through FormatNumber with two decimal places before being sent.
        Par = New SqlParameter("@DUGUJE", SqlDbType.Float)
        Par.Value = FormatNumber(DUGUJE, 2)
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
        Par.Value = FormatNumber(POTRAZUJE, 2)
        Dok.Parameters.Add(Par)

        ' The VAT amounts, @PROTUKONTO, @TRANS, @Knjizeno, @SOE and @PDVPovrat are fixed at zero
        ' or empty, so every line written here carries the same flags.
        Par = New SqlParameter("@PDVDa", SqlDbType.Float)
        Par.Value = 0
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@PDVNe", SqlDbType.Float)
        Par.Value = 0
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
        Par.Value = Napomena
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
        Par.Value = ""
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@TRANS", SqlDbType.Int)
        Par.Value = 0
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@IzvorID", SqlDbType.Int)
        Par.Value = IzvorID
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@UgovorID", SqlDbType.Int)
        Par.Value = TenderID
        Dok.Parameters.Add(Par)

        ' The English description is always the fixed text "Salaries ", while @OPISLOC carries the
        ' composed note.
        Par = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
        Par.Value = "Salaries "
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@TrosakID", SqlDbType.Int)
        Par.Value = TrosakID
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@AktivnostID", SqlDbType.Int)
        Par.Value = AktivnostID
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@Knjizeno", SqlDbType.Bit)
        Par.Value = 0
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@SOE", SqlDbType.Bit)
        Par.Value = 0
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@ObrJedID", SqlDbType.Int)
        Par.Value = ObrJedID
        Dok.Parameters.Add(Par)

        Par = New SqlParameter("@PDVPovrat", SqlDbType.Bit)
        Par.Value = 0
        Dok.Parameters.Add(Par)

        ' The procedure runs once per call, and database exceptions are not caught here, so they
        ' reach the caller.
        Dok.ExecuteNonQuery()
        Dok.Dispose()

    End Sub

End Class
