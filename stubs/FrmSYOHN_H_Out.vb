' Stand-in for the maker's ordering master output dialog (another program).
' Called members only; written from the callers in src.
' The dialog and the CSV writer are shared with FrmSYOHN_Out (FrmSYOHN_Out.CSV出力画面).
Imports FrmSYOHN_Out

Namespace FrmSYOHN_H_Out

    ''' <summary>発注商品マスター (SYOHN_H) を CSV に出力する。</summary>
    Public Class mFrmSYOHN_H_Out
        Inherits Form

        Public mintInKaisya As Integer
        Public mintInTenpo As Integer
        Public CommDB As clsCommDB.mclsCommDB
        Public mblnIn有効() As Boolean
        Public mintInMaster As Integer
        Public mintInMode As Integer

        Private mobj画面 As CSV出力画面

        Public Sub New()
            mobj画面 = New CSV出力画面(Me, "発注商品マスター 出力", "SYOHN_H.csv", AddressOf Fnc出力)
        End Sub

        Private Sub mFrmSYOHN_H_Out_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            mobj画面.Subフォルダ表示(CommDB)
        End Sub

        Private Function Fnc出力(ByVal strPath As String) As Integer
            Dim lstCol As New List(Of String) From {"KAISYA", "TENPO", "CD"}
            Dim intTenpo As Integer = mintInTenpo

            CSV出力画面.Sub列追加(lstCol, mblnIn有効, AddressOf Fnc列名)
            ' 0 and 99999 (the master mode) stand for every store.
            If intTenpo = 0 Or intTenpo = 99999 Then intTenpo = -1
            Return CSV出力画面.FncCSV書込(CommDB, strPath, "SYOHN_H", lstCol, "TENPO, CD", mintInKaisya, intTenpo)
        End Function

        ''' <summary>The SYOHN_H column behind one flag of mbln有効 (2 and 3 are the keys).</summary>
        Private Function Fnc列名(ByVal intFlag As Integer) As String
            Select Case intFlag
                Case 4 : Return "HKUBN"
                Case 5 : Return "HATEN"
                Case 6 : Return "HALOT"
                Case 7 : Return "TZAIKO"
                Case 8 : Return "HATDATE"
                Case 9 : Return "ZHADATE"
            End Select
            Return ""
        End Function

    End Class

End Namespace
