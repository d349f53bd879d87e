' Stand-in for the maker's store master table class.
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace clsTENPO

    Public Class mclsTENPO
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        Public mintKAISYA As Integer
        Public mintCD As Integer
        Public mstrTENPO_Name As String = ""

        ''' <summary>mstrTENPO_Name = name of store mintKAISYA/mintCD, "" when there is none.</summary>
        Public Function fncTENPO_Check() As Boolean
            mstrTENPO_Name = ""
            Try
                Dim dtb As DataTable = mcnnMate.Query("SELECT NM FROM TENPO WHERE KAISYA = ? AND CD = ?", mintKAISYA, mintCD)
                If dtb.Rows.Count = 0 Then Return False
                If Not IsDBNull(dtb.Rows(0)("NM")) Then mstrTENPO_Name = CStr(dtb.Rows(0)("NM"))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

End Namespace
