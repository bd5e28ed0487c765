' Reassigns every reference to one key value to another key value across several tables, working
' on either account codes or partner IDs. The caller sets MyPosiljalac through SetPosiljalac
' before the form loads, and Load, Resursi and cmdSave_Click all branch on that value. Load fills
' two list views with the same rows: LVSa supplies the old key and LVNa the new one. Save runs one
' batch of parameterized UPDATE statements inside a transaction on AppGetDB, then closes the form
' on success or rolls back and stays open on error.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

Public Class PreknjizavanjeForm

    ''' <summary>
    ''' Only "Konta" and "Partneri" are handled; any other value leaves both lists empty and makes
    ''' Save do nothing.
    ''' </summary>
    Dim MyPosiljalac As String = ""   ' Konta, Partneri
    Dim MyReadOnly As Boolean = False

    ''' <summary>
    ''' Resursi and the populate step both read MyPosiljalac, so it must already be set by
    ''' SetPosiljalac when Load fires.
    ''' </summary>
    Private Sub PreknjizavanjeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UserRights()
        Resursi()

        Select Case MyPosiljalac
            Case "Konta"
                PopulateLVKonta()
            Case "Partneri"
                PopulateLVPartneri()
        End Select

    End Sub

    ''' <summary>
    ''' Load reads the value only once, so calling this after the form is shown changes what Save
    ''' does but not the captions or the lists.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub

    Private Sub UserRights()
        ' When TL is 1 the save button is hidden, so the user can look through both lists but
        ' cannot start the reassignment.
        If UserStuff.CurrentUser.TL = 1 Then
            MyReadOnly = True
            cmdSave.Visible = False
        End If
    End Sub
    Private Sub Resursi()
        ' Pressing Esc triggers cmdExit, so it plays the exit sound and closes the form.
        Me.CancelButton = cmdExit

        cmdExit.Text = JeziciStuff.LoadRes(22, 0)
        cmdSave.Text = JeziciStuff.LoadRes(545, 0)

        Select Case MyPosiljalac
            Case "Konta"
                Me.Text = JeziciStuff.LoadRes(85, -1) & " - " & JeziciStuff.LoadRes(544, -1)
                lblSa.Text = JeziciStuff.LoadRes(546, -1) & ":"
                lblNa.Text = JeziciStuff.LoadRes(547, -1) & ":"

                ColumnHeader1.Text = JeziciStuff.LoadRes(85, -1)
                ColumnHeader2.Text = JeziciStuff.LoadRes(71, -1) & " (Local)"
                ColumnHeader3.Text = JeziciStuff.LoadRes(71, -1) & " (English)"
                ColumnHeader4.Text = JeziciStuff.LoadRes(85, -1)
                ColumnHeader5.Text = JeziciStuff.LoadRes(71, -1) & " (Local)"
                ColumnHeader6.Text = JeziciStuff.LoadRes(71, -1) & " (English)"
            Case "Partneri"
                Me.Text = JeziciStuff.LoadRes(66, -1) & " - " & JeziciStuff.LoadRes(544, -1)
                lblSa.Text = JeziciStuff.LoadRes(548, -1) & ":"
                lblNa.Text = JeziciStuff.LoadRes(549, -1) & ":"

                ColumnHeader1.Text = JeziciStuff.LoadRes(118, -1)
                ColumnHeader2.Text = JeziciStuff.LoadRes(71, -1)
                ColumnHeader3.Text = JeziciStuff.LoadRes(73, -1)
                ColumnHeader4.Text = JeziciStuff.LoadRes(118, -1)
                ColumnHeader5.Text = JeziciStuff.LoadRes(71, -1)
                ColumnHeader6.Text = JeziciStuff.LoadRes(73, -1)
        End Select

    End Sub


    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Both a source row and a target row must be selected before anything runs.
        If LVSa.SelectedItems.Count = 0 Then Exit Sub
        If LVNa.SelectedItems.Count = 0 Then Exit Sub

        ' Picking the same key on both sides would only rewrite each value with itself, so it is
        ' skipped.
        If LVSa.SelectedItems(0).Text = LVNa.SelectedItems(0).Text Then Exit Sub

        Select Case MyPosiljalac
            Case "Konta"
                PreknjiziKonta()
            Case "Partneri"
                PreknjiziPartneri()
        End Select

    End Sub


    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads every row of tblKonta and adds an identical entry to each list, so any account can be
    ''' the source or the target.
    ''' </summary>
    Private Sub PopulateLVKonta()
        ' ListView sa konta
        Dim myCommand As New SqlCommand("SELECT * FROM dbo.tblKonta", AppGetDB)
        myCommand.CommandType = CommandType.Text

        Dim dr As SqlDataReader = myCommand.ExecuteReader()
        myCommand.Dispose()

        LVSa.Items.Clear()
        LVNa.Items.Clear()

        While dr.Read()
            Dim NewLVItem As New ListViewItem
            Dim NewLVItem1 As New ListViewItem

            ' The KONTO value in the item text is what PreknjiziKonta later sends as a parameter,
            ' while the two subitems are only for display.
            NewLVItem.Text = dr.Item("KONTO")
            NewLVItem.SubItems.Add(NullToPrazno(dr.Item("KontoLoc")))
            NewLVItem.SubItems.Add(NullToPrazno(dr.Item("KontoEng")))
            LVSa.Items.Add(NewLVItem)

            ' A cloned item goes into LVNa because the same ListViewItem cannot belong to two
            ' ListViews.
            NewLVItem1 = NewLVItem.Clone
            LVNa.Items.Add(NewLVItem1)
        End While

        dr.Close()

        ' Both lists start with their first row selected, which makes the two selections equal, so
        ' Save has no effect until the user changes one of them.
        If LVSa.Items.Count > 0 Then
            LVSa.Items(0).Selected = True
            LVNa.Items(0).Selected = True
        End If

    End Sub
    ''' <summary>
    ''' Works like PopulateLVKonta, with rows from the PartnersLV stored procedure and PartnerID as
    ''' the key.
    ''' </summary>
    Private Sub PopulateLVPartneri()
        ' ListView sa partnera
        Dim myCommand As New SqlCommand("PartnersLV", AppGetDB)
        myCommand.CommandType = CommandType.StoredProcedure

        Dim dr As SqlDataReader = myCommand.ExecuteReader()
        myCommand.Dispose()

        LVSa.Items.Clear()
        LVNa.Items.Clear()

        While dr.Read()
            Dim NewLVItem As New ListViewItem
            Dim NewLVItem1 As New ListViewItem

            NewLVItem.Text = dr.Item("PartnerID")
            NewLVItem.SubItems.Add(NullToPrazno(dr.Item("PartnerName")))
            NewLVItem.SubItems.Add(NullToPrazno(dr.Item("GradNaziv")))
            LVSa.Items.Add(NewLVItem)

            NewLVItem1 = NewLVItem.Clone
            LVNa.Items.Add(NewLVItem1)
        End While

        dr.Close()

        If LVSa.Items.Count > 0 Then
            LVSa.Items(0).Selected = True
            LVNa.Items(0).Selected = True
        End If

    End Sub

    Private Sub PreknjiziKonta()
        Dim SqlUpdate As String = ""

        Dim NovoKonto As String = LVNa.SelectedItems(0).Text
        Dim Konto As String = LVSa.SelectedItems(0).Text

        ' Each column gets its own statement, so a tblGkMaster row with KONTO and PROTUKONTO both
        ' equal to @Konto has both columns changed.
        SqlUpdate &= "UPDATE dbo.tblGkMaster SET KONTO=@NovoKonto WHERE KONTO=@Konto "
        SqlUpdate &= "UPDATE dbo.tblGkMaster SET PROTUKONTO=@NovoKonto WHERE PROTUKONTO=@Konto "

        SqlUpdate &= "UPDATE dbo.tblNomGrupe SET KONTO=@NovoKonto WHERE KONTO=@Konto "
        SqlUpdate &= "UPDATE dbo.tblNomGrupe SET KONTOISP=@NovoKonto WHERE KONTOISP=@Konto "
        SqlUpdate &= "UPDATE dbo.tblNomGrupe SET KONTOAMO=@NovoKonto WHERE KONTOAMO=@Konto "
        SqlUpdate &= "UPDATE dbo.tblNomGrupe SET KONTORAS=@NovoKonto WHERE KONTORAS=@Konto "

        SqlUpdate &= "UPDATE dbo.tblSSMaster SET PROTUKONTO=@NovoKonto WHERE PROTUKONTO=@Konto "

        Dim MyTrans As SqlTransaction
        ' The command must be built with this transaction, because it belongs to the shared
        ' AppGetDB connection.
        MyTrans = AppGetDB.BeginTransaction()

        Dim MyCommand As New SqlCommand(SqlUpdate, AppGetDB, MyTrans)
        MyCommand.CommandType = CommandType.Text
        MyCommand.Parameters.AddWithValue("@NovoKonto", NovoKonto)
        MyCommand.Parameters.AddWithValue("@Konto", Konto)

        Try
            MyCommand.ExecuteNonQuery()
            MyCommand.Dispose()

            ' All seven updates commit together, and closing the form afterwards stops the same
            ' change from being saved twice.
            MyTrans.Commit()
            MyTrans.Dispose()

            Sviraj("IZLAZ")
            Me.Close()

        Catch ex As Exception
            ' Shows the whole exception and then rolls back, so either every column keeps the old
            ' code or none does, and the form stays open for another try.
            MsgBox(ex.ToString)
            MyCommand.Dispose()
            MyTrans.Rollback()
            MyTrans.Dispose()

        End Try
    End Sub

    ''' <summary>
    ''' Moves every reference to the old PartnerID to the new one in four tables, using the same
    ''' transaction pattern as PreknjiziKonta.
    ''' </summary>
    Private Sub PreknjiziPartneri()
        Dim SqlUpdate As String = ""

        Dim NovPartnerID As String = LVNa.SelectedItems(0).Text
        Dim PartnerID As String = LVSa.SelectedItems(0).Text

        SqlUpdate &= "UPDATE dbo.tblGkMaster SET PartnerID=@NovPartnerID WHERE PartnerID=@PartnerID "
        SqlUpdate &= "UPDATE dbo.tblSSMaster SET PartnerID=@NovPartnerID WHERE PartnerID=@PartnerID "
        SqlUpdate &= "UPDATE dbo.tblPaymentOrders SET PartnerID=@NovPartnerID WHERE PartnerID=@PartnerID "
        SqlUpdate &= "UPDATE dbo.tblTenderi SET PartnerID=@NovPartnerID WHERE PartnerID=@PartnerID "

        Dim MyTrans As SqlTransaction
        MyTrans = AppGetDB.BeginTransaction()

        Dim MyCommand As New SqlCommand(SqlUpdate, AppGetDB, MyTrans)
        MyCommand.CommandType = CommandType.Text
        MyCommand.Parameters.AddWithValue("@NovPartnerID", NovPartnerID)
        MyCommand.Parameters.AddWithValue("@PartnerID", PartnerID)

        Try
            MyCommand.ExecuteNonQuery()
            MyCommand.Dispose()

            MyTrans.Commit()
            MyTrans.Dispose()

            Sviraj("IZLAZ")
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.ToString)
            MyCommand.Dispose()
            MyTrans.Rollback()
            MyTrans.Dispose()

        End Try
    End Sub


End Class
