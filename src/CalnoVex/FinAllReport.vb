''' <summary>
''' Typed wrapper around the embedded Crystal Reports layout FinAllReport.rpt. The resource-name
''' overrides tell the ReportClass base which embedded file to use, and each section property
''' returns one entry of ReportDefinition.Sections, chosen by fixed position. The class keeps no
''' state of its own: every getter reads through to the base report on each call. The property names
''' depend on the section order in that file, which has 19 positions, 0 to 18. Group headers are
''' counted upward and group footers downward.
''' </summary>
Public Class FinAllReport
        Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            ' The setter discards assignments, so this literal is the only place the short file
            ' name is set; renaming the .rpt file means editing it by hand.
            Return "FinAllReport.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            ' Returns True on every get, and the empty setter drops any value a caller assigns.
            Return True
        End Get
        Set
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Kept in step with ResourceName: the same file name, prefixed by the CalnoVex namespace.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            ' The setter is empty here too, so changing the qualified name means changing this
            ' literal.
            Return "CalnoVex.FinAllReport.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) keeps this property out of the Properties window, and Hidden stops the
    ''' designer from writing it into generated code. The same pair appears on every section
    ''' property below, because each value is read live from the report definition and is not
    ''' stored.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Position, not name, decides what comes back. If sections are added, removed or
            ' reordered in the .rpt file, every property below silently points at a different
            ' section.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 1 is the second section of the layout, just before the group headers begin.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Group headers occupy indices 2 to 8 in ascending order: GroupHeaderSectionN is at
            ' index N + 1, so GroupHeaderSection1 is at 2 and GroupHeaderSection7 is at 8.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property GroupHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property GroupHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property GroupHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property GroupHeaderSection5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property GroupHeaderSection6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property GroupHeaderSection7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 9 lies between the last group header at 8 and the first group footer at 10. It
            ' is the centre point that header and footer indices mirror around.
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property GroupFooterSection7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Footers run in reverse order: GroupFooterSectionN is at index 17 − N, so
            ' GroupFooterSection7 is at 10 and GroupFooterSection1 is at 16. Header N and footer N
            ' always add up to 18; for example, header 3 is at 4 and footer 3 is at 14.
            Return Me.ReportDefinition.Sections(10)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property GroupFooterSection6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(11)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property GroupFooterSection5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(12)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property GroupFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(13)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property GroupFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(14)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property GroupFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(15)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' This is the highest footer index. After it come only the two sections at 17 and 18.
            Return Me.ReportDefinition.Sections(16)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(17)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility _
      (System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
     Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 18 is the largest one used, so the loaded layout must hold at least 19
            ' sections for every property in this class to resolve.
            Return Me.ReportDefinition.Sections(18)
        End Get
    End Property
End Class
