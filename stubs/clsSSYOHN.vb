' Stand-in for the maker's store product table class (only wired, nothing else is called).
' Called members only; written from the callers in src.
Namespace clsSSYOHN

    Public Class mclsSSYOHN
    End Class

End Namespace
