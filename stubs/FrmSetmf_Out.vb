' Stand-in for the maker's set master output dialog (another program).
' Called members only; written from the callers in src.
Namespace FrmSetmf_Out

    Public Class mFrmSETMF_Out
        Inherits Form
    End Class

End Namespace
