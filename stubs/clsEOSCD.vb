' Stand-in for the maker's supplier item code (EOS code) table class.
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace clsEOSCD

    Public Class mclsEOSCD

        ''' <summary>One EOSCD row: supplier SIIRE's item code EOSCD in a store stands for product JAN.</summary>
        Public Structure Data
            Public mintKAISYA As Integer
            Public mintTENPO As Integer
            Public mintSIIRE As Integer
            Public mlngEOSCD As Long
            Public mlngJAN As Long
            Public mintTNMTNO As Integer
            Public mstrPGMID As String
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB
        Public mtrnOracle As OracleTransaction

        Public mintKaisya As Integer
        Public mintTenpo As Integer
        Public mintSiire As Integer
        Public mlngJAN As Long

        ''' <summary>Column flags the form raises (only 5 is used).</summary>
        Public mbln有効() As Boolean = New Boolean(20) {}
        Public mudtEOSCD() As Data

        Private mobjValues() As Object = {}

        Public Sub New()
            sub仕入単品_Clear_All()
        End Sub

        ''' <summary>Leaves one blank row.</summary>
        Public Sub sub仕入単品_Clear_All()
            mudtEOSCD = New Data(0) {}
            mudtEOSCD(0).mstrPGMID = ""
        End Sub

        ''' <summary>
        ''' By mudtEOSCD(0) KAISYA/TENPO/SIIRE/EOSCD: True when the code is in use, with
        ''' mudtEOSCD(0).mlngJAN = the product that holds it (0 when not).
        ''' </summary>
        Public Function fnc仕入単品_get() As Boolean
            With mudtEOSCD(0)
                Dim dtb As DataTable = mcnnMate.Query("SELECT JAN, TNMTNO, PGMID FROM EOSCD WHERE KAISYA = ? AND TENPO = ? AND SIIRE = ? AND EOSCD = ?",
                                                      .mintKAISYA, .mintTENPO, .mintSIIRE, .mlngEOSCD)
                .mlngJAN = 0
                .mintTNMTNO = 0
                .mstrPGMID = ""
                If dtb.Rows.Count = 0 Then Return False
                .mlngJAN = FncDbNumber(dtb.Rows(0)("JAN"))
                .mintTNMTNO = CInt(FncDbNumber(dtb.Rows(0)("TNMTNO")))
                If Not IsDBNull(dtb.Rows(0)("PGMID")) Then .mstrPGMID = CStr(dtb.Rows(0)("PGMID"))
                Return True
            End With
        End Function

        ''' <summary>By mudtEOSCD(0) KAISYA/TENPO/JAN/SIIRE: mudtEOSCD(0).mlngEOSCD = the supplier's code of the product, 0 when none.</summary>
        Public Function fnc仕入単品CD_get() As Boolean
            With mudtEOSCD(0)
                Dim dtb As DataTable = mcnnMate.Query("SELECT EOSCD FROM EOSCD WHERE KAISYA = ? AND TENPO = ? AND JAN = ? AND SIIRE = ? ORDER BY EOSCD",
                                                      .mintKAISYA, .mintTENPO, .mlngJAN, .mintSIIRE)
                .mlngEOSCD = 0
                If .mstrPGMID Is Nothing Then .mstrPGMID = ""
                If dtb.Rows.Count = 0 Then Return False
                .mlngEOSCD = FncDbNumber(dtb.Rows(0)("EOSCD"))
                Return True
            End With
        End Function

        ''' <summary>The next free code of supplier mintSiire in store mintTenpo (company mintKaisya): highest code + 1.</summary>
        Public Function FncEOSCD_Auto_Get() As Long
            Dim dtb As DataTable = mcnnMate.Query("SELECT MAX(EOSCD) FROM EOSCD WHERE KAISYA = ? AND TENPO = ? AND SIIRE = ?",
                                                  mintKaisya, mintTenpo, mintSiire)
            Return FncDbNumber(dtb.Rows(0)(0)) + 1
        End Function

        ''' <summary>Deletes every code of product mlngJAN in store mintTenpo (company mintKaisya).</summary>
        Public Sub Sub仕入単品_削除_商品_SQL(ByRef strSQL As String)
            strSQL = "DELETE FROM EOSCD WHERE KAISYA = ? AND TENPO = ? AND JAN = ?"
            mobjValues = New Object() {mintKaisya, mintTenpo, mlngJAN}
        End Sub

        ''' <summary>Deletes the row of mudtEOSCD(0)'s key (KAISYA, TENPO, SIIRE, EOSCD), whichever product holds it.</summary>
        Public Sub Sub仕入単品_削除_SQL(ByRef strSQL As String)
            strSQL = "DELETE FROM EOSCD WHERE KAISYA = ? AND TENPO = ? AND SIIRE = ? AND EOSCD = ?"
            With mudtEOSCD(0)
                mobjValues = New Object() {.mintKAISYA, .mintTENPO, .mintSIIRE, .mlngEOSCD}
            End With
        End Sub

        ''' <summary>Inserts mudtEOSCD(0).</summary>
        Public Sub Sub仕入単品_新規_SQL(ByRef strSQL As String)
            strSQL = "INSERT INTO EOSCD (KAISYA, TENPO, SIIRE, EOSCD, JAN, TNMTNO, PGMID) VALUES (?, ?, ?, ?, ?, ?, ?)"
            With mudtEOSCD(0)
                mobjValues = New Object() {.mintKAISYA, .mintTENPO, .mintSIIRE, .mlngEOSCD, .mlngJAN, .mintTNMTNO, If(.mstrPGMID, "")}
            End With
        End Sub

        ''' <summary>Runs the statement of the last Sub…_SQL in the pending transaction. True also for 0 rows.</summary>
        Public Function FncSQL_write_Exec_No(ByVal strSQL As String) As Boolean
            Return FncDbWrite(mcnnMate, strSQL, mobjValues)
        End Function

    End Class

End Namespace
