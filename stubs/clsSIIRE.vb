' Stand-in for the maker's supplier master table class.
' Called members only; written from the callers in src.
Namespace clsSIIRE

    Public Class mclsSIIRE
    End Class

End Namespace
