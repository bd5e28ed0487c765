Partial Class PravnaWizardForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents LVGodine As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents LVVrste As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVProjekti As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVObveznici As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVPolugodista As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVBrojRjesenja As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVDatumIzdavanjaRjesenja As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDatumIzdavanjaRjesenja As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVDatumPrijemaRjesenja As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDatumPrijemaRjesenja As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtBrojRjesenja As System.Windows.Forms.TextBox
    Friend WithEvents txtObveznik As System.Windows.Forms.TextBox
    Friend WithEvents LVIznosPotrazivanja As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colIznosPotrazivanja As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVUplaceniIznos As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colUplaceniIznos As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVOstaloZaNaplatu As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colOstaloZaNaplatu As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVDatumUplate As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDatumUplate As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVZalbaNaRjesenje As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colZalbaNaRjesenje As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVOdluka2Stepenog As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colOdluka2Stepenog As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVDatumPadanjaUDocniju As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDatumPodanjaUDocniju As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVDatumIzdavanjaOpomene As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDatumIzdavanjaOpomene As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVDatumPrijemaOpomene As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDatumPrijemaOpomene As System.Windows.Forms.ColumnHeader

End Class
