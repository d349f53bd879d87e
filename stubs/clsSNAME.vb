' Stand-in for the maker's small-name (その他名) master table class.
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace clsSNAME

    Public Class mclsSNAME
        Public Structure Data
            Public mintKAISYA As Integer
            Public mintMAIN As Integer
            Public mlngSUB As Long
            Public mdecVALUE1 As Decimal
            Public mdecVALUE2 As Decimal
        End Structure

        Public mudtSNAME() As Data = New Data(0) {}
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        ' Name look-up (fncSname_Check)
        Public mintKaisya As Integer
        Public mintMain As Integer
        Public mlngSub As Long
        Public mstrSname_Name As String = ""

        Public Sub subその他名_Clear_All()
            mudtSNAME = New Data(0) {}
        End Sub

        ''' <summary>Reads the values of the row keyed by mudtSNAME(0). False (values 0) when there is none; the keys stay.</summary>
        Public Function fncその他名_get() As Boolean
            mudtSNAME(0).mdecVALUE1 = 0
            mudtSNAME(0).mdecVALUE2 = 0
            Try
                Dim dtb As DataTable = mcnnMate.Query("SELECT VALUE1, VALUE2 FROM SNAME WHERE KAISYA = ? AND MAIN = ? AND SUB = ?",
                                                      mudtSNAME(0).mintKAISYA, mudtSNAME(0).mintMAIN, mudtSNAME(0).mlngSUB)
                If dtb.Rows.Count = 0 Then Return False
                mudtSNAME(0).mdecVALUE1 = FncDbNumber(dtb.Rows(0)("VALUE1"))
                mudtSNAME(0).mdecVALUE2 = FncDbNumber(dtb.Rows(0)("VALUE2"))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>mstrSname_Name = name of mintKaisya/mintMain/mlngSub, "" when there is none.</summary>
        Public Function fncSname_Check() As Boolean
            Return FncDbName(mcnnMate, "SELECT NM FROM SNAME WHERE KAISYA = ? AND MAIN = ? AND SUB = ?", mstrSname_Name, mintKaisya, mintMain, mlngSub)
        End Function

    End Class

End Namespace
