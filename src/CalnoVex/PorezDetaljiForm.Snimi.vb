Partial Public Class PorezDetaljiForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Every column in the SET list is written on each call, so a field the user never touched is
    ''' still rewritten with whatever its control holds. Any exception from a conversion or from the
    ''' database leaves the method before Sviraj, the UsersForm copy and Close, so the form stays
    ''' open with the user's input still in it.
    ''' </summary>
    Private Sub Snimi()
        ' Only fixed text is appended to this string; the user's values reach the server solely
        ' through the @ parameters added below.
        Dim sqlupdate As String = ""


        ' Racunaj runs before any control is read, so whatever it writes into the form's fields is
        ' what gets saved; reading the controls first would store the values as they stood before
        ' it ran.
        Racunaj()


        ' The statement is split across many literals. Each piece ends in a space and every column
        ' except the last ends with a comma, so when a column is added or removed, the final entry
        ' before WHERE (I2_KoefOdbitka) must stay without a comma. Each @name used here needs a
        ' matching parameter below, or the server rejects the command with an undeclared-variable
        ' error.
        sqlupdate = "UPDATE    dbo.tblUsers "

        ' The order of columns here does not have to match the order in which parameters are
        ' added, because SqlClient binds parameters by name.
        sqlupdate += "SET              KoefPorez = @KoefPorez, LO_Osnovni = @LO_Osnovni, LO_BracniDrug = @LO_BracniDrug, LO_Djeca = @LO_Djeca,  "
        sqlupdate += "                      LO_ClanoviPorodice = @LO_ClanoviPorodice, LO_Invalidi = @LO_Invalidi, BD_PrezimeIme = @BD_PrezimeIme, BD_JMB = @BD_JMB,  "
        ' The BD income column and its placeholder are spelled BD_VlasitiPrihod, unlike the
        ' VlastitiPrihod used by the other blocks; the parameter added for it uses the same
        ' spelling, and all three must stay identical.
        sqlupdate += "                      BD_VlasitiPrihod = @BD_VlasitiPrihod, BD_UdioUIzdrzavanju = @BD_UdioUIzdrzavanju, D1_PrezimeIme = @D1_PrezimeIme, D1_JMB = @D1_JMB,  "
        sqlupdate += "                      D1_VlastitiPrihod = @D1_VlastitiPrihod, D1_UdioUIzdrzavanju = @D1_UdioUIzdrzavanju, D1_KoefOdbitka = @D1_KoefOdbitka,  "
        sqlupdate += "                      D2_PrezimeIme = @D2_PrezimeIme, D2_JMB = @D2_JMB, D2_VlastitiPrihod = @D2_VlastitiPrihod, D2_UdioUIzdrzavanju = @D2_UdioUIzdrzavanju,  "
        sqlupdate += "                      D2_KoefOdbitka = @D2_KoefOdbitka, D3_PrezimeIme = @D3_PrezimeIme, D3_JMB = @D3_JMB, D3_VlastitiPrihod = @D3_VlastitiPrihod,  "
        sqlupdate += "                      D3_UdioUIzdrzavanju = @D3_UdioUIzdrzavanju, D3_KoefOdbitka = @D3_KoefOdbitka, D4_PrezimeIme = @D4_PrezimeIme, D4_JMB = @D4_JMB,  "
        sqlupdate += "                      D4_VlastitiPrihod = @D4_VlastitiPrihod, D4_UdioUIzdrzavanju = @D4_UdioUIzdrzavanju, D4_KoefOdbitka = @D4_KoefOdbitka,  "
        sqlupdate += "                      D5_PrezimeIme = @D5_PrezimeIme, D5_JMB = @D5_JMB, D5_VlastitiPrihod = @D5_VlastitiPrihod, D5_UdioUIzdrzavanju = @D5_UdioUIzdrzavanju,  "
        sqlupdate += "                      D5_KoefOdbitka = @D5_KoefOdbitka, C1_PrezimeIme = @C1_PrezimeIme, C1_JMB = @C1_JMB, C1_SrodstvoNaziv = @C1_SrodstvoNaziv,  "
        sqlupdate += "                      C1_SrodstvoCode = @C1_SrodstvoCode, C1_VlastitiPrihod = @C1_VlastitiPrihod, C1_UdioUIzdrzavanju = @C1_UdioUIzdrzavanju,  "
        sqlupdate += "                      C1_KoefOdbitka = @C1_KoefOdbitka, C2_PrezimeIme = @C2_PrezimeIme, C2_JMB = @C2_JMB, C2_SrodstvoNaziv = @C2_SrodstvoNaziv,  "
        sqlupdate += "                      C2_SrodstvoCode = @C2_SrodstvoCode, C2_VlastitiPrihod = @C2_VlastitiPrihod, C2_UdioUIzdrzavanju = @C2_UdioUIzdrzavanju,  "
        sqlupdate += "                      C2_KoefOdbitka = @C2_KoefOdbitka, C3_PrezimeIme = @C3_PrezimeIme, C3_JMB = @C3_JMB, C3_SrodstvoNaziv = @C3_SrodstvoNaziv,  "
        sqlupdate += "                      C3_SrodstvoCode = @C3_SrodstvoCode, C3_VlastitiPrihod = @C3_VlastitiPrihod, C3_UdioUIzdrzavanju = @C3_UdioUIzdrzavanju,  "
        sqlupdate += "                      C3_KoefOdbitka = @C3_KoefOdbitka, I1_PrezimeIme = @I1_PrezimeIme, I1_JMB = @I1_JMB, I1_SrodstvoNaziv = @I1_SrodstvoNaziv,  "
        sqlupdate += "                      I1_SrodstvoCode = @I1_SrodstvoCode, I1_VlastitiPrihod = @I1_VlastitiPrihod, I1_UdioUIzdrzavanju = @I1_UdioUIzdrzavanju,  "
        sqlupdate += "                      I1_KoefOdbitka = @I1_KoefOdbitka, I2_PrezimeIme = @I2_PrezimeIme, I2_JMB = @I2_JMB, I2_SrodstvoNaziv = @I2_SrodstvoNaziv,  "
        sqlupdate += "                      I2_SrodstvoCode = @I2_SrodstvoCode, I2_VlastitiPrihod = @I2_VlastitiPrihod, I2_UdioUIzdrzavanju = @I2_UdioUIzdrzavanju,  "
        sqlupdate += "                      I2_KoefOdbitka = @I2_KoefOdbitka "
        ' Only the row whose UserID equals @UserID changes. If no row matches, nothing is updated
        ' and the method still goes on to close the form as after a normal save.
        sqlupdate += "WHERE     (UserID = @UserID) "

        ' The connection comes from AppGetDB, and ExecuteNonQuery needs it to be open by then or
        ' it throws InvalidOperationException.
        Dim CommandUpdate As SqlClient.SqlCommand = New SqlClient.SqlCommand(sqlupdate, AppGetDB)
        CommandUpdate.CommandType = CommandType.Text

        ' FormatNumber converts the text to a number and back to a string rounded to the given
        ' digits, with separators taken from the regional settings; for example, 0.12345 with 3
        ' digits becomes 0.123. Text that cannot be converted, including an empty box, throws
        ' InvalidCastException here, before anything is sent. The resulting string goes into a
        ' Float parameter and is converted again when the command runs.
        Dim pKoefPorez As New SqlClient.SqlParameter("@KoefPorez", SqlDbType.Float)
        pKoefPorez.Value = FormatNumber(txtKoefPorez.Text, 3)
        CommandUpdate.Parameters.Add(pKoefPorez)

        ' The LO_ amounts use the same three-decimal rounding as KoefPorez.
        Dim pLO_Osnovni As New SqlClient.SqlParameter("@LO_Osnovni", SqlDbType.Float)
        pLO_Osnovni.Value = FormatNumber(txtLO_Osnovni.Text, 3)
        CommandUpdate.Parameters.Add(pLO_Osnovni)

        Dim pLO_BracniDrug As New SqlClient.SqlParameter("@LO_BracniDrug", SqlDbType.Float)
        pLO_BracniDrug.Value = FormatNumber(txtLO_BracniDrug.Text, 3)
        CommandUpdate.Parameters.Add(pLO_BracniDrug)

        Dim pLO_Djeca As New SqlClient.SqlParameter("@LO_Djeca", SqlDbType.Float)
        pLO_Djeca.Value = FormatNumber(txtLO_Djeca.Text, 3)
        CommandUpdate.Parameters.Add(pLO_Djeca)

        Dim pLO_ClanoviPorodice As New SqlClient.SqlParameter("@LO_ClanoviPorodice", SqlDbType.Float)
        pLO_ClanoviPorodice.Value = FormatNumber(txtLO_ClanoviPorodice.Text, 3)
        CommandUpdate.Parameters.Add(pLO_ClanoviPorodice)

        Dim pLO_Invalidi As New SqlClient.SqlParameter("@LO_Invalidi", SqlDbType.Float)
        pLO_Invalidi.Value = FormatNumber(txtLO_Invalidi.Text, 3)
        CommandUpdate.Parameters.Add(pLO_Invalidi)

        ' Names and JMB are stored as typed, without trimming. An empty box saves an empty string,
        ' and text longer than 64 characters is cut to 64 when the parameter is sent.
        Dim pBD_PrezimeIme As New SqlClient.SqlParameter("@BD_PrezimeIme", SqlDbType.NVarChar, 64)
        pBD_PrezimeIme.Value = txtBD_PrezimeIme.Text
        CommandUpdate.Parameters.Add(pBD_PrezimeIme)

        Dim pBD_JMB As New SqlClient.SqlParameter("@BD_JMB", SqlDbType.NVarChar, 64)
        pBD_JMB.Value = txtBD_JMB.Text
        CommandUpdate.Parameters.Add(pBD_JMB)

        ' Own income is rounded to two decimals, so 1500.456 becomes 1500.46; depending on the
        ' regional settings the string may also contain a digit-group separator.
        Dim pBD_VlasitiPrihod As New SqlClient.SqlParameter("@BD_VlasitiPrihod", SqlDbType.Float)
        pBD_VlasitiPrihod.Value = FormatNumber(txtBD_VlasitiPrihod.Text, 2)
        CommandUpdate.Parameters.Add(pBD_VlasitiPrihod)

        ' The maintenance share is rounded to a whole number, so 33.6 is saved as 34 and any
        ' fraction entered is lost.
        Dim pBD_UdioUIzdrzavanju As New SqlClient.SqlParameter("@BD_UdioUIzdrzavanju", SqlDbType.Float)
        pBD_UdioUIzdrzavanju.Value = FormatNumber(txtBD_UdioUIzdrzavanju.Text, 0)
        CommandUpdate.Parameters.Add(pBD_UdioUIzdrzavanju)

        ' The D1–D5 blocks repeat the BD pattern (name, JMB, income to two decimals, share to
        ' none) and add a deduction coefficient rounded to three decimals, which BD does not have.
        Dim pD1_PrezimeIme As New SqlClient.SqlParameter("@D1_PrezimeIme", SqlDbType.NVarChar, 64)
        pD1_PrezimeIme.Value = txtD1_PrezimeIme.Text
        CommandUpdate.Parameters.Add(pD1_PrezimeIme)

        Dim pD1_JMB As New SqlClient.SqlParameter("@D1_JMB", SqlDbType.NVarChar, 64)
        pD1_JMB.Value = txtD1_JMB.Text
        CommandUpdate.Parameters.Add(pD1_JMB)

        Dim pD1_VlastitiPrihod As New SqlClient.SqlParameter("@D1_VlastitiPrihod", SqlDbType.Float)
        pD1_VlastitiPrihod.Value = FormatNumber(txtD1_VlastitiPrihod.Text, 2)
        CommandUpdate.Parameters.Add(pD1_VlastitiPrihod)

        Dim pD1_UdioUIzdrzavanju As New SqlClient.SqlParameter("@D1_UdioUIzdrzavanju", SqlDbType.Float)
        pD1_UdioUIzdrzavanju.Value = FormatNumber(txtD1_UdioUIzdrzavanju.Text, 0)
        CommandUpdate.Parameters.Add(pD1_UdioUIzdrzavanju)

        ' The deduction coefficient uses the same three-decimal rounding as KoefPorez and the LO_
        ' fields.
        Dim pD1_KoefOdbitka As New SqlClient.SqlParameter("@D1_KoefOdbitka", SqlDbType.Float)
        pD1_KoefOdbitka.Value = FormatNumber(txtD1_KoefOdbitka.Text, 3)
        CommandUpdate.Parameters.Add(pD1_KoefOdbitka)

        Dim pD2_PrezimeIme As New SqlClient.SqlParameter("@D2_PrezimeIme", SqlDbType.NVarChar, 64)
        pD2_PrezimeIme.Value = txtD2_PrezimeIme.Text
        CommandUpdate.Parameters.Add(pD2_PrezimeIme)

        Dim pD2_JMB As New SqlClient.SqlParameter("@D2_JMB", SqlDbType.NVarChar, 64)
        pD2_JMB.Value = txtD2_JMB.Text
        CommandUpdate.Parameters.Add(pD2_JMB)

        Dim pD2_VlastitiPrihod As New SqlClient.SqlParameter("@D2_VlastitiPrihod", SqlDbType.Float)
        pD2_VlastitiPrihod.Value = FormatNumber(txtD2_VlastitiPrihod.Text, 2)
        CommandUpdate.Parameters.Add(pD2_VlastitiPrihod)

        Dim pD2_UdioUIzdrzavanju As New SqlClient.SqlParameter("@D2_UdioUIzdrzavanju", SqlDbType.Float)
        pD2_UdioUIzdrzavanju.Value = FormatNumber(txtD2_UdioUIzdrzavanju.Text, 0)
        CommandUpdate.Parameters.Add(pD2_UdioUIzdrzavanju)

        Dim pD2_KoefOdbitka As New SqlClient.SqlParameter("@D2_KoefOdbitka", SqlDbType.Float)
        pD2_KoefOdbitka.Value = FormatNumber(txtD2_KoefOdbitka.Text, 3)
        CommandUpdate.Parameters.Add(pD2_KoefOdbitka)

        Dim pD3_PrezimeIme As New SqlClient.SqlParameter("@D3_PrezimeIme", SqlDbType.NVarChar, 64)
        pD3_PrezimeIme.Value = txtD3_PrezimeIme.Text
        CommandUpdate.Parameters.Add(pD3_PrezimeIme)

        Dim pD3_JMB As New SqlClient.SqlParameter("@D3_JMB", SqlDbType.NVarChar, 64)
        pD3_JMB.Value = txtD3_JMB.Text
        CommandUpdate.Parameters.Add(pD3_JMB)

        Dim pD3_VlastitiPrihod As New SqlClient.SqlParameter("@D3_VlastitiPrihod", SqlDbType.Float)
        pD3_VlastitiPrihod.Value = FormatNumber(txtD3_VlastitiPrihod.Text, 2)
        CommandUpdate.Parameters.Add(pD3_VlastitiPrihod)

        Dim pD3_UdioUIzdrzavanju As New SqlClient.SqlParameter("@D3_UdioUIzdrzavanju", SqlDbType.Float)
        pD3_UdioUIzdrzavanju.Value = FormatNumber(txtD3_UdioUIzdrzavanju.Text, 0)
        CommandUpdate.Parameters.Add(pD3_UdioUIzdrzavanju)

        Dim pD3_KoefOdbitka As New SqlClient.SqlParameter("@D3_KoefOdbitka", SqlDbType.Float)
        pD3_KoefOdbitka.Value = FormatNumber(txtD3_KoefOdbitka.Text, 3)
        CommandUpdate.Parameters.Add(pD3_KoefOdbitka)

        Dim pD4_PrezimeIme As New SqlClient.SqlParameter("@D4_PrezimeIme", SqlDbType.NVarChar, 64)
        pD4_PrezimeIme.Value = txtD4_PrezimeIme.Text
        CommandUpdate.Parameters.Add(pD4_PrezimeIme)

        Dim pD4_JMB As New SqlClient.SqlParameter("@D4_JMB", SqlDbType.NVarChar, 64)
        pD4_JMB.Value = txtD4_JMB.Text
        CommandUpdate.Parameters.Add(pD4_JMB)

        Dim pD4_VlastitiPrihod As New SqlClient.SqlParameter("@D4_VlastitiPrihod", SqlDbType.Float)
        pD4_VlastitiPrihod.Value = FormatNumber(txtD4_VlastitiPrihod.Text, 2)
        CommandUpdate.Parameters.Add(pD4_VlastitiPrihod)

        Dim pD4_UdioUIzdrzavanju As New SqlClient.SqlParameter("@D4_UdioUIzdrzavanju", SqlDbType.Float)
        pD4_UdioUIzdrzavanju.Value = FormatNumber(txtD4_UdioUIzdrzavanju.Text, 0)
        CommandUpdate.Parameters.Add(pD4_UdioUIzdrzavanju)

        Dim pD4_KoefOdbitka As New SqlClient.SqlParameter("@D4_KoefOdbitka", SqlDbType.Float)
        pD4_KoefOdbitka.Value = FormatNumber(txtD4_KoefOdbitka.Text, 3)
        CommandUpdate.Parameters.Add(pD4_KoefOdbitka)

        Dim pD5_PrezimeIme As New SqlClient.SqlParameter("@D5_PrezimeIme", SqlDbType.NVarChar, 64)
        pD5_PrezimeIme.Value = txtD5_PrezimeIme.Text
        CommandUpdate.Parameters.Add(pD5_PrezimeIme)

        Dim pD5_JMB As New SqlClient.SqlParameter("@D5_JMB", SqlDbType.NVarChar, 64)
        pD5_JMB.Value = txtD5_JMB.Text
        CommandUpdate.Parameters.Add(pD5_JMB)

        Dim pD5_VlastitiPrihod As New SqlClient.SqlParameter("@D5_VlastitiPrihod", SqlDbType.Float)
        pD5_VlastitiPrihod.Value = FormatNumber(txtD5_VlastitiPrihod.Text, 2)
        CommandUpdate.Parameters.Add(pD5_VlastitiPrihod)

        Dim pD5_UdioUIzdrzavanju As New SqlClient.SqlParameter("@D5_UdioUIzdrzavanju", SqlDbType.Float)
        pD5_UdioUIzdrzavanju.Value = FormatNumber(txtD5_UdioUIzdrzavanju.Text, 0)
        CommandUpdate.Parameters.Add(pD5_UdioUIzdrzavanju)

        Dim pD5_KoefOdbitka As New SqlClient.SqlParameter("@D5_KoefOdbitka", SqlDbType.Float)
        pD5_KoefOdbitka.Value = FormatNumber(txtD5_KoefOdbitka.Text, 3)
        CommandUpdate.Parameters.Add(pD5_KoefOdbitka)

        ' The C1–C3 and I1–I2 blocks differ from the D blocks by also saving the relationship
        ' chosen in their combo box, both as display text and as a numeric code.
        Dim pC1_PrezimeIme As New SqlClient.SqlParameter("@C1_PrezimeIme", SqlDbType.NVarChar, 64)
        pC1_PrezimeIme.Value = txtC1_PrezimeIme.Text
        CommandUpdate.Parameters.Add(pC1_PrezimeIme)

        Dim pC1_JMB As New SqlClient.SqlParameter("@C1_JMB", SqlDbType.NVarChar, 64)
        pC1_JMB.Value = txtC1_JMB.Text
        CommandUpdate.Parameters.Add(pC1_JMB)

        ' With no item selected (SelectedIndex -1), the name is saved as an empty string;
        ' otherwise the combo's displayed Text is saved.
        Dim pC1_SrodstvoNaziv As New SqlClient.SqlParameter("@C1_SrodstvoNaziv", SqlDbType.NVarChar, 64)
        If CBOC1_Srodstvo.SelectedIndex = -1 Then
            pC1_SrodstvoNaziv.Value = ""
        Else
            pC1_SrodstvoNaziv.Value = CBOC1_Srodstvo.Text
        End If

        CommandUpdate.Parameters.Add(pC1_SrodstvoNaziv)

        ' The size 64 has no effect here, because Size is ignored for fixed-length types such as
        ' Int. With nothing selected the code is 0; otherwise SelectedItem.ID is read through late
        ' binding, so every item put into the combo must expose an ID member, or a
        ' MissingMemberException is thrown during the save. Name and code test the same
        ' SelectedIndex, so they stay paired: either an empty string and 0, or the item's text and
        ' its ID.
        Dim pC1_SrodstvoCode As New SqlClient.SqlParameter("@C1_SrodstvoCode", SqlDbType.Int, 64)
        If CBOC1_Srodstvo.SelectedIndex = -1 Then
            pC1_SrodstvoCode.Value = 0
        Else
            pC1_SrodstvoCode.Value = CBOC1_Srodstvo.SelectedItem.ID
        End If

        CommandUpdate.Parameters.Add(pC1_SrodstvoCode)

        Dim pC1_VlastitiPrihod As New SqlClient.SqlParameter("@C1_VlastitiPrihod", SqlDbType.Float)
        pC1_VlastitiPrihod.Value = FormatNumber(txtC1_VlastitiPrihod.Text, 2)
        CommandUpdate.Parameters.Add(pC1_VlastitiPrihod)

        Dim pC1_UdioUIzdrzavanju As New SqlClient.SqlParameter("@C1_UdioUIzdrzavanju", SqlDbType.Float)
        pC1_UdioUIzdrzavanju.Value = FormatNumber(txtC1_UdioUIzdrzavanju.Text, 0)
        CommandUpdate.Parameters.Add(pC1_UdioUIzdrzavanju)

        Dim pC1_KoefOdbitka As New SqlClient.SqlParameter("@C1_KoefOdbitka", SqlDbType.Float)
        pC1_KoefOdbitka.Value = FormatNumber(txtC1_KoefOdbitka.Text, 3)
        CommandUpdate.Parameters.Add(pC1_KoefOdbitka)

        Dim pC2_PrezimeIme As New SqlClient.SqlParameter("@C2_PrezimeIme", SqlDbType.NVarChar, 64)
        pC2_PrezimeIme.Value = txtC2_PrezimeIme.Text
        CommandUpdate.Parameters.Add(pC2_PrezimeIme)

        Dim pC2_JMB As New SqlClient.SqlParameter("@C2_JMB", SqlDbType.NVarChar, 64)
        pC2_JMB.Value = txtC2_JMB.Text
        CommandUpdate.Parameters.Add(pC2_JMB)

        ' C2 and C3 repeat C1, each reading its own combo box; if a block read another block's
        ' combo, two people would be saved with the same relationship.
        Dim pC2_SrodstvoNaziv As New SqlClient.SqlParameter("@C2_SrodstvoNaziv", SqlDbType.NVarChar, 64)
        If CBOC2_Srodstvo.SelectedIndex = -1 Then
            pC2_SrodstvoNaziv.Value = ""
        Else
            pC2_SrodstvoNaziv.Value = CBOC2_Srodstvo.Text
        End If

        CommandUpdate.Parameters.Add(pC2_SrodstvoNaziv)

        Dim pC2_SrodstvoCode As New SqlClient.SqlParameter("@C2_SrodstvoCode", SqlDbType.Int, 64)
        If CBOC2_Srodstvo.SelectedIndex = -1 Then
            pC2_SrodstvoCode.Value = 0
        Else
            pC2_SrodstvoCode.Value = CBOC2_Srodstvo.SelectedItem.ID
        End If

        CommandUpdate.Parameters.Add(pC2_SrodstvoCode)
        Dim pC2_VlastitiPrihod As New SqlClient.SqlParameter("@C2_VlastitiPrihod", SqlDbType.Float)
        pC2_VlastitiPrihod.Value = FormatNumber(txtC2_VlastitiPrihod.Text, 2)
        CommandUpdate.Parameters.Add(pC2_VlastitiPrihod)

        Dim pC2_UdioUIzdrzavanju As New SqlClient.SqlParameter("@C2_UdioUIzdrzavanju", SqlDbType.Float)
        pC2_UdioUIzdrzavanju.Value = FormatNumber(txtC2_UdioUIzdrzavanju.Text, 0)
        CommandUpdate.Parameters.Add(pC2_UdioUIzdrzavanju)

        Dim pC2_KoefOdbitka As New SqlClient.SqlParameter("@C2_KoefOdbitka", SqlDbType.Float)
        pC2_KoefOdbitka.Value = FormatNumber(txtC2_KoefOdbitka.Text, 3)
        CommandUpdate.Parameters.Add(pC2_KoefOdbitka)

        Dim pC3_PrezimeIme As New SqlClient.SqlParameter("@C3_PrezimeIme", SqlDbType.NVarChar, 64)
        pC3_PrezimeIme.Value = txtC3_PrezimeIme.Text
        CommandUpdate.Parameters.Add(pC3_PrezimeIme)

        Dim pC3_JMB As New SqlClient.SqlParameter("@C3_JMB", SqlDbType.NVarChar, 64)
        pC3_JMB.Value = txtC3_JMB.Text
        CommandUpdate.Parameters.Add(pC3_JMB)

        Dim pC3_SrodstvoNaziv As New SqlClient.SqlParameter("@C3_SrodstvoNaziv", SqlDbType.NVarChar, 64)
        If CBOC3_Srodstvo.SelectedIndex = -1 Then
            pC3_SrodstvoNaziv.Value = ""
        Else
            pC3_SrodstvoNaziv.Value = CBOC3_Srodstvo.Text
        End If

        CommandUpdate.Parameters.Add(pC3_SrodstvoNaziv)

        Dim pC3_SrodstvoCode As New SqlClient.SqlParameter("@C3_SrodstvoCode", SqlDbType.Int, 64)
        If CBOC3_Srodstvo.SelectedIndex = -1 Then
            pC3_SrodstvoCode.Value = 0
        Else
            pC3_SrodstvoCode.Value = CBOC3_Srodstvo.SelectedItem.ID
        End If

        CommandUpdate.Parameters.Add(pC3_SrodstvoCode)
        Dim pC3_VlastitiPrihod As New SqlClient.SqlParameter("@C3_VlastitiPrihod", SqlDbType.Float)
        pC3_VlastitiPrihod.Value = FormatNumber(txtC3_VlastitiPrihod.Text, 2)
        CommandUpdate.Parameters.Add(pC3_VlastitiPrihod)

        Dim pC3_UdioUIzdrzavanju As New SqlClient.SqlParameter("@C3_UdioUIzdrzavanju", SqlDbType.Float)
        pC3_UdioUIzdrzavanju.Value = FormatNumber(txtC3_UdioUIzdrzavanju.Text, 0)
        CommandUpdate.Parameters.Add(pC3_UdioUIzdrzavanju)

        Dim pC3_KoefOdbitka As New SqlClient.SqlParameter("@C3_KoefOdbitka", SqlDbType.Float)
        pC3_KoefOdbitka.Value = FormatNumber(txtC3_KoefOdbitka.Text, 3)
        CommandUpdate.Parameters.Add(pC3_KoefOdbitka)

        ' I1 and I2 follow the same shape as the C blocks, including the empty-string and zero
        ' defaults when no relationship is selected.
        Dim pI1_PrezimeIme As New SqlClient.SqlParameter("@I1_PrezimeIme", SqlDbType.NVarChar, 64)
        pI1_PrezimeIme.Value = txtI1_PrezimeIme.Text
        CommandUpdate.Parameters.Add(pI1_PrezimeIme)

        Dim pI1_JMB As New SqlClient.SqlParameter("@I1_JMB", SqlDbType.NVarChar, 64)
        pI1_JMB.Value = txtI1_JMB.Text
        CommandUpdate.Parameters.Add(pI1_JMB)

        Dim pI1_SrodstvoNaziv As New SqlClient.SqlParameter("@I1_SrodstvoNaziv", SqlDbType.NVarChar, 64)
        If CBOI1_Srodstvo.SelectedIndex = -1 Then
            pI1_SrodstvoNaziv.Value = ""
        Else
            pI1_SrodstvoNaziv.Value = CBOI1_Srodstvo.Text
        End If

        CommandUpdate.Parameters.Add(pI1_SrodstvoNaziv)

        Dim pI1_SrodstvoCode As New SqlClient.SqlParameter("@I1_SrodstvoCode", SqlDbType.Int, 64)
        If CBOI1_Srodstvo.SelectedIndex = -1 Then
            pI1_SrodstvoCode.Value = 0
        Else
            pI1_SrodstvoCode.Value = CBOI1_Srodstvo.SelectedItem.ID
        End If

        CommandUpdate.Parameters.Add(pI1_SrodstvoCode)

        Dim pI1_VlastitiPrihod As New SqlClient.SqlParameter("@I1_VlastitiPrihod", SqlDbType.Float)
        pI1_VlastitiPrihod.Value = FormatNumber(txtI1_VlastitiPrihod.Text, 2)
        CommandUpdate.Parameters.Add(pI1_VlastitiPrihod)

        Dim pI1_UdioUIzdrzavanju As New SqlClient.SqlParameter("@I1_UdioUIzdrzavanju", SqlDbType.Float)
        pI1_UdioUIzdrzavanju.Value = FormatNumber(txtI1_UdioUIzdrzavanju.Text, 0)
        CommandUpdate.Parameters.Add(pI1_UdioUIzdrzavanju)

        Dim pI1_KoefOdbitka As New SqlClient.SqlParameter("@I1_KoefOdbitka", SqlDbType.Float)
        pI1_KoefOdbitka.Value = FormatNumber(txtI1_KoefOdbitka.Text, 3)
        CommandUpdate.Parameters.Add(pI1_KoefOdbitka)

        Dim pI2_PrezimeIme As New SqlClient.SqlParameter("@I2_PrezimeIme", SqlDbType.NVarChar, 64)
        pI2_PrezimeIme.Value = txtI2_PrezimeIme.Text
        CommandUpdate.Parameters.Add(pI2_PrezimeIme)

        Dim pI2_JMB As New SqlClient.SqlParameter("@I2_JMB", SqlDbType.NVarChar, 64)
        pI2_JMB.Value = txtI2_JMB.Text
        CommandUpdate.Parameters.Add(pI2_JMB)

        Dim pI2_SrodstvoNaziv As New SqlClient.SqlParameter("@I2_SrodstvoNaziv", SqlDbType.NVarChar, 64)
        If CBOI2_Srodstvo.SelectedIndex = -1 Then
            pI2_SrodstvoNaziv.Value = ""
        Else
            pI2_SrodstvoNaziv.Value = CBOI2_Srodstvo.Text
        End If

        CommandUpdate.Parameters.Add(pI2_SrodstvoNaziv)

        Dim pI2_SrodstvoCode As New SqlClient.SqlParameter("@I2_SrodstvoCode", SqlDbType.Int, 64)
        If CBOI2_Srodstvo.SelectedIndex = -1 Then
            pI2_SrodstvoCode.Value = 0
        Else
            pI2_SrodstvoCode.Value = CBOI2_Srodstvo.SelectedItem.ID
        End If

        CommandUpdate.Parameters.Add(pI2_SrodstvoCode)

        Dim pI2_VlastitiPrihod As New SqlClient.SqlParameter("@I2_VlastitiPrihod", SqlDbType.Float)
        pI2_VlastitiPrihod.Value = FormatNumber(txtI2_VlastitiPrihod.Text, 2)
        CommandUpdate.Parameters.Add(pI2_VlastitiPrihod)

        Dim pI2_UdioUIzdrzavanju As New SqlClient.SqlParameter("@I2_UdioUIzdrzavanju", SqlDbType.Float)
        pI2_UdioUIzdrzavanju.Value = FormatNumber(txtI2_UdioUIzdrzavanju.Text, 0)
        CommandUpdate.Parameters.Add(pI2_UdioUIzdrzavanju)

        ' I2_KoefOdbitka is the last SET column, matching the final entry before WHERE in the
        ' statement.
        Dim pI2_KoefOdbitka As New SqlClient.SqlParameter("@I2_KoefOdbitka", SqlDbType.Float)
        pI2_KoefOdbitka.Value = FormatNumber(txtI2_KoefOdbitka.Text, 3)
        CommandUpdate.Parameters.Add(pI2_KoefOdbitka)

        ' UserID is not declared in Snimi; it is the one value that does not come from a control,
        ' and it decides which row the UPDATE touches.
        Dim pUserID As New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        pUserID.Value = UserID
        CommandUpdate.Parameters.Add(pUserID)

        ' The return value, the number of rows changed, is discarded, so a save that matched no
        ' row looks the same as one that did. Dispose runs only when ExecuteNonQuery returns
        ' without throwing.
        CommandUpdate.ExecuteNonQuery()
        CommandUpdate.Dispose()

        ' Sviraj is reached only after the update has finished without an exception.
        Call Sviraj("SNIMI")

        ' The coefficient is copied into UsersForm's text box with the same three-decimal rounding
        ' used for @KoefPorez, so that form shows the value just saved without reloading it.
        ' UsersForm is referenced by name, so the copy lands on whichever instance that name
        ' resolves to.
        UsersForm.txtKoefPorez.Text = FormatNumber(txtKoefPorez.Text, 3)

        ' Closing comes last, so the form disappears only after the save, Sviraj and the UsersForm
        ' copy have all completed.
        Me.Close()

    End Sub


End Class
