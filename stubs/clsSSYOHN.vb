' Stand-in for the maker's store product table class (only wired, nothing else is called).
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace clsSSYOHN

    Public Class mclsSSYOHN
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB
    End Class

End Namespace
