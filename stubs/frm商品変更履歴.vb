' Stand-in for the maker's product change-history dialog (another program).
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace frm商品変更履歴

    ''' <summary>
    ''' Lists the product change history (SYOHNPR) of the stores intS_Tenpo..intE_Tenpo between the dates
    ''' (yyyyMMdd, editable at the top), of one terminal when intTNMTNO is not 0; OK hands back store and code.
    ''' </summary>
    Public Class mFrm商品変更履歴
        Inherits Form

        Public CommDB As clsCommDB.mclsCommDB
        Public intSyohnTenpoLock As Integer
        Public intMODE As Integer            ' 0: history search, 1: new-product search
        Public intS_Tenpo As Integer
        Public intE_Tenpo As Integer
        Public intS_Date As Integer
        Public intE_Date As Integer
        Public intTNMTNO As Integer
        Public blnOutFlag As Boolean
        Public intOut_Tenpo As Integer
        Public lngOut_JAN As Long

        Private txtS_Date As New TextBox With {.Width = 90, .MaxLength = 8}
        Private txtE_Date As New TextBox With {.Width = 90, .MaxLength = 8}
        Private lvw As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True,
                                          .HideSelection = False, .MultiSelect = False}
        Private btnOK As New Button With {.Text = "OK"}
        Private btnCancel As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel}

        Public Sub New()
            Size = New Size(860, 480)
            StartPosition = FormStartPosition.CenterParent
            Dim pnlDate As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30}
            pnlDate.Controls.AddRange({New Label With {.Text = "変更日:", .AutoSize = True, .Margin = New Padding(3, 6, 3, 0)},
                                       txtS_Date, New Label With {.Text = "～", .AutoSize = True, .Margin = New Padding(3, 6, 3, 0)}, txtE_Date})
            Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            pnl.Controls.AddRange({btnCancel, btnOK})
            Dim intWidth() As Integer = {45, 110, 180, 45, 75, 65, 45, 50, 65, 65, 75}
            Dim strHead() As String = {"店舗", "商品コード", "商品名", "区分", "変更日", "時刻", "端末", "担当者", "売単価", "原単価", "削除日"}
            For intIdx As Integer = 0 To strHead.Length - 1
                lvw.Columns.Add(strHead(intIdx), intWidth(intIdx))
            Next
            Controls.AddRange({lvw, pnlDate, pnl})
            lvw.BringToFront()
            AcceptButton = btnOK
            CancelButton = btnCancel
            AddHandler btnOK.Click, AddressOf btnOK_Click
            AddHandler lvw.DoubleClick, AddressOf btnOK_Click
            AddHandler txtS_Date.TextChanged, Sub() subList()
            AddHandler txtE_Date.TextChanged, Sub() subList()
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            blnOutFlag = False
            Text = "商品変更履歴" & If(intMODE = 1, "（新規商品検索）", "（履歴検索）") & "　店舗 " & fncTenpo(intS_Tenpo) & " ～ " & fncTenpo(intE_Tenpo)
            txtS_Date.Text = intS_Date.ToString()
            txtE_Date.Text = intE_Date.ToString()
            subList()
            lvw.Select()
        End Sub

        ''' <summary>Under the store lock every product is kept in store 0.</summary>
        Private Function fncTenpo(ByVal intTenpo As Integer) As Integer
            Return If(intSyohnTenpoLock = 1, 0, intTenpo)
        End Function

        Private Shared Function fncMode(ByVal intMode As Integer) As String
            Select Case intMode
                Case 1 : Return "新規"
                Case 2 : Return "変更"
                Case 3 : Return "削除"
                Case 4 : Return "復活"
            End Select
            Return intMode.ToString()
        End Function

        Private Sub subList()
            Dim intS As Integer, intE As Integer
            If Not Integer.TryParse(txtS_Date.Text, intS) OrElse Not Integer.TryParse(txtE_Date.Text, intE) Then Return
            Dim strSQL As String = "SELECT TENPO, CD, NM, MODE, YMD, HMS, TNMTNO, TANTO, UKINS, DKIN, DELDATE FROM SYOHNPR" &
                " WHERE KAISYA = ? AND TENPO BETWEEN ? AND ? AND YMD BETWEEN ? AND ?"
            Dim lstValues As New List(Of Object) From {CInt(Val(CommDB.Xml初期設定.Xml会社)), fncTenpo(intS_Tenpo), fncTenpo(intE_Tenpo), intS, intE}
            If intTNMTNO <> 0 Then
                strSQL &= " AND TNMTNO = ?"
                lstValues.Add(intTNMTNO)
            End If
            strSQL &= " ORDER BY YMD DESC, HMS DESC, SEQ DESC"

            lvw.BeginUpdate()
            lvw.Items.Clear()
            For Each row As DataRow In CommDB.mcnnMate.Query(strSQL, lstValues.ToArray()).Rows
                Dim itm As New ListViewItem(Convert.ToString(row("TENPO")))
                itm.SubItems.Add(Convert.ToString(row("CD")))
                itm.SubItems.Add(Convert.ToString(row("NM")))
                itm.SubItems.Add(fncMode(CInt(Val(Convert.ToString(row("MODE"))))))
                itm.SubItems.Add(Convert.ToString(row("YMD")))
                itm.SubItems.Add(Format(Val(Convert.ToString(row("HMS"))), "00:00:00"))
                itm.SubItems.Add(Convert.ToString(row("TNMTNO")))
                itm.SubItems.Add(Convert.ToString(row("TANTO")))
                itm.SubItems.Add(Format(Val(Convert.ToString(row("UKINS"))), "#,##0"))
                itm.SubItems.Add(Format(Val(Convert.ToString(row("DKIN"))), "#,##0.00"))
                itm.SubItems.Add(If(Val(Convert.ToString(row("DELDATE"))) = 0, "", Convert.ToString(row("DELDATE"))))
                itm.Tag = New KeyValuePair(Of Integer, Long)(CInt(row("TENPO")), CLng(row("CD")))
                lvw.Items.Add(itm)
            Next
            lvw.EndUpdate()
            If lvw.Items.Count > 0 Then lvw.Items(0).Selected = True
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs)
            If lvw.SelectedItems.Count = 0 Then Return
            Dim kvp As KeyValuePair(Of Integer, Long) = CType(lvw.SelectedItems(0).Tag, KeyValuePair(Of Integer, Long))
            intOut_Tenpo = kvp.Key
            lngOut_JAN = kvp.Value
            blnOutFlag = True
            DialogResult = DialogResult.OK
        End Sub

    End Class

End Namespace
