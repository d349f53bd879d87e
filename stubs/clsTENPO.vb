' Stand-in for the maker's store master table class.
' Called members only; written from the callers in src.
Namespace clsTENPO

    Public Class mclsTENPO
    End Class

End Namespace
