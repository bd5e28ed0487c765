' Stand-in for Crystal Reports' CrystalDecisions.Shared (ExportOptions, RequestContext): the types the report wrappers
' name, with no members, since none is called.
Namespace CrystalDecisions.Shared

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace
