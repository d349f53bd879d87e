' Stand-in for the maker's master picker dialog (another program).
' Called members only; written from the callers in src.
Imports System.Data.OracleClient
Imports frmSYOHN_SELECT

Namespace frmMASTER_GET

    ''' <summary>
    ''' Lists one master (mintInMaster; for 13 the small names of main code mintInMasterSub), narrowed by the
    ''' code conditions and by what is typed; OK hands back the chosen code.
    ''' </summary>
    Public Class mfrmMASTER_GET
        Inherits Form

        Public mobjCmn As clsCommDB.mclsCommDB
        Public mcnnMate As OracleConnection
        Public mintInKaisya As Integer
        Public mintInMaster As Integer
        Public mintInMasterSub As Integer
        Public mblnInCond1_Flag As Boolean
        Public mstrInCond1_Name As String = ""
        Public mlngInCond1_From As Long
        Public mlngInCond1_To As Long
        Public mblnInCond2_Flag As Boolean
        Public mstrInCond2_Name As String = ""
        Public mlngInCond2_From As Long
        Public mlngInCond2_To As Long
        ' Display order per master (0 = by code, else by name).
        Public intDispSort_03 As Integer
        Public intDispSort_04 As Integer
        Public intDispSort_05 As Integer
        Public intDispSort_06 As Integer
        Public intDispSort_07 As Integer
        Public intDispSort_08 As Integer
        Public intDispSort_09 As Integer
        Public intDispSort_10 As Integer
        Public intDispSort_14 As Integer
        Public intDispSort_22 As Integer
        Public intDispSort_23 As Integer
        Public intDispSort_1303 As Integer
        Public intDispSort_1306 As Integer
        Public intDispSort_1308 As Integer
        Public mblnOutFlag As Boolean
        Public mlngOutCD As Long

        Private lblCond As New Label With {.Dock = DockStyle.Top, .Height = 20}
        Private mobj画面 As 一覧画面
        Private txt検索 As TextBox
        Private lvw As ListView

        ''' <summary>This picker's own version: 2.0 and later take the display order settings (frmMT1210.CodeEntry.vb, subHome_Key_Down).</summary>
        Public Shadows ReadOnly Property ProductVersion As String
            Get
                ' The version is fixed in this stub, whereas Control.ProductVersion, which this
                ' property shadows, reads the product version of the assembly that holds the form.
                ' Because the member is Shadows, a caller that holds the dialog as a Form still
                ' gets that assembly-based value, not this one.
                Return "2.0.0.0"
            End Get
        End Property

        Public Sub New()
            Text = "マスター検索"
            mobj画面 = New 一覧画面(Me, New Size(480, 450), AddressOf subList, AddressOf subOK)
            txt検索 = mobj画面.txt検索
            lvw = mobj画面.lvw
            lvw.MultiSelect = False
            lvw.Columns.Add("コード", 120)
            lvw.Columns.Add("名称", 320)
            ' Added last, it is docked first: above the search box.
            Controls.Add(lblCond)
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            mblnOutFlag = False
            mlngOutCD = 0
            Text = fncMasterName() & " 検索"
            lblCond.Text = ""
            If mblnInCond1_Flag Then lblCond.Text = mstrInCond1_Name & " " & mlngInCond1_From & " ～ " & mlngInCond1_To
            If mblnInCond2_Flag Then lblCond.Text &= "   " & mstrInCond2_Name & " " & mlngInCond2_From & " ～ " & mlngInCond2_To
            lblCond.Visible = (lblCond.Text <> "")
            subList()
            txt検索.Select()
        End Sub

        Private Function fncMasterName() As String
            Select Case mintInMaster
                Case 3 : Return "店舗"
                Case 5 : Return "部門"
                Case 6 : Return "部門（分類）"
                Case 8 : Return "仕入先"
                Case 9 : Return "メーカー"
                Case 10 : Return "商品"
                Case 13 : Return "名称"
                Case 14 : Return "担当者"
                Case 18 : Return "ミックスマッチ"
                Case 23 : Return "クラス"
            End Select
            Return "マスター"
        End Function

        ''' <summary>The display order setting that belongs to the master.</summary>
        Private Function fncDispSort() As Integer
            Select Case mintInMaster
                Case 3 : Return intDispSort_03
                Case 5 : Return intDispSort_05
                Case 6 : Return intDispSort_06
                Case 8 : Return intDispSort_08
                Case 9 : Return intDispSort_09
                Case 10 : Return intDispSort_10
                Case 14 : Return intDispSort_14
                Case 23 : Return intDispSort_23
                Case 13
                    Select Case mintInMasterSub
                        Case 3 : Return intDispSort_1303
                        Case 6 : Return intDispSort_1306
                        Case 8 : Return intDispSort_1308
                    End Select
            End Select
            Return 0
        End Function

        ''' <summary>Fills the list from the master table: code and name, every condition as a parameter.</summary>
        Private Sub subList()
            Dim strSQL As String
            Dim lstValues As New List(Of Object) From {mintInKaisya}
            Select Case mintInMaster
                Case 3 : strSQL = "SELECT CD, NM FROM TENPO WHERE KAISYA = ?"
                Case 5, 6 : strSQL = "SELECT CD, NM FROM BUMON WHERE KAISYA = ?"
                Case 8 : strSQL = "SELECT CD, NM FROM SIIRE WHERE KAISYA = ?"
                Case 9 : strSQL = "SELECT CD, NM FROM MAKER WHERE KAISYA = ?"
                Case 10 : strSQL = "SELECT CD, MIN(NM) AS NM FROM SYOHN WHERE KAISYA = ?"
                Case 13
                    strSQL = "SELECT SUB AS CD, NM FROM SNAME WHERE KAISYA = ? AND MAIN = ?"
                    lstValues.Add(mintInMasterSub)
                Case 14 : strSQL = "SELECT CD, NM FROM TANTO WHERE KAISYA = ?"
                Case 18
                    ' Condition 1 holds the store: it is part of the mix-match key, so it always applies.
                    strSQL = "SELECT CD, NM FROM MIXMT WHERE KAISYA = ? AND TENPO BETWEEN ? AND ?"
                    lstValues.Add(mlngInCond1_From)
                    lstValues.Add(mlngInCond1_To)
                Case 23 : strSQL = "SELECT CD, NM FROM CLASS WHERE KAISYA = ?"
                Case Else
                    lvw.Items.Clear()
                    Return
            End Select
            Dim strCD As String = If(mintInMaster = 13, "SUB", "CD")
            If mblnInCond1_Flag AndAlso mintInMaster <> 18 Then
                strSQL &= " AND " & strCD & " BETWEEN ? AND ?"
                lstValues.Add(mlngInCond1_From)
                lstValues.Add(mlngInCond1_To)
            End If
            If mblnInCond2_Flag Then
                strSQL &= " AND " & strCD & " BETWEEN ? AND ?"
                lstValues.Add(mlngInCond2_From)
                lstValues.Add(mlngInCond2_To)
            End If
            Dim strFind As String = txt検索.Text.Trim()
            If strFind <> "" Then
                strSQL &= " AND (CAST(" & strCD & " AS TEXT) LIKE ? OR NM LIKE ?)"
                lstValues.Add(strFind & "%")
                lstValues.Add("%" & strFind & "%")
            End If
            If mintInMaster = 10 Then strSQL &= " GROUP BY CD"
            strSQL &= If(fncDispSort() = 0, " ORDER BY CD", " ORDER BY NM, CD")

            Dim cnn As OracleConnection = If(mcnnMate, mobjCmn.mcnnMate)
            Dim dtb As DataTable = cnn.Query(strSQL, lstValues.ToArray())
            lvw.BeginUpdate()
            lvw.Items.Clear()
            For Each row As DataRow In dtb.Rows
                Dim itm As New ListViewItem(CLng(row("CD")).ToString())
                itm.SubItems.Add(Convert.ToString(row("NM")))
                itm.Tag = CLng(row("CD"))
                lvw.Items.Add(itm)
            Next
            mobj画面.Sub一覧終了()
        End Sub

        Private Sub subOK()
            mlngOutCD = CLng(lvw.SelectedItems(0).Tag)
            mblnOutFlag = True
            DialogResult = DialogResult.OK
        End Sub

    End Class

End Namespace
