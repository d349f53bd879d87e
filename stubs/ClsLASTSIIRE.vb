' Stand-in for the maker's last-purchase table class.
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace ClsLASTSIIRE

    Public Class mclsLastSiire

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB
        Public mtrnOracle As OracleTransaction

        ' The row Fnc最終仕入書込み writes.
        Public mintKAISYA As Integer
        Public mintTENPO As Integer
        Public mlngJAN As Long
        Public mintSIIRE As Integer
        ''' <summary>Date of the last purchase (yyyyMMdd).</summary>
        Public mintLDATE As Integer
        Public mdecDKIN As Decimal
        Public mdecDKINS As Decimal
        Public mdecUKIN As Decimal
        Public mdecUKINS As Decimal
        Public mintTNMTNO As Integer
        Public mstrPGMID As String = ""

        ''' <summary>Writes (inserts or replaces) the last purchase of product mlngJAN from supplier mintSIIRE in the pending transaction.</summary>
        Public Function Fnc最終仕入書込み() As Boolean
            Return FncDbWrite(mcnnMate, "INSERT OR REPLACE INTO LASTSIIRE (KAISYA, TENPO, JAN, SIIRE, LDATE, DKIN, DKINS, UKIN, UKINS, TNMTNO, PGMID) " &
                              "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
                              mintKAISYA, mintTENPO, mlngJAN, mintSIIRE, mintLDATE, mdecDKIN, mdecDKINS, mdecUKIN, mdecUKINS,
                              mintTNMTNO, If(mstrPGMID, ""))
        End Function

    End Class

End Namespace
