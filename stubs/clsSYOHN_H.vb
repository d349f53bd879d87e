' Stand-in for the maker's ordering product master table class.
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace clsSYOHN_H

    Public Class mclsSYOHN_H

        ''' <summary>One SYOHN_H row (ordering settings of a product in a store).</summary>
        Public Structure Data
            Public mintKAISYA As Integer
            Public mintTENPO As Integer
            Public mlngCD As Long
            ''' <summary>発注区分</summary>
            Public mintHKUBN As Integer
            ''' <summary>発注点</summary>
            Public mintHATEN As Integer
            ''' <summary>発注単位数</summary>
            Public mdblHALOT As Double
            ''' <summary>適正在庫</summary>
            Public mdblTZAIKO As Double
            ''' <summary>発注停止日 (yyyyMMdd)</summary>
            Public mintHATDATE As Integer
            ''' <summary>前回発注日 (yyyyMMdd)</summary>
            Public mintZHADATE As Integer
            Public mintTNMTNO As Integer
            Public mstrPGMID As String
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB
        Public mtrnOracle As OracleTransaction

        Public mintKaisya As Integer
        Public mintTenpo As Integer
        Public mlngCd As Long

        ''' <summary>Update flags: 4 HKUBN, 5 HATEN, 6 HALOT, 7 TZAIKO, 8 HATDATE, 9 ZHADATE.</summary>
        Public mbln有効() As Boolean = New Boolean(20) {}
        Public mudtSYOHN_H() As Data

        Private mobjValues() As Object = {}

        Public Sub New()
            sub発注商品_Clear_All()
        End Sub

        ''' <summary>Leaves one blank row; keeps mbln有効.</summary>
        Public Sub sub発注商品_Clear_All()
            mudtSYOHN_H = New Data(0) {}
            mudtSYOHN_H(0).mstrPGMID = ""
        End Sub

        ''' <summary>Reads the row of mudtSYOHN_H(0)'s keys into mudtSYOHN_H(0). False: not found, keys kept, rest 0.</summary>
        Public Function fnc発注商品_get() As Boolean
            If mudtSYOHN_H Is Nothing OrElse mudtSYOHN_H.Length = 0 Then sub発注商品_Clear_All()
            Dim udt As New Data
            udt.mintKAISYA = mudtSYOHN_H(0).mintKAISYA
            udt.mintTENPO = mudtSYOHN_H(0).mintTENPO
            udt.mlngCD = mudtSYOHN_H(0).mlngCD
            udt.mstrPGMID = ""
            Dim dtb As DataTable = mcnnMate.Query("SELECT * FROM SYOHN_H WHERE KAISYA = ? AND TENPO = ? AND CD = ?",
                                                  udt.mintKAISYA, udt.mintTENPO, udt.mlngCD)
            If dtb.Rows.Count > 0 Then
                Dim row As DataRow = dtb.Rows(0)
                udt.mintHKUBN = CInt(FncDbNumber(row("HKUBN")))
                udt.mintHATEN = CInt(FncDbNumber(row("HATEN")))
                udt.mdblHALOT = CDbl(FncDbNumber(row("HALOT")))
                udt.mdblTZAIKO = CDbl(FncDbNumber(row("TZAIKO")))
                udt.mintHATDATE = CInt(FncDbNumber(row("HATDATE")))
                udt.mintZHADATE = CInt(FncDbNumber(row("ZHADATE")))
                udt.mintTNMTNO = CInt(FncDbNumber(row("TNMTNO")))
                If Not IsDBNull(row("PGMID")) Then udt.mstrPGMID = CStr(row("PGMID"))
            End If
            mudtSYOHN_H(0) = udt
            Return dtb.Rows.Count > 0
        End Function

        ''' <summary>Deletes the row of mintKaisya/mintTenpo/mlngCd.</summary>
        Public Sub Sub発注商品_削除_SQL_1(ByRef strSQL As String)
            strSQL = "DELETE FROM SYOHN_H WHERE KAISYA = ? AND TENPO = ? AND CD = ?"
            mobjValues = New Object() {mintKaisya, mintTenpo, mlngCd}
        End Sub

        ''' <summary>Inserts mudtSYOHN_H(0) with every column.</summary>
        Public Sub Sub発注商品_新規_SQL(ByRef strSQL As String)
            With mudtSYOHN_H(0)
                strSQL = "INSERT INTO SYOHN_H (KAISYA, TENPO, CD, HKUBN, HATEN, HALOT, TZAIKO, HATDATE, ZHADATE, TNMTNO, PGMID) " &
                         "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                mobjValues = New Object() {.mintKAISYA, .mintTENPO, .mlngCD, .mintHKUBN, .mintHATEN, .mdblHALOT, .mdblTZAIKO,
                                           .mintHATDATE, .mintZHADATE, .mintTNMTNO, If(.mstrPGMID, "")}
            End With
        End Sub

        ''' <summary>Updates the flagged columns of mudtSYOHN_H(0)'s row, plus TNMTNO and PGMID.</summary>
        Public Sub Sub発注商品_変更_SQL(ByRef strSQL As String)
            Dim lstSet As New List(Of String)
            Dim lstValues As New List(Of Object)
            With mudtSYOHN_H(0)
                Dim objFlagged() As Object = {.mintHKUBN, .mintHATEN, .mdblHALOT, .mdblTZAIKO, .mintHATDATE, .mintZHADATE}
                Dim strColumns() As String = {"HKUBN", "HATEN", "HALOT", "TZAIKO", "HATDATE", "ZHADATE"}
                For intI As Integer = 0 To 5
                    If mbln有効(4 + intI) Then
                        lstSet.Add(strColumns(intI) & " = ?")
                        lstValues.Add(objFlagged(intI))
                    End If
                Next
                lstSet.AddRange({"TNMTNO = ?", "PGMID = ?"})
                lstValues.AddRange({.mintTNMTNO, If(.mstrPGMID, ""), .mintKAISYA, .mintTENPO, .mlngCD})
            End With
            strSQL = "UPDATE SYOHN_H SET " & String.Join(", ", lstSet) & " WHERE KAISYA = ? AND TENPO = ? AND CD = ?"
            mobjValues = lstValues.ToArray()
        End Sub

        ''' <summary>Runs the statement of the last Sub…_SQL in the pending transaction. True also for 0 rows.</summary>
        Public Function FncSQL_write_Exec_No(ByVal strSQL As String) As Boolean
            Return FncDbWrite(mcnnMate, strSQL, mobjValues)
        End Function

    End Class

End Namespace
