' Stand-in for the maker's label tag library for the SATO label printer.
' Called members only; written from the callers in src.
Namespace clsLabelTag

    Public Class typeSATO
        Public Structure Item
        End Structure
    End Class

End Namespace
