Imports System.Data.OleDb

Partial Public Class MainForm
    Inherits Form
End Class
