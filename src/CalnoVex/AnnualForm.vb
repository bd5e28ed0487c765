' An annual reports form that, when loaded, sets its caption and control texts, fills the project,
' currency and source pickers and the account list, and then defaults the end date. Project
' loading reads rows from a stored procedure filtered by the current user and selects the first
' one.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient

Partial Public Class AnnualForm

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Basic"

    Private Sub AnnualForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        PopulateCBOProject()
        PopulateCBOValuta()
        PopulateCBOIzvor()
        PopulateLVKonta()
        DefaultDate()
    End Sub

    Private Sub DefaultDate()
        If txtDoDat.Text = "" Then
            Try
                ' Fills in 31 December of the previous year, day first; if the current culture
                ' reads no date in that form, the catch retries it month first.
                txtDoDat.Text = "31-12-" & Year(Now) - 1
                txtDoDat.Text = FormatDateTime(CDate(txtDoDat.Text), DateFormat.ShortDate)
            Catch ex As Exception
                ' The month-first text is left unformatted here; the shared step below normalises
                ' it.
                txtDoDat.Text = "12-31-" & Year(Now) - 1
            End Try
        End If
        ' This runs whether the date was just defaulted or already entered, so any text in the box
        ' becomes the short date form; text that CDate cannot read raises an error that this
        ' method does not catch.
        txtDoDat.Text = FormatDateTime(CDate(txtDoDat.Text), DateFormat.ShortDate)
    End Sub

    Private Sub Resursi()
        Text = "Annual Reports "

        ' Pressing Escape on the form activates the exit button.
        CancelButton = cmdExit
        cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
        cmdExit.Text = JeziciStuff.LoadRes(22, 0)

        lblProject.Text = JeziciStuff.LoadRes(53, 0) & ":"
        lblDoDat.Text = JeziciStuff.LoadRes(224, -1) & ":"
        lblValuta.Text = JeziciStuff.LoadRes(240, -1) & ":"


        ColumnHeader1.Text = ""
        ColumnHeader2.Text = JeziciStuff.LoadRes(85, -1)
        ColumnHeader5.Text = JeziciStuff.LoadRes(71, -1)

        chk1.Text = "Samo sa prometom"

    End Sub

    Private Sub PopulateCBOProject()
        Dim cmd As SqlCommand
        Dim DRead As SqlDataReader
        Dim DParam As SqlParameter

        cboProject.Items.Clear()
        cmd = New SqlCommand("ProjectsFilter", AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure

        ' The stored procedure receives the current gUserID, so the project list depends on who is
        ' logged in.
        DParam = New SqlParameter("@UserID", SqlDbType.Int)
        DParam.Value = gUserID
        cmd.Parameters.Add(DParam)

        DRead = cmd.ExecuteReader
        cmd.Dispose()

        Dim holder As clsComboHolder
        ' Each row becomes one combo entry holding the project ID, the short name and the English
        ' long name, with null names passed through NullToPrazno.
        While DRead.Read

            holder = New clsComboHolder
            holder.ID = DRead("ProjectID")
            holder.Naziv = NullToPrazno(DRead("ProjectShortName"))
            holder.Naziv2 = NullToPrazno(DRead("ProjectLongNameEng"))
            cboProject.Items.Add(holder)
        End While

        DRead.Close()
        ' A project is preselected only when at least one was returned, because SelectedIndex 0 is
        ' invalid on an empty list.
        If cboProject.Items.Count > 0 Then
            cboProject.SelectedIndex = 0
        End If

    End Sub

#End Region

End Class
