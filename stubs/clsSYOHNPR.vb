' Stand-in for the maker's product change-history table class.
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace clsSYOHNPR

    Public Class mclsSYOHNPR
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        ''' <summary>
        ''' True when the change history can be written: the connection is open and the SYOHNPR table
        ''' is there. (The history rows themselves are written by clsSYOHN.)
        ''' </summary>
        Public Function FncSYOHNPR_Check() As Boolean
            If mcnnMate Is Nothing OrElse mcnnMate.State <> ConnectionState.Open Then Return False
            Try
                mcnnMate.Query("SELECT SEQ FROM SYOHNPR LIMIT 0")
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

End Namespace
