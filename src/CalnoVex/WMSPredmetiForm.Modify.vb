Imports System.Data.SqlClient
Imports CalnoVex.modDatabase
Imports CalnoVex.modPomocneFunkcije
Imports DevExpress.XtraReports.UI


Partial Public Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

#Region "PROGRAMCI"

    ''' <summary>
    ''' Loads the record selected in LV from dbo.wmsPredmeti into every field of the form, fills in
    ''' the names for entered codes, then locks the form. It runs with myLoading set, so the field
    ''' assignments happen while the form is flagged as loading.
    ''' </summary>
    Private Sub Modify()

        ' Nothing selected means nothing to load. The method returns before touching the loading
        ' flag or the fields.
        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        ' Stays True for the whole fill and is cleared only after the lock at the end. If reading
        ' the record throws, the flag is cleared before the exception is passed on.
        myLoading = True
        ' Every code-name label below is assigned only when its code is non-blank. Without this
        ' reset, a record with a blank code would keep the name shown for the previously opened
        ' record.
        Me.ClearFields()

        ' Columns are read by name, so their order in the table does not matter. Every name used
        ' below must exist in dbo.wmsPredmeti, or the reader's indexer throws.
        Dim myCmd As SqlCommand = New SqlCommand("SELECT * FROM dbo.wmsPredmeti WHERE ID=@ID", modDatabase.AppGetDB)
        ' The ID goes in as the named parameter @ID and is not joined into the SQL text.
        myCmd.CommandType = CommandType.Text
        ' The list item's Text is sent as a string parameter, so SQL Server converts it to the ID
        ' column's type. Text that does not convert makes ExecuteReader throw.
        myCmd.Parameters.AddWithValue("@ID", Me.LV.SelectedItems(0).Text)
        ' This single reader serves the whole fill. Every column below comes from its current row,
        ' and the reader stays open until the Finally block.
        Dim myDR As SqlDataReader = myCmd.ExecuteReader()
        ' Disposing the command leaves the already opened reader in use. The reader is only closed
        ' after the loop.
        myCmd.Dispose()
        ' Shared by the partner search and the activity search. Each For loop starts again at 0,
        ' so whatever the first search leaves in it has no effect on the second.
        Dim myIndex As Integer
        ' ID should select at most one row. With no matching row, the body never runs and the
        ' cleared form is still locked below. With several rows, each later row overwrites the
        ' fields set by the earlier one.
        Try
        ' Only the read loop sits inside this Try. The tab setup and the Lock call after End Try
        ' are outside its Catch.
        Do While myDR.Read

            ' The key is taken from the returned row, not from the list text, so myID holds the
            ' value exactly as stored.
            Me.myID = myDR("ID")
            ' PERIOD is not trimmed, unlike the coded columns further down, so any stored padding
            ' stays in the box.
            Me.txtPeriod.Text = NullToPrazno(myDR("PERIOD"))
            ' The combo's items are assumed to be consecutive years starting at 2011, so the index
            ' is the year minus 2011; GODINA 2014 selects index 3. A year before 2011 or past the
            ' last item gives an index outside the list, and setting SelectedIndex then throws. A
            ' null GODINA cannot be subtracted from and also throws, since this column does not go
            ' through NullToNula.
            Me.cboGodina.SelectedIndex = myDR("GODINA") - 2011


            ' The loop stops at the first matching item, so a duplicate ID further down the list
            ' is never selected.
            For myIndex = 0 To Me.cboPartner.Items.Count - 1
                ' The compare is late-bound: each item must expose an ID member, and it is
                ' compared to the partner id as a string. The first match wins. If nothing
                ' matches, no index is set and the combo keeps whatever ClearFields left.
                If Me.cboPartner.Items(myIndex).ID = NullToNula(myDR("PartnerID")).ToString Then
                    ' PopulateCBOPartner stores partner IDs as strings, so PartnerID 12 becomes
                    ' "12" and matches item ID "12". A null PartnerID becomes "0" and matches the
                    ' blank first item.
                    Me.cboPartner.SelectedIndex = myIndex
                    Exit For
                End If
            Next

            ' PopulateCBODjelatnost puts the bare VD_ID in each item's ID and "ID - name" in its
            ' display text. The stored code is therefore compared with the ID, not with what the
            ' combo shows.
            For myIndex = 0 To Me.cboDjelatnost.Items.Count - 1
                ' Unlike most text columns here, this value is not trimmed before the compare.
                ' Trailing spaces in SIFRADJELATNOSTI would stop it from matching an item ID, and
                ' the combo would keep its cleared selection.
                If Me.cboDjelatnost.Items(myIndex).ID = NullToPrazno(myDR("SIFRADJELATNOSTI")).ToString Then
                    ' The combo then shows the matched item as its code followed by its name.
                    Me.cboDjelatnost.SelectedIndex = myIndex
                    Exit For
                End If
            Next

            ' Stored nulls become empty text through NullToPrazno. These two fields are not
            ' trimmed, unlike the coded fields.
            Me.txtOvlastenoLice.Text = NullToPrazno(myDR("OVLASTENOLICE"))
            ' Both person fields are copied as stored. A null shows as an empty box.
            Me.txtFunkcija.Text = NullToPrazno(myDR("FUNKCIJA"))

            ' Any nonzero value ticks the box, not only 1. CInt throws if the stored value is not
            ' numeric.
            If CInt(NullToNula(myDR("F2A"))) = 0 Then
                ' A stored 2 ticks chkF2A. A 0 or a null leaves it clear, because a null becomes 0
                ' before CInt.
                Me.chkF2A.Checked = False
            Else
                Me.chkF2A.Checked = True
            End If

            ' F2B uses the same zero-or-not rule. CInt rounds first, so a stored 0.4 gives 0 and
            ' leaves the box clear, while 0.6 gives 1 and ticks it.
            If CInt(NullToNula(myDR("F2B"))) = 0 Then
                Me.chkF2B.Checked = False
            Else
                Me.chkF2B.Checked = True
            End If

            ' F2C is the last of the three flags, and the section II rows follow. F2C is tested
            ' exactly like F2A and F2B.
            If CInt(NullToNula(myDR("F2C"))) = 0 Then
                Me.chkF2C.Checked = False
            Else
                Me.chkF2C.Checked = True
            End If

            ' Trim matters here, not only for display. The name lookups further down run only when
            ' the text is not "", and a code column holding spaces would otherwise trigger a
            ' lookup on blanks.
            Me.txtII_01_N.Text = NullToPrazno(myDR("II_01_N")).Trim
            ' The J value is trimmed as well, although no lookup ever reads it.
            Me.txtII_01_J.Text = NullToPrazno(myDR("II_01_J")).Trim
            ' Quantities always show two decimals, in the current culture's number format with
            ' digit grouping. For example, 1234.5 becomes "1,234.50" where comma groups and period
            ' marks decimals. Anything that reads these boxes back has to parse with the same
            ' culture.
            Me.txtII_01_K.Text = FormatNumber(NullToNula(myDR("II_01_K")), 2)

            ' Rows 02 to 10 repeat row 01 line for line. Their N name labels are not set here; all
            ' ten are filled in one pass after the II A boxes.
            Me.txtII_02_N.Text = NullToPrazno(myDR("II_02_N")).Trim
            Me.txtII_02_J.Text = NullToPrazno(myDR("II_02_J")).Trim
            ' A null II_02_K shows as 0.00, the same as a stored zero, because NullToNula runs
            ' before FormatNumber.
            Me.txtII_02_K.Text = FormatNumber(NullToNula(myDR("II_02_K")), 2)

            Me.txtII_03_N.Text = NullToPrazno(myDR("II_03_N")).Trim
            Me.txtII_03_J.Text = NullToPrazno(myDR("II_03_J")).Trim
            ' Values with more than two decimals are rounded for display. A stored 3.004 shows as
            ' 3.00, so the box holds less precision than the column.
            Me.txtII_03_K.Text = FormatNumber(NullToNula(myDR("II_03_K")), 2)

            Me.txtII_04_N.Text = NullToPrazno(myDR("II_04_N")).Trim
            Me.txtII_04_J.Text = NullToPrazno(myDR("II_04_J")).Trim
            Me.txtII_04_K.Text = FormatNumber(NullToNula(myDR("II_04_K")), 2)

            Me.txtII_05_N.Text = NullToPrazno(myDR("II_05_N")).Trim
            Me.txtII_05_J.Text = NullToPrazno(myDR("II_05_J")).Trim
            ' A stored 0.5 in II_05_K shows as 0.50. Whole numbers also gain two decimals, so 7
            ' shows as 7.00.
            Me.txtII_05_K.Text = FormatNumber(NullToNula(myDR("II_05_K")), 2)

            Me.txtII_06_N.Text = NullToPrazno(myDR("II_06_N")).Trim
            Me.txtII_06_J.Text = NullToPrazno(myDR("II_06_J")).Trim
            Me.txtII_06_K.Text = FormatNumber(NullToNula(myDR("II_06_K")), 2)

            Me.txtII_07_N.Text = NullToPrazno(myDR("II_07_N")).Trim
            Me.txtII_07_J.Text = NullToPrazno(myDR("II_07_J")).Trim
            Me.txtII_07_K.Text = FormatNumber(NullToNula(myDR("II_07_K")), 2)

            Me.txtII_08_N.Text = NullToPrazno(myDR("II_08_N")).Trim
            Me.txtII_08_J.Text = NullToPrazno(myDR("II_08_J")).Trim
            Me.txtII_08_K.Text = FormatNumber(NullToNula(myDR("II_08_K")), 2)

            Me.txtII_09_N.Text = NullToPrazno(myDR("II_09_N")).Trim
            Me.txtII_09_J.Text = NullToPrazno(myDR("II_09_J")).Trim
            Me.txtII_09_K.Text = FormatNumber(NullToNula(myDR("II_09_K")), 2)

            Me.txtII_10_N.Text = NullToPrazno(myDR("II_10_N")).Trim
            Me.txtII_10_J.Text = NullToPrazno(myDR("II_10_J")).Trim
            ' Row 10 ends the N, J and K part of section II. Its A box is filled near the end of
            ' the loop, with the other nine.
            Me.txtII_10_K.Text = FormatNumber(NullToNula(myDR("II_10_K")), 2)

            ' Plain text columns, trimmed. No lookup or number formatting applies to them.
            Me.txtIII_01_00.Text = NullToPrazno(myDR("III_01_00")).Trim
            Me.txtIII_01_01.Text = NullToPrazno(myDR("III_01_01")).Trim
            Me.txtIII_01_02.Text = NullToPrazno(myDR("III_01_02")).Trim
            Me.txtIII_01_03.Text = NullToPrazno(myDR("III_01_03")).Trim
            Me.txtIII_01_04.Text = NullToPrazno(myDR("III_01_04")).Trim


            ' Each III_02 item from 01 to 10 holds a code with a looked-up name, a trimmed J text
            ' and a K value shown with two decimals.
            Me.txtIII_02_01_S.Text = NullToPrazno(myDR("III_02_01_S")).Trim
            ' The lookup reads the code text already placed in the box, so it must follow the
            ' assignment above it. A blank code skips the lookup and leaves the label as cleared.
            If Me.txtIII_02_01_S.Text <> "" Then Me.lbnIII_02_01_S.Text = Me.Get_VONaziv(Me.txtIII_02_01_S.Text)
            ' The J text of each III_02 item is trimmed but never looked up.
            Me.txtIII_02_01_J.Text = NullToPrazno(myDR("III_02_01_J")).Trim
            ' This is the item's own K. Its A, B and C values are read later, in the sub-row block
            ' after item 10.
            Me.txtIII_02_01_K.Text = FormatNumber(NullToNula(myDR("III_02_01_K")), 2)

            ' Items 02 to 10 repeat item 01. Their sub-rows are read in the block after item 10,
            ' while items 11 to 25 read their sub-rows right after their own S, J and K.
            Me.txtIII_02_02_S.Text = NullToPrazno(myDR("III_02_02_S")).Trim
            ' A non-blank code with no row in DT still overwrites the label, in that case with an
            ' empty name.
            If Me.txtIII_02_02_S.Text <> "" Then Me.lbnIII_02_02_S.Text = Me.Get_VONaziv(Me.txtIII_02_02_S.Text)
            Me.txtIII_02_02_J.Text = NullToPrazno(myDR("III_02_02_J")).Trim
            Me.txtIII_02_02_K.Text = FormatNumber(NullToNula(myDR("III_02_02_K")), 2)

            Me.txtIII_02_03_S.Text = NullToPrazno(myDR("III_02_03_S")).Trim
            ' Get_VONaziv reads DT, so PripremiDTVrsteOtpada must already have filled it, keyed on
            ' VO_ID, before a record with any non-blank code is opened here.
            If Me.txtIII_02_03_S.Text <> "" Then Me.lbnIII_02_03_S.Text = Me.Get_VONaziv(Me.txtIII_02_03_S.Text)
            Me.txtIII_02_03_J.Text = NullToPrazno(myDR("III_02_03_J")).Trim
            Me.txtIII_02_03_K.Text = FormatNumber(NullToNula(myDR("III_02_03_K")), 2)

            Me.txtIII_02_04_S.Text = NullToPrazno(myDR("III_02_04_S")).Trim
            ' Each lookup is a keyed Rows.Find on the in-memory table, not a database query, so
            ' the many lookups below add no round trips.
            If Me.txtIII_02_04_S.Text <> "" Then Me.lbnIII_02_04_S.Text = Me.Get_VONaziv(Me.txtIII_02_04_S.Text)
            Me.txtIII_02_04_J.Text = NullToPrazno(myDR("III_02_04_J")).Trim
            Me.txtIII_02_04_K.Text = FormatNumber(NullToNula(myDR("III_02_04_K")), 2)

            Me.txtIII_02_05_S.Text = NullToPrazno(myDR("III_02_05_S")).Trim
            ' Codes are looked up exactly as trimmed. A stored " AB1 " shows as "AB1" and is
            ' looked up as "AB1".
            If Me.txtIII_02_05_S.Text <> "" Then Me.lbnIII_02_05_S.Text = Me.Get_VONaziv(Me.txtIII_02_05_S.Text)
            Me.txtIII_02_05_J.Text = NullToPrazno(myDR("III_02_05_J")).Trim
            Me.txtIII_02_05_K.Text = FormatNumber(NullToNula(myDR("III_02_05_K")), 2)

            Me.txtIII_02_06_S.Text = NullToPrazno(myDR("III_02_06_S")).Trim
            If Me.txtIII_02_06_S.Text <> "" Then Me.lbnIII_02_06_S.Text = Me.Get_VONaziv(Me.txtIII_02_06_S.Text)
            Me.txtIII_02_06_J.Text = NullToPrazno(myDR("III_02_06_J")).Trim
            Me.txtIII_02_06_K.Text = FormatNumber(NullToNula(myDR("III_02_06_K")), 2)

            Me.txtIII_02_07_S.Text = NullToPrazno(myDR("III_02_07_S")).Trim
            If Me.txtIII_02_07_S.Text <> "" Then Me.lbnIII_02_07_S.Text = Me.Get_VONaziv(Me.txtIII_02_07_S.Text)
            Me.txtIII_02_07_J.Text = NullToPrazno(myDR("III_02_07_J")).Trim
            Me.txtIII_02_07_K.Text = FormatNumber(NullToNula(myDR("III_02_07_K")), 2)

            Me.txtIII_02_08_S.Text = NullToPrazno(myDR("III_02_08_S")).Trim
            If Me.txtIII_02_08_S.Text <> "" Then Me.lbnIII_02_08_S.Text = Me.Get_VONaziv(Me.txtIII_02_08_S.Text)
            Me.txtIII_02_08_J.Text = NullToPrazno(myDR("III_02_08_J")).Trim
            Me.txtIII_02_08_K.Text = FormatNumber(NullToNula(myDR("III_02_08_K")), 2)

            Me.txtIII_02_09_S.Text = NullToPrazno(myDR("III_02_09_S")).Trim
            If Me.txtIII_02_09_S.Text <> "" Then Me.lbnIII_02_09_S.Text = Me.Get_VONaziv(Me.txtIII_02_09_S.Text)
            Me.txtIII_02_09_J.Text = NullToPrazno(myDR("III_02_09_J")).Trim
            Me.txtIII_02_09_K.Text = FormatNumber(NullToNula(myDR("III_02_09_K")), 2)

            Me.txtIII_02_10_S.Text = NullToPrazno(myDR("III_02_10_S")).Trim
            ' Item 10 closes the first run of III_02 items. The thirty sub-row pairs for items 01
            ' to 10 follow.
            If Me.txtIII_02_10_S.Text <> "" Then Me.lbnIII_02_10_S.Text = Me.Get_VONaziv(Me.txtIII_02_10_S.Text)
            Me.txtIII_02_10_J.Text = NullToPrazno(myDR("III_02_10_J")).Trim
            Me.txtIII_02_10_K.Text = FormatNumber(NullToNula(myDR("III_02_10_K")), 2)


            ' Each III_02 item from 01 to 10 has three sub-rows A, B and C. Each sub-row has a K
            ' value in two decimals and a trimmed P text.
            Me.txtIII_02_01_A_K.Text = FormatNumber(NullToNula(myDR("III_02_01_A_K")), 2)
            ' A P column holding only spaces shows as an empty box after Trim.
            Me.txtIII_02_01_A_P.Text = NullToPrazno(myDR("III_02_01_A_P")).Trim

            Me.txtIII_02_01_B_K.Text = FormatNumber(NullToNula(myDR("III_02_01_B_K")), 2)
            Me.txtIII_02_01_B_P.Text = NullToPrazno(myDR("III_02_01_B_P")).Trim

            Me.txtIII_02_01_C_K.Text = FormatNumber(NullToNula(myDR("III_02_01_C_K")), 2)
            Me.txtIII_02_01_C_P.Text = NullToPrazno(myDR("III_02_01_C_P")).Trim

            Me.txtIII_02_02_A_K.Text = FormatNumber(NullToNula(myDR("III_02_02_A_K")), 2)
            Me.txtIII_02_02_A_P.Text = NullToPrazno(myDR("III_02_02_A_P")).Trim

            Me.txtIII_02_02_B_K.Text = FormatNumber(NullToNula(myDR("III_02_02_B_K")), 2)
            Me.txtIII_02_02_B_P.Text = NullToPrazno(myDR("III_02_02_B_P")).Trim

            Me.txtIII_02_02_C_K.Text = FormatNumber(NullToNula(myDR("III_02_02_C_K")), 2)
            Me.txtIII_02_02_C_P.Text = NullToPrazno(myDR("III_02_02_C_P")).Trim

            Me.txtIII_02_03_A_K.Text = FormatNumber(NullToNula(myDR("III_02_03_A_K")), 2)
            Me.txtIII_02_03_A_P.Text = NullToPrazno(myDR("III_02_03_A_P")).Trim

            Me.txtIII_02_03_B_K.Text = FormatNumber(NullToNula(myDR("III_02_03_B_K")), 2)
            Me.txtIII_02_03_B_P.Text = NullToPrazno(myDR("III_02_03_B_P")).Trim

            Me.txtIII_02_03_C_K.Text = FormatNumber(NullToNula(myDR("III_02_03_C_K")), 2)
            Me.txtIII_02_03_C_P.Text = NullToPrazno(myDR("III_02_03_C_P")).Trim

            Me.txtIII_02_04_A_K.Text = FormatNumber(NullToNula(myDR("III_02_04_A_K")), 2)
            Me.txtIII_02_04_A_P.Text = NullToPrazno(myDR("III_02_04_A_P")).Trim

            Me.txtIII_02_04_B_K.Text = FormatNumber(NullToNula(myDR("III_02_04_B_K")), 2)
            Me.txtIII_02_04_B_P.Text = NullToPrazno(myDR("III_02_04_B_P")).Trim

            Me.txtIII_02_04_C_K.Text = FormatNumber(NullToNula(myDR("III_02_04_C_K")), 2)
            Me.txtIII_02_04_C_P.Text = NullToPrazno(myDR("III_02_04_C_P")).Trim

            ' The block keeps item order 01 to 10, with A, B and C in that order inside each item.
            ' A new sub-row has to be placed by the same pattern to stay readable.
            Me.txtIII_02_05_A_K.Text = FormatNumber(NullToNula(myDR("III_02_05_A_K")), 2)
            Me.txtIII_02_05_A_P.Text = NullToPrazno(myDR("III_02_05_A_P")).Trim

            Me.txtIII_02_05_B_K.Text = FormatNumber(NullToNula(myDR("III_02_05_B_K")), 2)
            Me.txtIII_02_05_B_P.Text = NullToPrazno(myDR("III_02_05_B_P")).Trim

            Me.txtIII_02_05_C_K.Text = FormatNumber(NullToNula(myDR("III_02_05_C_K")), 2)
            Me.txtIII_02_05_C_P.Text = NullToPrazno(myDR("III_02_05_C_P")).Trim

            Me.txtIII_02_06_A_K.Text = FormatNumber(NullToNula(myDR("III_02_06_A_K")), 2)
            Me.txtIII_02_06_A_P.Text = NullToPrazno(myDR("III_02_06_A_P")).Trim

            Me.txtIII_02_06_B_K.Text = FormatNumber(NullToNula(myDR("III_02_06_B_K")), 2)
            Me.txtIII_02_06_B_P.Text = NullToPrazno(myDR("III_02_06_B_P")).Trim

            Me.txtIII_02_06_C_K.Text = FormatNumber(NullToNula(myDR("III_02_06_C_K")), 2)
            Me.txtIII_02_06_C_P.Text = NullToPrazno(myDR("III_02_06_C_P")).Trim

            Me.txtIII_02_07_A_K.Text = FormatNumber(NullToNula(myDR("III_02_07_A_K")), 2)
            Me.txtIII_02_07_A_P.Text = NullToPrazno(myDR("III_02_07_A_P")).Trim

            Me.txtIII_02_07_B_K.Text = FormatNumber(NullToNula(myDR("III_02_07_B_K")), 2)
            Me.txtIII_02_07_B_P.Text = NullToPrazno(myDR("III_02_07_B_P")).Trim

            Me.txtIII_02_07_C_K.Text = FormatNumber(NullToNula(myDR("III_02_07_C_K")), 2)
            Me.txtIII_02_07_C_P.Text = NullToPrazno(myDR("III_02_07_C_P")).Trim

            Me.txtIII_02_08_A_K.Text = FormatNumber(NullToNula(myDR("III_02_08_A_K")), 2)
            Me.txtIII_02_08_A_P.Text = NullToPrazno(myDR("III_02_08_A_P")).Trim

            Me.txtIII_02_08_B_K.Text = FormatNumber(NullToNula(myDR("III_02_08_B_K")), 2)
            Me.txtIII_02_08_B_P.Text = NullToPrazno(myDR("III_02_08_B_P")).Trim

            Me.txtIII_02_08_C_K.Text = FormatNumber(NullToNula(myDR("III_02_08_C_K")), 2)
            Me.txtIII_02_08_C_P.Text = NullToPrazno(myDR("III_02_08_C_P")).Trim

            Me.txtIII_02_09_A_K.Text = FormatNumber(NullToNula(myDR("III_02_09_A_K")), 2)
            Me.txtIII_02_09_A_P.Text = NullToPrazno(myDR("III_02_09_A_P")).Trim

            Me.txtIII_02_09_B_K.Text = FormatNumber(NullToNula(myDR("III_02_09_B_K")), 2)
            Me.txtIII_02_09_B_P.Text = NullToPrazno(myDR("III_02_09_B_P")).Trim

            Me.txtIII_02_09_C_K.Text = FormatNumber(NullToNula(myDR("III_02_09_C_K")), 2)
            Me.txtIII_02_09_C_P.Text = NullToPrazno(myDR("III_02_09_C_P")).Trim

            Me.txtIII_02_10_A_K.Text = FormatNumber(NullToNula(myDR("III_02_10_A_K")), 2)
            Me.txtIII_02_10_A_P.Text = NullToPrazno(myDR("III_02_10_A_P")).Trim

            Me.txtIII_02_10_B_K.Text = FormatNumber(NullToNula(myDR("III_02_10_B_K")), 2)
            Me.txtIII_02_10_B_P.Text = NullToPrazno(myDR("III_02_10_B_P")).Trim

            ' Item 10 sub-row C is the last of the thirty pairs. Items 11 to 25 carry their own
            ' sub-rows further down.
            Me.txtIII_02_10_C_K.Text = FormatNumber(NullToNula(myDR("III_02_10_C_K")), 2)
            Me.txtIII_02_10_C_P.Text = NullToPrazno(myDR("III_02_10_C_P")).Trim


            ' Plain trimmed text. These boxes are not tied to any name lookup.
            Me.txtI_1_0.Text = NullToPrazno(myDR("I_1_0")).Trim
            Me.txtI_1_1.Text = NullToPrazno(myDR("I_1_1")).Trim
            Me.txtI_1_2.Text = NullToPrazno(myDR("I_1_2")).Trim
            Me.txtI_1_3.Text = NullToPrazno(myDR("I_1_3")).Trim

            ' Null flags go through NullToNula before Bit2Boolean, so a DBNull never reaches the
            ' conversion.
            Me.cbI_2_1.Checked = Bit2Boolean(NullToNula(myDR("I_2_1")))
            Me.cbI_2_2.Checked = Bit2Boolean(NullToNula(myDR("I_2_2")))
            Me.cbI_2_3.Checked = Bit2Boolean(NullToNula(myDR("I_2_3")))
            Me.cbI_2_4.Checked = Bit2Boolean(NullToNula(myDR("I_2_4")))
            Me.cbI_2_5.Checked = Bit2Boolean(NullToNula(myDR("I_2_5")))
            Me.cbI_2_6.Checked = Bit2Boolean(NullToNula(myDR("I_2_6")))
            Me.cbI_2_7.Checked = Bit2Boolean(NullToNula(myDR("I_2_7")))
            Me.cbI_2_8.Checked = Bit2Boolean(NullToNula(myDR("I_2_8")))
            Me.cbI_2_9.Checked = Bit2Boolean(NullToNula(myDR("I_2_9")))
            ' cbI_2_10 and the I_2_10_OPIS text below are loaded independently. The text is filled
            ' whatever the flag holds.
            Me.cbI_2_10.Checked = Bit2Boolean(NullToNula(myDR("I_2_10")))
            Me.txtI_2_10_OPIS.Text = NullToPrazno(myDR("I_2_10_OPIS")).Trim


            ' Rows 1 to 5 of each I_3 group carry a code with its looked-up name and a two-decimal
            ' K value. Their A text is filled separately below.
            Me.txtI_3_1_1_S.Text = NullToPrazno(myDR("I_3_1_1_S")).Trim
            ' For a blank I_3_1_1_S the If skips the call, so no Find runs on an empty code.
            If Me.txtI_3_1_1_S.Text <> "" Then Me.lbnI_3_1_1_S.Text = Me.Get_VONaziv(Me.txtI_3_1_1_S.Text)
            ' K uses the same two-decimal format as the II and III quantities, so all quantity
            ' boxes share one text layout.
            Me.txtI_3_1_1_K.Text = FormatNumber(NullToNula(myDR("I_3_1_1_K")), 2)

            Me.txtI_3_1_2_S.Text = NullToPrazno(myDR("I_3_1_2_S")).Trim
            If Me.txtI_3_1_2_S.Text <> "" Then Me.lbnI_3_1_2_S.Text = Me.Get_VONaziv(Me.txtI_3_1_2_S.Text)
            Me.txtI_3_1_2_K.Text = FormatNumber(NullToNula(myDR("I_3_1_2_K")), 2)

            Me.txtI_3_1_3_S.Text = NullToPrazno(myDR("I_3_1_3_S")).Trim
            If Me.txtI_3_1_3_S.Text <> "" Then Me.lbnI_3_1_3_S.Text = Me.Get_VONaziv(Me.txtI_3_1_3_S.Text)
            Me.txtI_3_1_3_K.Text = FormatNumber(NullToNula(myDR("I_3_1_3_K")), 2)

            Me.txtI_3_1_4_S.Text = NullToPrazno(myDR("I_3_1_4_S")).Trim
            If Me.txtI_3_1_4_S.Text <> "" Then Me.lbnI_3_1_4_S.Text = Me.Get_VONaziv(Me.txtI_3_1_4_S.Text)
            Me.txtI_3_1_4_K.Text = FormatNumber(NullToNula(myDR("I_3_1_4_K")), 2)

            Me.txtI_3_1_5_S.Text = NullToPrazno(myDR("I_3_1_5_S")).Trim
            If Me.txtI_3_1_5_S.Text <> "" Then Me.lbnI_3_1_5_S.Text = Me.Get_VONaziv(Me.txtI_3_1_5_S.Text)
            Me.txtI_3_1_5_K.Text = FormatNumber(NullToNula(myDR("I_3_1_5_K")), 2)

            ' Group I_3_2 rows 1 to 5 follow the same pattern as I_3_1, with their A texts also
            ' set in the block further down.
            Me.txtI_3_2_1_S.Text = NullToPrazno(myDR("I_3_2_1_S")).Trim
            If Me.txtI_3_2_1_S.Text <> "" Then Me.lbnI_3_2_1_S.Text = Me.Get_VONaziv(Me.txtI_3_2_1_S.Text)
            Me.txtI_3_2_1_K.Text = FormatNumber(NullToNula(myDR("I_3_2_1_K")), 2)

            Me.txtI_3_2_2_S.Text = NullToPrazno(myDR("I_3_2_2_S")).Trim
            If Me.txtI_3_2_2_S.Text <> "" Then Me.lbnI_3_2_2_S.Text = Me.Get_VONaziv(Me.txtI_3_2_2_S.Text)
            Me.txtI_3_2_2_K.Text = FormatNumber(NullToNula(myDR("I_3_2_2_K")), 2)

            Me.txtI_3_2_3_S.Text = NullToPrazno(myDR("I_3_2_3_S")).Trim
            If Me.txtI_3_2_3_S.Text <> "" Then Me.lbnI_3_2_3_S.Text = Me.Get_VONaziv(Me.txtI_3_2_3_S.Text)
            Me.txtI_3_2_3_K.Text = FormatNumber(NullToNula(myDR("I_3_2_3_K")), 2)

            Me.txtI_3_2_4_S.Text = NullToPrazno(myDR("I_3_2_4_S")).Trim
            If Me.txtI_3_2_4_S.Text <> "" Then Me.lbnI_3_2_4_S.Text = Me.Get_VONaziv(Me.txtI_3_2_4_S.Text)
            Me.txtI_3_2_4_K.Text = FormatNumber(NullToNula(myDR("I_3_2_4_K")), 2)

            Me.txtI_3_2_5_S.Text = NullToPrazno(myDR("I_3_2_5_S")).Trim
            If Me.txtI_3_2_5_S.Text <> "" Then Me.lbnI_3_2_5_S.Text = Me.Get_VONaziv(Me.txtI_3_2_5_S.Text)
            Me.txtI_3_2_5_K.Text = FormatNumber(NullToNula(myDR("I_3_2_5_K")), 2)

            ' Group I_3_3 has only rows 1 and 2 here. Its rows 3 to 5 come after the section
            ' notes.
            Me.txtI_3_3_1_S.Text = NullToPrazno(myDR("I_3_3_1_S")).Trim
            If Me.txtI_3_3_1_S.Text <> "" Then Me.lbnI_3_3_1_S.Text = Me.Get_VONaziv(Me.txtI_3_3_1_S.Text)
            Me.txtI_3_3_1_K.Text = FormatNumber(NullToNula(myDR("I_3_3_1_K")), 2)

            Me.txtI_3_3_2_S.Text = NullToPrazno(myDR("I_3_3_2_S")).Trim
            If Me.txtI_3_3_2_S.Text <> "" Then Me.lbnI_3_3_2_S.Text = Me.Get_VONaziv(Me.txtI_3_3_2_S.Text)
            Me.txtI_3_3_2_K.Text = FormatNumber(NullToNula(myDR("I_3_3_2_K")), 2)

            ' Group I_3_4 likewise sets rows 1 and 2 here. Its rows 3 to 5 follow I_3_3 rows 3 to
            ' 5.
            Me.txtI_3_4_1_S.Text = NullToPrazno(myDR("I_3_4_1_S")).Trim
            If Me.txtI_3_4_1_S.Text <> "" Then Me.lbnI_3_4_1_S.Text = Me.Get_VONaziv(Me.txtI_3_4_1_S.Text)
            Me.txtI_3_4_1_K.Text = FormatNumber(NullToNula(myDR("I_3_4_1_K")), 2)

            Me.txtI_3_4_2_S.Text = NullToPrazno(myDR("I_3_4_2_S")).Trim
            If Me.txtI_3_4_2_S.Text <> "" Then Me.lbnI_3_4_2_S.Text = Me.Get_VONaziv(Me.txtI_3_4_2_S.Text)
            Me.txtI_3_4_2_K.Text = FormatNumber(NullToNula(myDR("I_3_4_2_K")), 2)

            ' Notes for the three sections are trimmed like the other text columns, so leading and
            ' trailing blanks stored in the table are not shown.
            Me.txtI_Napomena.Text = NullToPrazno(myDR("I_Napomena")).Trim
            Me.txtII_Napomena.Text = NullToPrazno(myDR("II_Napomena")).Trim
            Me.txtIII_Napomena.Text = NullToPrazno(myDR("III_Napomena")).Trim

            ' Placement within the loop does not matter for these rows, because each field reads
            ' its own column by name. Only the pairing of a code box with its label lookup is
            ' order-bound: the code must be set first.
            Me.txtI_3_3_3_S.Text = NullToPrazno(myDR("I_3_3_3_S")).Trim
            ' I_3_3 rows 3 to 5 complete rows 1 to 5 of that group. Their A texts follow in the
            ' block below.
            If Me.txtI_3_3_3_S.Text <> "" Then Me.lbnI_3_3_3_S.Text = Me.Get_VONaziv(Me.txtI_3_3_3_S.Text)
            Me.txtI_3_3_3_K.Text = FormatNumber(NullToNula(myDR("I_3_3_3_K")), 2)

            Me.txtI_3_3_4_S.Text = NullToPrazno(myDR("I_3_3_4_S")).Trim
            If Me.txtI_3_3_4_S.Text <> "" Then Me.lbnI_3_3_4_S.Text = Me.Get_VONaziv(Me.txtI_3_3_4_S.Text)
            Me.txtI_3_3_4_K.Text = FormatNumber(NullToNula(myDR("I_3_3_4_K")), 2)

            Me.txtI_3_3_5_S.Text = NullToPrazno(myDR("I_3_3_5_S")).Trim
            If Me.txtI_3_3_5_S.Text <> "" Then Me.lbnI_3_3_5_S.Text = Me.Get_VONaziv(Me.txtI_3_3_5_S.Text)
            Me.txtI_3_3_5_K.Text = FormatNumber(NullToNula(myDR("I_3_3_5_K")), 2)

            ' I_3_4 rows 3 to 5 complete rows 1 to 5 of the last group, again without A.
            Me.txtI_3_4_3_S.Text = NullToPrazno(myDR("I_3_4_3_S")).Trim
            If Me.txtI_3_4_3_S.Text <> "" Then Me.lbnI_3_4_3_S.Text = Me.Get_VONaziv(Me.txtI_3_4_3_S.Text)
            Me.txtI_3_4_3_K.Text = FormatNumber(NullToNula(myDR("I_3_4_3_K")), 2)

            Me.txtI_3_4_4_S.Text = NullToPrazno(myDR("I_3_4_4_S")).Trim
            If Me.txtI_3_4_4_S.Text <> "" Then Me.lbnI_3_4_4_S.Text = Me.Get_VONaziv(Me.txtI_3_4_4_S.Text)
            Me.txtI_3_4_4_K.Text = FormatNumber(NullToNula(myDR("I_3_4_4_K")), 2)

            Me.txtI_3_4_5_S.Text = NullToPrazno(myDR("I_3_4_5_S")).Trim
            If Me.txtI_3_4_5_S.Text <> "" Then Me.lbnI_3_4_5_S.Text = Me.Get_VONaziv(Me.txtI_3_4_5_S.Text)
            Me.txtI_3_4_5_K.Text = FormatNumber(NullToNula(myDR("I_3_4_5_K")), 2)


            ' The A column for rows 1 to 5 of each I_3 group is filled here as a block. Rows 6 to
            ' 20 set S, the name label, A and K together further down.
            Me.txtI_3_1_1_A.Text = NullToPrazno(myDR("I_3_1_1_A")).Trim
            Me.txtI_3_1_2_A.Text = NullToPrazno(myDR("I_3_1_2_A")).Trim
            Me.txtI_3_1_3_A.Text = NullToPrazno(myDR("I_3_1_3_A")).Trim
            Me.txtI_3_1_4_A.Text = NullToPrazno(myDR("I_3_1_4_A")).Trim
            Me.txtI_3_1_5_A.Text = NullToPrazno(myDR("I_3_1_5_A")).Trim

            Me.txtI_3_2_1_A.Text = NullToPrazno(myDR("I_3_2_1_A")).Trim
            Me.txtI_3_2_2_A.Text = NullToPrazno(myDR("I_3_2_2_A")).Trim
            Me.txtI_3_2_3_A.Text = NullToPrazno(myDR("I_3_2_3_A")).Trim
            Me.txtI_3_2_4_A.Text = NullToPrazno(myDR("I_3_2_4_A")).Trim
            Me.txtI_3_2_5_A.Text = NullToPrazno(myDR("I_3_2_5_A")).Trim

            Me.txtI_3_3_1_A.Text = NullToPrazno(myDR("I_3_3_1_A")).Trim
            Me.txtI_3_3_2_A.Text = NullToPrazno(myDR("I_3_3_2_A")).Trim
            Me.txtI_3_3_3_A.Text = NullToPrazno(myDR("I_3_3_3_A")).Trim
            Me.txtI_3_3_4_A.Text = NullToPrazno(myDR("I_3_3_4_A")).Trim
            Me.txtI_3_3_5_A.Text = NullToPrazno(myDR("I_3_3_5_A")).Trim

            Me.txtI_3_4_1_A.Text = NullToPrazno(myDR("I_3_4_1_A")).Trim
            Me.txtI_3_4_2_A.Text = NullToPrazno(myDR("I_3_4_2_A")).Trim
            Me.txtI_3_4_3_A.Text = NullToPrazno(myDR("I_3_4_3_A")).Trim
            Me.txtI_3_4_4_A.Text = NullToPrazno(myDR("I_3_4_4_A")).Trim
            Me.txtI_3_4_5_A.Text = NullToPrazno(myDR("I_3_4_5_A")).Trim

            ' Rows 6 to 20 of group I_3_1 follow the same pattern as the other groups: code, then
            ' name if the code is non-blank, then A text, then K formatted to two decimals.
            Me.txtI_3_1_6_S.Text = NullToPrazno(myDR("I_3_1_6_S")).Trim
            If Me.txtI_3_1_6_S.Text <> "" Then Me.lbnI_3_1_6_S.Text = Me.Get_VONaziv(Me.txtI_3_1_6_S.Text)
            Me.txtI_3_1_6_A.Text = NullToPrazno(myDR("I_3_1_6_A")).Trim
            Me.txtI_3_1_6_K.Text = FormatNumber(NullToNula(myDR("I_3_1_6_K")), 2)

            Me.txtI_3_1_7_S.Text = NullToPrazno(myDR("I_3_1_7_S")).Trim
            If Me.txtI_3_1_7_S.Text <> "" Then Me.lbnI_3_1_7_S.Text = Me.Get_VONaziv(Me.txtI_3_1_7_S.Text)
            Me.txtI_3_1_7_A.Text = NullToPrazno(myDR("I_3_1_7_A")).Trim
            Me.txtI_3_1_7_K.Text = FormatNumber(NullToNula(myDR("I_3_1_7_K")), 2)

            Me.txtI_3_1_8_S.Text = NullToPrazno(myDR("I_3_1_8_S")).Trim
            If Me.txtI_3_1_8_S.Text <> "" Then Me.lbnI_3_1_8_S.Text = Me.Get_VONaziv(Me.txtI_3_1_8_S.Text)
            Me.txtI_3_1_8_A.Text = NullToPrazno(myDR("I_3_1_8_A")).Trim
            Me.txtI_3_1_8_K.Text = FormatNumber(NullToNula(myDR("I_3_1_8_K")), 2)

            Me.txtI_3_1_9_S.Text = NullToPrazno(myDR("I_3_1_9_S")).Trim
            If Me.txtI_3_1_9_S.Text <> "" Then Me.lbnI_3_1_9_S.Text = Me.Get_VONaziv(Me.txtI_3_1_9_S.Text)
            Me.txtI_3_1_9_A.Text = NullToPrazno(myDR("I_3_1_9_A")).Trim
            Me.txtI_3_1_9_K.Text = FormatNumber(NullToNula(myDR("I_3_1_9_K")), 2)

            Me.txtI_3_1_10_S.Text = NullToPrazno(myDR("I_3_1_10_S")).Trim
            If Me.txtI_3_1_10_S.Text <> "" Then Me.lbnI_3_1_10_S.Text = Me.Get_VONaziv(Me.txtI_3_1_10_S.Text)
            Me.txtI_3_1_10_A.Text = NullToPrazno(myDR("I_3_1_10_A")).Trim
            Me.txtI_3_1_10_K.Text = FormatNumber(NullToNula(myDR("I_3_1_10_K")), 2)

            Me.txtI_3_1_11_S.Text = NullToPrazno(myDR("I_3_1_11_S")).Trim
            If Me.txtI_3_1_11_S.Text <> "" Then Me.lbnI_3_1_11_S.Text = Me.Get_VONaziv(Me.txtI_3_1_11_S.Text)
            Me.txtI_3_1_11_A.Text = NullToPrazno(myDR("I_3_1_11_A")).Trim
            Me.txtI_3_1_11_K.Text = FormatNumber(NullToNula(myDR("I_3_1_11_K")), 2)

            Me.txtI_3_1_12_S.Text = NullToPrazno(myDR("I_3_1_12_S")).Trim
            If Me.txtI_3_1_12_S.Text <> "" Then Me.lbnI_3_1_12_S.Text = Me.Get_VONaziv(Me.txtI_3_1_12_S.Text)
            Me.txtI_3_1_12_A.Text = NullToPrazno(myDR("I_3_1_12_A")).Trim
            Me.txtI_3_1_12_K.Text = FormatNumber(NullToNula(myDR("I_3_1_12_K")), 2)

            Me.txtI_3_1_13_S.Text = NullToPrazno(myDR("I_3_1_13_S")).Trim
            If Me.txtI_3_1_13_S.Text <> "" Then Me.lbnI_3_1_13_S.Text = Me.Get_VONaziv(Me.txtI_3_1_13_S.Text)
            Me.txtI_3_1_13_A.Text = NullToPrazno(myDR("I_3_1_13_A")).Trim
            Me.txtI_3_1_13_K.Text = FormatNumber(NullToNula(myDR("I_3_1_13_K")), 2)

            Me.txtI_3_1_14_S.Text = NullToPrazno(myDR("I_3_1_14_S")).Trim
            If Me.txtI_3_1_14_S.Text <> "" Then Me.lbnI_3_1_14_S.Text = Me.Get_VONaziv(Me.txtI_3_1_14_S.Text)
            Me.txtI_3_1_14_A.Text = NullToPrazno(myDR("I_3_1_14_A")).Trim
            Me.txtI_3_1_14_K.Text = FormatNumber(NullToNula(myDR("I_3_1_14_K")), 2)

            Me.txtI_3_1_15_S.Text = NullToPrazno(myDR("I_3_1_15_S")).Trim
            If Me.txtI_3_1_15_S.Text <> "" Then Me.lbnI_3_1_15_S.Text = Me.Get_VONaziv(Me.txtI_3_1_15_S.Text)
            Me.txtI_3_1_15_A.Text = NullToPrazno(myDR("I_3_1_15_A")).Trim
            Me.txtI_3_1_15_K.Text = FormatNumber(NullToNula(myDR("I_3_1_15_K")), 2)

            Me.txtI_3_1_16_S.Text = NullToPrazno(myDR("I_3_1_16_S")).Trim
            If Me.txtI_3_1_16_S.Text <> "" Then Me.lbnI_3_1_16_S.Text = Me.Get_VONaziv(Me.txtI_3_1_16_S.Text)
            Me.txtI_3_1_16_A.Text = NullToPrazno(myDR("I_3_1_16_A")).Trim
            Me.txtI_3_1_16_K.Text = FormatNumber(NullToNula(myDR("I_3_1_16_K")), 2)

            Me.txtI_3_1_17_S.Text = NullToPrazno(myDR("I_3_1_17_S")).Trim
            If Me.txtI_3_1_17_S.Text <> "" Then Me.lbnI_3_1_17_S.Text = Me.Get_VONaziv(Me.txtI_3_1_17_S.Text)
            Me.txtI_3_1_17_A.Text = NullToPrazno(myDR("I_3_1_17_A")).Trim
            Me.txtI_3_1_17_K.Text = FormatNumber(NullToNula(myDR("I_3_1_17_K")), 2)

            Me.txtI_3_1_18_S.Text = NullToPrazno(myDR("I_3_1_18_S")).Trim
            If Me.txtI_3_1_18_S.Text <> "" Then Me.lbnI_3_1_18_S.Text = Me.Get_VONaziv(Me.txtI_3_1_18_S.Text)
            Me.txtI_3_1_18_A.Text = NullToPrazno(myDR("I_3_1_18_A")).Trim
            Me.txtI_3_1_18_K.Text = FormatNumber(NullToNula(myDR("I_3_1_18_K")), 2)

            Me.txtI_3_1_19_S.Text = NullToPrazno(myDR("I_3_1_19_S")).Trim
            If Me.txtI_3_1_19_S.Text <> "" Then Me.lbnI_3_1_19_S.Text = Me.Get_VONaziv(Me.txtI_3_1_19_S.Text)
            Me.txtI_3_1_19_A.Text = NullToPrazno(myDR("I_3_1_19_A")).Trim
            Me.txtI_3_1_19_K.Text = FormatNumber(NullToNula(myDR("I_3_1_19_K")), 2)

            Me.txtI_3_1_20_S.Text = NullToPrazno(myDR("I_3_1_20_S")).Trim
            If Me.txtI_3_1_20_S.Text <> "" Then Me.lbnI_3_1_20_S.Text = Me.Get_VONaziv(Me.txtI_3_1_20_S.Text)
            Me.txtI_3_1_20_A.Text = NullToPrazno(myDR("I_3_1_20_A")).Trim
            ' Row 20 ends group I_3_1. With the S codes of rows 1 to 20, the group runs at most
            ' twenty VO lookups.
            Me.txtI_3_1_20_K.Text = FormatNumber(NullToNula(myDR("I_3_1_20_K")), 2)

            ' Group I_3_2 continues at row 6. Its rows 1 to 5 were set in the two blocks above.
            Me.txtI_3_2_6_S.Text = NullToPrazno(myDR("I_3_2_6_S")).Trim
            If Me.txtI_3_2_6_S.Text <> "" Then Me.lbnI_3_2_6_S.Text = Me.Get_VONaziv(Me.txtI_3_2_6_S.Text)
            Me.txtI_3_2_6_A.Text = NullToPrazno(myDR("I_3_2_6_A")).Trim
            Me.txtI_3_2_6_K.Text = FormatNumber(NullToNula(myDR("I_3_2_6_K")), 2)

            Me.txtI_3_2_7_S.Text = NullToPrazno(myDR("I_3_2_7_S")).Trim
            If Me.txtI_3_2_7_S.Text <> "" Then Me.lbnI_3_2_7_S.Text = Me.Get_VONaziv(Me.txtI_3_2_7_S.Text)
            Me.txtI_3_2_7_A.Text = NullToPrazno(myDR("I_3_2_7_A")).Trim
            Me.txtI_3_2_7_K.Text = FormatNumber(NullToNula(myDR("I_3_2_7_K")), 2)

            Me.txtI_3_2_8_S.Text = NullToPrazno(myDR("I_3_2_8_S")).Trim
            If Me.txtI_3_2_8_S.Text <> "" Then Me.lbnI_3_2_8_S.Text = Me.Get_VONaziv(Me.txtI_3_2_8_S.Text)
            Me.txtI_3_2_8_A.Text = NullToPrazno(myDR("I_3_2_8_A")).Trim
            Me.txtI_3_2_8_K.Text = FormatNumber(NullToNula(myDR("I_3_2_8_K")), 2)

            Me.txtI_3_2_9_S.Text = NullToPrazno(myDR("I_3_2_9_S")).Trim
            If Me.txtI_3_2_9_S.Text <> "" Then Me.lbnI_3_2_9_S.Text = Me.Get_VONaziv(Me.txtI_3_2_9_S.Text)
            Me.txtI_3_2_9_A.Text = NullToPrazno(myDR("I_3_2_9_A")).Trim
            Me.txtI_3_2_9_K.Text = FormatNumber(NullToNula(myDR("I_3_2_9_K")), 2)

            Me.txtI_3_2_10_S.Text = NullToPrazno(myDR("I_3_2_10_S")).Trim
            If Me.txtI_3_2_10_S.Text <> "" Then Me.lbnI_3_2_10_S.Text = Me.Get_VONaziv(Me.txtI_3_2_10_S.Text)
            Me.txtI_3_2_10_A.Text = NullToPrazno(myDR("I_3_2_10_A")).Trim
            Me.txtI_3_2_10_K.Text = FormatNumber(NullToNula(myDR("I_3_2_10_K")), 2)

            Me.txtI_3_2_11_S.Text = NullToPrazno(myDR("I_3_2_11_S")).Trim
            If Me.txtI_3_2_11_S.Text <> "" Then Me.lbnI_3_2_11_S.Text = Me.Get_VONaziv(Me.txtI_3_2_11_S.Text)
            Me.txtI_3_2_11_A.Text = NullToPrazno(myDR("I_3_2_11_A")).Trim
            Me.txtI_3_2_11_K.Text = FormatNumber(NullToNula(myDR("I_3_2_11_K")), 2)

            Me.txtI_3_2_12_S.Text = NullToPrazno(myDR("I_3_2_12_S")).Trim
            If Me.txtI_3_2_12_S.Text <> "" Then Me.lbnI_3_2_12_S.Text = Me.Get_VONaziv(Me.txtI_3_2_12_S.Text)
            Me.txtI_3_2_12_A.Text = NullToPrazno(myDR("I_3_2_12_A")).Trim
            Me.txtI_3_2_12_K.Text = FormatNumber(NullToNula(myDR("I_3_2_12_K")), 2)

            Me.txtI_3_2_13_S.Text = NullToPrazno(myDR("I_3_2_13_S")).Trim
            If Me.txtI_3_2_13_S.Text <> "" Then Me.lbnI_3_2_13_S.Text = Me.Get_VONaziv(Me.txtI_3_2_13_S.Text)
            Me.txtI_3_2_13_A.Text = NullToPrazno(myDR("I_3_2_13_A")).Trim
            Me.txtI_3_2_13_K.Text = FormatNumber(NullToNula(myDR("I_3_2_13_K")), 2)

            Me.txtI_3_2_14_S.Text = NullToPrazno(myDR("I_3_2_14_S")).Trim
            If Me.txtI_3_2_14_S.Text <> "" Then Me.lbnI_3_2_14_S.Text = Me.Get_VONaziv(Me.txtI_3_2_14_S.Text)
            Me.txtI_3_2_14_A.Text = NullToPrazno(myDR("I_3_2_14_A")).Trim
            Me.txtI_3_2_14_K.Text = FormatNumber(NullToNula(myDR("I_3_2_14_K")), 2)

            Me.txtI_3_2_15_S.Text = NullToPrazno(myDR("I_3_2_15_S")).Trim
            If Me.txtI_3_2_15_S.Text <> "" Then Me.lbnI_3_2_15_S.Text = Me.Get_VONaziv(Me.txtI_3_2_15_S.Text)
            Me.txtI_3_2_15_A.Text = NullToPrazno(myDR("I_3_2_15_A")).Trim
            Me.txtI_3_2_15_K.Text = FormatNumber(NullToNula(myDR("I_3_2_15_K")), 2)

            Me.txtI_3_2_16_S.Text = NullToPrazno(myDR("I_3_2_16_S")).Trim
            If Me.txtI_3_2_16_S.Text <> "" Then Me.lbnI_3_2_16_S.Text = Me.Get_VONaziv(Me.txtI_3_2_16_S.Text)
            Me.txtI_3_2_16_A.Text = NullToPrazno(myDR("I_3_2_16_A")).Trim
            Me.txtI_3_2_16_K.Text = FormatNumber(NullToNula(myDR("I_3_2_16_K")), 2)

            Me.txtI_3_2_17_S.Text = NullToPrazno(myDR("I_3_2_17_S")).Trim
            If Me.txtI_3_2_17_S.Text <> "" Then Me.lbnI_3_2_17_S.Text = Me.Get_VONaziv(Me.txtI_3_2_17_S.Text)
            Me.txtI_3_2_17_A.Text = NullToPrazno(myDR("I_3_2_17_A")).Trim
            Me.txtI_3_2_17_K.Text = FormatNumber(NullToNula(myDR("I_3_2_17_K")), 2)

            Me.txtI_3_2_18_S.Text = NullToPrazno(myDR("I_3_2_18_S")).Trim
            If Me.txtI_3_2_18_S.Text <> "" Then Me.lbnI_3_2_18_S.Text = Me.Get_VONaziv(Me.txtI_3_2_18_S.Text)
            Me.txtI_3_2_18_A.Text = NullToPrazno(myDR("I_3_2_18_A")).Trim
            Me.txtI_3_2_18_K.Text = FormatNumber(NullToNula(myDR("I_3_2_18_K")), 2)

            Me.txtI_3_2_19_S.Text = NullToPrazno(myDR("I_3_2_19_S")).Trim
            If Me.txtI_3_2_19_S.Text <> "" Then Me.lbnI_3_2_19_S.Text = Me.Get_VONaziv(Me.txtI_3_2_19_S.Text)
            Me.txtI_3_2_19_A.Text = NullToPrazno(myDR("I_3_2_19_A")).Trim
            Me.txtI_3_2_19_K.Text = FormatNumber(NullToNula(myDR("I_3_2_19_K")), 2)

            Me.txtI_3_2_20_S.Text = NullToPrazno(myDR("I_3_2_20_S")).Trim
            If Me.txtI_3_2_20_S.Text <> "" Then Me.lbnI_3_2_20_S.Text = Me.Get_VONaziv(Me.txtI_3_2_20_S.Text)
            Me.txtI_3_2_20_A.Text = NullToPrazno(myDR("I_3_2_20_A")).Trim
            ' Row 20 ends group I_3_2 in the same way as I_3_1.
            Me.txtI_3_2_20_K.Text = FormatNumber(NullToNula(myDR("I_3_2_20_K")), 2)

            ' Group I_3_3 continues at row 6. Its rows 1 to 5 came from three places above: rows 1
            ' and 2, rows 3 to 5, and the A block.
            Me.txtI_3_3_6_S.Text = NullToPrazno(myDR("I_3_3_6_S")).Trim
            If Me.txtI_3_3_6_S.Text <> "" Then Me.lbnI_3_3_6_S.Text = Me.Get_VONaziv(Me.txtI_3_3_6_S.Text)
            Me.txtI_3_3_6_A.Text = NullToPrazno(myDR("I_3_3_6_A")).Trim
            Me.txtI_3_3_6_K.Text = FormatNumber(NullToNula(myDR("I_3_3_6_K")), 2)

            Me.txtI_3_3_7_S.Text = NullToPrazno(myDR("I_3_3_7_S")).Trim
            If Me.txtI_3_3_7_S.Text <> "" Then Me.lbnI_3_3_7_S.Text = Me.Get_VONaziv(Me.txtI_3_3_7_S.Text)
            Me.txtI_3_3_7_A.Text = NullToPrazno(myDR("I_3_3_7_A")).Trim
            Me.txtI_3_3_7_K.Text = FormatNumber(NullToNula(myDR("I_3_3_7_K")), 2)

            Me.txtI_3_3_8_S.Text = NullToPrazno(myDR("I_3_3_8_S")).Trim
            If Me.txtI_3_3_8_S.Text <> "" Then Me.lbnI_3_3_8_S.Text = Me.Get_VONaziv(Me.txtI_3_3_8_S.Text)
            Me.txtI_3_3_8_A.Text = NullToPrazno(myDR("I_3_3_8_A")).Trim
            Me.txtI_3_3_8_K.Text = FormatNumber(NullToNula(myDR("I_3_3_8_K")), 2)

            Me.txtI_3_3_9_S.Text = NullToPrazno(myDR("I_3_3_9_S")).Trim
            If Me.txtI_3_3_9_S.Text <> "" Then Me.lbnI_3_3_9_S.Text = Me.Get_VONaziv(Me.txtI_3_3_9_S.Text)
            Me.txtI_3_3_9_A.Text = NullToPrazno(myDR("I_3_3_9_A")).Trim
            Me.txtI_3_3_9_K.Text = FormatNumber(NullToNula(myDR("I_3_3_9_K")), 2)

            Me.txtI_3_3_10_S.Text = NullToPrazno(myDR("I_3_3_10_S")).Trim
            If Me.txtI_3_3_10_S.Text <> "" Then Me.lbnI_3_3_10_S.Text = Me.Get_VONaziv(Me.txtI_3_3_10_S.Text)
            Me.txtI_3_3_10_A.Text = NullToPrazno(myDR("I_3_3_10_A")).Trim
            Me.txtI_3_3_10_K.Text = FormatNumber(NullToNula(myDR("I_3_3_10_K")), 2)

            Me.txtI_3_3_11_S.Text = NullToPrazno(myDR("I_3_3_11_S")).Trim
            If Me.txtI_3_3_11_S.Text <> "" Then Me.lbnI_3_3_11_S.Text = Me.Get_VONaziv(Me.txtI_3_3_11_S.Text)
            Me.txtI_3_3_11_A.Text = NullToPrazno(myDR("I_3_3_11_A")).Trim
            Me.txtI_3_3_11_K.Text = FormatNumber(NullToNula(myDR("I_3_3_11_K")), 2)

            Me.txtI_3_3_12_S.Text = NullToPrazno(myDR("I_3_3_12_S")).Trim
            If Me.txtI_3_3_12_S.Text <> "" Then Me.lbnI_3_3_12_S.Text = Me.Get_VONaziv(Me.txtI_3_3_12_S.Text)
            Me.txtI_3_3_12_A.Text = NullToPrazno(myDR("I_3_3_12_A")).Trim
            Me.txtI_3_3_12_K.Text = FormatNumber(NullToNula(myDR("I_3_3_12_K")), 2)

            Me.txtI_3_3_13_S.Text = NullToPrazno(myDR("I_3_3_13_S")).Trim
            If Me.txtI_3_3_13_S.Text <> "" Then Me.lbnI_3_3_13_S.Text = Me.Get_VONaziv(Me.txtI_3_3_13_S.Text)
            Me.txtI_3_3_13_A.Text = NullToPrazno(myDR("I_3_3_13_A")).Trim
            Me.txtI_3_3_13_K.Text = FormatNumber(NullToNula(myDR("I_3_3_13_K")), 2)

            Me.txtI_3_3_14_S.Text = NullToPrazno(myDR("I_3_3_14_S")).Trim
            If Me.txtI_3_3_14_S.Text <> "" Then Me.lbnI_3_3_14_S.Text = Me.Get_VONaziv(Me.txtI_3_3_14_S.Text)
            Me.txtI_3_3_14_A.Text = NullToPrazno(myDR("I_3_3_14_A")).Trim
            Me.txtI_3_3_14_K.Text = FormatNumber(NullToNula(myDR("I_3_3_14_K")), 2)

            Me.txtI_3_3_15_S.Text = NullToPrazno(myDR("I_3_3_15_S")).Trim
            If Me.txtI_3_3_15_S.Text <> "" Then Me.lbnI_3_3_15_S.Text = Me.Get_VONaziv(Me.txtI_3_3_15_S.Text)
            Me.txtI_3_3_15_A.Text = NullToPrazno(myDR("I_3_3_15_A")).Trim
            Me.txtI_3_3_15_K.Text = FormatNumber(NullToNula(myDR("I_3_3_15_K")), 2)

            Me.txtI_3_3_16_S.Text = NullToPrazno(myDR("I_3_3_16_S")).Trim
            If Me.txtI_3_3_16_S.Text <> "" Then Me.lbnI_3_3_16_S.Text = Me.Get_VONaziv(Me.txtI_3_3_16_S.Text)
            Me.txtI_3_3_16_A.Text = NullToPrazno(myDR("I_3_3_16_A")).Trim
            Me.txtI_3_3_16_K.Text = FormatNumber(NullToNula(myDR("I_3_3_16_K")), 2)

            Me.txtI_3_3_17_S.Text = NullToPrazno(myDR("I_3_3_17_S")).Trim
            If Me.txtI_3_3_17_S.Text <> "" Then Me.lbnI_3_3_17_S.Text = Me.Get_VONaziv(Me.txtI_3_3_17_S.Text)
            Me.txtI_3_3_17_A.Text = NullToPrazno(myDR("I_3_3_17_A")).Trim
            Me.txtI_3_3_17_K.Text = FormatNumber(NullToNula(myDR("I_3_3_17_K")), 2)

            Me.txtI_3_3_18_S.Text = NullToPrazno(myDR("I_3_3_18_S")).Trim
            If Me.txtI_3_3_18_S.Text <> "" Then Me.lbnI_3_3_18_S.Text = Me.Get_VONaziv(Me.txtI_3_3_18_S.Text)
            Me.txtI_3_3_18_A.Text = NullToPrazno(myDR("I_3_3_18_A")).Trim
            Me.txtI_3_3_18_K.Text = FormatNumber(NullToNula(myDR("I_3_3_18_K")), 2)

            Me.txtI_3_3_19_S.Text = NullToPrazno(myDR("I_3_3_19_S")).Trim
            If Me.txtI_3_3_19_S.Text <> "" Then Me.lbnI_3_3_19_S.Text = Me.Get_VONaziv(Me.txtI_3_3_19_S.Text)
            Me.txtI_3_3_19_A.Text = NullToPrazno(myDR("I_3_3_19_A")).Trim
            Me.txtI_3_3_19_K.Text = FormatNumber(NullToNula(myDR("I_3_3_19_K")), 2)

            Me.txtI_3_3_20_S.Text = NullToPrazno(myDR("I_3_3_20_S")).Trim
            If Me.txtI_3_3_20_S.Text <> "" Then Me.lbnI_3_3_20_S.Text = Me.Get_VONaziv(Me.txtI_3_3_20_S.Text)
            Me.txtI_3_3_20_A.Text = NullToPrazno(myDR("I_3_3_20_A")).Trim
            Me.txtI_3_3_20_K.Text = FormatNumber(NullToNula(myDR("I_3_3_20_K")), 2)

            ' Group I_3_4 continues at row 6. Like I_3_3, its rows 1 to 5 were split across three
            ' places above.
            Me.txtI_3_4_6_S.Text = NullToPrazno(myDR("I_3_4_6_S")).Trim
            If Me.txtI_3_4_6_S.Text <> "" Then Me.lbnI_3_4_6_S.Text = Me.Get_VONaziv(Me.txtI_3_4_6_S.Text)
            Me.txtI_3_4_6_A.Text = NullToPrazno(myDR("I_3_4_6_A")).Trim
            Me.txtI_3_4_6_K.Text = FormatNumber(NullToNula(myDR("I_3_4_6_K")), 2)

            Me.txtI_3_4_7_S.Text = NullToPrazno(myDR("I_3_4_7_S")).Trim
            If Me.txtI_3_4_7_S.Text <> "" Then Me.lbnI_3_4_7_S.Text = Me.Get_VONaziv(Me.txtI_3_4_7_S.Text)
            Me.txtI_3_4_7_A.Text = NullToPrazno(myDR("I_3_4_7_A")).Trim
            Me.txtI_3_4_7_K.Text = FormatNumber(NullToNula(myDR("I_3_4_7_K")), 2)

            Me.txtI_3_4_8_S.Text = NullToPrazno(myDR("I_3_4_8_S")).Trim
            If Me.txtI_3_4_8_S.Text <> "" Then Me.lbnI_3_4_8_S.Text = Me.Get_VONaziv(Me.txtI_3_4_8_S.Text)
            Me.txtI_3_4_8_A.Text = NullToPrazno(myDR("I_3_4_8_A")).Trim
            Me.txtI_3_4_8_K.Text = FormatNumber(NullToNula(myDR("I_3_4_8_K")), 2)

            Me.txtI_3_4_9_S.Text = NullToPrazno(myDR("I_3_4_9_S")).Trim
            If Me.txtI_3_4_9_S.Text <> "" Then Me.lbnI_3_4_9_S.Text = Me.Get_VONaziv(Me.txtI_3_4_9_S.Text)
            Me.txtI_3_4_9_A.Text = NullToPrazno(myDR("I_3_4_9_A")).Trim
            Me.txtI_3_4_9_K.Text = FormatNumber(NullToNula(myDR("I_3_4_9_K")), 2)

            Me.txtI_3_4_10_S.Text = NullToPrazno(myDR("I_3_4_10_S")).Trim
            If Me.txtI_3_4_10_S.Text <> "" Then Me.lbnI_3_4_10_S.Text = Me.Get_VONaziv(Me.txtI_3_4_10_S.Text)
            Me.txtI_3_4_10_A.Text = NullToPrazno(myDR("I_3_4_10_A")).Trim
            Me.txtI_3_4_10_K.Text = FormatNumber(NullToNula(myDR("I_3_4_10_K")), 2)

            Me.txtI_3_4_11_S.Text = NullToPrazno(myDR("I_3_4_11_S")).Trim
            If Me.txtI_3_4_11_S.Text <> "" Then Me.lbnI_3_4_11_S.Text = Me.Get_VONaziv(Me.txtI_3_4_11_S.Text)
            Me.txtI_3_4_11_A.Text = NullToPrazno(myDR("I_3_4_11_A")).Trim
            Me.txtI_3_4_11_K.Text = FormatNumber(NullToNula(myDR("I_3_4_11_K")), 2)

            Me.txtI_3_4_12_S.Text = NullToPrazno(myDR("I_3_4_12_S")).Trim
            If Me.txtI_3_4_12_S.Text <> "" Then Me.lbnI_3_4_12_S.Text = Me.Get_VONaziv(Me.txtI_3_4_12_S.Text)
            Me.txtI_3_4_12_A.Text = NullToPrazno(myDR("I_3_4_12_A")).Trim
            Me.txtI_3_4_12_K.Text = FormatNumber(NullToNula(myDR("I_3_4_12_K")), 2)

            Me.txtI_3_4_13_S.Text = NullToPrazno(myDR("I_3_4_13_S")).Trim
            If Me.txtI_3_4_13_S.Text <> "" Then Me.lbnI_3_4_13_S.Text = Me.Get_VONaziv(Me.txtI_3_4_13_S.Text)
            Me.txtI_3_4_13_A.Text = NullToPrazno(myDR("I_3_4_13_A")).Trim
            Me.txtI_3_4_13_K.Text = FormatNumber(NullToNula(myDR("I_3_4_13_K")), 2)

            Me.txtI_3_4_14_S.Text = NullToPrazno(myDR("I_3_4_14_S")).Trim
            If Me.txtI_3_4_14_S.Text <> "" Then Me.lbnI_3_4_14_S.Text = Me.Get_VONaziv(Me.txtI_3_4_14_S.Text)
            Me.txtI_3_4_14_A.Text = NullToPrazno(myDR("I_3_4_14_A")).Trim
            Me.txtI_3_4_14_K.Text = FormatNumber(NullToNula(myDR("I_3_4_14_K")), 2)

            Me.txtI_3_4_15_S.Text = NullToPrazno(myDR("I_3_4_15_S")).Trim
            If Me.txtI_3_4_15_S.Text <> "" Then Me.lbnI_3_4_15_S.Text = Me.Get_VONaziv(Me.txtI_3_4_15_S.Text)
            Me.txtI_3_4_15_A.Text = NullToPrazno(myDR("I_3_4_15_A")).Trim
            Me.txtI_3_4_15_K.Text = FormatNumber(NullToNula(myDR("I_3_4_15_K")), 2)

            Me.txtI_3_4_16_S.Text = NullToPrazno(myDR("I_3_4_16_S")).Trim
            If Me.txtI_3_4_16_S.Text <> "" Then Me.lbnI_3_4_16_S.Text = Me.Get_VONaziv(Me.txtI_3_4_16_S.Text)
            Me.txtI_3_4_16_A.Text = NullToPrazno(myDR("I_3_4_16_A")).Trim
            Me.txtI_3_4_16_K.Text = FormatNumber(NullToNula(myDR("I_3_4_16_K")), 2)

            Me.txtI_3_4_17_S.Text = NullToPrazno(myDR("I_3_4_17_S")).Trim
            If Me.txtI_3_4_17_S.Text <> "" Then Me.lbnI_3_4_17_S.Text = Me.Get_VONaziv(Me.txtI_3_4_17_S.Text)
            Me.txtI_3_4_17_A.Text = NullToPrazno(myDR("I_3_4_17_A")).Trim
            Me.txtI_3_4_17_K.Text = FormatNumber(NullToNula(myDR("I_3_4_17_K")), 2)

            Me.txtI_3_4_18_S.Text = NullToPrazno(myDR("I_3_4_18_S")).Trim
            If Me.txtI_3_4_18_S.Text <> "" Then Me.lbnI_3_4_18_S.Text = Me.Get_VONaziv(Me.txtI_3_4_18_S.Text)
            Me.txtI_3_4_18_A.Text = NullToPrazno(myDR("I_3_4_18_A")).Trim
            Me.txtI_3_4_18_K.Text = FormatNumber(NullToNula(myDR("I_3_4_18_K")), 2)

            Me.txtI_3_4_19_S.Text = NullToPrazno(myDR("I_3_4_19_S")).Trim
            If Me.txtI_3_4_19_S.Text <> "" Then Me.lbnI_3_4_19_S.Text = Me.Get_VONaziv(Me.txtI_3_4_19_S.Text)
            Me.txtI_3_4_19_A.Text = NullToPrazno(myDR("I_3_4_19_A")).Trim
            Me.txtI_3_4_19_K.Text = FormatNumber(NullToNula(myDR("I_3_4_19_K")), 2)

            Me.txtI_3_4_20_S.Text = NullToPrazno(myDR("I_3_4_20_S")).Trim
            If Me.txtI_3_4_20_S.Text <> "" Then Me.lbnI_3_4_20_S.Text = Me.Get_VONaziv(Me.txtI_3_4_20_S.Text)
            Me.txtI_3_4_20_A.Text = NullToPrazno(myDR("I_3_4_20_A")).Trim
            ' Row 20 of I_3_4 is the last I_3 row. III_02 items 11 to 25, the II A boxes and the
            ' II name lookups follow.
            Me.txtI_3_4_20_K.Text = FormatNumber(NullToNula(myDR("I_3_4_20_K")), 2)


            ' Item 11 reads S, J and K and then its A, B and C sub-rows straight away, unlike
            ' items 01 to 10, whose sub-rows came in a separate block.
            Me.txtIII_02_11_S.Text = NullToPrazno(myDR("III_02_11_S")).Trim
            If Me.txtIII_02_11_S.Text <> "" Then Me.lbnIII_02_11_S.Text = Me.Get_VONaziv(Me.txtIII_02_11_S.Text)
            Me.txtIII_02_11_J.Text = NullToPrazno(myDR("III_02_11_J")).Trim
            Me.txtIII_02_11_K.Text = FormatNumber(NullToNula(myDR("III_02_11_K")), 2)

            ' The sub-rows of item 11 use the same rule as those of items 01 to 10: K is formatted
            ' to two decimals and P is trimmed.
            Me.txtIII_02_11_A_K.Text = FormatNumber(NullToNula(myDR("III_02_11_A_K")), 2)
            Me.txtIII_02_11_A_P.Text = NullToPrazno(myDR("III_02_11_A_P")).Trim

            Me.txtIII_02_11_B_K.Text = FormatNumber(NullToNula(myDR("III_02_11_B_K")), 2)
            Me.txtIII_02_11_B_P.Text = NullToPrazno(myDR("III_02_11_B_P")).Trim

            Me.txtIII_02_11_C_K.Text = FormatNumber(NullToNula(myDR("III_02_11_C_K")), 2)
            Me.txtIII_02_11_C_P.Text = NullToPrazno(myDR("III_02_11_C_P")).Trim

            ' From item 12 on, each III_02 item again holds a code and name, a J text and a K
            ' value, followed by its A, B and C sub-rows.
            Me.txtIII_02_12_S.Text = NullToPrazno(myDR("III_02_12_S")).Trim
            If Me.txtIII_02_12_S.Text <> "" Then Me.lbnIII_02_12_S.Text = Me.Get_VONaziv(Me.txtIII_02_12_S.Text)
            Me.txtIII_02_12_J.Text = NullToPrazno(myDR("III_02_12_J")).Trim
            Me.txtIII_02_12_K.Text = FormatNumber(NullToNula(myDR("III_02_12_K")), 2)

            Me.txtIII_02_12_A_K.Text = FormatNumber(NullToNula(myDR("III_02_12_A_K")), 2)
            Me.txtIII_02_12_A_P.Text = NullToPrazno(myDR("III_02_12_A_P")).Trim

            Me.txtIII_02_12_B_K.Text = FormatNumber(NullToNula(myDR("III_02_12_B_K")), 2)
            Me.txtIII_02_12_B_P.Text = NullToPrazno(myDR("III_02_12_B_P")).Trim

            Me.txtIII_02_12_C_K.Text = FormatNumber(NullToNula(myDR("III_02_12_C_K")), 2)
            Me.txtIII_02_12_C_P.Text = NullToPrazno(myDR("III_02_12_C_P")).Trim

            ' Item 13 has the same layout as item 12: S with its label, J and K, then the A, B and
            ' C pairs.
            Me.txtIII_02_13_S.Text = NullToPrazno(myDR("III_02_13_S")).Trim
            If Me.txtIII_02_13_S.Text <> "" Then Me.lbnIII_02_13_S.Text = Me.Get_VONaziv(Me.txtIII_02_13_S.Text)
            Me.txtIII_02_13_J.Text = NullToPrazno(myDR("III_02_13_J")).Trim
            Me.txtIII_02_13_K.Text = FormatNumber(NullToNula(myDR("III_02_13_K")), 2)

            Me.txtIII_02_13_A_K.Text = FormatNumber(NullToNula(myDR("III_02_13_A_K")), 2)
            Me.txtIII_02_13_A_P.Text = NullToPrazno(myDR("III_02_13_A_P")).Trim

            Me.txtIII_02_13_B_K.Text = FormatNumber(NullToNula(myDR("III_02_13_B_K")), 2)
            Me.txtIII_02_13_B_P.Text = NullToPrazno(myDR("III_02_13_B_P")).Trim

            Me.txtIII_02_13_C_K.Text = FormatNumber(NullToNula(myDR("III_02_13_C_K")), 2)
            Me.txtIII_02_13_C_P.Text = NullToPrazno(myDR("III_02_13_C_P")).Trim

            Me.txtIII_02_14_S.Text = NullToPrazno(myDR("III_02_14_S")).Trim
            If Me.txtIII_02_14_S.Text <> "" Then Me.lbnIII_02_14_S.Text = Me.Get_VONaziv(Me.txtIII_02_14_S.Text)
            Me.txtIII_02_14_J.Text = NullToPrazno(myDR("III_02_14_J")).Trim
            Me.txtIII_02_14_K.Text = FormatNumber(NullToNula(myDR("III_02_14_K")), 2)

            Me.txtIII_02_14_A_K.Text = FormatNumber(NullToNula(myDR("III_02_14_A_K")), 2)
            Me.txtIII_02_14_A_P.Text = NullToPrazno(myDR("III_02_14_A_P")).Trim

            Me.txtIII_02_14_B_K.Text = FormatNumber(NullToNula(myDR("III_02_14_B_K")), 2)
            Me.txtIII_02_14_B_P.Text = NullToPrazno(myDR("III_02_14_B_P")).Trim

            Me.txtIII_02_14_C_K.Text = FormatNumber(NullToNula(myDR("III_02_14_C_K")), 2)
            Me.txtIII_02_14_C_P.Text = NullToPrazno(myDR("III_02_14_C_P")).Trim

            Me.txtIII_02_15_S.Text = NullToPrazno(myDR("III_02_15_S")).Trim
            If Me.txtIII_02_15_S.Text <> "" Then Me.lbnIII_02_15_S.Text = Me.Get_VONaziv(Me.txtIII_02_15_S.Text)
            Me.txtIII_02_15_J.Text = NullToPrazno(myDR("III_02_15_J")).Trim
            Me.txtIII_02_15_K.Text = FormatNumber(NullToNula(myDR("III_02_15_K")), 2)

            Me.txtIII_02_15_A_K.Text = FormatNumber(NullToNula(myDR("III_02_15_A_K")), 2)
            Me.txtIII_02_15_A_P.Text = NullToPrazno(myDR("III_02_15_A_P")).Trim

            Me.txtIII_02_15_B_K.Text = FormatNumber(NullToNula(myDR("III_02_15_B_K")), 2)
            Me.txtIII_02_15_B_P.Text = NullToPrazno(myDR("III_02_15_B_P")).Trim

            Me.txtIII_02_15_C_K.Text = FormatNumber(NullToNula(myDR("III_02_15_C_K")), 2)
            Me.txtIII_02_15_C_P.Text = NullToPrazno(myDR("III_02_15_C_P")).Trim

            Me.txtIII_02_16_S.Text = NullToPrazno(myDR("III_02_16_S")).Trim
            If Me.txtIII_02_16_S.Text <> "" Then Me.lbnIII_02_16_S.Text = Me.Get_VONaziv(Me.txtIII_02_16_S.Text)
            Me.txtIII_02_16_J.Text = NullToPrazno(myDR("III_02_16_J")).Trim
            Me.txtIII_02_16_K.Text = FormatNumber(NullToNula(myDR("III_02_16_K")), 2)

            Me.txtIII_02_16_A_K.Text = FormatNumber(NullToNula(myDR("III_02_16_A_K")), 2)
            Me.txtIII_02_16_A_P.Text = NullToPrazno(myDR("III_02_16_A_P")).Trim

            Me.txtIII_02_16_B_K.Text = FormatNumber(NullToNula(myDR("III_02_16_B_K")), 2)
            Me.txtIII_02_16_B_P.Text = NullToPrazno(myDR("III_02_16_B_P")).Trim

            Me.txtIII_02_16_C_K.Text = FormatNumber(NullToNula(myDR("III_02_16_C_K")), 2)
            Me.txtIII_02_16_C_P.Text = NullToPrazno(myDR("III_02_16_C_P")).Trim

            ' Each of items 12 to 20 writes nine boxes and at most one label.
            Me.txtIII_02_17_S.Text = NullToPrazno(myDR("III_02_17_S")).Trim
            If Me.txtIII_02_17_S.Text <> "" Then Me.lbnIII_02_17_S.Text = Me.Get_VONaziv(Me.txtIII_02_17_S.Text)
            Me.txtIII_02_17_J.Text = NullToPrazno(myDR("III_02_17_J")).Trim
            Me.txtIII_02_17_K.Text = FormatNumber(NullToNula(myDR("III_02_17_K")), 2)

            Me.txtIII_02_17_A_K.Text = FormatNumber(NullToNula(myDR("III_02_17_A_K")), 2)
            Me.txtIII_02_17_A_P.Text = NullToPrazno(myDR("III_02_17_A_P")).Trim

            Me.txtIII_02_17_B_K.Text = FormatNumber(NullToNula(myDR("III_02_17_B_K")), 2)
            Me.txtIII_02_17_B_P.Text = NullToPrazno(myDR("III_02_17_B_P")).Trim

            Me.txtIII_02_17_C_K.Text = FormatNumber(NullToNula(myDR("III_02_17_C_K")), 2)
            Me.txtIII_02_17_C_P.Text = NullToPrazno(myDR("III_02_17_C_P")).Trim

            Me.txtIII_02_18_S.Text = NullToPrazno(myDR("III_02_18_S")).Trim
            If Me.txtIII_02_18_S.Text <> "" Then Me.lbnIII_02_18_S.Text = Me.Get_VONaziv(Me.txtIII_02_18_S.Text)
            Me.txtIII_02_18_J.Text = NullToPrazno(myDR("III_02_18_J")).Trim
            Me.txtIII_02_18_K.Text = FormatNumber(NullToNula(myDR("III_02_18_K")), 2)

            Me.txtIII_02_18_A_K.Text = FormatNumber(NullToNula(myDR("III_02_18_A_K")), 2)
            Me.txtIII_02_18_A_P.Text = NullToPrazno(myDR("III_02_18_A_P")).Trim

            Me.txtIII_02_18_B_K.Text = FormatNumber(NullToNula(myDR("III_02_18_B_K")), 2)
            Me.txtIII_02_18_B_P.Text = NullToPrazno(myDR("III_02_18_B_P")).Trim

            Me.txtIII_02_18_C_K.Text = FormatNumber(NullToNula(myDR("III_02_18_C_K")), 2)
            Me.txtIII_02_18_C_P.Text = NullToPrazno(myDR("III_02_18_C_P")).Trim

            Me.txtIII_02_19_S.Text = NullToPrazno(myDR("III_02_19_S")).Trim
            If Me.txtIII_02_19_S.Text <> "" Then Me.lbnIII_02_19_S.Text = Me.Get_VONaziv(Me.txtIII_02_19_S.Text)
            Me.txtIII_02_19_J.Text = NullToPrazno(myDR("III_02_19_J")).Trim
            Me.txtIII_02_19_K.Text = FormatNumber(NullToNula(myDR("III_02_19_K")), 2)

            Me.txtIII_02_19_A_K.Text = FormatNumber(NullToNula(myDR("III_02_19_A_K")), 2)
            Me.txtIII_02_19_A_P.Text = NullToPrazno(myDR("III_02_19_A_P")).Trim

            Me.txtIII_02_19_B_K.Text = FormatNumber(NullToNula(myDR("III_02_19_B_K")), 2)
            Me.txtIII_02_19_B_P.Text = NullToPrazno(myDR("III_02_19_B_P")).Trim

            Me.txtIII_02_19_C_K.Text = FormatNumber(NullToNula(myDR("III_02_19_C_K")), 2)
            Me.txtIII_02_19_C_P.Text = NullToPrazno(myDR("III_02_19_C_P")).Trim

            Me.txtIII_02_20_S.Text = NullToPrazno(myDR("III_02_20_S")).Trim
            If Me.txtIII_02_20_S.Text <> "" Then Me.lbnIII_02_20_S.Text = Me.Get_VONaziv(Me.txtIII_02_20_S.Text)
            Me.txtIII_02_20_J.Text = NullToPrazno(myDR("III_02_20_J")).Trim
            Me.txtIII_02_20_K.Text = FormatNumber(NullToNula(myDR("III_02_20_K")), 2)

            Me.txtIII_02_20_A_K.Text = FormatNumber(NullToNula(myDR("III_02_20_A_K")), 2)
            Me.txtIII_02_20_A_P.Text = NullToPrazno(myDR("III_02_20_A_P")).Trim

            Me.txtIII_02_20_B_K.Text = FormatNumber(NullToNula(myDR("III_02_20_B_K")), 2)
            Me.txtIII_02_20_B_P.Text = NullToPrazno(myDR("III_02_20_B_P")).Trim

            Me.txtIII_02_20_C_K.Text = FormatNumber(NullToNula(myDR("III_02_20_C_K")), 2)
            ' This is item 20's last sub-row. Items 21 to 25 come only after the section II
            ' blocks.
            Me.txtIII_02_20_C_P.Text = NullToPrazno(myDR("III_02_20_C_P")).Trim


            ' The A text boxes of the II section are set apart from the N, J and K boxes. No
            ' lookup depends on them.
            Me.txtII_01_A.Text = NullToPrazno(myDR("II_01_A")).Trim
            Me.txtII_02_A.Text = NullToPrazno(myDR("II_02_A")).Trim
            Me.txtII_03_A.Text = NullToPrazno(myDR("II_03_A")).Trim
            Me.txtII_04_A.Text = NullToPrazno(myDR("II_04_A")).Trim
            Me.txtII_05_A.Text = NullToPrazno(myDR("II_05_A")).Trim
            Me.txtII_06_A.Text = NullToPrazno(myDR("II_06_A")).Trim
            Me.txtII_07_A.Text = NullToPrazno(myDR("II_07_A")).Trim
            Me.txtII_08_A.Text = NullToPrazno(myDR("II_08_A")).Trim
            Me.txtII_09_A.Text = NullToPrazno(myDR("II_09_A")).Trim
            ' Ten A boxes, 01 to 10, one for each II row.
            Me.txtII_10_A.Text = NullToPrazno(myDR("II_10_A")).Trim

            ' The II section codes use Get_NGNaziv, not Get_VONaziv as the other code fields do.
            ' These lookups run after all ten N boxes were filled and trimmed in the II block near
            ' the top of the loop.
            If Me.txtII_01_N.Text <> "" Then Me.lblII_01_N.Text = Me.Get_NGNaziv(Me.txtII_01_N.Text)
            ' Get_NGNaziv reads DT_NG, which PripremiDT_NG fills keyed on NG_SIFRA, so that must
            ' have run before a record with any II code is opened.
            If Me.txtII_02_N.Text <> "" Then Me.lblII_02_N.Text = Me.Get_NGNaziv(Me.txtII_02_N.Text)
            If Me.txtII_03_N.Text <> "" Then Me.lblII_03_N.Text = Me.Get_NGNaziv(Me.txtII_03_N.Text)
            If Me.txtII_04_N.Text <> "" Then Me.lblII_04_N.Text = Me.Get_NGNaziv(Me.txtII_04_N.Text)
            If Me.txtII_05_N.Text <> "" Then Me.lblII_05_N.Text = Me.Get_NGNaziv(Me.txtII_05_N.Text)
            If Me.txtII_06_N.Text <> "" Then Me.lblII_06_N.Text = Me.Get_NGNaziv(Me.txtII_06_N.Text)
            If Me.txtII_07_N.Text <> "" Then Me.lblII_07_N.Text = Me.Get_NGNaziv(Me.txtII_07_N.Text)
            If Me.txtII_08_N.Text <> "" Then Me.lblII_08_N.Text = Me.Get_NGNaziv(Me.txtII_08_N.Text)
            If Me.txtII_09_N.Text <> "" Then Me.lblII_09_N.Text = Me.Get_NGNaziv(Me.txtII_09_N.Text)
            ' An N code missing from DT_NG writes an empty name into its lblII label.
            If Me.txtII_10_N.Text <> "" Then Me.lblII_10_N.Text = Me.Get_NGNaziv(Me.txtII_10_N.Text)


            ' Items 21 to 25 of III_02 repeat the full pattern: code with name, J text, K value,
            ' and A/B/C sub-rows of K and P.
            Me.txtIII_02_21_S.Text = NullToPrazno(myDR("III_02_21_S")).Trim
            ' These are the last five III_02 items, read in the same order as items 12 to 20.
            If Me.txtIII_02_21_S.Text <> "" Then Me.lbnIII_02_21_S.Text = Me.Get_VONaziv(Me.txtIII_02_21_S.Text)
            Me.txtIII_02_21_J.Text = NullToPrazno(myDR("III_02_21_J")).Trim
            Me.txtIII_02_21_K.Text = FormatNumber(NullToNula(myDR("III_02_21_K")), 2)

            Me.txtIII_02_21_A_K.Text = FormatNumber(NullToNula(myDR("III_02_21_A_K")), 2)
            Me.txtIII_02_21_A_P.Text = NullToPrazno(myDR("III_02_21_A_P")).Trim

            Me.txtIII_02_21_B_K.Text = FormatNumber(NullToNula(myDR("III_02_21_B_K")), 2)
            Me.txtIII_02_21_B_P.Text = NullToPrazno(myDR("III_02_21_B_P")).Trim

            Me.txtIII_02_21_C_K.Text = FormatNumber(NullToNula(myDR("III_02_21_C_K")), 2)
            Me.txtIII_02_21_C_P.Text = NullToPrazno(myDR("III_02_21_C_P")).Trim

            Me.txtIII_02_22_S.Text = NullToPrazno(myDR("III_02_22_S")).Trim
            If Me.txtIII_02_22_S.Text <> "" Then Me.lbnIII_02_22_S.Text = Me.Get_VONaziv(Me.txtIII_02_22_S.Text)
            Me.txtIII_02_22_J.Text = NullToPrazno(myDR("III_02_22_J")).Trim
            Me.txtIII_02_22_K.Text = FormatNumber(NullToNula(myDR("III_02_22_K")), 2)

            Me.txtIII_02_22_A_K.Text = FormatNumber(NullToNula(myDR("III_02_22_A_K")), 2)
            Me.txtIII_02_22_A_P.Text = NullToPrazno(myDR("III_02_22_A_P")).Trim

            Me.txtIII_02_22_B_K.Text = FormatNumber(NullToNula(myDR("III_02_22_B_K")), 2)
            Me.txtIII_02_22_B_P.Text = NullToPrazno(myDR("III_02_22_B_P")).Trim

            Me.txtIII_02_22_C_K.Text = FormatNumber(NullToNula(myDR("III_02_22_C_K")), 2)
            Me.txtIII_02_22_C_P.Text = NullToPrazno(myDR("III_02_22_C_P")).Trim

            Me.txtIII_02_23_S.Text = NullToPrazno(myDR("III_02_23_S")).Trim
            If Me.txtIII_02_23_S.Text <> "" Then Me.lbnIII_02_23_S.Text = Me.Get_VONaziv(Me.txtIII_02_23_S.Text)
            Me.txtIII_02_23_J.Text = NullToPrazno(myDR("III_02_23_J")).Trim
            Me.txtIII_02_23_K.Text = FormatNumber(NullToNula(myDR("III_02_23_K")), 2)

            Me.txtIII_02_23_A_K.Text = FormatNumber(NullToNula(myDR("III_02_23_A_K")), 2)
            Me.txtIII_02_23_A_P.Text = NullToPrazno(myDR("III_02_23_A_P")).Trim

            Me.txtIII_02_23_B_K.Text = FormatNumber(NullToNula(myDR("III_02_23_B_K")), 2)
            Me.txtIII_02_23_B_P.Text = NullToPrazno(myDR("III_02_23_B_P")).Trim

            Me.txtIII_02_23_C_K.Text = FormatNumber(NullToNula(myDR("III_02_23_C_K")), 2)
            Me.txtIII_02_23_C_P.Text = NullToPrazno(myDR("III_02_23_C_P")).Trim

            Me.txtIII_02_24_S.Text = NullToPrazno(myDR("III_02_24_S")).Trim
            If Me.txtIII_02_24_S.Text <> "" Then Me.lbnIII_02_24_S.Text = Me.Get_VONaziv(Me.txtIII_02_24_S.Text)
            Me.txtIII_02_24_J.Text = NullToPrazno(myDR("III_02_24_J")).Trim
            Me.txtIII_02_24_K.Text = FormatNumber(NullToNula(myDR("III_02_24_K")), 2)

            Me.txtIII_02_24_A_K.Text = FormatNumber(NullToNula(myDR("III_02_24_A_K")), 2)
            Me.txtIII_02_24_A_P.Text = NullToPrazno(myDR("III_02_24_A_P")).Trim

            Me.txtIII_02_24_B_K.Text = FormatNumber(NullToNula(myDR("III_02_24_B_K")), 2)
            Me.txtIII_02_24_B_P.Text = NullToPrazno(myDR("III_02_24_B_P")).Trim

            Me.txtIII_02_24_C_K.Text = FormatNumber(NullToNula(myDR("III_02_24_C_K")), 2)
            Me.txtIII_02_24_C_P.Text = NullToPrazno(myDR("III_02_24_C_P")).Trim

            Me.txtIII_02_25_S.Text = NullToPrazno(myDR("III_02_25_S")).Trim
            If Me.txtIII_02_25_S.Text <> "" Then Me.lbnIII_02_25_S.Text = Me.Get_VONaziv(Me.txtIII_02_25_S.Text)
            Me.txtIII_02_25_J.Text = NullToPrazno(myDR("III_02_25_J")).Trim
            ' Item 25 ends the III_02 items. Section III therefore runs at most twenty-five VO
            ' lookups, one per non-blank S code from 01 to 25.
            Me.txtIII_02_25_K.Text = FormatNumber(NullToNula(myDR("III_02_25_K")), 2)

            Me.txtIII_02_25_A_K.Text = FormatNumber(NullToNula(myDR("III_02_25_A_K")), 2)
            Me.txtIII_02_25_A_P.Text = NullToPrazno(myDR("III_02_25_A_P")).Trim

            Me.txtIII_02_25_B_K.Text = FormatNumber(NullToNula(myDR("III_02_25_B_K")), 2)
            Me.txtIII_02_25_B_P.Text = NullToPrazno(myDR("III_02_25_B_P")).Trim

            Me.txtIII_02_25_C_K.Text = FormatNumber(NullToNula(myDR("III_02_25_C_K")), 2)
            ' Last read of the loop. Per record that adds up to at most 105 Get_VONaziv calls, 80
            ' from I_3 and 25 from III_02, plus 10 Get_NGNaziv calls for section II.
            Me.txtIII_02_25_C_P.Text = NullToPrazno(myDR("III_02_25_C_P")).Trim

        Loop
        Catch
            ' Cleared before the rethrow because cboGodinaFilter_SelectedIndexChanged and
            ' txtFilter_TextChanged skip PopulateLV while myLoading is True. Left set, the list
            ' would stop reacting to its filters.
            myLoading = False
            ' Throw without an operand passes on the same exception with its original stack trace.
            ' The Finally block still closes the reader before the caller sees the exception.
            Throw
        Finally
            ' An open SqlDataReader keeps its connection busy. It is closed here, before tab setup
            ' and locking, whether or not the loop finishes without an exception.
            myDR.Close()
        End Try

        ' Always opens on the first tab, whichever tab was showing for the previous record, before
        ' PostavkeTabova sets up the tabs.
        PNL.SelectedIndex = 0
        ' Same order as cmdNew_Click: the tab index is reset first, then PostavkeTabova runs.
        PostavkeTabova()

        ' The record is shown read-only. The fill above has to finish before locking, so every box
        ' already holds the loaded value.
        Me.Lock(True)
        ' Cleared last, after the tab change and the lock, so anything those steps trigger also
        ' runs while the form is still marked as loading.
        myLoading = False

    End Sub

#End Region

End Class
