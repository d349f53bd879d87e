' Stand-in for the maker's master picker dialog (another program).
' Called members only; written from the callers in src.
Namespace frmMASTER_GET

    Public Class mfrmMASTER_GET
        Inherits Form
    End Class

End Namespace
