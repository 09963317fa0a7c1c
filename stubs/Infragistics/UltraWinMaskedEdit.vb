' Stand-in for the Infragistics library (Infragistics.Win.UltraWinMaskedEdit): the mask modes.
Namespace Infragistics.Win.UltraWinMaskedEdit

    Public Enum MaskMode
        Raw = 0
        IncludeLiterals
        IncludePromptChars
        IncludeBoth
        IncludePromptAndLiterals
    End Enum

End Namespace
