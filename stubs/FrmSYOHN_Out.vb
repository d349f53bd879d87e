' Stand-in for the maker's product master output dialog (another program).
' Called members only; written from the callers in src.
Namespace FrmSYOHN_Out

    Public Class mFrmSYOHN_Out
        Inherits Form
    End Class

End Namespace
