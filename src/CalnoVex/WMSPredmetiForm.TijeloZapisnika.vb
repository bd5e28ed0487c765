Partial Public Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

#Region "Tijelo zapisnika"
    '------------------------------------------------------------------------------------
    ' Prikaz postojeceg 3.2.11
    '------------------------------------------------------------------------------------
    Private Sub txtI_3_2_11_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_2_11_S.LostFocus
        ' An empty box skips validation and only blanks the description, so Provjeri is never
        ' called with "". In Visual Basic a Nothing string compares equal to "", so a null Text
        ' takes the same path. A box holding only spaces is not empty and does go through
        ' Provjeri.
        If txtI_3_2_11_S.Text <> "" Then
            ' The box is overwritten with Provjeri's result before the lookup. The description
            ' therefore matches what is left in the box, not what was typed. Swapping these two
            ' lines would describe the raw input instead.
            txtI_3_2_11_S.Text = Provjeri(txtI_3_2_11_S.Text)
            ' Get_VONaziv is given the box's new Text, which is Provjeri's return value. The guard
            ' above tests only the typed text, so if Provjeri returns an empty string, Get_VONaziv
            ' is still called with that empty string. Whatever Get_VONaziv returns replaces the
            ' label outright, and the previous description is not kept anywhere.
            lbnI_3_2_11_S.Text = Get_VONaziv(txtI_3_2_11_S.Text)
        Else : lbnI_3_2_11_S.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Rows 3.2.12 to 3.2.20 repeat the 3.2.11 handler and differ only in the suffix. A change to
    ''' one must be copied to all ten in this group.
    ''' </summary>
    Private Sub txtI_3_2_12_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_2_12_S.LostFocus
        ' LostFocus fires each time the box is left, even with no edit. On the second visit,
        ' Provjeri therefore receives its own earlier output. It has to hand back a value it
        ' already produced unchanged, or the code in the box would shift each time the user tabs
        ' through this row.
        If txtI_3_2_12_S.Text <> "" Then
            ' If Provjeri throws, this assignment never takes place. The box keeps the raw input
            ' and the label keeps its old description, because the exception leaves the handler
            ' before the lookup runs.
            txtI_3_2_12_S.Text = Provjeri(txtI_3_2_12_S.Text)
            ' If Get_VONaziv throws instead, the box has already been rewritten by the line above.
            ' The label still shows the description of the earlier value, so the two disagree
            ' until focus leaves the box again.
            lbnI_3_2_12_S.Text = Get_VONaziv(txtI_3_2_12_S.Text)
        Else : lbnI_3_2_12_S.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' The body names txtI_3_2_13_S and lbnI_3_2_13_S directly and ignores sender, so the Handles
    ''' clause is the only link between the control and this code. If another control were added to
    ''' that clause, this body would still validate and describe 3.2.13's box, not the one that lost
    ''' focus.
    ''' </summary>
    Private Sub txtI_3_2_13_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_2_13_S.LostFocus
        ' Setting Text from code does not raise LostFocus. A value written into this box
        ' programmatically therefore gets no check and no description until the user enters the
        ' box and leaves it again.
        If txtI_3_2_13_S.Text <> "" Then
            ' Writing Text here can raise the box's TextChanged event but not LostFocus, so the
            ' handler does not re-enter itself after it replaces the value.
            txtI_3_2_13_S.Text = Provjeri(txtI_3_2_13_S.Text)
            ' Labels in the 3.x rows use the lbn prefix, while the defect rows further down use
            ' lbl. A handler copied from one group to the other must keep the prefix of its own
            ' group.
            lbnI_3_2_13_S.Text = Get_VONaziv(txtI_3_2_13_S.Text)
        Else : lbnI_3_2_13_S.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Each handler reads and writes only its own box and label. The order in which the user fills
    ''' rows therefore does not change any row's result.
    ''' </summary>
    Private Sub txtI_3_2_14_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_2_14_S.LostFocus
        If txtI_3_2_14_S.Text <> "" Then
            txtI_3_2_14_S.Text = Provjeri(txtI_3_2_14_S.Text)
            ' Emptying a previously filled box and leaving it takes the Else branch below. This
            ' blanks the label without calling either helper, so an old description cannot stay
            ' beside an emptied box.
            lbnI_3_2_14_S.Text = Get_VONaziv(txtI_3_2_14_S.Text)
        Else : lbnI_3_2_14_S.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' The Handles clause binds to the designer's WithEvents field by name. Renaming txtI_3_2_15_S
    ''' in the designer means renaming it here as well, or the project will not compile.
    ''' </summary>
    Private Sub txtI_3_2_15_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_2_15_S.LostFocus
        If txtI_3_2_15_S.Text <> "" Then
            txtI_3_2_15_S.Text = Provjeri(txtI_3_2_15_S.Text)
            lbnI_3_2_15_S.Text = Get_VONaziv(txtI_3_2_15_S.Text)
        Else : lbnI_3_2_15_S.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Tabbing through a filled row without editing it still calls both helpers. Get_VONaziv is
    ''' queried again, and its current answer overwrites the label.
    ''' </summary>
    Private Sub txtI_3_2_16_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_2_16_S.LostFocus
        If txtI_3_2_16_S.Text <> "" Then
            txtI_3_2_16_S.Text = Provjeri(txtI_3_2_16_S.Text)
            lbnI_3_2_16_S.Text = Get_VONaziv(txtI_3_2_16_S.Text)
        Else : lbnI_3_2_16_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_2_17_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_2_17_S.LostFocus
        If txtI_3_2_17_S.Text <> "" Then
            txtI_3_2_17_S.Text = Provjeri(txtI_3_2_17_S.Text)
            lbnI_3_2_17_S.Text = Get_VONaziv(txtI_3_2_17_S.Text)
        Else : lbnI_3_2_17_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_2_18_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_2_18_S.LostFocus
        If txtI_3_2_18_S.Text <> "" Then
            txtI_3_2_18_S.Text = Provjeri(txtI_3_2_18_S.Text)
            lbnI_3_2_18_S.Text = Get_VONaziv(txtI_3_2_18_S.Text)
        Else : lbnI_3_2_18_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_2_19_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_2_19_S.LostFocus
        If txtI_3_2_19_S.Text <> "" Then
            txtI_3_2_19_S.Text = Provjeri(txtI_3_2_19_S.Text)
            lbnI_3_2_19_S.Text = Get_VONaziv(txtI_3_2_19_S.Text)
        Else : lbnI_3_2_19_S.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' This is the last handler of the 3.2 group. That group starts at 11, while 3.3 and 3.4 start
    ''' at 6, so 3.2 has ten handlers and each of the other two has fifteen.
    ''' </summary>
    Private Sub txtI_3_2_20_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_2_20_S.LostFocus
        If txtI_3_2_20_S.Text <> "" Then
            txtI_3_2_20_S.Text = Provjeri(txtI_3_2_20_S.Text)
            ' A row added after 3.2.20 gets no check or description until a handler like this one
            ' is written for it. No shared routine dispatches events to rows; each row is wired
            ' only by its own Handles clause.
            lbnI_3_2_20_S.Text = Get_VONaziv(txtI_3_2_20_S.Text)
        Else : lbnI_3_2_20_S.Text = ""
        End If
    End Sub

    '------------------------------------------------------------------------------------
    ' Prikaz postojeceg 3.3.6
    '------------------------------------------------------------------------------------
    Private Sub txtI_3_3_6_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_3_6_S.LostFocus
        ' Rows 3.3.6 to 3.3.20 follow the 3.2.11 pattern: an empty box clears the description;
        ' otherwise Provjeri runs first and Get_VONaziv then reads the value it left.
        If txtI_3_3_6_S.Text <> "" Then
            ' The 3.3 rows call the same Provjeri and Get_VONaziv as the 3.2 rows. A change to
            ' either helper therefore alters the behaviour of every row in both groups at once.
            txtI_3_3_6_S.Text = Provjeri(txtI_3_3_6_S.Text)
            lbnI_3_3_6_S.Text = Get_VONaziv(txtI_3_3_6_S.Text)
        Else : lbnI_3_3_6_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_3_7_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_3_7_S.LostFocus
        If txtI_3_3_7_S.Text <> "" Then
            txtI_3_3_7_S.Text = Provjeri(txtI_3_3_7_S.Text)
            lbnI_3_3_7_S.Text = Get_VONaziv(txtI_3_3_7_S.Text)
        Else : lbnI_3_3_7_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_3_8_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_3_8_S.LostFocus
        If txtI_3_3_8_S.Text <> "" Then
            txtI_3_3_8_S.Text = Provjeri(txtI_3_3_8_S.Text)
            lbnI_3_3_8_S.Text = Get_VONaziv(txtI_3_3_8_S.Text)
        Else : lbnI_3_3_8_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_3_9_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_3_9_S.LostFocus
        If txtI_3_3_9_S.Text <> "" Then
            txtI_3_3_9_S.Text = Provjeri(txtI_3_3_9_S.Text)
            lbnI_3_3_9_S.Text = Get_VONaziv(txtI_3_3_9_S.Text)
        Else : lbnI_3_3_9_S.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Only the names differ between these handlers. A copy whose box and label suffixes do not
    ''' match would write one row's description into another row's label.
    ''' </summary>
    Private Sub txtI_3_3_10_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_3_10_S.LostFocus
        If txtI_3_3_10_S.Text <> "" Then
            txtI_3_3_10_S.Text = Provjeri(txtI_3_3_10_S.Text)
            lbnI_3_3_10_S.Text = Get_VONaziv(txtI_3_3_10_S.Text)
        Else : lbnI_3_3_10_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_3_11_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_3_11_S.LostFocus
        If txtI_3_3_11_S.Text <> "" Then
            txtI_3_3_11_S.Text = Provjeri(txtI_3_3_11_S.Text)
            lbnI_3_3_11_S.Text = Get_VONaziv(txtI_3_3_11_S.Text)
        Else : lbnI_3_3_11_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_3_12_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_3_12_S.LostFocus
        If txtI_3_3_12_S.Text <> "" Then
            txtI_3_3_12_S.Text = Provjeri(txtI_3_3_12_S.Text)
            lbnI_3_3_12_S.Text = Get_VONaziv(txtI_3_3_12_S.Text)
        Else : lbnI_3_3_12_S.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Suffixes in the 3.x groups are not zero-padded (6, 7 … 20), unlike the defect rows, which
    ''' run 01 to 10.
    ''' </summary>
    Private Sub txtI_3_3_13_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_3_13_S.LostFocus
        If txtI_3_3_13_S.Text <> "" Then
            txtI_3_3_13_S.Text = Provjeri(txtI_3_3_13_S.Text)
            lbnI_3_3_13_S.Text = Get_VONaziv(txtI_3_3_13_S.Text)
        Else : lbnI_3_3_13_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_3_14_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_3_14_S.LostFocus
        If txtI_3_3_14_S.Text <> "" Then
            txtI_3_3_14_S.Text = Provjeri(txtI_3_3_14_S.Text)
            lbnI_3_3_14_S.Text = Get_VONaziv(txtI_3_3_14_S.Text)
        Else : lbnI_3_3_14_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_3_15_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_3_15_S.LostFocus
        If txtI_3_3_15_S.Text <> "" Then
            txtI_3_3_15_S.Text = Provjeri(txtI_3_3_15_S.Text)
            lbnI_3_3_15_S.Text = Get_VONaziv(txtI_3_3_15_S.Text)
        Else : lbnI_3_3_15_S.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' The Handles target and the controls named in the body must agree. Here all three name
    ''' 3.3.16; if they differed, this code would run when a different control loses focus.
    ''' </summary>
    Private Sub txtI_3_3_16_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_3_16_S.LostFocus
        If txtI_3_3_16_S.Text <> "" Then
            txtI_3_3_16_S.Text = Provjeri(txtI_3_3_16_S.Text)
            lbnI_3_3_16_S.Text = Get_VONaziv(txtI_3_3_16_S.Text)
        Else : lbnI_3_3_16_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_3_17_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_3_17_S.LostFocus
        If txtI_3_3_17_S.Text <> "" Then
            txtI_3_3_17_S.Text = Provjeri(txtI_3_3_17_S.Text)
            lbnI_3_3_17_S.Text = Get_VONaziv(txtI_3_3_17_S.Text)
        Else : lbnI_3_3_17_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_3_18_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_3_18_S.LostFocus
        If txtI_3_3_18_S.Text <> "" Then
            txtI_3_3_18_S.Text = Provjeri(txtI_3_3_18_S.Text)
            lbnI_3_3_18_S.Text = Get_VONaziv(txtI_3_3_18_S.Text)
        Else : lbnI_3_3_18_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_3_19_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_3_19_S.LostFocus
        If txtI_3_3_19_S.Text <> "" Then
            txtI_3_3_19_S.Text = Provjeri(txtI_3_3_19_S.Text)
            lbnI_3_3_19_S.Text = Get_VONaziv(txtI_3_3_19_S.Text)
        Else : lbnI_3_3_19_S.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' This is the last 3.3 handler. The 3.4 block that follows repeats the same fifteen suffixes,
    ''' 6 to 20.
    ''' </summary>
    Private Sub txtI_3_3_20_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_3_20_S.LostFocus
        If txtI_3_3_20_S.Text <> "" Then
            txtI_3_3_20_S.Text = Provjeri(txtI_3_3_20_S.Text)
            lbnI_3_3_20_S.Text = Get_VONaziv(txtI_3_3_20_S.Text)
        Else : lbnI_3_3_20_S.Text = ""
        End If
    End Sub

    '------------------------------------------------------------------------------------
    ' Prikaz postojeceg 3.4.6
    '------------------------------------------------------------------------------------
    Private Sub txtI_3_4_6_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_4_6_S.LostFocus
        ' Rows 3.4.6 to 3.4.20 are fifteen more copies of the same pattern. They must stay in step
        ' with the 3.2 and 3.3 groups so every row behaves alike.
        If txtI_3_4_6_S.Text <> "" Then
            ' The 3.4 rows use the same helper pair as 3.2 and 3.3. All forty 3.x handlers (10 +
            ' 15 + 15) therefore share Provjeri's rule and Get_VONaziv's lookup.
            txtI_3_4_6_S.Text = Provjeri(txtI_3_4_6_S.Text)
            lbnI_3_4_6_S.Text = Get_VONaziv(txtI_3_4_6_S.Text)
        Else : lbnI_3_4_6_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_4_7_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_4_7_S.LostFocus
        If txtI_3_4_7_S.Text <> "" Then
            txtI_3_4_7_S.Text = Provjeri(txtI_3_4_7_S.Text)
            lbnI_3_4_7_S.Text = Get_VONaziv(txtI_3_4_7_S.Text)
        Else : lbnI_3_4_7_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_4_8_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_4_8_S.LostFocus
        If txtI_3_4_8_S.Text <> "" Then
            txtI_3_4_8_S.Text = Provjeri(txtI_3_4_8_S.Text)
            lbnI_3_4_8_S.Text = Get_VONaziv(txtI_3_4_8_S.Text)
        Else : lbnI_3_4_8_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_4_9_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_4_9_S.LostFocus
        If txtI_3_4_9_S.Text <> "" Then
            txtI_3_4_9_S.Text = Provjeri(txtI_3_4_9_S.Text)
            lbnI_3_4_9_S.Text = Get_VONaziv(txtI_3_4_9_S.Text)
        Else : lbnI_3_4_9_S.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' The 3.4.10 box is checked only when it loses focus. While the user is still typing, the
    ''' label keeps describing the value left by the previous visit.
    ''' </summary>
    Private Sub txtI_3_4_10_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_4_10_S.LostFocus
        If txtI_3_4_10_S.Text <> "" Then
            txtI_3_4_10_S.Text = Provjeri(txtI_3_4_10_S.Text)
            lbnI_3_4_10_S.Text = Get_VONaziv(txtI_3_4_10_S.Text)
        Else : lbnI_3_4_10_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_4_11_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_4_11_S.LostFocus
        If txtI_3_4_11_S.Text <> "" Then
            txtI_3_4_11_S.Text = Provjeri(txtI_3_4_11_S.Text)
            lbnI_3_4_11_S.Text = Get_VONaziv(txtI_3_4_11_S.Text)
        Else : lbnI_3_4_11_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_4_12_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_4_12_S.LostFocus
        If txtI_3_4_12_S.Text <> "" Then
            txtI_3_4_12_S.Text = Provjeri(txtI_3_4_12_S.Text)
            lbnI_3_4_12_S.Text = Get_VONaziv(txtI_3_4_12_S.Text)
        Else : lbnI_3_4_12_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_4_13_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_4_13_S.LostFocus
        If txtI_3_4_13_S.Text <> "" Then
            txtI_3_4_13_S.Text = Provjeri(txtI_3_4_13_S.Text)
            lbnI_3_4_13_S.Text = Get_VONaziv(txtI_3_4_13_S.Text)
        Else : lbnI_3_4_13_S.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Apart from the rewritten box, the label text is the only result this handler leaves. No
    ''' field here records whether the row passed Provjeri.
    ''' </summary>
    Private Sub txtI_3_4_14_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_4_14_S.LostFocus
        If txtI_3_4_14_S.Text <> "" Then
            txtI_3_4_14_S.Text = Provjeri(txtI_3_4_14_S.Text)
            lbnI_3_4_14_S.Text = Get_VONaziv(txtI_3_4_14_S.Text)
        Else : lbnI_3_4_14_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_4_15_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_4_15_S.LostFocus
        If txtI_3_4_15_S.Text <> "" Then
            txtI_3_4_15_S.Text = Provjeri(txtI_3_4_15_S.Text)
            lbnI_3_4_15_S.Text = Get_VONaziv(txtI_3_4_15_S.Text)
        Else : lbnI_3_4_15_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_4_16_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_4_16_S.LostFocus
        If txtI_3_4_16_S.Text <> "" Then
            txtI_3_4_16_S.Text = Provjeri(txtI_3_4_16_S.Text)
            lbnI_3_4_16_S.Text = Get_VONaziv(txtI_3_4_16_S.Text)
        Else : lbnI_3_4_16_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_4_17_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_4_17_S.LostFocus
        If txtI_3_4_17_S.Text <> "" Then
            txtI_3_4_17_S.Text = Provjeri(txtI_3_4_17_S.Text)
            lbnI_3_4_17_S.Text = Get_VONaziv(txtI_3_4_17_S.Text)
        Else : lbnI_3_4_17_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_4_18_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_4_18_S.LostFocus
        If txtI_3_4_18_S.Text <> "" Then
            txtI_3_4_18_S.Text = Provjeri(txtI_3_4_18_S.Text)
            lbnI_3_4_18_S.Text = Get_VONaziv(txtI_3_4_18_S.Text)
        Else : lbnI_3_4_18_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_4_19_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_4_19_S.LostFocus
        If txtI_3_4_19_S.Text <> "" Then
            txtI_3_4_19_S.Text = Provjeri(txtI_3_4_19_S.Text)
            lbnI_3_4_19_S.Text = Get_VONaziv(txtI_3_4_19_S.Text)
        Else : lbnI_3_4_19_S.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' This is the last handler of the 3.4 group; suffix 20 matches the upper end of the 3.3 group.
    ''' </summary>
    Private Sub txtI_3_4_20_S_LostFocus(sender As Object, e As EventArgs) Handles txtI_3_4_20_S.LostFocus
        If txtI_3_4_20_S.Text <> "" Then
            txtI_3_4_20_S.Text = Provjeri(txtI_3_4_20_S.Text)
            lbnI_3_4_20_S.Text = Get_VONaziv(txtI_3_4_20_S.Text)
        Else : lbnI_3_4_20_S.Text = ""
        End If
    End Sub
    ''---------Nepodobnosti-----------
    Private Sub txtII_01_N_LostFocus(sender As Object, e As EventArgs) Handles txtII_01_N.LostFocus
        ' Defect codes go through Provjeri_NG and Get_NGNaziv, not Provjeri and Get_VONaziv. The
        ' empty-box rule and the order of the two steps are the same as for the 3.x rows.
        If txtII_01_N.Text <> "" Then
            ' The stored code is replaced first, so Get_NGNaziv sees the value Provjeri_NG
            ' returned.
            txtII_01_N.Text = Provjeri_NG(txtII_01_N.Text)
            ' Get_NGNaziv receives Provjeri_NG's return value. As in the 3.x rows, an empty return
            ' still reaches the lookup, because the guard checked only the typed text.
            lblII_01_N.Text = Get_NGNaziv(txtII_01_N.Text)
        Else : lblII_01_N.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Defects 02 to 10 repeat the 01 handler with only the suffix changed. Keep all ten identical
    ''' apart from the names.
    ''' </summary>
    Private Sub txtII_02_N_LostFocus(sender As Object, e As EventArgs) Handles txtII_02_N.LostFocus
        ' All ten defect handlers call the _NG pair on both lines. Mixing pairs, for example
        ' Provjeri with Get_NGNaziv, would check a defect code by one rule and describe it by
        ' another.
        If txtII_02_N.Text <> "" Then
            txtII_02_N.Text = Provjeri_NG(txtII_02_N.Text)
            ' If Provjeri_NG throws, the box keeps the raw text and this label keeps its old text.
            ' This is the same failure behaviour as in the 3.x rows.
            lblII_02_N.Text = Get_NGNaziv(txtII_02_N.Text)
        Else : lblII_02_N.Text = ""
        End If
    End Sub
    Private Sub txtII_03_N_LostFocus(sender As Object, e As EventArgs) Handles txtII_03_N.LostFocus
        If txtII_03_N.Text <> "" Then
            txtII_03_N.Text = Provjeri_NG(txtII_03_N.Text)
            lblII_03_N.Text = Get_NGNaziv(txtII_03_N.Text)
        Else : lblII_03_N.Text = ""
        End If
    End Sub
    Private Sub txtII_04_N_LostFocus(sender As Object, e As EventArgs) Handles txtII_04_N.LostFocus
        If txtII_04_N.Text <> "" Then
            txtII_04_N.Text = Provjeri_NG(txtII_04_N.Text)
            lblII_04_N.Text = Get_NGNaziv(txtII_04_N.Text)
        Else : lblII_04_N.Text = ""
        End If
    End Sub
    Private Sub txtII_05_N_LostFocus(sender As Object, e As EventArgs) Handles txtII_05_N.LostFocus
        If txtII_05_N.Text <> "" Then
            txtII_05_N.Text = Provjeri_NG(txtII_05_N.Text)
            lblII_05_N.Text = Get_NGNaziv(txtII_05_N.Text)
        Else : lblII_05_N.Text = ""
        End If
    End Sub
    Private Sub txtII_06_N_LostFocus(sender As Object, e As EventArgs) Handles txtII_06_N.LostFocus
        If txtII_06_N.Text <> "" Then
            txtII_06_N.Text = Provjeri_NG(txtII_06_N.Text)
            lblII_06_N.Text = Get_NGNaziv(txtII_06_N.Text)
        Else : lblII_06_N.Text = ""
        End If
    End Sub
    Private Sub txtII_07_N_LostFocus(sender As Object, e As EventArgs) Handles txtII_07_N.LostFocus
        If txtII_07_N.Text <> "" Then
            txtII_07_N.Text = Provjeri_NG(txtII_07_N.Text)
            lblII_07_N.Text = Get_NGNaziv(txtII_07_N.Text)
        Else : lblII_07_N.Text = ""
        End If
    End Sub
    Private Sub txtII_08_N_LostFocus(sender As Object, e As EventArgs) Handles txtII_08_N.LostFocus
        If txtII_08_N.Text <> "" Then
            txtII_08_N.Text = Provjeri_NG(txtII_08_N.Text)
            lblII_08_N.Text = Get_NGNaziv(txtII_08_N.Text)
        Else : lblII_08_N.Text = ""
        End If
    End Sub
    Private Sub txtII_09_N_LostFocus(sender As Object, e As EventArgs) Handles txtII_09_N.LostFocus
        If txtII_09_N.Text <> "" Then
            txtII_09_N.Text = Provjeri_NG(txtII_09_N.Text)
            lblII_09_N.Text = Get_NGNaziv(txtII_09_N.Text)
        Else : lblII_09_N.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' This is the last of the ten defect handlers. As with the others, sender is unused and the
    ''' body is tied to txtII_10_N and lblII_10_N by name.
    ''' </summary>
    Private Sub txtII_10_N_LostFocus(sender As Object, e As EventArgs) Handles txtII_10_N.LostFocus
        If txtII_10_N.Text <> "" Then
            txtII_10_N.Text = Provjeri_NG(txtII_10_N.Text)
            lblII_10_N.Text = Get_NGNaziv(txtII_10_N.Text)
        Else : lblII_10_N.Text = ""
        End If
    End Sub

    ''----------------------------------------------------------------------------------
    ''         Unos tijela zapisnika
    ''----------------------------------------------------------------------------------
    Private Sub Label33_Click(sender As Object, e As EventArgs) Handles Label33.Click
        ' Each click moves the answer one step: "" becomes "DA", "DA" becomes "NE", and anything
        ' else, including "NE", becomes "DA". Starting from empty, three clicks give "DA", "NE",
        ' "DA". Clicking never returns the box to empty, and any unexpected text is replaced by
        ' "DA" on the next click.
        If txtI_1_0.Text = "" Then
            ' This handler writes Text directly, and that does not raise LostFocus on txtI_1_0. A
            ' value set by clicking is stored as is, with no focus-based check.
            txtI_1_0.Text = "DA"
        ElseIf txtI_1_0.Text = "DA" Then
            ' Reaching NE requires the box to hold exactly "DA" first. From "NE", the next click
            ' falls to the last branch, and that is how the two answers alternate.
            txtI_1_0.Text = "NE"
        Else : txtI_1_0.Text = "DA"
        End If
    End Sub

#End Region

End Class
