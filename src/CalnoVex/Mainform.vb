Imports System.Data.OleDb

Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Snimi in MojaFirmaForm also calls TitleMainForme and then UserRights after a successful
    ''' save, so both must give the same result when run again on an open form.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        TitleMainForme()
        UserRights()
    End Sub

    ''' <summary>
    ''' Shows only the menus of the parts the current user has rights to (0 = No Rights, as
    ''' UsersForm offers them).
    ''' </summary>
    Friend Sub UserRights()
        ' Any nonzero right shows its menu, not only 1. A right of 0 hides the whole top-level
        ' menu and all of its items.
        SystemToolStripMenuItem.Visible = (CurrentUser.SY <> 0)
        GeneralledgerToolStripMenuItem.Visible = (CurrentUser.GL <> 0)
        FixedassetsToolStripMenuItem.Visible = (CurrentUser.FA <> 0)
        FinancialToolStripMenuItem.Visible = (CurrentUser.FI <> 0)
        TechnicalToolStripMenuItem.Visible = (CurrentUser.TE <> 0)
        PlaceToolStripMenuItem.Visible = (CurrentUser.PL <> 0)
        ToolsToolStripMenuItem.Visible = (CurrentUser.TL <> 0)
        CodesToolStripMenuItem.Visible = (CurrentUser.SA <> 0)
        WebToolStripMenuItem.Visible = (CurrentUser.WEB <> 0)
        EvaluacijaToolStripMenuItem.Visible = (CurrentUser.EV <> 0)
        ' Both evaluation menus depend on the one EV right, so they are always shown or hidden
        ' together.
        Evaluacija2ToolStripMenuItem.Visible = (CurrentUser.EV <> 0)
    End Sub
End Class
