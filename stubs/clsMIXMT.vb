' Stand-in for the maker's mix-match master table class.
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace clsMIXMT

    Public Class mclsMIXMT
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        Public mintKAISYA As Integer
        Public mintTENPO As Integer
        Public mintCD As Integer
        Public mstrMixmt_Name As String = ""

        ''' <summary>mstrMixmt_Name = name of mix-match mintCD in store mintTENPO, "" when there is none.</summary>
        Public Function fncMixmt_Check() As Boolean
            mstrMixmt_Name = ""
            Try
                Dim dtb As DataTable = mcnnMate.Query("SELECT NM FROM MIXMT WHERE KAISYA = ? AND TENPO = ? AND CD = ?",
                                                      mintKAISYA, mintTENPO, mintCD)
                If dtb.Rows.Count = 0 Then Return False
                If Not IsDBNull(dtb.Rows(0)("NM")) Then mstrMixmt_Name = CStr(dtb.Rows(0)("NM"))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

End Namespace
