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
            Return FncDbName(mcnnMate, "SELECT NM FROM MIXMT WHERE KAISYA = ? AND TENPO = ? AND CD = ?", mstrMixmt_Name, mintKAISYA, mintTENPO, mintCD)
        End Function
    End Class

End Namespace
