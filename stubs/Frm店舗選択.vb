' Stand-in for the maker's store selection dialog (another program).
' Called members only; written from the callers in src.
Namespace Frm店舗選択

    Public Class mFrm店舗選択
        Inherits Form
    End Class

End Namespace
