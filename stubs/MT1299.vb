' Stand-in for the maker's product detail change program MT1299.
' Called members only; written from the callers in src.
Namespace MT1299

    Public Class mFrmMT1299
        Inherits Form
    End Class

End Namespace
