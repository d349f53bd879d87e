' Stand-in for the maker's system settings table class.
' Called members only; written from the callers in src.
Namespace clsSYSTM

    Public Class mclsSYSTM
    End Class

End Namespace
