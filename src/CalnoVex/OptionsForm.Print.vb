' Builds the print-options dialog's status list and, on the print button, runs one report,
' document or print routine. The routine is picked from the caller string MyPosiljalac, then from
' which radio button (rb… or u01–u04) is checked. For some callers the choice also depends on
' MyPrijenos, MyGodina or MyVrsta. MyID is passed to GetLinkPravna and to one report constructor.
' For the evaluation callers, MyArr is refilled by splitting MyPrijenos on commas before any
' evaluation routine runs. Errors from any routine are caught in one place and shown as a message
' box, so the dialog stays open.
Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Refills cboStatus with a fixed set of clsComboHolder entries, each pairing a string ID with
    ''' a display text. Clearing first means calling it again rebuilds the list instead of appending
    ''' duplicates.
    ''' </summary>
    Private Sub PopulateCBOStatus()
        cboStatus.Items.Clear()
        ' Each entry below gets its own New clsComboHolder. The combo box keeps the object
        ' reference, so reusing one instance would make every entry show the last values set.
        Dim MyA As New clsComboHolder
        MyA.ID = "0"
        ' LoadRes is called with the resource number and -1. The first entry's ID is "0", the
        ' value matched by the default selection at the end.
        MyA.Naziv = LoadRes(721, -1)
        cboStatus.Items.Add(MyA)

        MyA = New clsComboHolder
        MyA.ID = "1"
        MyA.Naziv = "Aktivni"
        cboStatus.Items.Add(MyA)

        MyA = New clsComboHolder
        MyA.ID = "2"
        MyA.Naziv = "Neaktivni"
        cboStatus.Items.Add(MyA)

        MyA = New clsComboHolder
        ' From here each ID is the same number passed to LoadRes, so the selected item's ID can be
        ' used directly as that resource number.
        MyA.ID = "162"
        MyA.Naziv = LoadRes(162, -1)
        cboStatus.Items.Add(MyA)

        MyA = New clsComboHolder
        MyA.ID = "163"
        MyA.Naziv = LoadRes(163, -1)
        cboStatus.Items.Add(MyA)

        MyA = New clsComboHolder
        MyA.ID = "164"
        MyA.Naziv = LoadRes(164, -1)
        cboStatus.Items.Add(MyA)

        MyA = New clsComboHolder
        MyA.ID = "750"
        MyA.Naziv = LoadRes(750, -1)
        cboStatus.Items.Add(MyA)

        MyA = New clsComboHolder
        MyA.ID = "165"
        MyA.Naziv = LoadRes(165, -1)
        cboStatus.Items.Add(MyA)

        MyA = New clsComboHolder
        MyA.ID = "610"
        MyA.Naziv = LoadRes(610, -1)
        cboStatus.Items.Add(MyA)


        ' Selects the first entry (ID "0"), so the combo never starts with nothing selected.
        cboStatus.SelectedIndex = 0

    End Sub


    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Sviraj is called with "IZLAZ" before the form closes.
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' All print logic sits in Print, which catches its own exceptions, so this handler needs
        ' no error handling.
        Print()

    End Sub

    ''' <summary>
    ''' Lets Enter move focus forward from rb1 through rb5, the only radio buttons this handler is
    ''' attached to.
    ''' </summary>
    Private Sub rbOVI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rb5.KeyPress, rb4.KeyPress, rb3.KeyPress, rb2.KeyPress, rb1.KeyPress
        ' Asc gives the character code; 13 is carriage return, which is what the Enter key
        ' produces in KeyPress.
        If CShort(Asc(e.KeyChar)) = 13 Then
            SendKeys.Send("{tab}")
            ' Marks the key as handled so the Enter is not processed further after the Tab has
            ' been sent.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on MyPosiljalac. A caller string not listed here, or a branch where no listed
    ''' radio button is checked, simply does nothing. Inside each branch the If/ElseIf order
    ''' decides, so only the first checked button tested is acted on.
    ''' </summary>
    Private Sub Print()
        ' Any exception from the routines below ends up in the single Catch at the end.
        Try
            Select Case MyPosiljalac
                Case "Pregledi"
                    Pregledi()
                Case "Pregledi_Ostalo"
                    Pregledi_Ostalo()
                Case "Daily"

                    ' rb3 and rb4 pick the two variants. Any other state, including none checked,
                    ' falls to the plain Daily routine.
                    If rb3.Checked Then
                        Daily_C()
                    ElseIf rb4.Checked Then
                        Daily_D()
                    Else
                        Daily()
                    End If


                Case "Place"
                    Place()
                Case "PlaceNove"
                    PlaceNove()
                Case "ListeStalnih"
                    ListeStalnih()

                ' rb1 through rb7 each map to one tenders output. rb3 and rb4 share
                ' TenderiSingleKredit and differ only by the string passed ("Kredit" or
                ' "Otplatni").
                Case "TenderiSingle"
                    If rb1.Checked Then
                        TenderiSingleOverView()
                    ElseIf rb2.Checked Then
                        TenderiSingleKartica()
                    ElseIf rb3.Checked Then
                        TenderiSingleKredit("Kredit")


                    ElseIf rb4.Checked Then
                        TenderiSingleKredit("Otplatni")


                    ElseIf rb5.Checked Then
                        TenderiSingleKreditStruktura()

                    ElseIf rb6.Checked Then
                        TenderiSingleKreditDospjeca()

                    ElseIf rb7.Checked Then
                        Dim myReport As DevExpress.XtraReports.UI.XtraReport

                        ' The report object is created with MyID, the record this dialog was
                        ' opened for.
                        myReport = New rptx_Grozda1(MyID)

                        Dim MyPrint As DevExpress.XtraReports.UI.ReportPrintTool =
                            New DevExpress.XtraReports.UI.ReportPrintTool(myReport, False)
                        ' Shows the DevExpress report in a ribbon-style preview window, from which
                        ' the user can print or export.
                        MyPrint.ShowRibbonPreview()


                    End If


                Case "Plan" 'Plan
                    If rb1.Checked Then
                        Plan()
                    ElseIf rb2.Checked Then
                        Dinamicki()
                    End If

                Case "PLMN"
                    If rb1.Checked Then
                        PLMN_Obracun()
                    ElseIf rb2.Checked Then
                        PLMN_Nalog()
                    End If

                Case "EvaluacijaSingle"
                    ' MyArr is rebuilt from the comma-separated MyPrijenos before any option runs.
                    ' For example "12,34" gives a two-element array ("12", "34").
                    MyArr = MyPrijenos.Split(CChar(","))

                    ' rb7 and rb8 both call EvaluacijaE5B, with False and True respectively. If
                    ' none of rb1–rb9 is checked, Evaluacija_Nova runs as the default.
                    If rb1.Checked Then
                        EvaluacijaE3A()
                    ElseIf rb2.Checked Then
                        EvaluacijaE3B()
                    ElseIf rb3.Checked Then
                        EvaluacijaE4A()
                    ElseIf rb4.Checked Then
                        EvaluacijaE4B()
                    ElseIf rb5.Checked Then
                        EvaluacijaE4C()
                    ElseIf rb6.Checked Then
                        EvaluacijaE5A()
                    ElseIf rb7.Checked Then
                        EvaluacijaE5B(False)
                    ElseIf rb8.Checked Then
                        EvaluacijaE5B(True)
                    ElseIf rb9.Checked Then
                        EvaluacijaPartneri()
                    Else
                        Evaluacija_Nova()
                    End If

                Case "EvaluacijaSingle2"
                    ' Same splitting of MyPrijenos into MyArr as for "EvaluacijaSingle". Here only
                    ' rb1–rb5 are tested, and there is no default branch.
                    MyArr = MyPrijenos.Split(CChar(","))
                    If rb1.Checked Then
                        Evaluacija2_E_EU_01a()
                    ElseIf rb2.Checked Then
                        Evaluacija2_E_EU_01b()
                    ElseIf rb3.Checked Then
                        Evaluacija2_E_EU_02()
                    ElseIf rb4.Checked Then
                        Evaluacija2_E_EU_03()
                    ElseIf rb5.Checked Then
                        Evaluacija2_E_EU_5B(False)
                    End If

                ' For this caller MyPrijenos selects the document family: the value "Ispusti"
                ' picks the Ispusti_… routines, and any other value picks the Asfalt_… ones.
                Case "Zagadjivaci"
                    If rb1.Checked Then
                        If MyPrijenos = "Ispusti" Then
                            Ispusti_Obracun()
                        Else
                            Asfalt_Obracun()
                        End If

                    ElseIf rb2.Checked Then

                        ' GetLinkPravna looks up a link for MyID. An empty result means no linked
                        ' document, and the Word document is generated directly.
                        Dim myLinkPravna As String = GetLinkPravna(MyID)

                        If myLinkPravna = "" Then
                            If MyPrijenos = "Ispusti" Then
                                Ispusti_Word()
                            Else
                                Asfalt_Word()
                            End If
                        Else
                            ' When a link exists, the user is asked whether to open it. Answering
                            ' no falls back to generating the same Word document as the empty-link
                            ' case.
                            ShowYesNo("Da li želite otvoriti Link Dokument?", "", "FMS.Sys")
                            ' Relies on whatever ShowYesNo leaves in gYesNo; any nonzero value is
                            ' taken as yes.
                            If gYesNo <> 0 Then
                                Dim proc As New System.Diagnostics.Process()
                                Try
                                    ' Process.Start hands the link to the operating system, which
                                    ' opens it with the associated program.
                                    System.Diagnostics.Process.Start(myLinkPravna)
                                Catch ex As Exception
                                    ' A missing file or bad path raises here. It is reported with
                                    ' the exception text and does not reach the outer Catch.
                                    MsgBox("No File. " & ex.Message)
                                Finally
                                    proc.Close()
                                    proc.Dispose()
                                End Try
                            Else

                                If MyPrijenos = "Ispusti" Then
                                    Ispusti_Word()
                                Else
                                    Asfalt_Word()
                                End If
                            End If
                        End If

                    ElseIf rb3.Checked Then
                        If MyPrijenos = "Ispusti" Then
                            Ispusti_Neplacanje()
                        Else
                            Asfalt_Neplacanje()
                        End If
                    ElseIf rb4.Checked Then
                        ' rb4 through rb12 all call the same Pravna routine with no arguments, so
                        ' the chosen button is not passed to it.
                        Pravna()
                    ElseIf rb5.Checked Then
                        Pravna()
                    ElseIf rb6.Checked Then
                        Pravna()
                    ElseIf rb7.Checked Then
                        Pravna()
                    ElseIf rb8.Checked Then
                        Pravna()
                    ElseIf rb9.Checked Then
                        Pravna()
                    ElseIf rb10.Checked Then
                        Pravna()
                    ElseIf rb11.Checked Then
                        Pravna()
                    ElseIf rb12.Checked Then
                        Pravna()

                    ElseIf rb13.Checked Then
                        Zagadjivaci_MisljenjeSluzbe()

                    ElseIf u01.Checked Then
                        ' The u01–u04 options are reached only when none of rb1–rb13 is checked.
                        ' Each passes a fixed "_Zag" code and MyPrijenos to Urneci.
                        Urneci("U01_Zag", MyPrijenos)
                    ElseIf u02.Checked Then
                        Urneci("U02_Zag", MyPrijenos)
                    ElseIf u03.Checked Then
                        Urneci("U03_Zag", MyPrijenos)
                    ElseIf u04.Checked Then
                        Urneci("U04_Zag", MyPrijenos)
                    End If

                ' For this caller MyPrijenos names the product group (AA, EE, Kese, Baterije,
                ' Gume, Vozila, Ulja), and most options branch on it a second time.
                Case "Ambalaza"
                    If rb1.Checked Then
                        Select Case MyPrijenos
                            Case "AA"
                                AA_Obracun()
                            Case "EE"
                                EE_Obracun()
                            Case "Kese"
                                Kese_Obracun()
                            Case "Baterije"
                                Baterije_Obracun()
                            Case "Gume"
                                ' Gume, Vozila and Ulja share Gume_Obracun, which receives the
                                ' group name to tell them apart.
                                Gume_Obracun("Gume")
                            Case "Vozila"
                                Gume_Obracun("Vozila")
                            Case "Ulja"
                                Gume_Obracun("Ulja")

                        End Select
                    ElseIf rb2.Checked Then

                        ' Same link check as the "Zagadjivaci" branch: an empty link generates the
                        ' Word document, and a non-empty one first offers to open the linked file.
                        Dim myLinkPravna As String = GetLinkPravna(MyID)

                        If myLinkPravna = "" Then
                            Select Case MyPrijenos
                                Case "AA"

                                    ' The year selects the template: MyGodina 2012 or earlier
                                    ' gives AA_Word_2012, 2020 or later gives AA_Word_2020, and
                                    ' anything between gives AA_Word. For example, 2015 runs
                                    ' AA_Word.
                                    If MyGodina <= 2012 Then
                                        AA_Word_2012()

                                    ElseIf MyGodina >= 2020 Then
                                        AA_Word_2020()
                                    Else
                                        AA_Word()

                                    End If

                                Case "EE"
                                    ' Only 2016 is matched exactly: 2014 or earlier gives EE_Word,
                                    ' 2016 gives EE_Word_2016, and every other year gives
                                    ' EE_Word_2015. For example, 2015, 2017 and 2023 all run
                                    ' EE_Word_2015.
                                    If MyGodina <= 2014 Then
                                        EE_Word()

                                    ElseIf MyGodina = 2016 Then
                                        EE_Word_2016()

                                    Else
                                        EE_Word_2015()

                                    End If

                                Case "Kese"
                                Case "Baterije"
                                    BAT_Word()
                                Case "Gume"
                                    GUM_Word()
                                Case "Vozila"
                                    VOZ_Word()
                                Case "Ulja"
                                    ULJA_Word()
                            End Select
                        Else
                            ' The answer is handled as in the "Zagadjivaci" branch. Answering no
                            ' repeats the year and group selection used for the empty-link case.
                            ShowYesNo("Da li želite otvoriti Link Dokument?", "", "FMS.Sys")
                            If gYesNo <> 0 Then
                                Dim proc As New System.Diagnostics.Process()
                                Try
                                    System.Diagnostics.Process.Start(myLinkPravna)
                                Catch ex As Exception
                                    MsgBox("No File. " & ex.Message)
                                Finally
                                    proc.Close()
                                    proc.Dispose()
                                End Try
                            Else

                                ' This fallback mirrors the Select above, so a change to the
                                ' templates chosen by year or group must be made in both places.
                                Select Case MyPrijenos
                                    Case "AA"

                                        If MyGodina <= 2012 Then
                                            AA_Word_2012()

                                        ElseIf MyGodina >= 2020 Then
                                            AA_Word_2020()
                                        Else
                                            AA_Word()

                                        End If

                                    Case "EE"
                                        If MyGodina <= 2014 Then
                                            EE_Word()

                                        ElseIf MyGodina = 2016 Then
                                            EE_Word_2016()

                                        Else
                                            EE_Word_2015()

                                        End If
                                    Case "Baterije"
                                        BAT_Word()
                                    Case "Gume"
                                        GUM_Word()
                                    Case "Vozila"
                                        VOZ_Word()
                                    Case "Ulja"
                                        ULJA_Word()
                                End Select
                            End If

                        End If


                    ElseIf rb3.Checked Then
                        ' rb3 runs the …_Neplacanje routine for the product group in MyPrijenos.
                        ' rb4 below runs the matching …_Izmireno routine.
                        Select Case MyPrijenos
                            Case "AA"
                                AA_Neplacanje()
                            Case "EE"
                                EE_Neplacanje()
                            Case "Kese"
                            Case "Baterije"
                                BAT_Neplacanje()
                            Case "Gume"
                                GUM_Neplacanje()
                            Case "Vozila"
                                VOZ_Neplacanje()
                            Case "Ulja"
                                ULJA_Neplacanje()
                        End Select
                    ElseIf rb4.Checked Then
                        Select Case MyPrijenos
                            Case "AA"
                                AA_Izmireno()
                            Case "EE"
                                EE_Izmireno()
                            Case "Kese"
                            Case "Baterije"
                                BAT_Izmireno()
                            Case "Gume"
                                GUM_Izmireno()
                            Case "Vozila"
                                VOZ_Izmireno()
                            Case "Ulja"
                                ULJA_Izmireno()
                        End Select

                    ElseIf rb5.Checked Then

                        Pravna()

                    ElseIf rb6.Checked Then
                        Pravna()

                    ElseIf rb7.Checked Then
                        Pravna()

                    ElseIf rb8.Checked Then
                        Pravna()

                    ElseIf rb9.Checked Then
                        Pravna()

                    ElseIf rb10.Checked Then
                        Pravna()

                    ElseIf rb11.Checked Then
                        Pravna()
                    ElseIf rb12.Checked Then
                        Pravna()
                    ElseIf rb13.Checked Then
                        Pravna()
                    ElseIf rb14.Checked Then
                        ' rb14 is acted on only for the "AA" group; for other groups nothing runs.
                        Select Case MyPrijenos
                            Case "AA"
                                AA_Word_Operater()
                        End Select
                    ElseIf u01.Checked Then
                        ' The four named groups go to Urneci2 with a group-specific code, and
                        ' every other group goes to Urneci with the "_Amb" code. For example,
                        ' MyPrijenos "Gume" calls Urneci2("U01_GUM", "Gume"), while "AA" calls
                        ' Urneci("U01_Amb", "AA"). The u02–u04 blocks follow the same pattern.
                        Select Case MyPrijenos
                            Case "Baterije"
                                Urneci2("U01_BAT", MyPrijenos)
                            Case "Gume"
                                Urneci2("U01_GUM", MyPrijenos)
                            Case "Vozila"
                                Urneci2("U01_VOZ", MyPrijenos)
                            Case "Ulja"
                                Urneci2("U01_ULJA", MyPrijenos)
                            Case Else
                                Urneci("U01_Amb", MyPrijenos)
                        End Select

                    ElseIf u02.Checked Then
                        Select Case MyPrijenos
                            Case "Baterije"
                                Urneci2("U02_BAT", MyPrijenos)
                            Case "Gume"
                                Urneci2("U02_GUM", MyPrijenos)
                            Case "Vozila"
                                Urneci2("U02_VOZ", MyPrijenos)
                            Case "Ulja"
                                Urneci2("U02_ULJA", MyPrijenos)
                            Case Else
                                Urneci("U02_Amb", MyPrijenos)
                        End Select
                    ElseIf u03.Checked Then
                        Select Case MyPrijenos
                            Case "Baterije"
                                Urneci2("U03_BAT", MyPrijenos)
                            Case "Gume"
                                Urneci2("U03_GUM", MyPrijenos)
                            Case "Vozila"
                                Urneci2("U03_VOZ", MyPrijenos)
                            Case "Ulja"
                                Urneci2("U03_ULJA", MyPrijenos)
                            Case Else
                                Urneci("U03_Amb", MyPrijenos)
                        End Select
                    ElseIf u04.Checked Then
                        Select Case MyPrijenos
                            Case "Baterije"
                                Urneci2("U04_BAT", MyPrijenos)
                            Case "Gume"
                                Urneci2("U04_GUM", MyPrijenos)
                            Case "Vozila"
                                Urneci2("U04_VOZ", MyPrijenos)
                            Case "Ulja"
                                Urneci2("U04_ULJA", MyPrijenos)
                            Case Else
                                Urneci("U04_Amb", MyPrijenos)
                        End Select

                    End If

                Case "EvaluacijaEfikasnostSingle"
                    ' MyArr is refilled from MyPrijenos here as well, before the efficiency
                    ' evaluation options run.
                    MyArr = MyPrijenos.Split(CChar(","))

                    If rb1.Checked Then
                        ' MyVrsta "EF" selects the EvaluacijaEF_… routine. Any other value selects
                        ' the EvaluacijaJR_… one.
                        If MyVrsta = "EF" Then
                            EvaluacijaEF_EV01()
                        Else
                            EvaluacijaJR_EV01()
                        End If
                    ElseIf rb2.Checked Then
                        If MyVrsta = "EF" Then
                        Else
                            EvaluacijaJR_EV02()
                        End If
                    ElseIf rb3.Checked Then
                        If MyVrsta = "EF" Then
                        Else
                            EvaluacijaJR_EV03()
                        End If
                    End If

            End Select
        Catch ex As Exception
            ' ex.ToString shows the exception type, message and stack trace, not just the message.
            MsgBox(ex.ToString)
        End Try

    End Sub

End Class
