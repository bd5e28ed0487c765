' Shows the values recorded against signed, non-cancelled contracts of project 9 in a DevExpress
' pivot grid, read from SQL Server and narrowed by MyPosiljalac to type names starting with A, B
' or C. On load the saved grid layout is restored, captions are set, and PopulatePG queries and
' binds the data. In mode A, PopulatePG also adds one "Total" row per contract, computed by
' GetTotal. The EUR button switches MyCurrency and re-runs PopulatePG, which divides amounts by
' 1.95583. Printing saves the layout and opens a ribbon preview with a header and footer.
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient

Public Class PivotSMEFrom

    ''' <summary>
    ''' Layout file in the user's Documents folder, shared by all three modes; it is written only
    ''' when printing and read on load if it exists.
    ''' </summary>
    Dim putDoXML As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\CalnoVex_Pivot02_PG.xml"
    ''' <summary>
    ''' Must be set before the form loads, because Resursi and PopulatePG read it at that point;
    ''' values other than A, B or C match no Case below.
    ''' </summary>
    Friend MyPosiljalac As String = "A"     ' A,B, or C
    ''' <summary>
    ''' Starts as "KM" and becomes "EUR" only through cmdEUR; nothing in the form switches it back.
    ''' </summary>
    Dim MyCurrency As String = "KM"
    Private Sub PivotSMEFrom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' The saved layout is restored first, then captions are set, and only then is data bound.
        Load_State()
        Resursi()
        PopulatePG()

        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PostaviVelicinuForme()


    End Sub

    Private Sub PostaviVelicinuForme()
        ' Sizes the form to the primary screen's working area, minus 40 pixels of width and 100 of
        ' height, and centres it.
        Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        StartPosition = FormStartPosition.CenterScreen
    End Sub

    ''' <summary>
    ''' Builds one query from the language and MyPosiljalac, fills a DataTable, converts amounts to
    ''' EUR if needed, adds Total rows in mode A, sets the grand-total options and binds the table
    ''' to PG.
    ''' </summary>
    Private Sub PopulatePG()

        Dim MyQuery As String = ""
        Dim cmd As SqlCommand
        Dim dt As DataTable
        Dim adr As DataRow

        Dim MyRedova As Integer = 0
        Dim MyTotalValue As Double = 0

        '*************************************************************************************** select
        If UserStuff.CurrentUser.Language = "English" Then
            ' English queries show NazivEng/TipNazivEng; every branch filters on the first letter
            ' of TipNazivEng, so the rows chosen do not depend on the language.
            Select Case MyPosiljalac
                Case "A"
                    MyQuery = "SELECT CAST(dbo.tblTenderi.TenderID AS nvarchar) + N' - ' + dbo.tblTenderi.NazivEng AS Contract, dbo.tblTipDefinicije.TipNazivEng AS Type,  " & _
                            " dbo.tblTipPodaci.Broj AS Value "
                    MyQuery = MyQuery & " FROM dbo.tblTenderi INNER JOIN " & _
                             " dbo.tblTipPodaci ON dbo.tblTenderi.TenderID = dbo.tblTipPodaci.TenderID INNER JOIN " & _
                             " dbo.tblTipDefinicije ON dbo.tblTipPodaci.TipID = dbo.tblTipDefinicije.TipID "
                    MyQuery = MyQuery & " WHERE (dbo.tblTenderi.ProjectID = 9) AND (NOT (dbo.tblTenderi.SignedOn IS NULL)) AND (LEFT(dbo.tblTipDefinicije.TipNazivEng, 1) = 'A') AND (dbo.tblTenderi.Canceled IS NULL) "
                    MyQuery = MyQuery & " ORDER BY CAST(dbo.tblTenderi.TenderID AS nvarchar) + N' - ' + dbo.tblTenderi.NazivEng "
                Case "B"
                    ' Modes B and C also return the Tekst column as Value2.
                    MyQuery = "SELECT CAST(dbo.tblTenderi.TenderID AS nvarchar) + N' - ' + dbo.tblTenderi.NazivEng AS Contract, dbo.tblTipDefinicije.TipNazivEng AS Type,  " & _
                            " dbo.tblTipPodaci.Broj AS Value, dbo.tblTipPodaci.Tekst AS Value2 "
                    MyQuery = MyQuery & " FROM dbo.tblTenderi INNER JOIN " & _
                             " dbo.tblTipPodaci ON dbo.tblTenderi.TenderID = dbo.tblTipPodaci.TenderID INNER JOIN " & _
                             " dbo.tblTipDefinicije ON dbo.tblTipPodaci.TipID = dbo.tblTipDefinicije.TipID "
                    MyQuery = MyQuery & " WHERE (dbo.tblTenderi.ProjectID = 9) AND (NOT (dbo.tblTenderi.SignedOn IS NULL)) AND (LEFT(dbo.tblTipDefinicije.TipNazivEng, 1) = 'B') AND (dbo.tblTenderi.Canceled IS NULL) "
                    MyQuery = MyQuery & " ORDER BY CAST(dbo.tblTenderi.TenderID AS nvarchar) + N' - ' + dbo.tblTenderi.NazivEng "
                Case "C"
                    MyQuery = "SELECT CAST(dbo.tblTenderi.TenderID AS nvarchar) + N' - ' + dbo.tblTenderi.NazivEng AS Contract, dbo.tblTipDefinicije.TipNazivEng AS Type,  " & _
                            " dbo.tblTipPodaci.Broj AS Value, dbo.tblTipPodaci.Tekst AS Value2 "
                    MyQuery = MyQuery & " FROM dbo.tblTenderi INNER JOIN " & _
                             " dbo.tblTipPodaci ON dbo.tblTenderi.TenderID = dbo.tblTipPodaci.TenderID INNER JOIN " & _
                             " dbo.tblTipDefinicije ON dbo.tblTipPodaci.TipID = dbo.tblTipDefinicije.TipID "
                    MyQuery = MyQuery & " WHERE (dbo.tblTenderi.ProjectID = 9) AND (NOT (dbo.tblTenderi.SignedOn IS NULL)) AND (LEFT(dbo.tblTipDefinicije.TipNazivEng, 1) = 'C') AND (dbo.tblTenderi.Canceled IS NULL) "
                    MyQuery = MyQuery & " ORDER BY CAST(dbo.tblTenderi.TenderID AS nvarchar) + N' - ' + dbo.tblTenderi.NazivEng "

            End Select
        Else
            Select Case MyPosiljalac
                Case "A"
                    ' The local-language branches show NazivLoc but still ORDER BY NazivEng, so
                    ' row order follows the English contract names.
                    MyQuery = "SELECT CAST(dbo.tblTenderi.TenderID AS nvarchar) + N' - ' + dbo.tblTenderi.NazivLoc AS Contract, dbo.tblTipDefinicije.TipNazivLoc AS Type,  " & _
                            " dbo.tblTipPodaci.Broj AS Value "
                    MyQuery = MyQuery & " FROM dbo.tblTenderi INNER JOIN " & _
                             " dbo.tblTipPodaci ON dbo.tblTenderi.TenderID = dbo.tblTipPodaci.TenderID INNER JOIN " & _
                             " dbo.tblTipDefinicije ON dbo.tblTipPodaci.TipID = dbo.tblTipDefinicije.TipID "
                    MyQuery = MyQuery & " WHERE (dbo.tblTenderi.ProjectID = 9) AND (NOT (dbo.tblTenderi.SignedOn IS NULL)) AND (LEFT(dbo.tblTipDefinicije.TipNazivEng, 1) = 'A') AND (dbo.tblTenderi.Canceled IS NULL) "
                    MyQuery = MyQuery & " ORDER BY CAST(dbo.tblTenderi.TenderID AS nvarchar) + N' - ' + dbo.tblTenderi.NazivEng "
                Case "B"
                    ' Only local mode B returns TypeEng, so the EUR check below can test the
                    ' English type code instead of the local name.
                    MyQuery = "SELECT CAST(dbo.tblTenderi.TenderID AS nvarchar) + N' - ' + dbo.tblTenderi.NazivLoc AS Contract, dbo.tblTipDefinicije.TipNazivLoc AS Type,  " & _
                            " dbo.tblTipPodaci.Broj AS Value, dbo.tblTipPodaci.Tekst AS Value2, dbo.tblTipDefinicije.TipNazivEng AS TypeEng "
                    MyQuery = MyQuery & " FROM dbo.tblTenderi INNER JOIN " & _
                             " dbo.tblTipPodaci ON dbo.tblTenderi.TenderID = dbo.tblTipPodaci.TenderID INNER JOIN " & _
                             " dbo.tblTipDefinicije ON dbo.tblTipPodaci.TipID = dbo.tblTipDefinicije.TipID "
                    MyQuery = MyQuery & " WHERE (dbo.tblTenderi.ProjectID = 9) AND (NOT (dbo.tblTenderi.SignedOn IS NULL)) AND (LEFT(dbo.tblTipDefinicije.TipNazivEng, 1) = 'B') AND (dbo.tblTenderi.Canceled IS NULL) "
                    MyQuery = MyQuery & " ORDER BY CAST(dbo.tblTenderi.TenderID AS nvarchar) + N' - ' + dbo.tblTenderi.NazivEng "
                Case "C"
                    MyQuery = "SELECT CAST(dbo.tblTenderi.TenderID AS nvarchar) + N' - ' + dbo.tblTenderi.NazivLoc AS Contract, dbo.tblTipDefinicije.TipNazivLoc AS Type,  " & _
                            " dbo.tblTipPodaci.Broj AS Value, dbo.tblTipPodaci.Tekst AS Value2 "
                    MyQuery = MyQuery & " FROM dbo.tblTenderi INNER JOIN " & _
                             " dbo.tblTipPodaci ON dbo.tblTenderi.TenderID = dbo.tblTipPodaci.TenderID INNER JOIN " & _
                             " dbo.tblTipDefinicije ON dbo.tblTipPodaci.TipID = dbo.tblTipDefinicije.TipID "
                    MyQuery = MyQuery & " WHERE (dbo.tblTenderi.ProjectID = 9) AND (NOT (dbo.tblTenderi.SignedOn IS NULL)) AND (LEFT(dbo.tblTipDefinicije.TipNazivEng, 1) = 'C') AND (dbo.tblTenderi.Canceled IS NULL) "
                    MyQuery = MyQuery & " ORDER BY CAST(dbo.tblTenderi.TenderID AS nvarchar) + N' - ' + dbo.tblTenderi.NazivEng "

            End Select
        End If

        '*************************************************************************************** select

        cmd = New SqlCommand(MyQuery, AppGetDB)
        cmd.CommandType = CommandType.Text
        dt = New DataTable
        Dim da As New SqlDataAdapter(cmd)
        ' Each call re-reads raw values from the database, so repeated EUR clicks divide each
        ' value only once.
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        '*****************************************************************
        '************************************* Za EUR treba dijeliti
        Dim MyV As String
        If MyCurrency = "EUR" Then
            For MyRedova = 0 To dt.Rows.Count - 1
                ' Uses TypeEng when it exists, otherwise Type; for local modes A and C, Type holds
                ' the local name. Type names need at least two characters for Substring(0, 2).
                MyV = dt.Rows(MyRedova).Item(If(dt.Columns.Contains("TypeEng"), "TypeEng", "Type")).ToString.Substring(0, 2)
                ' Types whose code starts with B0 or B1 keep their value; every other row is
                ' divided and rounded to 2 decimals, e.g. 195.583 becomes 100.00.
                If MyV <> "B0" AndAlso MyV <> "B1" Then
                    dt.Rows(MyRedova).Item("Value") = FormatNumber(dt.Rows(MyRedova).Item("Value") / 1.95583, 2)
                End If

            Next
        End If



        '******************************************************************************************** Za koje treba total posebno
        Select Case MyPosiljalac
            Case "A"
                ' Mode A: grand totals for the value field and for rows are shown, but not for
                ' columns.
                Me.colValue.Options.ShowGrandTotal = True
                Me.PG.OptionsView.ShowColumnGrandTotals = False
                Me.PG.OptionsView.ShowRowGrandTotals = True

                If UserStuff.CurrentUser.Language = "English" Then
                    ' Lists the contracts without joining the type tables, so a contract with no
                    ' A-type rows still gets a Total row. Ordering by TenderID as text puts "10"
                    ' before "9".
                    MyQuery = "SELECT dbo.tblTenderi.TenderID, CAST(dbo.tblTenderi.TenderID AS nvarchar) + N' - ' + dbo.tblTenderi.NazivEng AS Contract  "
                    MyQuery = MyQuery & " FROM dbo.tblTenderi "
                    MyQuery = MyQuery & " WHERE      (dbo.tblTenderi.ProjectID = 9) AND (NOT (dbo.tblTenderi.SignedOn IS NULL)) AND (dbo.tblTenderi.Canceled IS NULL) "
                    MyQuery = MyQuery & " ORDER BY CAST(dbo.tblTenderi.TenderID AS nvarchar) "
                Else
                    MyQuery = "SELECT dbo.tblTenderi.TenderID, CAST(dbo.tblTenderi.TenderID AS nvarchar) + N' - ' + dbo.tblTenderi.NazivLoc AS Contract  "
                    MyQuery = MyQuery & " FROM dbo.tblTenderi "
                    MyQuery = MyQuery & " WHERE      (dbo.tblTenderi.ProjectID = 9) AND (NOT (dbo.tblTenderi.SignedOn IS NULL)) AND (dbo.tblTenderi.Canceled IS NULL) "
                    MyQuery = MyQuery & " ORDER BY CAST(dbo.tblTenderi.TenderID AS nvarchar) "
                End If
                Dim cmd1 As SqlCommand = New SqlCommand(MyQuery, AppGetDB)
                cmd1.CommandType = CommandType.Text
                Dim MyDTT As New DataTable
                Dim MyDad As New SqlDataAdapter(cmd1)
                MyDad.Fill(MyDTT)
                MyDad.Dispose()
                cmd1.Dispose()

                '********** Dodaj Total - Grand Total ne ulazi u DataSource
                For MyRedova = 0 To MyDTT.Rows.Count - 1
                    ' One extra database query per contract; GetTotal applies the EUR conversion
                    ' itself, because these rows are added after the conversion loop above.
                    MyTotalValue = GetTotal(MyDTT.Rows(MyRedova).Item("TenderID"))
                    adr = dt.NewRow()
                    ' Contract text is built the same way as in the main query for the same
                    ' language, so the Total row falls into the same pivot row as that contract's
                    ' other values.
                    adr.Item("Contract") = MyDTT.Rows(MyRedova).Item("Contract")
                    adr.Item("Type") = "Total"
                    ' GetTotal returns a Double, while converted rows above get the String that
                    ' FormatNumber returns.
                    adr.Item("Value") = MyTotalValue

                    dt.Rows.Add(adr)
                Next

                MyDTT.Dispose()
            ' Mode B: grand totals for the value field are on and column grand totals are off; the
            ' row grand-total setting is left as it was.
            Case "B"
                Me.colValue.Options.ShowGrandTotal = True
                Me.PG.OptionsView.ShowColumnGrandTotals = False
            Case "C"
                ' Mode C: grand totals for the value field are hidden; the other grand-total
                ' options are left unchanged.
                Me.colValue.Options.ShowGrandTotal = False

        End Select
        Me.PG.DataSource = dt

        dt.Dispose()

    End Sub

    ''' <summary>
    ''' Sums Broj over TipID 10 and 12 for one tender, using a typed parameter. The scalar result
    ''' goes through NullToNula, and in EUR mode it is divided and rounded: 1000 becomes 511.29.
    ''' </summary>
    Private Function GetTotal(ByVal TenderID As Integer) As Double
        Dim TT As Double = 0
        Dim TrenutniSQL As String = ""
        Dim cmd As SqlCommand


        TrenutniSQL = "SELECT SUM(BROJ) FROM tblTipPodaci WHERE TenderID=@TenderID AND TipID IN (10,12) "
        cmd = New SqlCommand(TrenutniSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@TenderID", SqlDbType.Int).Value = TenderID
        '*****************************************************************************************   
        TT = NullToNula(cmd.ExecuteScalar)
        cmd.Dispose()

        '*****************************************************************
        '************************************* Za EUR treba dijeliti

        If MyCurrency = "EUR" Then
            ' FormatNumber returns a String, which is converted back to Double when assigned to
            ' TT.
            TT = FormatNumber(TT / 1.95583, 2)
        End If

        Return TT
    End Function

    ''' <summary>
    ''' Sets the window title, button texts from language resources, fixed field captions, and Esc
    ''' handling.
    ''' </summary>
    Private Sub Resursi()
        Text = "Pivot SME"

        ' Pressing Esc triggers cmdExit, which goes through the same exit path as clicking it.
        CancelButton = cmdExit

        cmdPrint.Text = JeziciStuff.LoadRes(44, 0)      '&Print
        cmdExit.Text = JeziciStuff.LoadRes(22, 0)      '&Exit

        colContract.Caption = "Contract"
        colType.Caption = "Type"
        colValue.Caption = "Value"
        ' In mode C the EUR button is hidden, so that view stays in its original currency; its
        ' print title also carries no currency.
        If MyPosiljalac = "C" Then
            cmdEUR.Visible = False
        End If
    End Sub

    Private Sub Save_State()
        ' Stores the current field arrangement, filters and sizes so the next opening of any mode
        ' starts from it.
        PG.SaveLayoutToXml(putDoXML)
    End Sub

    Private Sub Load_State()
        ' On first use there is no file yet, so the designer layout is kept.
        If IO.File.Exists(putDoXML) Then
            PG.RestoreLayoutFromXml(putDoXML)
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Calls Sviraj with "IZLAZ" before closing.
        Sviraj("IZLAZ")
        Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        ' Saving here is the only place the layout is persisted; closing the form does not save
        ' it.
        Save_State()
        Dim HeaderString As String = "SME EAF - " & SinglesStuff.MojaFirma.ShortName
        ' Used only when MyPosiljalac is not A, B or C; each known mode replaces it below.
        Dim MojTitle As String = JeziciStuff.LoadRes(120, -1) & "/" & JeziciStuff.LoadRes(121, -1)
        If UserStuff.CurrentUser.Language = "English" Then
            Select Case MyPosiljalac
                Case "A"
                    ' Titles for A and B include the current currency, so the printout shows KM or
                    ' EUR to match the data.
                    MojTitle = "Type of Investment (" & MyCurrency & ")"
                Case "B"
                    MojTitle = "Indicators(" & MyCurrency & ")"
                Case "C"
                    MojTitle = "Interest rate"
            End Select
        Else
            Select Case MyPosiljalac
                Case "A"
                    MojTitle = "Pregled po vrsti ulaganja(" & MyCurrency & ")"
                Case "B"
                    MojTitle = "Indikatori(" & MyCurrency & ")"
                Case "C"
                    MojTitle = "Kamatna Stopa"
            End Select
        End If

        Dim FooterString As String = ""
        Dim CopyRight As String = My.Application.Info.Copyright()
        ' DevExpress page-info placeholder that the printing system replaces with the current page
        ' number and page count.
        Dim PagedString As String = "[Page # of Pages #]"
        Dim PrintedBy As String = UserStuff.CurrentUser.UserName & " " & Now

        ' TryCast returns Nothing if the link's header/footer is of another type; the next lines
        ' use the result without checking.
        Dim MyPageHeaderFooter = TryCast(Me.PrintableComponentLink1.PageHeaderFooter, PageHeaderFooter)
        ' Clearing first stops texts from earlier prints piling up on the same link.
        MyPageHeaderFooter.Header.Content.Clear()
        MyPageHeaderFooter.Footer.Content.Clear()
        ' The three strings fill the left, centre and right header areas; the right one is empty.
        MyPageHeaderFooter.Header.Content.AddRange(New String() {HeaderString, MojTitle, FooterString})
        MyPageHeaderFooter.Footer.Content.AddRange(New String() {CopyRight, PagedString, PrintedBy})


        ' The document is rebuilt on each print so the preview reflects the grid's current data
        ' and layout.
        Me.PrintableComponentLink1.CreateDocument()
        Me.PrintableComponentLink1.ShowRibbonPreview(DevExpress.LookAndFeel.UserLookAndFeel.Default)
    End Sub

    Private Sub cmdEUR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEUR.Click
        ' Switches to EUR for the rest of the form's life and reloads, so the grid and later print
        ' titles both show EUR.
        MyCurrency = "EUR"
        PopulatePG()
    End Sub
End Class
