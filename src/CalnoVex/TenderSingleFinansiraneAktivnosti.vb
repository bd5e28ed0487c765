''' <summary>
''' Dialog form that adds or edits one row of dbo.tblTenderiFinansiraneAktivnosti for a tender.
''' Before the form loads, the caller sets myID (-1 for a new row, otherwise an existing ID) and
''' TenderID, and can set myCallback. On load it fills three combo boxes with fixed choices, each
''' defaulting to its first item. Then, for an existing row only, it reads that row and moves each
''' combo to the item whose ID equals the stored column value. Saving cleans up the three amount
''' boxes, runs a parameterized INSERT or UPDATE chosen by myID, closes the form and then calls the
''' callback.
''' </summary>
Public Class TenderSingleFinansiraneAktivnosti
    ''' <summary>
    ''' Row key. -1 makes Load skip LoadFields and makes Snimi insert; any other value is loaded on
    ''' open and updated on save.
    ''' </summary>
    Friend myID As Integer = 0
    ''' <summary>
    ''' Written to the TenderID column on both insert and update but never read back in LoadFields,
    ''' so the caller must set it when editing too.
    ''' </summary>
    Friend TenderID As Integer = 0

    ''' <summary>
    ''' Optional. Snimi calls it last with myID converted to a string; when it is Nothing, no one is
    ''' notified.
    ''' </summary>
    Friend myCallback As PrenesiDelegat = Nothing

    Private Sub TenderSingleFinansiraneAktivnosti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Resursi()
        PopulateCboFinansiraneAktivnosti()
        PopulateCBOArhive()
        PopulateCboDokaz()
        ' Must run after the Populate calls, because LoadFields selects by searching the filled
        ' lists; when no item matches, the index 0 they set stays selected.
        If myID <> -1 Then LoadFields()
        cboFinansiranaAktivnost.Focus()
    End Sub

    Private Sub Resursi()
        cmdExit.Text = LoadRes(22, 0)
        cmdSave.Text = LoadRes(55, 0)    'Snimi / Zapisi
    End Sub

    Private Sub PopulateCboFinansiraneAktivnosti()
        Dim strNaziv As String = ""
        Dim chItem As clsComboHolder
        'Aktivnost 1
        strNaziv = "Aktivnost 1"
        ' ID and Naziv hold the same string, so the value matched in LoadFields equals the visible
        ' name.
        chItem = New clsComboHolder
        chItem.ID = strNaziv
        chItem.Naziv = strNaziv
        cboFinansiranaAktivnost.Items.Add(chItem)
        chItem = Nothing
        'Aktivnost 2
        strNaziv = "Aktivnost 2"
        chItem = New clsComboHolder
        chItem.ID = strNaziv
        chItem.Naziv = strNaziv
        cboFinansiranaAktivnost.Items.Add(chItem)
        chItem = Nothing
        'Aktivnost 3
        strNaziv = "Aktivnost 3"
        chItem = New clsComboHolder
        chItem.ID = strNaziv
        chItem.Naziv = strNaziv
        cboFinansiranaAktivnost.Items.Add(chItem)
        chItem = Nothing
        'SelectedIndex
        cboFinansiranaAktivnost.SelectedIndex = 0
    End Sub

    Private Sub PopulateCboDokaz()

        Dim chItem As clsComboHolder = Nothing
        'n/a
        chItem = New clsComboHolder
        ' The first entry means no choice and is the default selection.
        chItem.ID = ""
        chItem.Naziv = "n/a"
        cboDokaz.Items.Add(chItem)
        chItem = Nothing
        'Da
        chItem = New clsComboHolder
        chItem.ID = "Da"
        chItem.Naziv = "Da"
        cboDokaz.Items.Add(chItem)
        chItem = Nothing
        'Ne
        chItem = New clsComboHolder
        chItem.ID = "Ne"
        chItem.Naziv = "Ne"
        cboDokaz.Items.Add(chItem)
        chItem = Nothing

        'SelectedIndex
        cboDokaz.SelectedIndex = 0
    End Sub

    Private Sub PopulateCBOArhive()
        Dim chItem As clsComboHolder = Nothing
        'n/a
        chItem = New clsComboHolder
        ' As in PopulateCboDokaz, the first entry means no choice and is selected by default.
        chItem.ID = ""
        chItem.Naziv = "n/a"
        cboArhiva.Items.Add(chItem)
        chItem = Nothing
        'Registrator Projekta
        chItem = New clsComboHolder
        chItem.ID = "Registrator Projekta"
        chItem.Naziv = "Registrator Projekta"
        cboArhiva.Items.Add(chItem)
        chItem = Nothing
        'Arhiva Službe
        chItem = New clsComboHolder
        chItem.ID = "Arhiva Službe"
        chItem.Naziv = "Arhiva Službe"
        cboArhiva.Items.Add(chItem)
        chItem = Nothing
        'Bibliotka Službe
        chItem = New clsComboHolder
        chItem.ID = "Bibliotka Službe"
        chItem.Naziv = "Bibliotka Službe"
        cboArhiva.Items.Add(chItem)
        chItem = Nothing
        'Arhiva Fonda
        chItem = New clsComboHolder
        chItem.ID = "Arhiva Fonda"
        chItem.Naziv = "Arhiva Fonda"
        cboArhiva.Items.Add(chItem)
        chItem = Nothing

        'SelectedIndex
        cboArhiva.SelectedIndex = 0
    End Sub

    Private Sub LoadFields()
        Dim strSQL As String = ""
        ' The Do While loop below applies every returned row in turn, so with one matching row the
        ' fields show that row, and with none the defaults from population stay.
        strSQL = "SELECT * FROM dbo.tblTenderiFinansiraneAktivnosti WHERE ID=" & myID

        Dim mySQLCommand As New SqlClient.SqlCommand
        mySQLCommand.CommandText = strSQL
        mySQLCommand.Connection = AppGetDB()
        mySQLCommand.CommandType = CommandType.Text
        Dim myReader As SqlClient.SqlDataReader
        myReader = mySQLCommand.ExecuteReader
        mySQLCommand.Dispose()

        Do While myReader.Read
            ' Amounts are shown with two decimal places, e.g. a stored 12.5 appears as 12.50.
            txtFond.Text = FormatNumber(NullToNula(myReader.Item("Fond")), 2)
            txtKorisnik.Text = FormatNumber(NullToNula(myReader.Item("Korisnik")), 2)
            txtOstali.Text = FormatNumber(NullToNula(myReader.Item("Ostali")), 2)
            txtOpis.Text = NullToPrazno(myReader.Item("Opis"))

            'CboFinansiranaAktivnost
            Dim i As Integer = 0
            ' Linear search on the holder's ID; the first match wins and Exit For ends the search.
            ' The Dokaz and Arhiva searches below work the same way.
            For i = 0 To cboFinansiranaAktivnost.Items.Count - 1
                If cboFinansiranaAktivnost.Items.Item(i).ID = NullToPrazno(myReader.Item("Aktivnost")) Then
                    cboFinansiranaAktivnost.SelectedIndex = i
                    Exit For
                End If
            Next

            'CboDokaz
            i = 0
            For i = 0 To cboDokaz.Items.Count - 1
                If cboDokaz.Items.Item(i).ID = NullToPrazno(myReader.Item("Dokaz")) Then
                    cboDokaz.SelectedIndex = i
                    Exit For
                End If
            Next

            'CboArhiva
            i = 0
            For i = 0 To cboArhiva.Items.Count - 1
                If cboArhiva.Items.Item(i).ID = NullToPrazno(myReader.Item("Arhiva")) Then
                    cboArhiva.SelectedIndex = i
                    Exit For
                End If
            Next

        Loop
        ' Closing the reader ends the read once all rows have been applied.
        myReader.Close()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Snimi()
    End Sub

    Private Sub Snimi()
        Dim strSQL As String = ""
        'preverki (valute)
        If txtFond.Text = "" OrElse Not IsNumeric(txtFond.Text) Then txtFond.Text = FormatNumber(0, 2)
        If txtKorisnik.Text = "" OrElse Not IsNumeric(txtKorisnik.Text) Then txtKorisnik.Text = FormatNumber(0, 2)
        If txtOstali.Text = "" OrElse Not IsNumeric(txtOstali.Text) Then txtOstali.Text = FormatNumber(0, 2)

        If myID = -1 Then 'INSERT
            strSQL = "INSERT INTO dbo.tblTenderiFinansiraneAktivnosti " & vbCrLf
            strSQL &= " (TenderID, Aktivnost, Fond, Korisnik, Ostali, Dokaz, Opis, Arhiva) " & vbCrLf
            strSQL &= " VALUES (@TenderID, @Aktivnost, @Fond, @Korisnik, @Ostali, @Dokaz, @Opis, @Arhiva) " & vbCrLf
            ' Runs in the same batch as the INSERT, so the new row's identity value lands in the
            ' @ID output parameter.
            strSQL &= " SELECT @ID=@@IDENTITY "
        Else 'UPDATE
            strSQL = "UPDATE dbo.tblTenderiFinansiraneAktivnosti " & vbCrLf
            strSQL &= " SET TenderID = @TenderID, Aktivnost = @Aktivnost, Fond = @Fond, Korisnik = @Korisnik, Ostali = @Ostali, Dokaz = @Dokaz, Opis = @Opis, Arhiva = @Arhiva " & vbCrLf
            strSQL &= " WHERE (ID = @ID) " & vbCrLf
        End If

        Dim mySQLCommand As New SqlClient.SqlCommand
        mySQLCommand.CommandText = strSQL
        mySQLCommand.Connection = AppGetDB()
        mySQLCommand.CommandType = CommandType.Text
        Dim myParam As SqlClient.SqlParameter = Nothing
        'ID
        myParam = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        ' Both SQL texts use @ID. On insert it is an output with no value; on update it carries
        ' the key that the WHERE clause matches.
        If myID = -1 Then
            myParam.Direction = ParameterDirection.Output
        Else
            myParam.Value = myID
        End If
        mySQLCommand.Parameters.Add(myParam)
        'TenderID
        myParam = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
        myParam.Value = TenderID
        mySQLCommand.Parameters.Add(myParam)
        'Aktivnost
        myParam = New SqlClient.SqlParameter("@Aktivnost", SqlDbType.NVarChar, 150)
        ' The combo's text is stored here, not the holder's ID used for matching when loading.
        myParam.Value = cboFinansiranaAktivnost.Text
        mySQLCommand.Parameters.Add(myParam)
        'Fond
        myParam = New SqlClient.SqlParameter("@Fond", SqlDbType.Decimal)
        ' CDec parses with the current culture, the same culture FormatNumber used to write the
        ' text.
        myParam.Value = CDec(txtFond.Text)
        mySQLCommand.Parameters.Add(myParam)
        'Korisnik
        myParam = New SqlClient.SqlParameter("@Korisnik", SqlDbType.Decimal)
        myParam.Value = CDec(txtKorisnik.Text)
        mySQLCommand.Parameters.Add(myParam)
        'Ostali
        myParam = New SqlClient.SqlParameter("@Ostali", SqlDbType.Decimal)
        myParam.Value = CDec(txtOstali.Text)
        mySQLCommand.Parameters.Add(myParam)
        'Dokaz
        myParam = New SqlClient.SqlParameter("@Dokaz", SqlDbType.NVarChar, 10)
        myParam.Value = cboDokaz.Text
        mySQLCommand.Parameters.Add(myParam)
        'Opis
        myParam = New SqlClient.SqlParameter("@Opis", SqlDbType.NVarChar, 1000)
        myParam.Value = txtOpis.Text
        mySQLCommand.Parameters.Add(myParam)
        'Arhiva
        myParam = New SqlClient.SqlParameter("@Arhiva", SqlDbType.NVarChar, 100)
        myParam.Value = cboArhiva.Text
        mySQLCommand.Parameters.Add(myParam)

        ' One parameter set serves both statements; the UPDATE simply assigns every column again.
        mySQLCommand.ExecuteNonQuery()
        mySQLCommand.Dispose()

        ' The form is closed before the callback runs, so any work the caller does there happens
        ' after the dialog has started closing.
        Me.Close()

        If myCallback IsNot Nothing Then
            ' myID is passed as text; Snimi does not change it, even after an insert.
            myCallback(CStr(myID))
        End If

    End Sub


End Class
