' Builds the evaluation form for one project record. On load it sets the captions, applies the
' current user's rights, and fills six combo boxes before any record data is read. Project,
' location and applicant lists come from database tables. Project type, beneficiary category and
' status lists are fixed in code. MyID then picks between loading an existing record and a new one
' that lacks the third tab, while MyReadOnly carries the user-rights result forward.
#Region "Imports"

Imports System.Data.SqlClient

#End Region


Partial Public Class EvaluacijaSingle2
  Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


#Region "Deklaracije"

#End Region

#Region "Form Actions"

  ''' <summary>
  ''' The order matters. Captions and rights are applied first, and every combo list is filled
  ''' before LoadFields is called. LoadFields and PopulateLV run only when MyID holds a real record.
  ''' </summary>
  Private Sub EvaluacijaSingleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    Resursi()
    UserRights()
    PopulateCBOProject()
    PopulateCBOGrad()
    PopulateCBOPartner()
    PopulateCBOTip()
    PopulateCBOKategorija()
    PopulateCBOStatus()
    ' A MyID of -1 marks a record that does not exist yet.
    If MyID <> -1 Then
      LoadFields()

      PopulateLV()
    Else
      ' The page at index 2 is the third in the collection. Removing it shifts any later page down
      ' one index.
      TabControl1.TabPages.RemoveAt(2)
    End If

  End Sub

  Private Sub Resursi()

    Text = "Evaluacija II"

    ' Setting CancelButton makes the Esc key trigger cmdExit.
    CancelButton = cmdExit

    cmdExit.Text = JeziciStuff.LoadRes(22, 0)
    cmdSave.Text = JeziciStuff.LoadRes(55, 0)


    TabPage1.Text = "Osnovni Podaci"
    TabPage2.Text = "Dodatni Kriteriji"
    TabPage3.Text = "Evaluacije"
    TabPage4.Text = "Napomene"

    ' The ID label starts blank.
    lblEvID.Text = ""

    lblProject.Text = JeziciStuff.LoadRes(53, -1) & ":"
    lblRBR.Text = "Broj Registra:"
    lblProtokol.Text = "Broj Protokola:"

    lblNaziv.Text = JeziciStuff.LoadRes(71, -1) & ":"
    lblNaziv2.Text = JeziciStuff.LoadRes(71, -1) & " (Eng):"
    lblTenderID.Text = "Tender:"
    lblPartner.Text = "Aplikant:"
    lblGrad.Text = "Lokacija:"
    lblTip.Text = "Tip projekta"
    lblKategorija.Text = "Kategorija korisnika:"
    lblStatus.Text = "Status:"

    ColumnHeader1.Text = "Evaluator"
    ColumnHeader2.Text = "Ime i prezime"

    lblZajednickiStav.Text = "Zajednički stav:"
    lblOpisProjekta.Text = "Opis projekta:"

  End Sub

  ''' <summary>
  ''' Only a TE value of 1 changes anything: it hides Save and sets MyReadOnly. Any other value
  ''' leaves both at their defaults. This runs before LoadFields, so the flag is already set when
  ''' the fields are loaded.
  ''' </summary>
  Private Sub UserRights()

    If UserStuff.CurrentUser.TE = 1 Then
      cmdSave.Visible = False
      MyReadOnly = True
    End If

  End Sub

  ''' <summary>
  ''' Unlike the location and applicant lists, the project list gets no leading blank entry, so
  ''' every item is a real project row. IDs are stored as strings through CStr.
  ''' </summary>
  Private Sub PopulateCBOProject()

    cboProject.Items.Clear()

    Dim MyCommand As New SqlClient.SqlCommand("SELECT * FROM " & _
                                              "dbo.tblProjects " & _
                                              "ORDER BY ProjectShortName", modDatabase.AppGetDB())

    MyCommand.CommandType = CommandType.Text

    Dim Citac As SqlDataReader
    Dim jedan As clsComboHolder

    Citac = MyCommand.ExecuteReader

    ' The command is disposed right after ExecuteReader. The reader it returned keeps being used
    ' until Close.
    MyCommand.Dispose()

    ' Read returns False once the rows run out. An empty table therefore leaves the combo with no
    ' items.
    Do While Citac.Read = True
      jedan = New clsComboHolder
      jedan.ID = CStr(Citac("ProjectID"))
      ' NullToPrazno is used on the display name so that a null column still yields an item.
      jedan.Naziv = NullToPrazno(Citac("ProjectShortName"))
      cboProject.Items.Add(jedan)
    Loop

    ' The reader is closed before the next populate method runs its own query.
    Citac.Close()

  End Sub

  Private Sub PopulateCBOGrad()

    cboGrad.Items.Clear()

    Dim jedan As clsComboHolder

    ' A blank item with ID "0" goes in at index 0, so no location can be selected.
    jedan = New clsComboHolder
    jedan.ID = "0"
    jedan.Naziv = ""
    cboGrad.Items.Add(jedan)

    Dim MyCommand As New SqlClient.SqlCommand("SELECT * FROM " & _
                                              "dbo.tblGradovi " & _
                                              "ORDER BY GradNaziv", modDatabase.AppGetDB())

    MyCommand.CommandType = CommandType.Text

    Dim Citac As SqlDataReader

    Citac = MyCommand.ExecuteReader

    MyCommand.Dispose()

    Do While Citac.Read = True
      jedan = New clsComboHolder
      jedan.ID = CStr(Citac("GradID"))
      jedan.Naziv = NullToPrazno(Citac("GradNaziv"))
      cboGrad.Items.Add(jedan)
    Loop

    Citac.Close()

  End Sub

  Private Sub PopulateCBOPartner()

    cboPartner.Items.Clear()

    Dim jedan As clsComboHolder

    ' As with locations, index 0 holds a blank entry with ID "0" to mean no applicant.
    jedan = New clsComboHolder
    jedan.ID = "0"
    jedan.Naziv = ""
    cboPartner.Items.Add(jedan)

    Dim MyCommand As New SqlClient.SqlCommand("SELECT * FROM " & _
                                              "dbo.tblPartners " & _
                                              "ORDER BY PartnerName", modDatabase.AppGetDB())

    MyCommand.CommandType = CommandType.Text

    Dim Citac As SqlDataReader

    Citac = MyCommand.ExecuteReader

    MyCommand.Dispose()

    Do While Citac.Read = True
      jedan = New clsComboHolder
      jedan.ID = CStr(Citac("PartnerID"))
      jedan.Naziv = NullToPrazno(Citac("PartnerName"))
      cboPartner.Items.Add(jedan)
    Loop

    Citac.Close()

  End Sub

  ''' <summary>
  ''' Each fixed entry's ID equals its list position. For example, "4. Zaštita biodiverziteta" sits
  ''' at index 4 with ID "4". Unlike the database lists, Items is not cleared first, so a second
  ''' call would append duplicates.
  ''' </summary>
  Private Sub PopulateCBOTip()

    Dim jedan As clsComboHolder

    jedan = New clsComboHolder
    jedan.ID = CStr(0)
    jedan.Naziv = "N/A"
    cboTip.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(1)
    jedan.Naziv = "1. Zaštita voda"
    cboTip.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(2)
    jedan.Naziv = "2. Zaštita zraka"
    cboTip.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(3)
    jedan.Naziv = "3. Zaštita zemljišta"
    cboTip.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(4)
    jedan.Naziv = "4. Zaštita biodiverziteta"
    cboTip.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(5)
    jedan.Naziv = "5. Zaštićena područja"
    cboTip.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(6)
    jedan.Naziv = "6. Upravljanje otpadom"
    cboTip.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(7)
    jedan.Naziv = "7. EE - energetska efikasnost"
    cboTip.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(8)
    jedan.Naziv = "8. Ostalo"
    cboTip.Items.Add(jedan)


    ' This defaults the choice to "N/A" (ID "0").
    cboTip.SelectedIndex = 0

  End Sub

  ''' <summary>
  ''' The same position-equals-ID layout is used here. For example, "6. Nevladina Organizacija" is
  ''' at index 6 with ID "6".
  ''' </summary>
  Private Sub PopulateCBOKategorija()

    Dim jedan As clsComboHolder

    jedan = New clsComboHolder
    jedan.ID = CStr(0)
    jedan.Naziv = "N/A"
    cboKategorija.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(1)
    jedan.Naziv = "1. Općina"
    cboKategorija.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(2)
    jedan.Naziv = "2. Kanton"
    cboKategorija.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(3)
    jedan.Naziv = "3. Federacija BiH"
    cboKategorija.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(4)
    jedan.Naziv = "4. Javna Ustanova"
    cboKategorija.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(5)
    jedan.Naziv = "5. Privredni Subjekt"
    cboKategorija.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(6)
    jedan.Naziv = "6. Nevladina Organizacija"
    cboKategorija.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(7)
    jedan.Naziv = "7. Fizičko Lice"
    cboKategorija.Items.Add(jedan)


    cboKategorija.SelectedIndex = 0

  End Sub

  ''' <summary>
  ''' Status IDs start at -1, so each ID is one less than its index. For example, "3. Pripremljen
  ''' projekat" sits at index 4 with ID "3", and "N/A" at index 0 carries ID "-1".
  ''' </summary>
  Private Sub PopulateCBOStatus()

    Dim jedan As clsComboHolder

    jedan = New clsComboHolder
    jedan.ID = CStr(-1)
    jedan.Naziv = "N/A"
    cboStatus.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(0)
    jedan.Naziv = "0. Projekat u inicijalnoj fazi"
    cboStatus.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(1)
    jedan.Naziv = "1. Projektna ideja"
    cboStatus.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(2)
    jedan.Naziv = "2. Projektni prijedlog"
    cboStatus.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(3)
    jedan.Naziv = "3. Pripremljen projekat"
    cboStatus.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(4)
    jedan.Naziv = "4. Projekat apliciran"
    cboStatus.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(5)
    jedan.Naziv = "5. Projekat u fazi evaluacije donatora"
    cboStatus.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(6)
    jedan.Naziv = "6. Projekat u fazi ugovaranja"
    cboStatus.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(7)
    jedan.Naziv = "7. Projekat u implementaciji"
    cboStatus.Items.Add(jedan)

    jedan = New clsComboHolder
    jedan.ID = CStr(8)
    jedan.Naziv = "8. Projekat završen/arhiviran"
    cboStatus.Items.Add(jedan)


    ' Index 0 selects "N/A", whose ID is "-1" rather than "0".
    cboStatus.SelectedIndex = 0

  End Sub

#End Region

End Class
