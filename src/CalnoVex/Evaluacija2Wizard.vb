' Lets the user choose an optional project and a grouping, then loads evaluation records for a
' report. On load, the form sets its captions and fills the project combo with the projects
' `ProjectsFilter_fn` returns for `gUserID`, headed by an all-projects entry. Print runs
' `Printaj`, which builds one SQL query from the radio buttons and the combo, fills a `DataSet`,
' and passes it with a grouping caption to `OpenReport`.
Imports System.Data.SqlClient
Imports System.io.File
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.PivotGridField

Public Class Evaluacija2Wizard

    Private Sub Evaluacija2Wizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Resursi()
        Call PopulateCBOProject()
    End Sub

    Private Sub Resursi()
        Me.Text = "Evaluacija II - Wizard"
        ' Setting `CancelButton` to `cmdExit` lets Escape trigger the same close as clicking Exit.
        Me.CancelButton = cmdExit

        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
    End Sub


    Private Sub PopulateCBOProject()
        Cursor.Current = Cursors.WaitCursor
        cboProject.Items.Clear()
        ' The first entry, with ID "%", stands for all projects; `Printaj` treats index 0 as "no
        ' project filter" and never sends its ID.
        Dim myCbo As New clsComboHolder
        myCbo.ID = "%"
        myCbo.Naziv = LoadRes(183, -1)
        cboProject.Items.Add(myCbo)

        Dim sSQL As String = "SELECT dbo.tblProjects.* "
        sSQL &= "FROM dbo.tblProjects INNER JOIN "
        sSQL &= "dbo.ProjectsFilter_fn(@UserID) ProjectsFilter_fn ON dbo.tblProjects.ProjectID = ProjectsFilter_fn.ProjectID "
        sSQL &= "ORDER BY dbo.tblProjects.ProjectShortName "

        Dim myCom As New SqlCommand(sSQL, AppGetDB)
        myCom.CommandType = CommandType.Text
        myCom.Parameters.AddWithValue("@UserID", gUserID)
        Dim myReader As SqlDataReader = myCom.ExecuteReader
        myCom.Dispose()

        While myReader.Read
            myCbo = New clsComboHolder
            myCbo.ID = CStr(myReader("ProjectID"))
            myCbo.Naziv = NullToPrazno(myReader("ProjectShortName"))
            cboProject.Items.Add(myCbo)
        End While
        myReader.Close()

        ' Selecting index 0 makes all projects the default, so printing right after load returns
        ' every project's rows.
        cboProject.SelectedIndex = 0

        Cursor.Current = Cursors.Default
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Call Printaj()
    End Sub

    Private Sub Printaj()
        Dim ds As New DataSet
        Dim Query As String
        Dim myCom As SqlCommand
        ' `myGroup` holds the SQL expression that fills the first column, and `naziv` holds the
        ' caption suffix for that grouping.
        Dim myGroup As String = ""
        Dim naziv As String = ""

        Cursor.Current = Cursors.WaitCursor

        If rbStatusi.Checked Then
            myGroup = "dbo.tblEvaluacija2.Status"
            naziv = " - Pregled po Statusima"
        ElseIf rbLokacija.Checked Then
            myGroup = "dbo.tblGradovi.Regija"
            naziv = " - Pregled po Regijama"
        ElseIf rbTip.Checked Then
            myGroup = "dbo.tblEvaluacija2.Tip"
            naziv = " - Pregled po Programskoj Oblasti"
        ElseIf rbKategorija.Checked Then
            myGroup = "dbo.tblEvaluacija2.Kategorija"
            naziv = " - Pregled po Kategoriji Korisnika"
        ElseIf rbRang.Checked Then
            ' This is a quoted literal, not a column, so every row gets the same group value
            ' "Rang" and the data forms one group.
            myGroup = "'Rang'"
            naziv = " - Pregled po Rangu"
        ElseIf rbProjekat.Checked Then
            myGroup = "dbo.tblProjects.ProjectShortName"
            naziv = " - Pregled po Projektu"
        ElseIf rbPartner.Checked Then
            myGroup = "dbo.tblPartners.PartnerName"
            naziv = " - Pregled po Aplikantima"
        End If

        ' Whatever grouping is chosen, its value is returned under the alias `ProjectShortName`,
        ' with nulls shown as "*n/a". The other columns also keep fixed aliases, so the dataset's
        ' column names never change with the choice.
        Query = "SELECT ISNULL(" & myGroup & ", N'*n/a') AS ProjectShortName, "
        ' For example, EvID 12 with TenderID 5 gives "12 (5)". If TenderID is null, the
        ' concatenation is null, ISNULL turns it into '', and the result is just "12".
        Query &= " CAST(dbo.tblEvaluacija2.EvID AS NVARCHAR) + ISNULL(' (' + CAST(dbo.tblEvaluacija2.TenderID AS NVARCHAR) + ')', '') AS TenderID, "
        Query &= " dbo.tblEvaluacija2.BrojProtokola AS WBCode, dbo.tblEvaluacija2.RedniBroj AS NazivEng,  " & vbNewLine
        Query &= " dbo.tblEvaluacija2.Naziv AS NazivLoc, dbo.tblPartners.PartnerName, dbo.tblGradovi.GradNaziv, dbo.tblProjects.ProjectShortName AS Potpisan,  " & vbNewLine
        Query &= " dbo.tblEvaluacija2.Tip AS Ugovoreno, dbo.tblEvaluacija2.Kategorija AS Aneks, dbo.tblEvaluacija2.Status AS Dug, "
        Query &= " dbo.tblEvaluacija2.TT AS Pot, dbo.tblGradovi.Regija " & vbNewLine
        Query &= " FROM dbo.tblEvaluacija2 INNER JOIN " & vbNewLine
        Query &= " dbo.tblPartners ON dbo.tblEvaluacija2.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbNewLine
        Query &= " dbo.tblGradovi ON dbo.tblEvaluacija2.LokacijaID = dbo.tblGradovi.GradID INNER JOIN " & vbNewLine
        Query &= " dbo.tblProjects ON dbo.tblEvaluacija2.ProjectID = dbo.tblProjects.ProjectID " & vbNewLine
        ' This always-true condition lets each optional filter below start with AND.
        Query &= " WHERE 'A'='A' "

        If rtDa.Checked Then
            Query &= " AND ISNULL(dbo.tblEvaluacija2.TenderID,0)<>0 "
        ElseIf rtNe.Checked Then
            ' Rows with a null TenderID count as zero here, so they pass the "no tender" filter
            ' and fail the "has tender" one.
            Query &= " AND ISNULL(dbo.tblEvaluacija2.TenderID,0)=0 "
        End If

        If cboProject.SelectedIndex > 0 Then
            Query &= " AND ISNULL(dbo.tblEvaluacija2.ProjectID,0)=@ProjectID "
        End If

        Query &= " ORDER BY dbo.tblEvaluacija2.TT DESC " & vbNewLine

        myCom = New SqlCommand(Query, AppGetDB)
        myCom.CommandType = CommandType.Text
        ' The parameter is added under the same condition as the filter, so the query and its
        ' parameters always match.
        If cboProject.SelectedIndex > 0 Then
            myCom.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        End If
        Dim myDA As New SqlDataAdapter(myCom)
        myDA.Fill(ds)
        myDA.Dispose()

        myCom.Dispose()

        ' The grouping caption travels with the data; the remaining arguments are empty strings.
        Call OpenReport("Evaluacija2Wizard", ds, naziv, "", "", "", "", "", "", "", "", "", "")
        ds.Dispose()

        Cursor.Current = Cursors.Default
    End Sub


End Class
