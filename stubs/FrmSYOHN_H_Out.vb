' Stand-in for the maker's ordering master output dialog (another program).
' Called members only; written from the callers in src.
Namespace FrmSYOHN_H_Out

    Public Class mFrmSYOHN_H_Out
        Inherits Form
    End Class

End Namespace
