' Stand-in for the maker's product change-history table class.
' Called members only; written from the callers in src.
Namespace clsSYOHNPR

    Public Class mclsSYOHNPR
    End Class

End Namespace
