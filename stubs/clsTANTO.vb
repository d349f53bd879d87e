' Stand-in for the maker's staff master table class.
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace clsTANTO

    Public Class mclsTANTO
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        Public mintKAISYA As Integer
        Public mlngCD As Long
        Public mstrTANTO_Name As String = ""
        Public mintPassWord As Integer
        Public mintLevel As Integer

        ''' <summary>Reads staff mintKAISYA/mlngCD. False (name "", password and level 0) for code 0 and unknown codes.</summary>
        Public Function fncTANTO_Check() As Boolean
            mstrTANTO_Name = ""
            mintPassWord = 0
            mintLevel = 0
            If mlngCD <= 0 Then Return False
            Try
                Dim dtb As DataTable = mcnnMate.Query("SELECT NM, PASSWORD, LEVEL FROM TANTO WHERE KAISYA = ? AND CD = ?", mintKAISYA, mlngCD)
                If dtb.Rows.Count = 0 Then Return False
                With dtb.Rows(0)
                    If Not IsDBNull(.Item("NM")) Then mstrTANTO_Name = CStr(.Item("NM"))
                    If Not IsDBNull(.Item("PASSWORD")) Then mintPassWord = CInt(.Item("PASSWORD"))
                    If Not IsDBNull(.Item("LEVEL")) Then mintLevel = CInt(.Item("LEVEL"))
                End With
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

End Namespace
