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
            mstrClass_Name = ""
            Try
                Dim dtb As DataTable = mcnnMate.Query("SELECT NM FROM CLASS WHERE KAISYA = ? AND CD = ?", mintKaisya, mintCd)
                If dtb.Rows.Count = 0 Then Return False
                If Not IsDBNull(dtb.Rows(0)("NM")) Then mstrClass_Name = CStr(dtb.Rows(0)("NM"))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

End Namespace
