' Stand-in for the maker's product detail change program MT1299.
' Called members only; written from the callers in src.

Namespace MT1299

    ''' <summary>
    ''' Shows the product handed over and the store's products with the same part number (HINBAN), with
    ''' their colour, size and season, registered between intS_Date and intE_Date. Nothing is handed back.
    ''' </summary>
    Public Class mFrmMT1299
        Inherits Form

        Public blnMT1210_In As Boolean
        Public intTENPO As Integer
        Public lngJAN As Long
        Public intBUMON As Integer
        Public intMAKER As Integer
        Public strHINBAN As String = ""
        Public intCOLOR As Integer
        Public intSIZE As Integer
        Public intKISETU As Integer
        Public strCOLOR As String = ""
        Public strSIZE As String = ""
        Public intS_Date As Integer
        Public intE_Date As Integer

        Private lblHead As New Label With {.Dock = DockStyle.Top, .Height = 40}
        Private lvw As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True,
                                          .HideSelection = False, .MultiSelect = False}
        Private btnClose As New Button With {.Text = "閉じる", .DialogResult = DialogResult.Cancel}

        Public Sub New()
            Text = "商品明細変更"
            Size = New Size(720, 420)
            StartPosition = FormStartPosition.CenterParent
            Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            pnl.Controls.Add(btnClose)
            For Each str As String In {"商品コード", "商品名", "カラー番号", "カラー", "サイズ番号", "サイズ", "季節", "登録日"}
                lvw.Columns.Add(str, If(str = "商品名", 180, If(str = "商品コード", 110, 65)))
            Next
            Controls.AddRange({lvw, lblHead, pnl})
            lvw.BringToFront()
            AcceptButton = btnClose
            CancelButton = btnClose
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            lblHead.Text = "店舗 " & intTENPO & "  商品 " & lngJAN & "  部門 " & intBUMON & "  メーカー " & intMAKER &
                "  品番 " & strHINBAN & vbCrLf & "カラー " & intCOLOR & " " & strCOLOR & "  サイズ " & intSIZE & " " & strSIZE &
                "  季節 " & intKISETU
            Dim objCmn As clsCommDB.mclsCommDB = fncOpen()
            If objCmn Is Nothing Then
                lblHead.Text &= "   （データベースに接続できませんでした）"
                Return
            End If
            ' Without a part number only the product itself belongs to the group.
            Dim strSQL As String = "SELECT CD, NM, COLONO, COLOR, SIZENO, SSIZE, KISETU, SETDATE FROM SYOHN" &
                " WHERE KAISYA = ? AND TENPO = ? AND (CD = ? OR (? <> '' AND HINBAN = ? AND SETDATE BETWEEN ? AND ?))" &
                " ORDER BY COLONO, SIZENO, CD"
            Dim dtb As DataTable = objCmn.mcnnMate.Query(strSQL, CInt(Val(objCmn.Xml初期設定.Xml会社)), intTENPO, lngJAN,
                                                         strHINBAN, strHINBAN, intS_Date, intE_Date)
            objCmn.mcnnMate.Close()
            For Each row As DataRow In dtb.Rows
                Dim itm As New ListViewItem(Convert.ToString(row("CD")))
                For Each strCol As String In {"NM", "COLONO", "COLOR", "SIZENO", "SSIZE", "KISETU", "SETDATE"}
                    itm.SubItems.Add(Convert.ToString(row(strCol)))
                Next
                If CLng(row("CD")) = lngJAN Then itm.Selected = True
                lvw.Items.Add(itm)
            Next
        End Sub

        ''' <summary>
        ''' MT1299 is a program of its own and is handed no connection: like every program of the maker it
        ''' starts its own database object from the terminal settings, and closes it once the list is read.
        ''' </summary>
        Private Function fncOpen() As clsCommDB.mclsCommDB
            Dim objCmn As New clsCommDB.mclsCommDB
            objCmn.mstrPATH = Application.StartupPath
            objCmn.mstrPGMID = "MT1299"
            objCmn.mbln起動終了No_Log = blnMT1210_In       ' opened from MT1210: no start entry of its own
            If Not objCmn.pfc共通開始() Then Return Nothing
            If objCmn.mcnnMate.State <> ConnectionState.Open AndAlso Not objCmn.pfcDBOpen() Then Return Nothing
            Return objCmn
        End Function

    End Class

End Namespace
