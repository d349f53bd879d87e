' Stand-in for the maker's tax master table class.
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace clsTAXMF

    Public Class mclsTAXMF

        ''' <summary>
        ''' One TAXMF row: tax class CD with rate RITU1 (percent) until the day before ZDATE and RITU2
        ''' from ZDATE (yyyyMMdd, 0 = no change), and the rounding mode HASU (0 down, 1 half up, 2 up).
        ''' </summary>
        Public Structure Data
            Public mintKAISYA As Integer
            Public mintCD As Integer
            Public mintZDATE As Integer
            Public mdecRITU1 As Decimal
            Public mdecRITU2 As Decimal
            Public mintHASU As Integer
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        Public mudtTAXMF() As Data = New Data(0) {}

        ''' <summary>Reads the tax class keyed by mudtTAXMF(0) KAISYA/CD. False when there is none: the keys stay, the rest is 0.</summary>
        Public Function fnc税_get() As Boolean
            With mudtTAXMF(0)
                .mintZDATE = 0
                .mdecRITU1 = 0
                .mdecRITU2 = 0
                .mintHASU = 0
                Try
                    Dim dtb As DataTable = mcnnMate.Query("SELECT ZDATE, RITU1, RITU2, HASU FROM TAXMF WHERE KAISYA = ? AND CD = ?",
                                                          .mintKAISYA, .mintCD)
                    If dtb.Rows.Count = 0 Then Return False
                    Dim row As DataRow = dtb.Rows(0)
                    .mintZDATE = CInt(FncDbNumber(row("ZDATE")))
                    .mdecRITU1 = FncDbNumber(row("RITU1"))
                    .mdecRITU2 = FncDbNumber(row("RITU2"))
                    .mintHASU = CInt(FncDbNumber(row("HASU")))
                    Return True
                Catch ex As Exception
                    Return False
                End Try
            End With
        End Function

        ''' <summary>
        ''' Name and rate of tax class intTaxNo on day intYmd (yyyyMMdd) for the configured company:
        ''' RITU1 while ZDATE is 0 or later than the day, RITU2 from ZDATE on. Nothing when the class
        ''' is unknown.
        ''' </summary>
        Public Function GetTaxInfo(ByVal intTaxNo As Integer, ByVal intYmd As Integer) As TaxInfo
            Try
                Dim dtb As DataTable
                If mobjcommDB Is Nothing Then
                    dtb = mcnnMate.Query("SELECT NM, RITU1, RITU2, ZDATE FROM TAXMF WHERE CD = ? ORDER BY KAISYA", intTaxNo)
                Else
                    dtb = mcnnMate.Query("SELECT NM, RITU1, RITU2, ZDATE FROM TAXMF WHERE KAISYA = ? AND CD = ?",
                                         CInt(Val(mobjcommDB.Xml初期設定.Xml会社)), intTaxNo)
                End If
                If dtb.Rows.Count = 0 Then Return Nothing
                Dim row As DataRow = dtb.Rows(0)
                Dim objInfo As New TaxInfo
                If Not IsDBNull(row("NM")) Then objInfo.NM = CStr(row("NM"))
                Dim intZDATE As Integer = CInt(FncDbNumber(row("ZDATE")))
                If intZDATE = 0 Or intZDATE > intYmd Then
                    objInfo.RITU = FncDbNumber(row("RITU1"))
                Else
                    objInfo.RITU = FncDbNumber(row("RITU2"))
                End If
                Return objInfo
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

    End Class

    ''' <summary>What GetTaxInfo hands back: the tax class name and its rate in percent (e.g. 10).</summary>
    Public Class TaxInfo
        Public NM As String = ""
        Public RITU As Decimal
    End Class

End Namespace
