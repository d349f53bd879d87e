' Stand-in for the maker's set-item master table class.
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace clsSETMF

    Public Class mclsSETMF

        ''' <summary>One SETMF row: line GYO of set product CD is KOSU pieces of component JAN.</summary>
        Public Structure Data
            Public mintKAISYA As Integer
            Public mintTENPO As Integer
            Public mlngCD As Long
            Public mintGYO As Integer
            Public mlngJAN As Long
            Public mdecKOSU As Decimal
            Public mdecDKINS As Decimal
            Public mdecUKINS As Decimal
            Public mdecDKIN As Decimal
            Public mdecUKIN As Decimal
            Public mintTNMTNO As Integer
            Public mstrPGMID As String
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB
        Public mtrnOracle As OracleTransaction

        Public mintKaisya As Integer
        Public mintTenpo As Integer
        ''' <summary>The set (parent) product.</summary>
        Public mlngCd As Long

        ''' <summary>Column flags the form raises for the output dialog.</summary>
        Public mbln有効() As Boolean = New Boolean(20) {}
        Public mudtSETMF() As Data

        Private mobjValues() As Object = {}

        Public Sub New()
            subセット物_Clear_All()
        End Sub

        ''' <summary>Leaves one blank row.</summary>
        Public Sub subセット物_Clear_All()
            mudtSETMF = New Data(0) {}
            mudtSETMF(0).mstrPGMID = ""
        End Sub

        ''' <summary>
        ''' mudtSETMF = the lines of set product mintKaisya/mintTenpo/mlngCd in GYO order, or
        ''' Nothing when it has none.
        ''' </summary>
        Public Function fncセット物_get2() As Boolean
            Dim dtb As DataTable = mcnnMate.Query("SELECT * FROM SETMF WHERE KAISYA = ? AND TENPO = ? AND CD = ? ORDER BY GYO",
                                                  mintKaisya, mintTenpo, mlngCd)
            mudtSETMF = Nothing
            If dtb.Rows.Count = 0 Then Return False
            mudtSETMF = New Data(dtb.Rows.Count - 1) {}
            For intI As Integer = 0 To dtb.Rows.Count - 1
                Dim row As DataRow = dtb.Rows(intI)
                With mudtSETMF(intI)
                    .mintKAISYA = CInt(FncDbNumber(row("KAISYA")))
                    .mintTENPO = CInt(FncDbNumber(row("TENPO")))
                    .mlngCD = CLng(FncDbNumber(row("CD")))
                    .mintGYO = CInt(FncDbNumber(row("GYO")))
                    .mlngJAN = CLng(FncDbNumber(row("JAN")))
                    .mdecKOSU = FncDbNumber(row("KOSU"))
                    .mdecDKINS = FncDbNumber(row("DKINS"))
                    .mdecUKINS = FncDbNumber(row("UKINS"))
                    .mdecDKIN = FncDbNumber(row("DKIN"))
                    .mdecUKIN = FncDbNumber(row("UKIN"))
                    .mintTNMTNO = CInt(FncDbNumber(row("TNMTNO")))
                    .mstrPGMID = If(IsDBNull(row("PGMID")), "", CStr(row("PGMID")))
                End With
            Next
            Return True
        End Function

        ''' <summary>
        ''' Adds to dtb (columns TENPO, SYOHN, GYO, KOSU, SA) every line of every store of company
        ''' mintKaisya that has lngJAN as component: SYOHN = the set product, SA = 0.
        ''' </summary>
        Public Sub SubJAN_SetMF_Get(ByVal dtb As DataTable, ByVal lngJAN As Long)
            Dim dtbSet As DataTable = mcnnMate.Query("SELECT TENPO, CD, GYO, KOSU FROM SETMF WHERE KAISYA = ? AND JAN = ? ORDER BY TENPO, CD, GYO",
                                                     mintKaisya, lngJAN)
            For Each row As DataRow In dtbSet.Rows
                Dim rowNew As DataRow = dtb.NewRow()
                rowNew("TENPO") = CInt(FncDbNumber(row("TENPO")))
                rowNew("SYOHN") = CLng(FncDbNumber(row("CD")))
                rowNew("GYO") = CInt(FncDbNumber(row("GYO")))
                rowNew("KOSU") = CInt(FncDbNumber(row("KOSU")))
                rowNew("SA") = 0D
                dtb.Rows.Add(rowNew)
            Next
        End Sub

        ''' <summary>Sets the costs of component lngJAN on every set line of store intTenpo.</summary>
        Public Function FncSETMF_DKIN_UPdate(ByVal intTenpo As Integer, ByVal lngJAN As Long, ByVal decDkin As Decimal, ByVal decDkinS As Decimal) As Boolean
            Return FncDbWrite(mcnnMate, "UPDATE SETMF SET DKIN = ?, DKINS = ? WHERE KAISYA = ? AND TENPO = ? AND JAN = ?",
                              decDkin, decDkinS, mintKaisya, intTenpo, lngJAN)
        End Function

        ''' <summary>Deletes every line of set product mintKaisya/mintTenpo/mlngCd.</summary>
        Public Sub Subセット物_削除_SQL_ALL(ByRef strSQL As String)
            strSQL = "DELETE FROM SETMF WHERE KAISYA = ? AND TENPO = ? AND CD = ?"
            mobjValues = New Object() {mintKaisya, mintTenpo, mlngCd}
        End Sub

        ''' <summary>Inserts mudtSETMF(0).</summary>
        Public Sub Subセット物_新規_SQL(ByRef strSQL As String)
            With mudtSETMF(0)
                strSQL = "INSERT INTO SETMF (KAISYA, TENPO, CD, GYO, JAN, KOSU, DKINS, UKINS, DKIN, UKIN, TNMTNO, PGMID) " &
                         "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                mobjValues = New Object() {.mintKAISYA, .mintTENPO, .mlngCD, .mintGYO, .mlngJAN, .mdecKOSU, .mdecDKINS, .mdecUKINS,
                                           .mdecDKIN, .mdecUKIN, .mintTNMTNO, If(.mstrPGMID, "")}
            End With
        End Sub

        ''' <summary>Runs the statement of the last Sub…_SQL in the pending transaction. True also for 0 rows.</summary>
        Public Function FncSQL_write_Exec_No(ByVal strSQL As String) As Boolean
            Return FncDbWrite(mcnnMate, strSQL, mobjValues)
        End Function

    End Class

End Namespace
