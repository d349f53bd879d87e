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
            mstrSIIRE_Name = ""
            Try
                Dim dtb As DataTable = mcnnMate.Query("SELECT NM FROM SIIRE WHERE KAISYA = ? AND CD = ?", mintKAISYA, mintCD)
                If dtb.Rows.Count = 0 Then Return False
                If Not IsDBNull(dtb.Rows(0)("NM")) Then mstrSIIRE_Name = CStr(dtb.Rows(0)("NM"))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

End Namespace
