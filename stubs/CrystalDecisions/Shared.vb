' Stand-in for CrystalDecisions.Shared (Crystal Reports is not available here): the shared types the program names.
Namespace CrystalDecisions.Shared

    ' A report parameter as the generated report classes hand it out.
    Public Interface IParameterField
        ReadOnly Property Name() As String
    End Interface

    ' Paper sizes; the numbers are the printer paper kinds, as the program casts raw kinds to this type.
    Public Enum PaperSize
        DefaultPaperSize = 0
        PaperLetter = 1
        PaperLegal = 5
    End Enum

    ' Named by the generated cached-report classes (ToolboxBitmap); holds no options here.
    Public Class ExportOptions
    End Class

    ' The request a cached report is asked a cache key for.
    Public Class RequestContext
    End Class

End Namespace
