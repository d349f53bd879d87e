' Stand-in for the maker's class master table class.
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace clsCLASS

    Public Class mclsCLASS
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        Public mintKaisya As Integer
        Public mintCd As Integer
        Public mstrClass_Name As String = ""

        ''' <summary>mstrClass_Name = name of class mintKaisya/mintCd, "" when there is none.</summary>
        Public Function fncClass_Check() As Boolean
            Return FncDbName(mcnnMate, "SELECT NM FROM CLASS WHERE KAISYA = ? AND CD = ?", mstrClass_Name, mintKaisya, mintCd)
        End Function
    End Class

End Namespace
