' Stand-in for the maker's maker master table class.
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace clsMAKER

    Public Class mclsMAKER

        ''' <summary>One MAKER row.</summary>
        Public Structure Data
            Public mintKAISYA As Integer
            Public mintCD As Integer
            Public mstrNM As String
            Public mstrKANA As String
            Public mintTNMTNO As Integer
            Public mstrPGMID As String
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB
        Public mtrnOracle As OracleTransaction

        ' Name look-up (fncMaker_Check)
        Public mintKaisya As Integer
        Public mintCd As Integer
        Public mstrMaker_Name As String = ""

        Public mudtMAKER() As Data

        ''' <summary>Values of the statement the last Sub…_SQL prepared.</summary>
        Private mobjValues() As Object = {}

        Public Sub New()
            subメーカ_Clear_All()
        End Sub

        ''' <summary>Leaves one blank row.</summary>
        Public Sub subメーカ_Clear_All()
            mudtMAKER = New Data(0) {}
            mudtMAKER(0).mstrNM = ""
            mudtMAKER(0).mstrKANA = ""
            mudtMAKER(0).mstrPGMID = ""
        End Sub

        ''' <summary>mstrMaker_Name = name of maker mintKaisya/mintCd, "" when there is none.</summary>
        Public Function fncMaker_Check() As Boolean
            Return FncDbName(mcnnMate, "SELECT NM FROM MAKER WHERE KAISYA = ? AND CD = ?", mstrMaker_Name, mintKaisya, mintCd)
        End Function

        ''' <summary>Deletes the maker of mudtMAKER(0)'s key (KAISYA, CD).</summary>
        Public Sub Subメーカ_削除_SQL(ByRef strSQL As String)
            strSQL = "DELETE FROM MAKER WHERE KAISYA = ? AND CD = ?"
            mobjValues = New Object() {mudtMAKER(0).mintKAISYA, mudtMAKER(0).mintCD}
        End Sub

        ''' <summary>Inserts mudtMAKER(0).</summary>
        Public Sub Subメーカ_新規_SQL(ByRef strSQL As String)
            strSQL = "INSERT INTO MAKER (KAISYA, CD, NM, KANA, TNMTNO, PGMID) VALUES (?, ?, ?, ?, ?, ?)"
            With mudtMAKER(0)
                mobjValues = New Object() {.mintKAISYA, .mintCD, If(.mstrNM, ""), If(.mstrKANA, ""), .mintTNMTNO, If(.mstrPGMID, "")}
            End With
        End Sub

        ''' <summary>Runs the statement of the last Sub…_SQL in the pending transaction. True also for 0 rows.</summary>
        Public Function FncSQL_write_Exec_No(ByVal strSQL As String) As Boolean
            Return FncDbWrite(mcnnMate, strSQL, mobjValues)
        End Function

    End Class

End Namespace
