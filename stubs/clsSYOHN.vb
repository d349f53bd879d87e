' Stand-in for the maker's product master table class.
' Called members only; written from the callers in src.
Namespace clsSYOHN

    Public Class mclsSYOHN
        Public Structure Data
        End Structure
    End Class

End Namespace
