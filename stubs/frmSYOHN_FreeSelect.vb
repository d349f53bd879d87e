' Stand-in for the maker's free product code dialog (another program).
' Called members only; written from the callers in src.
Imports System.Data.OracleClient
Imports frmSYOHN_SELECT

Namespace frmSYOHN_FreeSelect

    ''' <summary>
    ''' Lists unused in-store codes (13 digits, "2" first, valid check digit) that no product of the store
    ''' (mintInTENPO; 99999 = any store) holds, from the start typed in the box; OK hands back mlngOutSYOHN.
    ''' </summary>
    Public Class mFrmSYOHN_FreeSelect
        Inherits Form

        Public mintInKaisya As Integer
        Public CommDB As clsCommDB.mclsCommDB
        Public mblnMultiSelect As Boolean
        Public mintInTENPO As Integer
        Public mbln初期表示 As Boolean
        Public mblnOutFlag As Boolean
        Public mlngOutSYOHN As Long

        Private Const C_件数 As Integer = 100
        Private Const C_開始 As Long = 200000000000      ' the 12 data digits of the first in-store code
        Private Const C_終了 As Long = 299999999999
        Private mobj画面 As 一覧画面
        Private txt開始 As TextBox
        Private lvw As ListView

        Public Sub New()
            mobj画面 = New 一覧画面(Me, New Size(360, 480), AddressOf subList, AddressOf subOK)
            txt開始 = mobj画面.txt検索
            lvw = mobj画面.lvw
            lvw.Columns.Add("空き商品コード", 200)
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            mblnOutFlag = False
            mlngOutSYOHN = 0
            lvw.MultiSelect = mblnMultiSelect
            Text = "空き番号（" & If(mintInTENPO = 99999, "全店舗", "店舗 " & mintInTENPO) & "）　開始コードを入力"
            ' The list is computed, not read in bulk, so it is shown at once whatever mbln初期表示 says.
            subList()
            txt開始.Select()
        End Sub

        Private Sub subList()
            ' What is typed gives the leading digits of the start; the rest is filled with zeros.
            Dim lngStart As Long = C_開始
            Dim strStart As String = txt開始.Text.Trim()
            If strStart <> "" AndAlso strStart.All(Function(c) Char.IsDigit(c)) Then
                lngStart = Math.Max(CLng(Strings.Left(strStart, 12).PadRight(12, "0"c)), C_開始)
            End If

            Dim strSQL As String = "SELECT DISTINCT CD FROM SYOHN WHERE KAISYA = ? AND CD BETWEEN ? AND ?"
            Dim lstValues As New List(Of Object) From {mintInKaisya, lngStart * 10, C_終了 * 10 + 9}
            If mintInTENPO <> 99999 Then
                strSQL &= " AND TENPO = ?"
                lstValues.Add(mintInTENPO)
            End If
            Dim hshUsed As New HashSet(Of Long)
            For Each row As DataRow In CommDB.mcnnMate.Query(strSQL, lstValues.ToArray()).Rows
                hshUsed.Add(CLng(row("CD")))
            Next

            lvw.BeginUpdate()
            lvw.Items.Clear()
            Dim lngData As Long = lngStart
            Do While lvw.Items.Count < C_件数 AndAlso lngData <= C_終了
                Dim lngCD As Long = lngData * 10 + cls共通.mClsＪＡＮ管理.FncCheckDigit(lngData)
                If Not hshUsed.Contains(lngCD) Then lvw.Items.Add(New ListViewItem(lngCD.ToString()) With {.Tag = lngCD})
                lngData += 1
            Loop
            mobj画面.Sub一覧終了()
        End Sub

        Private Sub subOK()
            mlngOutSYOHN = CLng(lvw.SelectedItems(0).Tag)
            mblnOutFlag = True
            DialogResult = DialogResult.OK
        End Sub

    End Class

End Namespace
