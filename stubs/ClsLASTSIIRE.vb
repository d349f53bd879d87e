' Stand-in for the maker's last-purchase table class.
' Called members only; written from the callers in src.
Namespace ClsLASTSIIRE

    Public Class mclsLastSiire
    End Class

End Namespace
