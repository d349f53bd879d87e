' Stand-in for the maker's product search dialog (another program).
' Called members only; written from the callers in src.
' 一覧画面 at the end is the frame shared by the three picker stand-ins (frmSYOHN_SELECT,
' frmMASTER_GET, frmSYOHN_FreeSelect): a box to type in, the list under it and OK/キャンセル.
Imports System.Data.OracleClient

Namespace frmSYOHN_SELECT

    ''' <summary>
    ''' Lists the products of one store (mintInTENPO; 99999 = every store, store 0 under the store lock),
    ''' narrowed by code or name as typed; OK hands back the chosen rows in mudtOutSYOHN.
    ''' </summary>
    Public Class mFrmSYOHN_SELECT
        Inherits Form

        Public Structure OutSYOHN
            Public intTENPO As Integer
            Public lngCD As Long
            Public strTenpo As String
            Public strNM As String
        End Structure

        Public mintInKaisya As Integer
        Public CommDB As clsCommDB.mclsCommDB
        Public mblnMultiSelect As Boolean
        Public mintInTENPO As Integer
        Public mintSyohnTenpoLock As Integer
        Public mbln初期表示 As Boolean
        Public mblnOutFlag As Boolean
        Public mudtOutSYOHN() As OutSYOHN = New OutSYOHN(0) {}

        Private Const C_最大件数 As Integer = 500
        Private mobj画面 As 一覧画面
        Private txt検索 As TextBox
        Private lvw As ListView

        Public Sub New()
            Text = "商品検索"
            mudtOutSYOHN(0).strTenpo = ""
            mudtOutSYOHN(0).strNM = ""
            mobj画面 = New 一覧画面(Me, New Size(640, 480), AddressOf subList, AddressOf subOK)
            txt検索 = mobj画面.txt検索
            lvw = mobj画面.lvw
            lvw.Columns.Add("店舗", 50)
            lvw.Columns.Add("商品コード", 130)
            lvw.Columns.Add("商品名", 260)
            lvw.Columns.Add("売単価", 80, HorizontalAlignment.Right)
            lvw.Columns.Add("削除日", 80)
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            mblnOutFlag = False
            lvw.MultiSelect = mblnMultiSelect
            Text = "商品検索（" & If(fncTenpo() = 99999, "全店舗", "店舗 " & fncTenpo()) & "）　コード・名称を入力"
            If mbln初期表示 Then subList()
            txt検索.Select()
        End Sub

        Private Function fncTenpo() As Integer
            If mintSyohnTenpoLock = 1 Then Return 0
            Return mintInTENPO
        End Function

        Private Sub subList()
            Dim strSQL As String = "SELECT S.TENPO, S.CD, S.NM, S.UKINS, S.DELDATE, IFNULL(T.NM, '') AS TNM FROM SYOHN S" &
                " LEFT JOIN TENPO T ON T.KAISYA = S.KAISYA AND T.CD = S.TENPO WHERE S.KAISYA = ?"
            Dim lstValues As New List(Of Object) From {mintInKaisya}
            If fncTenpo() <> 99999 Then
                strSQL &= " AND S.TENPO = ?"
                lstValues.Add(fncTenpo())
            End If
            Dim strFind As String = txt検索.Text.Trim()
            If strFind <> "" Then
                strSQL &= " AND (CAST(S.CD AS TEXT) LIKE ? OR S.NM LIKE ? OR S.KANA LIKE ?)"
                lstValues.Add(strFind & "%")
                lstValues.Add("%" & strFind & "%")
                lstValues.Add("%" & strFind & "%")
            End If
            strSQL &= " ORDER BY S.CD, S.TENPO LIMIT " & C_最大件数

            Dim dtb As DataTable = CommDB.mcnnMate.Query(strSQL, lstValues.ToArray())
            lvw.BeginUpdate()
            lvw.Items.Clear()
            For Each row As DataRow In dtb.Rows
                Dim udt As New OutSYOHN With {.intTENPO = CInt(row("TENPO")), .lngCD = CLng(row("CD")),
                                              .strTenpo = Convert.ToString(row("TNM")), .strNM = Convert.ToString(row("NM"))}
                Dim itm As New ListViewItem(udt.intTENPO.ToString())
                itm.SubItems.Add(udt.lngCD.ToString())
                itm.SubItems.Add(udt.strNM)
                itm.SubItems.Add(Format(Val(Convert.ToString(row("UKINS"))), "#,##0"))
                itm.SubItems.Add(If(Val(Convert.ToString(row("DELDATE"))) = 0, "", Convert.ToString(row("DELDATE"))))
                itm.Tag = udt
                lvw.Items.Add(itm)
            Next
            mobj画面.Sub一覧終了()
        End Sub

        Private Sub subOK()
            Dim udtOut(lvw.SelectedItems.Count - 1) As OutSYOHN
            For intIdx As Integer = 0 To lvw.SelectedItems.Count - 1
                udtOut(intIdx) = CType(lvw.SelectedItems(intIdx).Tag, OutSYOHN)
            Next
            mudtOutSYOHN = udtOut
            mblnOutFlag = True
            DialogResult = DialogResult.OK
        End Sub

    End Class

    ''' <summary>
    ''' The frame of a picker: txt検索 on top, lvw under it, OK and キャンセル at the bottom. Typing runs
    ''' subList again, Down goes into the list, and OK or a double click runs subOK when a row is selected.
    ''' </summary>
    Friend Class 一覧画面
        Friend txt検索 As New TextBox With {.Dock = DockStyle.Top}
        Friend lvw As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True,
                                         .HideSelection = False}
        Private btnOK As New Button With {.Text = "OK"}
        Private btnCancel As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel}

        Friend Sub New(ByVal frm As Form, ByVal size As Size, ByVal subList As Action, ByVal subOK As Action)
            frm.Size = size
            frm.StartPosition = FormStartPosition.CenterParent
            Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            pnl.Controls.AddRange({btnCancel, btnOK})
            frm.Controls.AddRange({lvw, txt検索, pnl})
            lvw.BringToFront()
            frm.AcceptButton = btnOK
            frm.CancelButton = btnCancel
            Dim subPick As EventHandler = Sub(sender, e)
                                              If lvw.SelectedItems.Count > 0 Then subOK()
                                          End Sub
            AddHandler btnOK.Click, subPick
            AddHandler lvw.DoubleClick, subPick
            AddHandler txt検索.TextChanged, Sub() subList()
            AddHandler txt検索.KeyDown, AddressOf txt検索_KeyDown
        End Sub

        ''' <summary>Ends a refill of lvw (begun with BeginUpdate) and selects its first row.</summary>
        Friend Sub Sub一覧終了()
            lvw.EndUpdate()
            If lvw.Items.Count > 0 Then lvw.Items(0).Selected = True
        End Sub

        Private Sub txt検索_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Down AndAlso lvw.Items.Count > 0 Then
                lvw.Select()
                e.Handled = True
            End If
        End Sub
    End Class

End Namespace
