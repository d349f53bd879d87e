' Stand-in for the maker's tax master table class.
' Called members only; written from the callers in src.
Namespace clsTAXMF

    Public Class mclsTAXMF
    End Class

    Public Class TaxInfo
    End Class

End Namespace
