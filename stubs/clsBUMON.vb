' Stand-in for the maker's department master table class.
' Called members only; written from the callers in src.
Namespace clsBUMON

    Public Class mclsBUMON
    End Class

End Namespace
