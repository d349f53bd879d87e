' Stand-in for the maker's maker master table class.
' Called members only; written from the callers in src.
Namespace clsMAKER

    Public Class mclsMAKER
    End Class

End Namespace
