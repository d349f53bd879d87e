' Stand-in for the maker's system settings table class.
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace clsSYSTM

    Public Class mclsSYSTM
        Public Structure Data
            Public mintKAISYA As Integer
            Public mintMULTI_TAX As Integer
        End Structure

        Public mudtSYSTM() As Data = New Data(0) {}
        Public mcnnMate As OracleConnection

        Public Sub subシステム_Clear_All()
            mudtSYSTM = New Data(0) {}
        End Sub

        ''' <summary>Reads the SYSTM row of mudtSYSTM(0).mintKAISYA. False (MULTI_TAX 0) when there is none.</summary>
        Public Function fncシステム_get() As Boolean
            mudtSYSTM(0).mintMULTI_TAX = 0
            Try
                Dim dtb As DataTable = mcnnMate.Query("SELECT MULTI_TAX FROM SYSTM WHERE KAISYA = ?", mudtSYSTM(0).mintKAISYA)
                If dtb.Rows.Count = 0 Then Return False
                mudtSYSTM(0).mintMULTI_TAX = CInt(dtb.Rows(0)("MULTI_TAX"))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

End Namespace
