' Stand-in for the maker's supplier item code (EOS code) table class.
' Called members only; written from the callers in src.
Namespace clsEOSCD

    Public Class mclsEOSCD
    End Class

End Namespace
