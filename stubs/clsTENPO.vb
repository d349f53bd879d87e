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
            Return FncDbName(mcnnMate, "SELECT NM FROM TENPO WHERE KAISYA = ? AND CD = ?", mstrTENPO_Name, mintKAISYA, mintCD)
        End Function
    End Class

End Namespace
