' Fills five kinship drop-downs with one fixed list of entries, and resets the form's numeric text
' boxes and those drop-downs to their starting values. PopulateCBO builds each entry as a
' clsComboHolder with an ID and a Naziv text. It adds the same object to all five combo boxes, so
' the lists stay identical and share item instances. ClearFields writes culture-formatted default
' numbers into the text boxes and clears the drop-down selections without touching their item
' lists. Neither method reads any input, so repeated calls leave the form in the same state.
Partial Public Class PorezDetaljiForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the item lists of CBOC1–CBOC3 and CBOI1–CBOI2 from hard-coded data. Items end up in
    ''' the order ID 1 to 20 followed by ID 0. For IDs 1–20 the list index is therefore the ID minus
    ''' one, while ID 0 sits at index 20, so the item's ID, not SelectedIndex, identifies the entry.
    ''' For example, "Supružnik" is at index 19 with ID 20.
    ''' </summary>
    Private Sub PopulateCBO()
        ' The wait cursor stays up while the 105 Add calls run and is set back to the default at
        ' the end of the method.
        Cursor.Current = Cursors.WaitCursor

        ' Clearing first keeps a repeated call from appending a second copy of every entry;
        ' without it, each box would hold 42 items after two calls.
        Me.CBOC1_Srodstvo.Items.Clear()
        Me.CBOC2_Srodstvo.Items.Clear()
        Me.CBOC3_Srodstvo.Items.Clear()
        Me.CBOI1_Srodstvo.Items.Clear()
        Me.CBOI2_Srodstvo.Items.Clear()


        ' Each entry is one object added to all five boxes, so the boxes hold the same reference.
        ' Changing ID or Naziv on an item taken from one box changes it in the other four as well.
        Dim tmpHolder As New clsComboHolder
        tmpHolder.ID = 1
        tmpHolder.Naziv = "Otac"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        ' A fresh instance is needed for every entry. Assigning new values to the previous object
        ' would rewrite the entry already stored in the lists, and every position would show the
        ' last values. Setting the variable to Nothing beforehand does not affect the stored
        ' items.
        tmpHolder = New clsComboHolder
        tmpHolder.ID = 2
        tmpHolder.Naziv = "Majka"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 3
        tmpHolder.Naziv = "Otac supružnika"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 4
        tmpHolder.Naziv = "Majka supružnika"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 5
        tmpHolder.Naziv = "Sin"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 6
        tmpHolder.Naziv = "Kćerka"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 7
        tmpHolder.Naziv = "Unuk"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 8
        tmpHolder.Naziv = "Unuka"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 9
        tmpHolder.Naziv = "Djed"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 10
        tmpHolder.Naziv = "Baka"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 11
        tmpHolder.Naziv = "Djed supružnika"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 12
        tmpHolder.Naziv = "Baka Supružnika"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 13
        tmpHolder.Naziv = "Bivši supružnik"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 14
        tmpHolder.Naziv = "Poočim"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 15
        tmpHolder.Naziv = "Pomajka"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 16
        tmpHolder.Naziv = "Poočim supružnika"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 17
        tmpHolder.Naziv = "Pomajka supružnika"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 18
        tmpHolder.Naziv = "Poćerka"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 19
        tmpHolder.Naziv = "Posinak"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        tmpHolder = New clsComboHolder
        tmpHolder.ID = 20
        tmpHolder.Naziv = "Supružnik"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        ' ID 0 is added after ID 20, so it is the bottom entry of each list and its index (20)
        ' does not match its ID.
        tmpHolder = New clsComboHolder
        tmpHolder.ID = 0
        tmpHolder.Naziv = "Bez naziva srodstva"
        Me.CBOC1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC2_Srodstvo.Items.Add(tmpHolder)
        Me.CBOC3_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI1_Srodstvo.Items.Add(tmpHolder)
        Me.CBOI2_Srodstvo.Items.Add(tmpHolder)
        tmpHolder = Nothing

        ' Each box now holds 21 items, so every guard passes. The boxes start with no entry
        ' selected and show empty until one is chosen.
        If (Me.CBOC1_Srodstvo.Items.Count > 0) Then Me.CBOC1_Srodstvo.SelectedIndex = -1
        If (Me.CBOC2_Srodstvo.Items.Count > 0) Then Me.CBOC2_Srodstvo.SelectedIndex = -1
        If (Me.CBOC3_Srodstvo.Items.Count > 0) Then Me.CBOC3_Srodstvo.SelectedIndex = -1
        If (Me.CBOI1_Srodstvo.Items.Count > 0) Then Me.CBOI1_Srodstvo.SelectedIndex = -1
        If (Me.CBOI2_Srodstvo.Items.Count > 0) Then Me.CBOI2_Srodstvo.SelectedIndex = -1

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Resets the income, share and coefficient text boxes and clears the five kinship selections,
    ''' leaving the item lists as PopulateCBO built them. FormatNumber uses the current culture's
    ''' decimal and group separators, so the stored text differs between locales. Any code
    ''' converting it back must use the same culture.
    ''' </summary>
    Private Sub ClearFields()

        ' Income fields get 0 with two decimals, e.g. "0.00" under en-US or "0,00" where a comma
        ' is the decimal separator.
        txtBD_VlasitiPrihod.Text = FormatNumber(0, 2)
        ' Share fields start at 100 with no decimals, giving "100" in every group.
        txtBD_UdioUIzdrzavanju.Text = FormatNumber(100, 0)

        ' Coefficient fields, including the LO totals, take three decimals, so zero shows as
        ' "0.000" under en-US.
        txtLO_BracniDrug.Text = FormatNumber(0, 3)

        ' The D1–D5, C1–C3 and I1–I2 groups each reset the same three fields: own income 0, share
        ' 100, coefficient 0. The BD group has no coefficient box of its own here, only
        ' txtLO_BracniDrug.
        txtD1_VlastitiPrihod.Text = FormatNumber(0, 2)
        txtD1_UdioUIzdrzavanju.Text = FormatNumber(100, 0)
        txtD1_KoefOdbitka.Text = FormatNumber(0, 3)

        txtD2_VlastitiPrihod.Text = FormatNumber(0, 2)
        txtD2_UdioUIzdrzavanju.Text = FormatNumber(100, 0)
        txtD2_KoefOdbitka.Text = FormatNumber(0, 3)

        txtD3_VlastitiPrihod.Text = FormatNumber(0, 2)
        txtD3_UdioUIzdrzavanju.Text = FormatNumber(100, 0)
        txtD3_KoefOdbitka.Text = FormatNumber(0, 3)

        txtD4_VlastitiPrihod.Text = FormatNumber(0, 2)
        txtD4_UdioUIzdrzavanju.Text = FormatNumber(100, 0)
        txtD4_KoefOdbitka.Text = FormatNumber(0, 3)

        txtD5_VlastitiPrihod.Text = FormatNumber(0, 2)
        txtD5_UdioUIzdrzavanju.Text = FormatNumber(100, 0)
        txtD5_KoefOdbitka.Text = FormatNumber(0, 3)

        txtLO_Djeca.Text = FormatNumber(0, 3)

        ' C1–C3 and I1–I2 are the groups that also have a kinship drop-down; their selections are
        ' cleared at the end of this method.
        txtC1_VlastitiPrihod.Text = FormatNumber(0, 2)
        txtC1_UdioUIzdrzavanju.Text = FormatNumber(100, 0)
        txtC1_KoefOdbitka.Text = FormatNumber(0, 3)

        txtC2_VlastitiPrihod.Text = FormatNumber(0, 2)
        txtC2_UdioUIzdrzavanju.Text = FormatNumber(100, 0)
        txtC2_KoefOdbitka.Text = FormatNumber(0, 3)

        txtC3_VlastitiPrihod.Text = FormatNumber(0, 2)
        txtC3_UdioUIzdrzavanju.Text = FormatNumber(100, 0)
        txtC3_KoefOdbitka.Text = FormatNumber(0, 3)

        txtLO_ClanoviPorodice.Text = FormatNumber(0, 3)

        txtI1_VlastitiPrihod.Text = FormatNumber(0, 2)
        txtI1_UdioUIzdrzavanju.Text = FormatNumber(100, 0)
        txtI1_KoefOdbitka.Text = FormatNumber(0, 3)

        txtI2_VlastitiPrihod.Text = FormatNumber(0, 2)
        txtI2_UdioUIzdrzavanju.Text = FormatNumber(100, 0)
        txtI2_KoefOdbitka.Text = FormatNumber(0, 3)

        txtLO_Invalidi.Text = FormatNumber(0, 3)
        ' txtLO_Osnovni and txtKoefPorez are the only fields reset to 1 rather than 0. With three
        ' decimals and default group separators, en-US shows "1.000", which a comma-decimal
        ' culture would parse as one thousand.
        txtLO_Osnovni.Text = FormatNumber(1, 3)

        txtKoefPorez.Text = FormatNumber(1, 3)

        ' Setting SelectedIndex to -1 is accepted whether or not the lists are filled, so
        ' ClearFields works before or after PopulateCBO.
        Me.CBOC1_Srodstvo.SelectedIndex = -1
        Me.CBOC2_Srodstvo.SelectedIndex = -1
        Me.CBOC3_Srodstvo.SelectedIndex = -1
        Me.CBOI1_Srodstvo.SelectedIndex = -1
        Me.CBOI2_Srodstvo.SelectedIndex = -1
    End Sub


End Class
