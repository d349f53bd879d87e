' Stand-in for the maker's free product code dialog (another program).
' Called members only; written from the callers in src.
Namespace frmSYOHN_FreeSelect

    Public Class mFrmSYOHN_FreeSelect
        Inherits Form
    End Class

End Namespace
