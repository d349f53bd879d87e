' Stand-in for the maker's supplier master table class.
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace clsSIIRE

    Public Class mclsSIIRE
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        Public mintKAISYA As Integer
        Public mintCD As Integer
        Public mstrSIIRE_Name As String = ""

        ''' <summary>mstrSIIRE_Name = name of supplier mintKAISYA/mintCD, "" when there is none.</summary>
        Public Function fncSIIRE_Check() As Boolean
            Return FncDbName(mcnnMate, "SELECT NM FROM SIIRE WHERE KAISYA = ? AND CD = ?", mstrSIIRE_Name, mintKAISYA, mintCD)
        End Function
    End Class

End Namespace
