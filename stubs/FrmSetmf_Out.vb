' Stand-in for the maker's set master output dialog (another program).
' Called members only; written from the callers in src.
' The dialog and the CSV writer are shared with FrmSYOHN_Out (FrmSYOHN_Out.CSV出力画面).
Imports FrmSYOHN_Out

Namespace FrmSetmf_Out

    ''' <summary>セット物マスター (SETMF) を CSV に出力する。</summary>
    Public Class mFrmSETMF_Out
        Inherits Form

        Public mintInKaisya As Integer
        Public mintInTenpo As Integer
        Public CommDB As clsCommDB.mclsCommDB
        Public mblnIn有効() As Boolean
        Public mintInMaster As Integer
        Public mintInMode As Integer

        Private mobj画面 As CSV出力画面

        Public Sub New()
            mobj画面 = New CSV出力画面(Me, "セット物マスター 出力", "SETMF.csv", AddressOf Fnc出力)
        End Sub

        Private Sub mFrmSETMF_Out_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            mobj画面.Subフォルダ表示(CommDB)
        End Sub

        Private Function Fnc出力(ByVal strPath As String) As Integer
            Dim lstCol As New List(Of String) From {"KAISYA", "TENPO", "CD", "GYO"}
            Dim intTenpo As Integer = mintInTenpo

            CSV出力画面.Sub列追加(lstCol, mblnIn有効, AddressOf Fnc列名)
            ' 0 and 99999 (the master mode) stand for every store.
            If intTenpo = 0 Or intTenpo = 99999 Then intTenpo = -1
            Return CSV出力画面.FncCSV書込(CommDB, strPath, "SETMF", lstCol, "TENPO, CD, GYO", mintInKaisya, intTenpo)
        End Function

        ''' <summary>The SETMF column behind one flag of mbln有効 (the Data fields in order; 2-4 are keys).</summary>
        Private Function Fnc列名(ByVal intFlag As Integer) As String
            Select Case intFlag
                Case 5 : Return "JAN"
                Case 6 : Return "KOSU"
                Case 7 : Return "DKINS"
                Case 8 : Return "UKINS"
                Case 9 : Return "DKIN"
                Case 10 : Return "UKIN"
            End Select
            Return ""
        End Function

    End Class

End Namespace
