' Stand-in for the maker's mix-match master table class.
' Called members only; written from the callers in src.
Namespace clsMIXMT

    Public Class mclsMIXMT
    End Class

End Namespace
