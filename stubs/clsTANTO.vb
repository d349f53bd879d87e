' Stand-in for the maker's staff master table class.
' Called members only; written from the callers in src.
Namespace clsTANTO

    Public Class mclsTANTO
    End Class

End Namespace
