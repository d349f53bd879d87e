' Stand-in for the maker's small-name (その他名) master table class.
' Called members only; written from the callers in src.
Namespace clsSNAME

    Public Class mclsSNAME
    End Class

End Namespace
