' Stand-in for the maker's ordering product master table class.
' Called members only; written from the callers in src.
Namespace clsSYOHN_H

    Public Class mclsSYOHN_H
    End Class

End Namespace
