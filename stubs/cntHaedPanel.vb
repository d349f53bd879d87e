' Stand-in for the maker's header panel control.
' Called members only; written from the callers in src.
Namespace cntHaedPanel

    Public Class cntHeadPanel
        Inherits UserControl
    End Class

End Namespace
