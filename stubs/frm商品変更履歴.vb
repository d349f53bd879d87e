' Stand-in for the maker's product change-history dialog (another program).
' Called members only; written from the callers in src.
Namespace frm商品変更履歴

    Public Class mFrm商品変更履歴
        Inherits Form
    End Class

End Namespace
