' Stand-in for the maker's set-item master table class.
' Called members only; written from the callers in src.
Namespace clsSETMF

    Public Class mclsSETMF
    End Class

End Namespace
