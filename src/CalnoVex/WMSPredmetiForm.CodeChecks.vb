' Gives a set of paired code boxes and labels a shared check-and-describe behaviour. When any box
' loses focus, its text goes through Provjeri and is written back. The label with the matching
' suffix is then filled from Get_VONaziv, using that rewritten text. An empty box clears its label
' without calling either helper. Each handler works only on its own box and label, so the handlers
' share no state and can run in whatever order the user moves focus. Two small private converters
' between numeric flags and Boolean values sit alongside the handlers.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Partial Public Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Maps a stored bit or number to a Boolean. The result becomes True only when NullToNula(Ulaz)
    ''' converts to True in the If, which for a numeric result means any nonzero value. Ulaz has no
    ''' declared type, so it arrives as Object, and anything NullToNula accepts can be passed.
    ''' </summary>
    Private Function Bit2Boolean(Ulaz) As Boolean
        ' Assigning to the function name sets the return value without leaving the function, so
        ' this False stands unless the next line overwrites it.
        Bit2Boolean = False
        If NullToNula(Ulaz) Then Bit2Boolean = True
    End Function
    ''' <summary>
    ''' Maps a Boolean to a Short flag: 1 for True, 0 for False. The explicit 1 matters because a
    ''' plain CShort(True) in Visual Basic yields -1, not the 1 this method returns.
    ''' </summary>
    Private Function Boolean2Bit(Ulaz As Boolean) As Short
        ' False converts implicitly to the Short value 0 here, which is the result for a False
        ' input.
        Boolean2Bit = False
        ' A True input is the only way the 0 is replaced, so the result is always exactly 0 or 1.
        If Ulaz Then Boolean2Bit = 1
    End Function


#Region "A GRUPA"
#Region "III_2"


    ''' <summary>
    ''' Runs once when the box loses focus rather than on every keystroke. The Handles clause binds
    ''' it, which requires txtIII_02_01_S to be a WithEvents field of this form.
    ''' </summary>
    Private Sub txtIII_02_01_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_01_S.LostFocus
        ' Only the exact empty string skips the helpers. A box holding only spaces is not equal to
        ' "", so it still goes through Provjeri and Get_VONaziv.
        If txtIII_02_01_S.Text <> "" Then
            ' The box text is replaced in place with whatever Provjeri returns, so the user sees
            ' the checked form of the entry. Any later read of the box gets that value, not what
            ' was typed.
            txtIII_02_01_S.Text = Provjeri(txtIII_02_01_S.Text)
            ' The lookup uses the value just written back, not the raw input, so the label
            ' describes what now stays in the box. Swapping these two lines would name the
            ' unchecked entry instead.
            lbnIII_02_01_S.Text = Get_VONaziv(txtIII_02_01_S.Text)
        Else
            ' Clearing the label stops a name from an earlier entry from remaining next to a box
            ' the user has emptied.
            lbnIII_02_01_S.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the second III_2 box. Each handler reads and writes only its own box and
    ''' its lbn label of the same suffix, so changing one pair cannot affect another.
    ''' </summary>
    Private Sub txtIII_02_02_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_02_S.LostFocus
        If txtIII_02_02_S.Text <> "" Then
            txtIII_02_02_S.Text = Provjeri(txtIII_02_02_S.Text)
            lbnIII_02_02_S.Text = Get_VONaziv(txtIII_02_02_S.Text)
        Else
            lbnIII_02_02_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_03_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_03_S.LostFocus
        If txtIII_02_03_S.Text <> "" Then
            txtIII_02_03_S.Text = Provjeri(txtIII_02_03_S.Text)
            lbnIII_02_03_S.Text = Get_VONaziv(txtIII_02_03_S.Text)
        Else
            lbnIII_02_03_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_04_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_04_S.LostFocus
        If txtIII_02_04_S.Text <> "" Then
            txtIII_02_04_S.Text = Provjeri(txtIII_02_04_S.Text)
            lbnIII_02_04_S.Text = Get_VONaziv(txtIII_02_04_S.Text)
        Else
            lbnIII_02_04_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_05_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_05_S.LostFocus
        If txtIII_02_05_S.Text <> "" Then
            txtIII_02_05_S.Text = Provjeri(txtIII_02_05_S.Text)
            lbnIII_02_05_S.Text = Get_VONaziv(txtIII_02_05_S.Text)
        Else
            lbnIII_02_05_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_06_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_06_S.LostFocus
        If txtIII_02_06_S.Text <> "" Then
            txtIII_02_06_S.Text = Provjeri(txtIII_02_06_S.Text)
            lbnIII_02_06_S.Text = Get_VONaziv(txtIII_02_06_S.Text)
        Else
            lbnIII_02_06_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_07_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_07_S.LostFocus
        If txtIII_02_07_S.Text <> "" Then
            txtIII_02_07_S.Text = Provjeri(txtIII_02_07_S.Text)
            lbnIII_02_07_S.Text = Get_VONaziv(txtIII_02_07_S.Text)
        Else
            lbnIII_02_07_S.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' No exception is caught here. If Get_VONaziv throws, the box has already been rewritten by
    ''' Provjeri, but the label keeps its previous text.
    ''' </summary>
    Private Sub txtIII_02_08_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_08_S.LostFocus
        If txtIII_02_08_S.Text <> "" Then
            txtIII_02_08_S.Text = Provjeri(txtIII_02_08_S.Text)
            lbnIII_02_08_S.Text = Get_VONaziv(txtIII_02_08_S.Text)
        Else
            lbnIII_02_08_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_09_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_09_S.LostFocus
        If txtIII_02_09_S.Text <> "" Then
            txtIII_02_09_S.Text = Provjeri(txtIII_02_09_S.Text)
            lbnIII_02_09_S.Text = Get_VONaziv(txtIII_02_09_S.Text)
        Else
            lbnIII_02_09_S.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' III_2 item numbers stay two-digit from here on (02_10, 02_11), unlike the unpadded B group
    ''' names such as I_3_1_10. A new handler must use the exact control name, or its Handles clause
    ''' will not compile.
    ''' </summary>
    Private Sub txtIII_02_10_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_10_S.LostFocus
        If txtIII_02_10_S.Text <> "" Then
            txtIII_02_10_S.Text = Provjeri(txtIII_02_10_S.Text)
            lbnIII_02_10_S.Text = Get_VONaziv(txtIII_02_10_S.Text)
        Else
            lbnIII_02_10_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_11_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_11_S.LostFocus
        If txtIII_02_11_S.Text <> "" Then
            txtIII_02_11_S.Text = Provjeri(txtIII_02_11_S.Text)
            lbnIII_02_11_S.Text = Get_VONaziv(txtIII_02_11_S.Text)
        Else
            lbnIII_02_11_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_12_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_12_S.LostFocus
        If txtIII_02_12_S.Text <> "" Then
            txtIII_02_12_S.Text = Provjeri(txtIII_02_12_S.Text)
            lbnIII_02_12_S.Text = Get_VONaziv(txtIII_02_12_S.Text)
        Else
            lbnIII_02_12_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_13_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_13_S.LostFocus
        If txtIII_02_13_S.Text <> "" Then
            txtIII_02_13_S.Text = Provjeri(txtIII_02_13_S.Text)
            lbnIII_02_13_S.Text = Get_VONaziv(txtIII_02_13_S.Text)
        Else
            lbnIII_02_13_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_14_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_14_S.LostFocus
        If txtIII_02_14_S.Text <> "" Then
            txtIII_02_14_S.Text = Provjeri(txtIII_02_14_S.Text)
            lbnIII_02_14_S.Text = Get_VONaziv(txtIII_02_14_S.Text)
        Else
            lbnIII_02_14_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_15_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_15_S.LostFocus
        If txtIII_02_15_S.Text <> "" Then
            txtIII_02_15_S.Text = Provjeri(txtIII_02_15_S.Text)
            lbnIII_02_15_S.Text = Get_VONaziv(txtIII_02_15_S.Text)
        Else
            lbnIII_02_15_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_16_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_16_S.LostFocus
        If txtIII_02_16_S.Text <> "" Then
            txtIII_02_16_S.Text = Provjeri(txtIII_02_16_S.Text)
            lbnIII_02_16_S.Text = Get_VONaziv(txtIII_02_16_S.Text)
        Else
            lbnIII_02_16_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_17_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_17_S.LostFocus
        If txtIII_02_17_S.Text <> "" Then
            txtIII_02_17_S.Text = Provjeri(txtIII_02_17_S.Text)
            lbnIII_02_17_S.Text = Get_VONaziv(txtIII_02_17_S.Text)
        Else
            lbnIII_02_17_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_18_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_18_S.LostFocus
        If txtIII_02_18_S.Text <> "" Then
            txtIII_02_18_S.Text = Provjeri(txtIII_02_18_S.Text)
            lbnIII_02_18_S.Text = Get_VONaziv(txtIII_02_18_S.Text)
        Else
            lbnIII_02_18_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_19_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_19_S.LostFocus
        If txtIII_02_19_S.Text <> "" Then
            txtIII_02_19_S.Text = Provjeri(txtIII_02_19_S.Text)
            lbnIII_02_19_S.Text = Get_VONaziv(txtIII_02_19_S.Text)
        Else
            lbnIII_02_19_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_20_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_20_S.LostFocus
        If txtIII_02_20_S.Text <> "" Then
            txtIII_02_20_S.Text = Provjeri(txtIII_02_20_S.Text)
            lbnIII_02_20_S.Text = Get_VONaziv(txtIII_02_20_S.Text)
        Else
            lbnIII_02_20_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_21_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_21_S.LostFocus
        If txtIII_02_21_S.Text <> "" Then
            txtIII_02_21_S.Text = Provjeri(txtIII_02_21_S.Text)
            lbnIII_02_21_S.Text = Get_VONaziv(txtIII_02_21_S.Text)
        Else
            lbnIII_02_21_S.Text = ""
        End If
    End Sub
    Private Sub txtIII_02_22_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_22_S.LostFocus
        If txtIII_02_22_S.Text <> "" Then
            txtIII_02_22_S.Text = Provjeri(txtIII_02_22_S.Text)
            lbnIII_02_22_S.Text = Get_VONaziv(txtIII_02_22_S.Text)
        Else
            lbnIII_02_22_S.Text = ""
        End If
    End Sub
    Private Sub txtIII_02_23_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_23_S.LostFocus
        If txtIII_02_23_S.Text <> "" Then
            txtIII_02_23_S.Text = Provjeri(txtIII_02_23_S.Text)
            lbnIII_02_23_S.Text = Get_VONaziv(txtIII_02_23_S.Text)
        Else
            lbnIII_02_23_S.Text = ""
        End If
    End Sub

    Private Sub txtIII_02_24_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_24_S.LostFocus
        If txtIII_02_24_S.Text <> "" Then
            txtIII_02_24_S.Text = Provjeri(txtIII_02_24_S.Text)
            lbnIII_02_24_S.Text = Get_VONaziv(txtIII_02_24_S.Text)
        Else
            lbnIII_02_24_S.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Last of the 25 III_2 pairs. Nothing loops over the controls, so a 26th box would need its
    ''' own handler of this shape plus a matching label.
    ''' </summary>
    Private Sub txtIII_02_25_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtIII_02_25_S.LostFocus
        If txtIII_02_25_S.Text <> "" Then
            txtIII_02_25_S.Text = Provjeri(txtIII_02_25_S.Text)
            lbnIII_02_25_S.Text = Get_VONaziv(txtIII_02_25_S.Text)
        Else
            lbnIII_02_25_S.Text = ""
        End If
    End Sub



#End Region

#End Region
#Region "B GRUPA"
#Region "I_3_1"

    ''' <summary>
    ''' The B group starts here with the I_3_1 set. The logic is unchanged from the A group; only
    ''' the control name pattern differs, with section numbers joined by single underscores and the
    ''' item number last.
    ''' </summary>
    Private Sub txtI_3_1_1_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_1_S.LostFocus
        If txtI_3_1_1_S.Text <> "" Then
            txtI_3_1_1_S.Text = Provjeri(txtI_3_1_1_S.Text)
            lbnI_3_1_1_S.Text = Get_VONaziv(txtI_3_1_1_S.Text)
        Else
            lbnI_3_1_1_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_2_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_2_S.LostFocus
        If txtI_3_1_2_S.Text <> "" Then
            txtI_3_1_2_S.Text = Provjeri(txtI_3_1_2_S.Text)
            lbnI_3_1_2_S.Text = Get_VONaziv(txtI_3_1_2_S.Text)
        Else
            lbnI_3_1_2_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_3_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_3_S.LostFocus
        If txtI_3_1_3_S.Text <> "" Then
            txtI_3_1_3_S.Text = Provjeri(txtI_3_1_3_S.Text)
            lbnI_3_1_3_S.Text = Get_VONaziv(txtI_3_1_3_S.Text)
        Else
            lbnI_3_1_3_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_4_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_4_S.LostFocus
        If txtI_3_1_4_S.Text <> "" Then
            txtI_3_1_4_S.Text = Provjeri(txtI_3_1_4_S.Text)
            lbnI_3_1_4_S.Text = Get_VONaziv(txtI_3_1_4_S.Text)
        Else
            lbnI_3_1_4_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_5_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_5_S.LostFocus
        If txtI_3_1_5_S.Text <> "" Then
            txtI_3_1_5_S.Text = Provjeri(txtI_3_1_5_S.Text)
            lbnI_3_1_5_S.Text = Get_VONaziv(txtI_3_1_5_S.Text)
        Else
            lbnI_3_1_5_S.Text = ""
        End If
    End Sub
#End Region
#Region "I_3_2"

    ''' <summary>
    ''' I_3_2 boxes 1 to 5. As everywhere in this file, Provjeri and Get_VONaziv are each called at
    ''' most once per focus loss, and not at all when the box is empty.
    ''' </summary>
    Private Sub txtI_3_2_1_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_2_1_S.LostFocus
        If txtI_3_2_1_S.Text <> "" Then
            txtI_3_2_1_S.Text = Provjeri(txtI_3_2_1_S.Text)
            lbnI_3_2_1_S.Text = Get_VONaziv(txtI_3_2_1_S.Text)
        Else
            lbnI_3_2_1_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_2_2_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_2_2_S.LostFocus
        If txtI_3_2_2_S.Text <> "" Then
            txtI_3_2_2_S.Text = Provjeri(txtI_3_2_2_S.Text)
            lbnI_3_2_2_S.Text = Get_VONaziv(txtI_3_2_2_S.Text)
        Else
            lbnI_3_2_2_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_2_3_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_2_3_S.LostFocus
        If txtI_3_2_3_S.Text <> "" Then
            txtI_3_2_3_S.Text = Provjeri(txtI_3_2_3_S.Text)
            lbnI_3_2_3_S.Text = Get_VONaziv(txtI_3_2_3_S.Text)
        Else
            lbnI_3_2_3_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_2_4_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_2_4_S.LostFocus
        If txtI_3_2_4_S.Text <> "" Then
            txtI_3_2_4_S.Text = Provjeri(txtI_3_2_4_S.Text)
            lbnI_3_2_4_S.Text = Get_VONaziv(txtI_3_2_4_S.Text)
        Else
            lbnI_3_2_4_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_2_5_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_2_5_S.LostFocus
        If txtI_3_2_5_S.Text <> "" Then
            txtI_3_2_5_S.Text = Provjeri(txtI_3_2_5_S.Text)
            lbnI_3_2_5_S.Text = Get_VONaziv(txtI_3_2_5_S.Text)
        Else
            lbnI_3_2_5_S.Text = ""
        End If
    End Sub
#End Region
#Region "I_3_3"

    ''' <summary>
    ''' Only boxes 1 and 2 of I_3_3 are in this region. Its boxes 3 to 5 are handled further down,
    ''' in the region named I_3_3_1.
    ''' </summary>
    Private Sub txtI_3_3_1_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_3_1_S.LostFocus
        If txtI_3_3_1_S.Text <> "" Then
            txtI_3_3_1_S.Text = Provjeri(txtI_3_3_1_S.Text)
            lbnI_3_3_1_S.Text = Get_VONaziv(txtI_3_3_1_S.Text)
        Else
            lbnI_3_3_1_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_3_2_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_3_2_S.LostFocus
        If txtI_3_3_2_S.Text <> "" Then
            txtI_3_3_2_S.Text = Provjeri(txtI_3_3_2_S.Text)
            lbnI_3_3_2_S.Text = Get_VONaziv(txtI_3_3_2_S.Text)
        Else
            lbnI_3_3_2_S.Text = ""
        End If
    End Sub
#End Region
#Region "I_3_4"
    ''' <summary>
    ''' I_3_4 likewise has boxes 1 and 2 here; boxes 3 to 5 follow in the region named I_3_4_2.
    ''' </summary>
    Private Sub txtI_3_4_1_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_4_1_S.LostFocus
        If txtI_3_4_1_S.Text <> "" Then
            txtI_3_4_1_S.Text = Provjeri(txtI_3_4_1_S.Text)
            lbnI_3_4_1_S.Text = Get_VONaziv(txtI_3_4_1_S.Text)
        Else
            lbnI_3_4_1_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_4_2_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_4_2_S.LostFocus
        If txtI_3_4_2_S.Text <> "" Then
            txtI_3_4_2_S.Text = Provjeri(txtI_3_4_2_S.Text)
            lbnI_3_4_2_S.Text = Get_VONaziv(txtI_3_4_2_S.Text)
        Else
            lbnI_3_4_2_S.Text = ""
        End If
    End Sub

#End Region

#Region "I_3_3_1"
    ''' <summary>
    ''' Continues the I_3_3 numbering at 3, so txtI_3_3_3_S pairs with lbnI_3_3_3_S. Regions only
    ''' group code for the editor and have no effect on which control a handler serves.
    ''' </summary>
    Private Sub txtI_3_3_3_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_3_3_S.LostFocus
        If txtI_3_3_3_S.Text <> "" Then
            txtI_3_3_3_S.Text = Provjeri(txtI_3_3_3_S.Text)
            lbnI_3_3_3_S.Text = Get_VONaziv(txtI_3_3_3_S.Text)
        Else
            lbnI_3_3_3_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_3_4_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_3_4_S.LostFocus
        If txtI_3_3_4_S.Text <> "" Then
            txtI_3_3_4_S.Text = Provjeri(txtI_3_3_4_S.Text)
            lbnI_3_3_4_S.Text = Get_VONaziv(txtI_3_3_4_S.Text)
        Else
            lbnI_3_3_4_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_3_5_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_3_5_S.LostFocus
        If txtI_3_3_5_S.Text <> "" Then
            txtI_3_3_5_S.Text = Provjeri(txtI_3_3_5_S.Text)
            lbnI_3_3_5_S.Text = Get_VONaziv(txtI_3_3_5_S.Text)
        Else
            lbnI_3_3_5_S.Text = ""
        End If
    End Sub

#End Region
#Region "I_3_4_2"
    ''' <summary>
    ''' Boxes 3 to 5 of the I_3_4 set, each paired with the label of the same number.
    ''' </summary>
    Private Sub txtI_3_4_3_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_4_3_S.LostFocus
        If txtI_3_4_3_S.Text <> "" Then
            txtI_3_4_3_S.Text = Provjeri(txtI_3_4_3_S.Text)
            lbnI_3_4_3_S.Text = Get_VONaziv(txtI_3_4_3_S.Text)
        Else
            lbnI_3_4_3_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_4_4_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_4_4_S.LostFocus
        If txtI_3_4_4_S.Text <> "" Then
            txtI_3_4_4_S.Text = Provjeri(txtI_3_4_4_S.Text)
            lbnI_3_4_4_S.Text = Get_VONaziv(txtI_3_4_4_S.Text)
        Else
            lbnI_3_4_4_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_4_5_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_4_5_S.LostFocus
        If txtI_3_4_5_S.Text <> "" Then
            txtI_3_4_5_S.Text = Provjeri(txtI_3_4_5_S.Text)
            lbnI_3_4_5_S.Text = Get_VONaziv(txtI_3_4_5_S.Text)
        Else
            lbnI_3_4_5_S.Text = ""
        End If
    End Sub

#End Region
#Region "I_3_1_1"

    ''' <summary>
    ''' I_3_1 resumes at box 6 and runs to 20 in this region, which together with boxes 1 to 5 above
    ''' makes 20 I_3_1 pairs.
    ''' </summary>
    Private Sub txtI_3_1_6_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_6_S.LostFocus
        If txtI_3_1_6_S.Text <> "" Then
            txtI_3_1_6_S.Text = Provjeri(txtI_3_1_6_S.Text)
            lbnI_3_1_6_S.Text = Get_VONaziv(txtI_3_1_6_S.Text)
        Else
            lbnI_3_1_6_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_7_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_7_S.LostFocus
        If txtI_3_1_7_S.Text <> "" Then
            txtI_3_1_7_S.Text = Provjeri(txtI_3_1_7_S.Text)
            lbnI_3_1_7_S.Text = Get_VONaziv(txtI_3_1_7_S.Text)
        Else
            lbnI_3_1_7_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_8_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_8_S.LostFocus
        If txtI_3_1_8_S.Text <> "" Then
            txtI_3_1_8_S.Text = Provjeri(txtI_3_1_8_S.Text)
            lbnI_3_1_8_S.Text = Get_VONaziv(txtI_3_1_8_S.Text)
        Else
            lbnI_3_1_8_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_9_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_9_S.LostFocus
        If txtI_3_1_9_S.Text <> "" Then
            txtI_3_1_9_S.Text = Provjeri(txtI_3_1_9_S.Text)
            lbnI_3_1_9_S.Text = Get_VONaziv(txtI_3_1_9_S.Text)
        Else
            lbnI_3_1_9_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_10_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_10_S.LostFocus
        If txtI_3_1_10_S.Text <> "" Then
            txtI_3_1_10_S.Text = Provjeri(txtI_3_1_10_S.Text)
            lbnI_3_1_10_S.Text = Get_VONaziv(txtI_3_1_10_S.Text)
        Else
            lbnI_3_1_10_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_11_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_11_S.LostFocus
        If txtI_3_1_11_S.Text <> "" Then
            txtI_3_1_11_S.Text = Provjeri(txtI_3_1_11_S.Text)
            lbnI_3_1_11_S.Text = Get_VONaziv(txtI_3_1_11_S.Text)
        Else
            lbnI_3_1_11_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_12_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_12_S.LostFocus
        If txtI_3_1_12_S.Text <> "" Then
            txtI_3_1_12_S.Text = Provjeri(txtI_3_1_12_S.Text)
            lbnI_3_1_12_S.Text = Get_VONaziv(txtI_3_1_12_S.Text)
        Else
            lbnI_3_1_12_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_13_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_13_S.LostFocus
        If txtI_3_1_13_S.Text <> "" Then
            txtI_3_1_13_S.Text = Provjeri(txtI_3_1_13_S.Text)
            lbnI_3_1_13_S.Text = Get_VONaziv(txtI_3_1_13_S.Text)
        Else
            lbnI_3_1_13_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_14_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_14_S.LostFocus
        If txtI_3_1_14_S.Text <> "" Then
            txtI_3_1_14_S.Text = Provjeri(txtI_3_1_14_S.Text)
            lbnI_3_1_14_S.Text = Get_VONaziv(txtI_3_1_14_S.Text)
        Else
            lbnI_3_1_14_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_15_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_15_S.LostFocus
        If txtI_3_1_15_S.Text <> "" Then
            txtI_3_1_15_S.Text = Provjeri(txtI_3_1_15_S.Text)
            lbnI_3_1_15_S.Text = Get_VONaziv(txtI_3_1_15_S.Text)
        Else
            lbnI_3_1_15_S.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Like every handler here, this one leaves focus handling to the form. It only reacts after
    ''' focus has moved and never cancels or redirects it, whatever Provjeri returns.
    ''' </summary>
    Private Sub txtI_3_1_16_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_16_S.LostFocus
        If txtI_3_1_16_S.Text <> "" Then
            txtI_3_1_16_S.Text = Provjeri(txtI_3_1_16_S.Text)
            lbnI_3_1_16_S.Text = Get_VONaziv(txtI_3_1_16_S.Text)
        Else
            lbnI_3_1_16_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_17_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_17_S.LostFocus
        If txtI_3_1_17_S.Text <> "" Then
            txtI_3_1_17_S.Text = Provjeri(txtI_3_1_17_S.Text)
            lbnI_3_1_17_S.Text = Get_VONaziv(txtI_3_1_17_S.Text)
        Else
            lbnI_3_1_17_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_18_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_18_S.LostFocus
        If txtI_3_1_18_S.Text <> "" Then
            txtI_3_1_18_S.Text = Provjeri(txtI_3_1_18_S.Text)
            lbnI_3_1_18_S.Text = Get_VONaziv(txtI_3_1_18_S.Text)
        Else
            lbnI_3_1_18_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_19_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_19_S.LostFocus
        If txtI_3_1_19_S.Text <> "" Then
            txtI_3_1_19_S.Text = Provjeri(txtI_3_1_19_S.Text)
            lbnI_3_1_19_S.Text = Get_VONaziv(txtI_3_1_19_S.Text)
        Else
            lbnI_3_1_19_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_1_20_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_1_20_S.LostFocus
        If txtI_3_1_20_S.Text <> "" Then
            txtI_3_1_20_S.Text = Provjeri(txtI_3_1_20_S.Text)
            lbnI_3_1_20_S.Text = Get_VONaziv(txtI_3_1_20_S.Text)
        Else
            lbnI_3_1_20_S.Text = ""
        End If
    End Sub

#End Region

#Region "I_3_2_2"
    ''' <summary>
    ''' I_3_2 resumes at box 6 and runs to 10. Together with boxes 1 to 5 earlier, that gives ten
    ''' I_3_2 pairs.
    ''' </summary>
    Private Sub txtI_3_2_6_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_2_6_S.LostFocus
        If txtI_3_2_6_S.Text <> "" Then
            txtI_3_2_6_S.Text = Provjeri(txtI_3_2_6_S.Text)
            lbnI_3_2_6_S.Text = Get_VONaziv(txtI_3_2_6_S.Text)
        Else
            lbnI_3_2_6_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_2_7_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_2_7_S.LostFocus
        If txtI_3_2_7_S.Text <> "" Then
            txtI_3_2_7_S.Text = Provjeri(txtI_3_2_7_S.Text)
            lbnI_3_2_7_S.Text = Get_VONaziv(txtI_3_2_7_S.Text)
        Else
            lbnI_3_2_7_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_2_8_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_2_8_S.LostFocus
        If txtI_3_2_8_S.Text <> "" Then
            txtI_3_2_8_S.Text = Provjeri(txtI_3_2_8_S.Text)
            lbnI_3_2_8_S.Text = Get_VONaziv(txtI_3_2_8_S.Text)
        Else
            lbnI_3_2_8_S.Text = ""
        End If
    End Sub
    Private Sub txtI_3_2_9_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_2_9_S.LostFocus
        If txtI_3_2_9_S.Text <> "" Then
            txtI_3_2_9_S.Text = Provjeri(txtI_3_2_9_S.Text)
            lbnI_3_2_9_S.Text = Get_VONaziv(txtI_3_2_9_S.Text)
        Else
            lbnI_3_2_9_S.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Last handler in the file. Writing back to Text during focus loss raises the box's
    ''' text-changed notification whenever Provjeri returns a string different from the current one.
    ''' </summary>
    Private Sub txtI_3_2_10_S_LostFocus(sender As Object, e As System.EventArgs) Handles txtI_3_2_10_S.LostFocus
        If txtI_3_2_10_S.Text <> "" Then
            txtI_3_2_10_S.Text = Provjeri(txtI_3_2_10_S.Text)
            lbnI_3_2_10_S.Text = Get_VONaziv(txtI_3_2_10_S.Text)
        Else
            ' Emptying this box after a successful lookup resets only this label; the box itself
            ' stays empty, and no helper is called.
            lbnI_3_2_10_S.Text = ""
        End If
    End Sub
#End Region
#End Region

End Class
