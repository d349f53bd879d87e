' Stand-in for the maker's function key panel control.
' Called members only; written from the callers in src.
Namespace cntFkeyPanel

    Public Class cntFkeyPanel
        Inherits UserControl
        Public Event cntFkey_Down(ByVal e As Integer)
    End Class

End Namespace
