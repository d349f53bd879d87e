' Stand-in for the maker's product search dialog (another program).
' Called members only; written from the callers in src.
Namespace frmSYOHN_SELECT

    Public Class mFrmSYOHN_SELECT
        Inherits Form
    End Class

End Namespace
