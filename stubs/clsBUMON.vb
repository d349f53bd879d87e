' Stand-in for the maker's department master table class.
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace clsBUMON

    Public Class mclsBUMON

        ''' <summary>One BUMON row: a department with its default tax classes and its 品番区分 list.</summary>
        Public Structure Data
            Public mintKAISYA As Integer
            Public mintCD As Integer
            Public mstrNM As String
            Public mintTAXNO As Integer
            Public mintTAXNO2 As Integer
            Public mintTAXNO_D As Integer
            Public mintHINKUBN As Integer
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        Public mudtBUMON() As Data = New Data(0) {}

        ''' <summary>
        ''' Reads the department keyed by mudtBUMON(0) KAISYA/CD into mudtBUMON(0). False when there is
        ''' none: the keys stay, the name is "" and the codes 0.
        ''' </summary>
        Public Function fnc部門_get() As Boolean
            With mudtBUMON(0)
                .mstrNM = ""
                .mintTAXNO = 0
                .mintTAXNO2 = 0
                .mintTAXNO_D = 0
                .mintHINKUBN = 0
                Try
                    Dim dtb As DataTable = mcnnMate.Query("SELECT NM, TAXNO, TAXNO2, TAXNO_D, HINKUBN FROM BUMON WHERE KAISYA = ? AND CD = ?",
                                                          .mintKAISYA, .mintCD)
                    If dtb.Rows.Count = 0 Then Return False
                    Dim row As DataRow = dtb.Rows(0)
                    If Not IsDBNull(row("NM")) Then .mstrNM = CStr(row("NM"))
                    .mintTAXNO = FncDbNumber(row("TAXNO"))
                    .mintTAXNO2 = FncDbNumber(row("TAXNO2"))
                    .mintTAXNO_D = FncDbNumber(row("TAXNO_D"))
                    .mintHINKUBN = FncDbNumber(row("HINKUBN"))
                    Return True
                Catch ex As Exception
                    Return False
                End Try
            End With
        End Function

    End Class

End Namespace
