Option Strict Off
Option Explicit On

''' <summary>
''' The DataSet that OptionsForm fills for the payment order report: each adapter's Fill adds its
''' rows to the one table "Table".
''' </summary>
Public Class dsReports
    Inherits Global.System.Data.DataSet
End Class
