Option Strict Off
Option Explicit On

Partial Public Class IZVJESTAJI_AMBALAZA
    Inherits Global.System.Data.DataSet

    Partial Public Class Statistika_DTDataTable
        Inherits Global.System.Data.TypedTableBase(Of Statistika_DTRow)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Friend Sub InitVars()
            Me.columnF1_2012 = MyBase.Columns("F1_2012")
            Me.columnF2_2012 = MyBase.Columns("F2_2012")
            Me.columnF3_2012 = MyBase.Columns("F3_2012")
            Me.columnF4_2012 = MyBase.Columns("F4_2012")
            Me.columnF5_2012 = MyBase.Columns("F5_2012")
            Me.columnF6_2012 = MyBase.Columns("F6_2012")
            Me.columnF7_2012 = MyBase.Columns("F7_2012")
            Me.columnF8_2012 = MyBase.Columns("F8_2012")
            Me.columnF9_2012 = MyBase.Columns("F9_2012")
            Me.columnF10_2012 = MyBase.Columns("F10_2012")
            Me.columnF11_2012 = MyBase.Columns("F11_2012")
            Me.columnF12_2012 = MyBase.Columns("F12_2012")
            Me.columnF13_2012 = MyBase.Columns("F13_2012")
            Me.columnF1_2013 = MyBase.Columns("F1_2013")
            Me.columnF3_2013 = MyBase.Columns("F3_2013")
            Me.columnF2_2013 = MyBase.Columns("F2_2013")
            Me.columnF6_2013 = MyBase.Columns("F6_2013")
            Me.columnF5_2013 = MyBase.Columns("F5_2013")
            Me.columnF4_2013 = MyBase.Columns("F4_2013")
            Me.columnF7_2013 = MyBase.Columns("F7_2013")
            Me.columnF9_2013 = MyBase.Columns("F9_2013")
            Me.columnF8_2013 = MyBase.Columns("F8_2013")
            Me.columnF11_2013 = MyBase.Columns("F11_2013")
            Me.columnF10_2013 = MyBase.Columns("F10_2013")
            Me.columnF12_2013 = MyBase.Columns("F12_2013")
            Me.columnF13_2013 = MyBase.Columns("F13_2013")
            Me.columnF1_2014 = MyBase.Columns("F1_2014")
            Me.columnF3_2014 = MyBase.Columns("F3_2014")
            Me.columnF2_2014 = MyBase.Columns("F2_2014")
            Me.columnF6_2014 = MyBase.Columns("F6_2014")
            Me.columnF5_2014 = MyBase.Columns("F5_2014")
            Me.columnF4_2014 = MyBase.Columns("F4_2014")
            Me.columnF7_2014 = MyBase.Columns("F7_2014")
            Me.columnF9_2014 = MyBase.Columns("F9_2014")
            Me.columnF8_2014 = MyBase.Columns("F8_2014")
            Me.columnF11_2014 = MyBase.Columns("F11_2014")
            Me.columnF10_2014 = MyBase.Columns("F10_2014")
            Me.columnF12_2014 = MyBase.Columns("F12_2014")
            Me.columnF13_2014 = MyBase.Columns("F13_2014")
            Me.columnF1_2015 = MyBase.Columns("F1_2015")
            Me.columnF3_2015 = MyBase.Columns("F3_2015")
            Me.columnF2_2015 = MyBase.Columns("F2_2015")
            Me.columnF6_2015 = MyBase.Columns("F6_2015")
            Me.columnF5_2015 = MyBase.Columns("F5_2015")
            Me.columnF4_2015 = MyBase.Columns("F4_2015")
            Me.columnF7_2015 = MyBase.Columns("F7_2015")
            Me.columnF9_2015 = MyBase.Columns("F9_2015")
            Me.columnF8_2015 = MyBase.Columns("F8_2015")
            Me.columnF11_2015 = MyBase.Columns("F11_2015")
            Me.columnF10_2015 = MyBase.Columns("F10_2015")
            Me.columnF12_2015 = MyBase.Columns("F12_2015")
            Me.columnF13_2015 = MyBase.Columns("F13_2015")
            Me.columnF1_T = MyBase.Columns("F1_T")
            Me.columnF13_T = MyBase.Columns("F13_T")
            Me.columnF12_T = MyBase.Columns("F12_T")
            Me.columnF10_T = MyBase.Columns("F10_T")
            Me.columnF11_T = MyBase.Columns("F11_T")
            Me.columnF8_T = MyBase.Columns("F8_T")
            Me.columnF9_T = MyBase.Columns("F9_T")
            Me.columnF7_T = MyBase.Columns("F7_T")
            Me.columnF4_T = MyBase.Columns("F4_T")
            Me.columnF5_T = MyBase.Columns("F5_T")
            Me.columnF6_T = MyBase.Columns("F6_T")
            Me.columnF2_T = MyBase.Columns("F2_T")
            Me.columnF3_T = MyBase.Columns("F3_T")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Private Sub InitClass()
            Me.columnF1_2012 = New Global.System.Data.DataColumn("F1_2012", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1_2012)
            Me.columnF2_2012 = New Global.System.Data.DataColumn("F2_2012", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2_2012)
            Me.columnF3_2012 = New Global.System.Data.DataColumn("F3_2012", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3_2012)
            Me.columnF4_2012 = New Global.System.Data.DataColumn("F4_2012", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4_2012)
            Me.columnF5_2012 = New Global.System.Data.DataColumn("F5_2012", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5_2012)
            Me.columnF6_2012 = New Global.System.Data.DataColumn("F6_2012", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF6_2012)
            Me.columnF7_2012 = New Global.System.Data.DataColumn("F7_2012", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF7_2012)
            Me.columnF8_2012 = New Global.System.Data.DataColumn("F8_2012", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF8_2012)
            Me.columnF9_2012 = New Global.System.Data.DataColumn("F9_2012", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF9_2012)
            Me.columnF10_2012 = New Global.System.Data.DataColumn("F10_2012", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF10_2012)
            Me.columnF11_2012 = New Global.System.Data.DataColumn("F11_2012", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF11_2012)
            Me.columnF12_2012 = New Global.System.Data.DataColumn("F12_2012", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF12_2012)
            Me.columnF13_2012 = New Global.System.Data.DataColumn("F13_2012", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF13_2012)
            Me.columnF1_2013 = New Global.System.Data.DataColumn("F1_2013", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1_2013)
            Me.columnF3_2013 = New Global.System.Data.DataColumn("F3_2013", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3_2013)
            Me.columnF2_2013 = New Global.System.Data.DataColumn("F2_2013", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2_2013)
            Me.columnF6_2013 = New Global.System.Data.DataColumn("F6_2013", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF6_2013)
            Me.columnF5_2013 = New Global.System.Data.DataColumn("F5_2013", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5_2013)
            Me.columnF4_2013 = New Global.System.Data.DataColumn("F4_2013", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4_2013)
            Me.columnF7_2013 = New Global.System.Data.DataColumn("F7_2013", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF7_2013)
            Me.columnF9_2013 = New Global.System.Data.DataColumn("F9_2013", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF9_2013)
            Me.columnF8_2013 = New Global.System.Data.DataColumn("F8_2013", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF8_2013)
            Me.columnF11_2013 = New Global.System.Data.DataColumn("F11_2013", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF11_2013)
            Me.columnF10_2013 = New Global.System.Data.DataColumn("F10_2013", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF10_2013)
            Me.columnF12_2013 = New Global.System.Data.DataColumn("F12_2013", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF12_2013)
            Me.columnF13_2013 = New Global.System.Data.DataColumn("F13_2013", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF13_2013)
            Me.columnF1_2014 = New Global.System.Data.DataColumn("F1_2014", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1_2014)
            Me.columnF3_2014 = New Global.System.Data.DataColumn("F3_2014", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3_2014)
            Me.columnF2_2014 = New Global.System.Data.DataColumn("F2_2014", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2_2014)
            Me.columnF6_2014 = New Global.System.Data.DataColumn("F6_2014", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF6_2014)
            Me.columnF5_2014 = New Global.System.Data.DataColumn("F5_2014", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5_2014)
            Me.columnF4_2014 = New Global.System.Data.DataColumn("F4_2014", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4_2014)
            Me.columnF7_2014 = New Global.System.Data.DataColumn("F7_2014", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF7_2014)
            Me.columnF9_2014 = New Global.System.Data.DataColumn("F9_2014", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF9_2014)
            Me.columnF8_2014 = New Global.System.Data.DataColumn("F8_2014", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF8_2014)
            Me.columnF11_2014 = New Global.System.Data.DataColumn("F11_2014", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF11_2014)
            Me.columnF10_2014 = New Global.System.Data.DataColumn("F10_2014", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF10_2014)
            Me.columnF12_2014 = New Global.System.Data.DataColumn("F12_2014", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF12_2014)
            Me.columnF13_2014 = New Global.System.Data.DataColumn("F13_2014", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF13_2014)
            Me.columnF1_2015 = New Global.System.Data.DataColumn("F1_2015", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1_2015)
            Me.columnF3_2015 = New Global.System.Data.DataColumn("F3_2015", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3_2015)
            Me.columnF2_2015 = New Global.System.Data.DataColumn("F2_2015", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2_2015)
            Me.columnF6_2015 = New Global.System.Data.DataColumn("F6_2015", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF6_2015)
            Me.columnF5_2015 = New Global.System.Data.DataColumn("F5_2015", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5_2015)
            Me.columnF4_2015 = New Global.System.Data.DataColumn("F4_2015", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4_2015)
            Me.columnF7_2015 = New Global.System.Data.DataColumn("F7_2015", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF7_2015)
            Me.columnF9_2015 = New Global.System.Data.DataColumn("F9_2015", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF9_2015)
            Me.columnF8_2015 = New Global.System.Data.DataColumn("F8_2015", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF8_2015)
            Me.columnF11_2015 = New Global.System.Data.DataColumn("F11_2015", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF11_2015)
            Me.columnF10_2015 = New Global.System.Data.DataColumn("F10_2015", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF10_2015)
            Me.columnF12_2015 = New Global.System.Data.DataColumn("F12_2015", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF12_2015)
            Me.columnF13_2015 = New Global.System.Data.DataColumn("F13_2015", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF13_2015)
            Me.columnF1_T = New Global.System.Data.DataColumn("F1_T", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF1_T)
            Me.columnF13_T = New Global.System.Data.DataColumn("F13_T", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF13_T)
            Me.columnF12_T = New Global.System.Data.DataColumn("F12_T", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF12_T)
            Me.columnF10_T = New Global.System.Data.DataColumn("F10_T", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF10_T)
            Me.columnF11_T = New Global.System.Data.DataColumn("F11_T", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF11_T)
            Me.columnF8_T = New Global.System.Data.DataColumn("F8_T", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF8_T)
            Me.columnF9_T = New Global.System.Data.DataColumn("F9_T", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF9_T)
            Me.columnF7_T = New Global.System.Data.DataColumn("F7_T", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF7_T)
            Me.columnF4_T = New Global.System.Data.DataColumn("F4_T", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF4_T)
            Me.columnF5_T = New Global.System.Data.DataColumn("F5_T", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF5_T)
            Me.columnF6_T = New Global.System.Data.DataColumn("F6_T", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF6_T)
            Me.columnF2_T = New Global.System.Data.DataColumn("F2_T", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF2_T)
            Me.columnF3_T = New Global.System.Data.DataColumn("F3_T", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF3_T)
            Me.columnF1_2013.Caption = "F1_2012"
            Me.columnF3_2013.Caption = "F3_2012"
            Me.columnF2_2013.Caption = "F2_2012"
            Me.columnF6_2013.Caption = "F6_2012"
            Me.columnF5_2013.Caption = "F5_2012"
            Me.columnF4_2013.Caption = "F4_2012"
            Me.columnF7_2013.Caption = "F7_2012"
            Me.columnF9_2013.Caption = "F9_2012"
            Me.columnF8_2013.Caption = "F8_2012"
            Me.columnF11_2013.Caption = "F11_2012"
            Me.columnF10_2013.Caption = "F10_2012"
            Me.columnF12_2013.Caption = "F12_2012"
            Me.columnF13_2013.Caption = "F13_2012"
            Me.columnF1_2014.Caption = "F1_2012"
            Me.columnF3_2014.Caption = "F3_2012"
            Me.columnF2_2014.Caption = "F2_2012"
            Me.columnF6_2014.Caption = "F6_2012"
            Me.columnF5_2014.Caption = "F5_2012"
            Me.columnF4_2014.Caption = "F4_2012"
            Me.columnF7_2014.Caption = "F7_2012"
            Me.columnF9_2014.Caption = "F9_2012"
            Me.columnF8_2014.Caption = "F8_2012"
            Me.columnF11_2014.Caption = "F11_2012"
            Me.columnF10_2014.Caption = "F10_2012"
            Me.columnF12_2014.Caption = "F12_2012"
            Me.columnF13_2014.Caption = "F13_2012"
            Me.columnF1_2015.Caption = "F1_2012"
            Me.columnF3_2015.Caption = "F3_2012"
            Me.columnF2_2015.Caption = "F2_2012"
            Me.columnF6_2015.Caption = "F6_2012"
            Me.columnF5_2015.Caption = "F5_2012"
            Me.columnF4_2015.Caption = "F4_2012"
            Me.columnF7_2015.Caption = "F7_2012"
            Me.columnF9_2015.Caption = "F9_2012"
            Me.columnF8_2015.Caption = "F8_2012"
            Me.columnF11_2015.Caption = "F11_2012"
            Me.columnF10_2015.Caption = "F10_2012"
            Me.columnF12_2015.Caption = "F12_2012"
            Me.columnF13_2015.Caption = "F13_2012"
            Me.columnF1_T.Caption = "F1_2012"
            Me.columnF13_T.Caption = "F13_2012"
            Me.columnF12_T.Caption = "F12_2012"
            Me.columnF10_T.Caption = "F10_2012"
            Me.columnF11_T.Caption = "F11_2012"
            Me.columnF8_T.Caption = "F8_2012"
            Me.columnF9_T.Caption = "F9_2012"
            Me.columnF7_T.Caption = "F7_2012"
            Me.columnF4_T.Caption = "F4_2012"
            Me.columnF5_T.Caption = "F5_2012"
            Me.columnF6_T.Caption = "F6_2012"
            Me.columnF2_T.Caption = "F2_2012"
            Me.columnF3_T.Caption = "F3_2012"
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public Function NewStatistika_DTRow() As Statistika_DTRow
            Return CType(Me.NewRow,Statistika_DTRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Statistika_DTRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Statistika_DTRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Statistika_DTRowChangedEvent) Is Nothing) Then
                RaiseEvent Statistika_DTRowChanged(Me, New Statistika_DTRowChangeEvent(CType(e.Row,Statistika_DTRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Statistika_DTRowChangingEvent) Is Nothing) Then
                RaiseEvent Statistika_DTRowChanging(Me, New Statistika_DTRowChangeEvent(CType(e.Row,Statistika_DTRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Statistika_DTRowDeletedEvent) Is Nothing) Then
                RaiseEvent Statistika_DTRowDeleted(Me, New Statistika_DTRowChangeEvent(CType(e.Row,Statistika_DTRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Statistika_DTRowDeletingEvent) Is Nothing) Then
                RaiseEvent Statistika_DTRowDeleting(Me, New Statistika_DTRowChangeEvent(CType(e.Row,Statistika_DTRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public Sub RemoveStatistika_DTRow(ByVal row As Statistika_DTRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As IZVJESTAJI_AMBALAZA = New IZVJESTAJI_AMBALAZA
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Statistika_DTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Pravna_DTDataTable
        Inherits Global.System.Data.TypedTableBase(Of Pravna_DTRow)

        Private columnRBR As Global.System.Data.DataColumn

        Private columnPARTNER As Global.System.Data.DataColumn

        Private columnF02_BROJ As Global.System.Data.DataColumn

        Private columnF02_DATUM As Global.System.Data.DataColumn

        Private columnF03_DATUM_SLANJA As Global.System.Data.DataColumn

        Private columnF03_DATUM_PRIJEMA As Global.System.Data.DataColumn

        Private columnF03_DATUM_DOSTAVE As Global.System.Data.DataColumn

        Private columnF04_IZNOS As Global.System.Data.DataColumn

        Private columnF05_DATUM_DOC As Global.System.Data.DataColumn

        Private columnF06_UPLACENO As Global.System.Data.DataColumn

        Private columnF06_DATUM As Global.System.Data.DataColumn

        Private columnF07_OSTALO As Global.System.Data.DataColumn

        Private columnF08_DATUM_DOSTAVE As Global.System.Data.DataColumn

        Private columnF08_DATUM_ZAPRIMANJA As Global.System.Data.DataColumn

        Private columnF08_DATUM_DOSTAVE_KOPIJE As Global.System.Data.DataColumn

        Private columnF09_BROJ As Global.System.Data.DataColumn

        Private columnF09_DATUM As Global.System.Data.DataColumn

        Private columnF09_DATUM_ZAPRIMANJA As Global.System.Data.DataColumn

        Private columnF09_DATUM_KOPIJE As Global.System.Data.DataColumn

        Private columnF10_DATUM_DOSTAVE As Global.System.Data.DataColumn

        Private columnF10_BROJ As Global.System.Data.DataColumn

        Private columnF10_DATUM As Global.System.Data.DataColumn

        Private columnF10_KOR_BROJ As Global.System.Data.DataColumn

        Private columnF10_KOR_DATUM As Global.System.Data.DataColumn

        Private columnF10_DATUM_FIN As Global.System.Data.DataColumn

        Private columnF10_DATUM_ZAPRIMANJA As Global.System.Data.DataColumn

        Private columnF11_NIJE As Global.System.Data.DataColumn

        Private columnF12_DATUM_IZDAVANJA As Global.System.Data.DataColumn

        Private columnF12_DATUM_PRIJEMA As Global.System.Data.DataColumn

        Private columnF12_DATUM_DOSTAVA As Global.System.Data.DataColumn

        Private columnF13_DATUM As Global.System.Data.DataColumn

        Private columnF14_DATUM_DOC As Global.System.Data.DataColumn

        Private columnF14_DATUM_UPLATE As Global.System.Data.DataColumn

        Private columnF15_BROJ_DANA As Global.System.Data.DataColumn

        Private columnF16_KAMATA As Global.System.Data.DataColumn

        Private columnF16_DATUM_ISTORIJAT As Global.System.Data.DataColumn

        Private columnF16_DATUM_CBBH As Global.System.Data.DataColumn

        Private columnF17_DATUM As Global.System.Data.DataColumn

        Private columnF18_IZNOS As Global.System.Data.DataColumn

        Private columnF19_DATUM As Global.System.Data.DataColumn

        Private columnF20_IZVRSENA As Global.System.Data.DataColumn

        Private columnF20_RAZLOG As Global.System.Data.DataColumn

        Private columnF11_DATUM As Global.System.Data.DataColumn

        Private columnF11_IZNOS As Global.System.Data.DataColumn

        Private columnF15_DANI_B As Global.System.Data.DataColumn

        Private columnF18_IZNOSA As Global.System.Data.DataColumn

        Private columnF09_DATUM_D As Global.System.Data.DataColumn

        Private columnOBAVEZA_OPCA As Global.System.Data.DataColumn

        Private columnOBAVEZA_POSEBNA As Global.System.Data.DataColumn

        Private columnUPLACENO_OPCA As Global.System.Data.DataColumn

        Private columnUPLACENO_POSEBNA As Global.System.Data.DataColumn

        Private columnDANI_OPCA As Global.System.Data.DataColumn

        Private columnDANI_POSEBNA As Global.System.Data.DataColumn

        Private columnKAMATA_OPCA As Global.System.Data.DataColumn

        Private columnKAMATA_POSEBNA As Global.System.Data.DataColumn

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Pravna_DTRowChanging As Pravna_DTRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Pravna_DTRowChanged As Pravna_DTRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Pravna_DTRowDeleting As Pravna_DTRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Pravna_DTRowDeleted As Pravna_DTRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Pravna_DT"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

    End Class

End Class
