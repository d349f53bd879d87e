' Stand-in for the maker's class master table class.
' Called members only; written from the callers in src.
Namespace clsCLASS

    Public Class mclsCLASS
    End Class

End Namespace
