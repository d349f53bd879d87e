' Stand-in for the maker's input text box control.
' Called members only; written from the callers in src.
Namespace NnsTextBox

    Public Class NnsTextBox
        Inherits TextBox
        Public Event NnsFurigana(ByVal strFurigana As String)
    End Class

End Namespace
