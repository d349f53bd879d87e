' Stand-in for the maker's common library: tax calculation, JAN code handling, password dialog.
' Called members only; written from the callers in src.
Namespace cls共通

    Public Class mclsTAX
    End Class

    Public Class mClsＪＡＮ管理
    End Class

    Public Class mFrmPassWord
        Inherits Form
    End Class

End Namespace
