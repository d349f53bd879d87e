' Handles the goods form's cost tax classification field, the set-item grid and the shared text
' box focus events. The set grid is driven from the keyboard: Enter or Tab walks each row's
' columns, validating product codes against the JAN check and the product master. Home opens a
' product picker, Space toggles a row's delete box, and every change ends in SubＭrs計算 to recompute
' the totals. SubＭrs計算 also rebuilds glngSetJan, a snapshot of each row's code that KeyDown
' compares against before reloading a row from the master. The flags mblnChk_Cancel, mblnERR_On
' and mblnEnd are shared across these handlers and tell later focus handlers whether to skip
' lookups or keep focus.
Option Strict Off
Option Explicit On
Imports GrapeCity.Win.ElTabelle

Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Resolves the cost tax classification code to a rate and name, derives the tax-included cost
    ''' unit price, then copies the classification into the second and third cost fields so all
    ''' three match.
    ''' </summary>
    Private Sub txt税分類1_1_原価_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt税分類1_1_原価.LostFocus
        Dim objTax As cls共通.mclsTAX
        Dim decRitu As Decimal
        Dim decPrice As Decimal

        Dim strNM As String = ""

        ' Cleared here because subTextBox_GotFocus returns early while this flag is set.
        mblnERR_On = False

        '----確認キャンセル----
        If mblnChk_Cancel = True Then
        Else

            ' An empty or "0" code means no classification and is shown as a 0.00% rate with no
            ' name.
            If txt税分類1_1_原価.Text = Nothing Or txt税分類1_1_原価.Text = "0" Then
                lbl税率1_1_原価.Text = "0.00%"
                lbl税分類名称1_1_原価.Text = ""
            Else
                ' The lookup is made as of the system date, and Nothing is treated the same as
                ' code 0.
                Dim objTaxInfo_Requested As clsTAXMF.TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類1_1_原価.Text), gobjCommDB.mintSYSDATE)
                If objTaxInfo_Requested Is Nothing Then
                    lbl税率1_1_原価.Text = "0.00%"
                    lbl税分類名称1_1_原価.Text = ""
                Else
                    lbl税率1_1_原価.Text = Format(objTaxInfo_Requested.RITU, "0.00") & "%"
                    lbl税分類名称1_1_原価.Text = objTaxInfo_Requested.NM
                End If
            End If
        End If

        objTax = New cls共通.mclsTAX
        ' Thousands separators are stripped first; for example "1,234.50" becomes 1234.5.
        decPrice = CDec(Val(Replace(txt税抜原単価1.Text, ",", "")))
        ' The rate is parsed back out of the label, so "8.00%" yields 8.
        decRitu = CDec(lbl税率1_1_原価.Text.Replace(",", "").Replace("%", ""))
        ' When the purchase tax type is 2, the excluded price is copied unchanged; otherwise it is
        ' converted with 2 decimals and the gintHasuu rounding mode.
        If CInt(txt税区分仕入.Text) = 2 Then   '税抜変換
            txt税込原単価1.Text = txt税抜原単価1.Text

        Else
            decPrice = objTax.GetPriceWithTax(decPrice, decRitu, 2, gintHasuu)
            txt税込原単価1.Text = Format(decPrice, "#,##0.00")

        End If

        txt税分類2_1_原価.Text = txt税分類1_1_原価.Text
        lbl税率2_1_原価.Text = lbl税率1_1_原価.Text
        lbl税分類名称2_1_原価.Text = lbl税分類名称1_1_原価.Text

        txt税分類3_1_原価.Text = txt税分類1_1_原価.Text
        lbl税率3_1_原価.Text = lbl税率1_1_原価.Text
        lbl税分類名称3_1_原価.Text = lbl税分類名称1_1_原価.Text

        ' Resetting mblnChk_Cancel lets the next field's handlers perform their lookups again.
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub


    ''' <summary>
    ''' Enter and Tab move through the columns in the fixed order 行, 商品コード, 数量, 原単価, 売単価, 削除, then
    ''' the next row's 商品コード.
    ''' </summary>
    Private Sub mrsセット物一覧_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mrsセット物一覧.KeyDown
        Dim mrs As GrapeCity.Win.ElTabelle.MultiRowSheet = CType(sender, GrapeCity.Win.ElTabelle.MultiRowSheet)
        Dim i As Integer
        Dim lngINJAN As Long  '入力されたJoinCD
        Dim intMaxRow As Integer
        Dim intRow As Integer

        ' This is the 1-based number of the active row; for example, row index 4 gives 5, so a row
        ' added below it is labelled "6".
        intMaxRow = mrs.ActiveMRowIndex + 1

        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            Select Case mrs.ActiveCellKey
                Case "行"
                    mrs.ActiveCellKey = "商品コード"
                Case "商品コード"
                    lngINJAN = Val(mrs.ActiveCell.Value)

                    intRow = mrs.ActiveMRowIndex
                    gobjJAN管理.mlngInJAN = lngINJAN
                    ' On a failed JAN check the cell is reset to "0" and the key is not marked
                    ' handled.
                    If gobjJAN管理.fncＪＡＮ_Chk = False Then
                        mrs.ActiveCellKey = "商品コード"

                        gobjCommDB.FncGET_MSG(110, 34)
                        MsgBox(gobjCommDB.mstrMsg_1 & Format(lngINJAN, " #############0 ") & gobjCommDB.mstrMsg_2, MsgBoxStyle.OkOnly, "エラー")
                        mrs.ActiveCell.Text = "0"
                        Exit Sub
                    End If
                    ' A code of 0 counts as an empty row, so the lookup is skipped and the cursor
                    ' goes to 数量.
                    If Val(mrs.ActiveCell.Value) = 0 Then
                        Exit Select
                    Else
                        '重複チェック
                        For i = 0 To mrs.MaxMRows - 1
                            If i <> intRow Then
                                If lngINJAN = CLng(Val(mrsセット物一覧(i, "商品コード").Value)) Then
                                    gobjCommDB.FncGET_MSG(110, 85)
                                    MsgBox(gobjCommDB.mstrMsg_1 & Format(lngINJAN, " #############0 ") & gobjCommDB.mstrMsg_2, MsgBoxStyle.OkOnly, "エラー")
                                    Exit Select
                                End If
                            End If
                        Next
                        Dim clsSyohn As New clsSYOHN.mclsSYOHN
                        clsSyohn.mcnnMate = gobjCommDB.mcnnMate
                        clsSyohn.mobjcommDB = gobjCommDB

                        ' A one-element array carries the lookup key of company, store and code.
                        ReDim clsSyohn.mudtSYOHN(0)

                        clsSyohn.mudtSYOHN(0).mintKAISYA = gintIni会社
                        clsSyohn.mudtSYOHN(0).mintTENPO = Val(txt店舗.Text)
                        clsSyohn.mudtSYOHN(0).mlngCD = Val(mrs.ActiveCell.Text)

                        '2739 2019.06.19 修正に入るときは商品が存在していればよしとする
                        If lngINJAN <> glngSetJan(intRow) Then
                            If clsSyohn.fnc商品_get = True Then
                                ' A nonzero deletion date is treated as true, so a product marked
                                ' deleted is rejected.
                                If clsSyohn.mudtSYOHN(0).mintDELDATE Then

                                    mrs.ActiveCellKey = "商品コード"
                                    gobjCommDB.FncGET_MSG(110, 79)
                                    MsgBox(gobjCommDB.mstrMsg_1 & Format(clsSyohn.mudtSYOHN(0).mlngCD, " #############0 ") & gobjCommDB.mstrMsg_2, MsgBoxStyle.OkOnly, "エラー")
                                    mrs.ActiveCell.Text = "0"
                                    Exit Sub
                                End If

                                ' A newly chosen product starts at quantity 1 with the master's
                                ' cost and sale unit prices.
                                mrsセット物一覧(intRow, "商品名称").Text = clsSyohn.mudtSYOHN(0).mstrNM
                                mrsセット物一覧(intRow, "数量").Value = 1
                                mrsセット物一覧(intRow, "原単価").Value = clsSyohn.mudtSYOHN(0).mdecDKINS
                                mrsセット物一覧(intRow, "売単価").Value = clsSyohn.mudtSYOHN(0).mdecUKINS
                            Else
                                mrs.ActiveCellKey = "商品コード"
                                gobjCommDB.FncGET_MSG(110, 86)
                                MsgBox(gobjCommDB.mstrMsg_1 & Format(clsSyohn.mudtSYOHN(0).mlngCD, " #############0 ") & gobjCommDB.mstrMsg_2, MsgBoxStyle.OkOnly, "エラー")
                                mrs.ActiveCell.Text = "0"
                                Exit Select
                            End If
                        End If
                        clsSyohn = Nothing

                    End If

                    mrs.ActiveCellKey = "数量"
                    e.Handled = True
                Case "商品名称"
                    mrs.ActiveCellKey = "数量"
                    e.Handled = True
                ' Leaving each numeric column recomputes the totals so the difference labels stay
                ' current.
                Case "数量"
                    mrs.ActiveCellKey = "原単価"
                    e.Handled = True
                    Call SubＭrs計算()
                Case "原単価"
                    mrs.ActiveCellKey = "売単価"
                    e.Handled = True
                    Call SubＭrs計算()
                Case "売単価"
                    mrs.ActiveCellKey = "削除"
                    e.Handled = True
                    Call SubＭrs計算()
                ' From 削除 the cursor returns to 商品コード and moves down only when this row has a
                ' code; on the last row a new row is added and numbered first, so a blank row is
                ' never followed by another.
                Case "削除"
                    mrs.ActiveCellKey = "商品コード"
                    If CDec(mrsセット物一覧(mrs.ActiveMRowIndex, "商品コード").Value) <> 0 Then
                        If mrs.ActiveMRowIndex >= mrs.MaxMRows - 1 Then
                            mrs.MaxMRows += 1
                            mrsセット物一覧(mrs.ActiveMRowIndex + 1, "行").Text = Format(intMaxRow + 1, "#0")
                        End If
                        mrs.ActiveMRowIndex += 1
                    End If
                    e.Handled = True
                    Call SubＭrs計算()
            End Select

        ElseIf e.KeyCode = Keys.Space Then
            ' Space flips the check text, then moves the active cell away and back before
            ' recalculating, the same sequence the MouseClick handler uses.
            If mrs.ActiveCellKey = "削除" Then
                If mrs.ActiveCell.Text = "Unchecked" Then
                    mrs.ActiveCell.Text = "Checked"
                Else
                    mrs.ActiveCell.Text = "Unchecked"
                End If
                mrs.ActiveCellKey = "行"
                mrs.ActiveCellKey = "削除"
                Call SubＭrs計算()
            End If

        ' Homeキーで商品選択画面を起動
        ElseIf e.KeyCode = Keys.Home Then
            ' Home in the code column opens the picker in single-select mode, and mblnChk_Cancel
            ' is set so focus-loss handlers fired around the dialog skip their lookups.
            If mrs.ActiveCellKey = "商品コード" Then
                Dim objFrmSYOHN_SELECT As New frmSYOHN_SELECT.mFrmSYOHN_SELECT
                With objFrmSYOHN_SELECT
                    .mintInKaisya = gintIni会社
                    .mintInTENPO = Val(txt店舗.Text)
                    .mintSyohnTenpoLock = gintSyohnTenpoLock
                    mbln有効(0) = True
                    .CommDB = gobjCommDB
                    mblnChk_Cancel = True
                    .mblnMultiSelect = False '2018/02/01 20165 add

                    .ShowDialog()
                End With

                ' The picked code is validated as on the Enter path, but failures exit without
                ' resetting the cell, and the master is always read, whatever glngSetJan holds.
                If objFrmSYOHN_SELECT.mblnOutFlag = True Then
                    mrs.ActiveCell.Text = Format(objFrmSYOHN_SELECT.mudtOutSYOHN(0).lngCD, "#0")
                    objFrmSYOHN_SELECT.Dispose()
                    objFrmSYOHN_SELECT = Nothing

                    lngINJAN = Val(mrs.ActiveCell.Value)

                    intRow = mrs.ActiveMRowIndex
                    gobjJAN管理.mlngInJAN = lngINJAN
                    If gobjJAN管理.fncＪＡＮ_Chk = False Then
                        Exit Sub
                    End If
                    If Val(mrs.ActiveCell.Value) = 0 Then
                        Exit Sub
                    Else
                        '重複チェック
                        For i = 0 To mrs.MaxMRows - 1
                            If i <> intRow Then
                                If lngINJAN = CLng(Val(mrsセット物一覧(i, "商品コード").Value)) Then
                                    mrs.ActiveCellKey = "商品コード"
                                    gobjCommDB.FncGET_MSG(110, 85)
                                    MsgBox(gobjCommDB.mstrMsg_1 & Format(lngINJAN, " #############0 ") & gobjCommDB.mstrMsg_2, MsgBoxStyle.OkOnly, "エラー")
                                    Exit Sub
                                End If
                            End If
                        Next
                        Dim clsSyohn As New clsSYOHN.mclsSYOHN
                        clsSyohn.mcnnMate = gobjCommDB.mcnnMate
                        clsSyohn.mobjcommDB = gobjCommDB

                        ReDim clsSyohn.mudtSYOHN(0)

                        clsSyohn.mudtSYOHN(0).mintKAISYA = gintIni会社
                        clsSyohn.mudtSYOHN(0).mintTENPO = Val(txt店舗.Text)
                        clsSyohn.mudtSYOHN(0).mlngCD = Val(mrs.ActiveCell.Text)
                        If clsSyohn.fnc商品_get = True Then
                            If clsSyohn.mudtSYOHN(0).mintDELDATE Then
                                mrs.ActiveCellKey = "商品コード"
                                gobjCommDB.FncGET_MSG(110, 79)
                                MsgBox(gobjCommDB.mstrMsg_1 & Format(clsSyohn.mudtSYOHN(0).mlngCD, " #############0 ") & gobjCommDB.mstrMsg_2, MsgBoxStyle.OkOnly, "エラー")
                                Exit Sub
                            End If

                            mrsセット物一覧(intRow, "商品名称").Text = clsSyohn.mudtSYOHN(0).mstrNM
                            mrsセット物一覧(intRow, "数量").Value = 1
                            mrsセット物一覧(intRow, "原単価").Value = clsSyohn.mudtSYOHN(0).mdecDKINS
                            mrsセット物一覧(intRow, "売単価").Value = clsSyohn.mudtSYOHN(0).mdecUKINS
                        Else
                            mrs.ActiveCellKey = "商品コード"
                            gobjCommDB.FncGET_MSG(110, 86)
                            MsgBox(gobjCommDB.mstrMsg_1 & Format(clsSyohn.mudtSYOHN(0).mlngCD, " #############0 ") & gobjCommDB.mstrMsg_2, MsgBoxStyle.OkOnly, "エラー")
                            Exit Sub
                        End If
                        clsSyohn = Nothing

                    End If
                    mrs.ActiveCellKey = "数量"
                    e.Handled = True
                Else
                    ' A cancelled picker still consumes the Home key.
                    objFrmSYOHN_SELECT.Dispose()
                    objFrmSYOHN_SELECT = Nothing
                    e.Handled = True
                End If
            End If
        End If
        mrs = Nothing
    End Sub

    ''' <summary>
    ''' Totals the non-deleted rows and compares them with the product's own tax-included cost and
    ''' sale price; the difference labels show set totals minus product price.
    ''' </summary>
    Private Sub SubＭrs計算()
        Dim decKG単価入力_1 As Decimal
        Dim curKg単価入力_1 As Decimal
        Dim decバラ数 As Decimal
        Dim decAMOUNT As Decimal
        Dim decUAMOUNT As Decimal
        Dim i As Integer

        decAMOUNT = 0
        decUAMOUNT = 0

        ' The cost is shown to 2 decimals and the sale price to whole units; for example, a sale
        ' price of 1234.6 is shown as "1,235".
        lbl商品原価.Text = Format(CDec(txt税込原単価1.Text), "\\#,##0.00")
        lbl商品売価.Text = Format(CDec(txt税込売単価1.Text), "\\#,##0")

        ' Both values are read back from the formatted labels, so the sale price is compared after
        ' rounding; curKg単価入力_1 holds the sale price and decKG単価入力_1 the cost.
        curKg単価入力_1 = CDec(lbl商品売価.Text)
        decKG単価入力_1 = CDec(lbl商品原価.Text)

        txt数量計.Text = "0"
        txt原価計.Text = "0"
        txt売価計.Text = "0"

        With mrsセット物一覧
            ' The array is emptied and then grown by one per row, so it ends with one code per
            ' grid row, deleted rows included.
            ReDim glngSetJan(-1)
            For i = 0 To .MaxMRows - 1
                ReDim Preserve glngSetJan(i)
                glngSetJan(i) = mrsセット物一覧(i, "商品コード").Value
                ' Only unchecked rows count; for example, rows with qty 2, cost 100, sale 150 and
                ' qty 1, cost 50, sale 80 give quantity 3, cost 250 and sale 380.
                If mrsセット物一覧(i, "削除").Text = "Unchecked" Then
                    decバラ数 = decバラ数 + CDec(mrsセット物一覧(i, "数量").Value)
                    decAMOUNT = decAMOUNT + (CDec(mrsセット物一覧(i, "原単価").Value) * CDec(mrsセット物一覧(i, "数量").Value))
                    decUAMOUNT = decUAMOUNT + (CDec(mrsセット物一覧(i, "売単価").Value) * CDec(mrsセット物一覧(i, "数量").Value))
                End If
            Next
        End With

        txt数量計.Text = Format(decバラ数, "#,##0")
        txt原価計.Text = Format(decAMOUNT, "\\#,##0.00")
        txt売価計.Text = Format(decUAMOUNT, "\\#,##0")

        lbl原価差.Text = Format(decAMOUNT - decKG単価入力_1, "\\#,##0.00")
        lbl売価差.Text = Format(decUAMOUNT - curKg単価入力_1, "\\#,##0")

    End Sub

    ''' <summary>
    ''' Clicking the delete column recalculates so the totals follow the toggled box.
    ''' </summary>
    Private Sub mrsセット物一覧_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mrsセット物一覧.MouseClick
        Dim mrs As GrapeCity.Win.ElTabelle.MultiRowSheet = CType(sender, GrapeCity.Win.ElTabelle.MultiRowSheet)

        If mrs.ActiveCellKey = "削除" Then
            mrs.ActiveCellKey = "行"
            mrs.ActiveCellKey = "削除"
            Call SubＭrs計算()
        End If
        mrs = Nothing
    End Sub

    ''' <summary>
    ''' A shared leave handler for the form's text boxes, with each box's Tag indexing mudt項目Data;
    ''' it runs the field's lookup, rejects quotes and commas in the name fields, and switches tab
    ''' page after each page's last field.
    ''' </summary>
    Private Sub subTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Records the control that is receiving focus.
        mconCONTROL = Me.ActiveControl
        CType(sender, TextBox).SelectionLength = 0
        If Tab商品.Enabled = False Then
            Exit Sub
        End If
        If NnsTextBox.NnsTextBox.NnsExitCheckSh = False Then
            Exit Sub
        End If

        ' Only fields whose mintHome is nonzero have a lookup, and a Tag not listed in the Select
        ' runs nothing.
        If mudt項目Data(CInt(CType(sender, TextBox).Tag)).mintHome <> 0 Then
            Select Case CInt(CType(sender, TextBox).Tag)
                Case 11
                    txtクラス_LostFocus(sender, e)
                Case 12
                    txt部門_LostFocus(sender, e)
                Case 13
                    txtメーカー_LostFocus(sender, e)
                Case 20
                    txtミックスマッチ_LostFocus(sender, e)
                Case 27
                    txt担当者_LostFocus(sender, e)
                Case 22
                    txt酒級_LostFocus(sender, e)
                Case 26
                    txt単位_LostFocus(sender, e)
                Case 29
                    txt仕入先１_LostFocus(sender, e)
                Case 40
                    txt仕入先２_LostFocus(sender, e)
                Case 47
                    txt仕入先３_LostFocus(sender, e)
                Case 72
                    txtカラー番号_LostFocus(sender, e)
                Case 73
                    txtサイズ番号_LostFocus(sender, e)
                Case 74
                    txt季節番号_LostFocus(sender, e)
                Case 90
                    txt品番区分2_LostFocus(sender, e)
            End Select
        End If

        Dim strMsg As String
        Dim txtTarget As TextBox = CType(sender, TextBox)
        strMsg = ""
        ' An apostrophe or comma in the product name or kana sets mblnERR_On, which stops this
        ' handler and makes the next GotFocus keep focus here.
        If (txtTarget.Name = "txt商品名" Or txtTarget.Name = "txtカナ") AndAlso txtTarget.Text.Length > 0 AndAlso (-1 < txtTarget.Text.IndexOf("'"c) Or -1 < txtTarget.Text.IndexOf(","c)) Then
            mblnERR_On = True
            strMsg = "入力した文字に '（上カンマ）又は　,（下カンマ）があります。" & vbCrLf & "これらは使用出来ません。"
            MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtTarget.Focus()
        End If

        If mblnERR_On = True Then
            Exit Sub
        End If

        ' mblnChk_Cancel stays set during the page switch so handlers fired by the focus change
        ' skip their lookups; it is cleared at the end.
        mblnChk_Cancel = True
        Select Case CType(sender, TextBox).TabIndex
            ' TabIndex is matched against each page's last field, and a value of 0 disables the
            ' jump; if two indices are equal, the first Case listed wins.
            Case mintLastFieldOfMain
                If mintLastFieldOfMain <> 0 Then
                    Tab商品.SelectedIndex = 1
                End If
            Case mintLastFieldOfHatyu
                ' The set page is entered only for set type 1 when that page has a last field;
                ' otherwise the jump goes to the etc page if one is configured.
                If CInt(Val(txtセット物区分.Text)) = 1 And Not (mintLastFieldOfSetmf = 0) Then
                    Tab商品.SelectedIndex = 2
                    mblnChk_Cancel = True
                    mrsセット物一覧.Focus()
                ElseIf mintLastFieldOfEtc <> 0 Then
                    Tab商品.SelectedIndex = 3
                End If
            Case mintLastFieldOfSetmf
                Tab商品.SelectedIndex = 3
            ' Leaving the last field of the etc page wraps to the first page and focuses the
            ' control after the tab strip.
            Case mintLastFieldOfEtc
                mblnChk_Cancel = True
                Tab商品.SelectedIndex = 0
                mblnChk_Cancel = True
                Me.SelectNextControl(Tab商品, True, True, True, True)
        End Select
        mblnChk_Cancel = False
        mblnReturn = False
    End Sub

    Private Sub subTextBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    ''' <summary>
    ''' Clears the selection so the box does not stay highlighted.
    ''' </summary>
    Private Sub subTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, TextBox).SelectionLength = 0
    End Sub

    Private Sub subTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' While an error is pending, focus stays where the Leave handler put it.
        If mblnERR_On = True Then
            Exit Sub
        End If

        Dim intTag As Integer = CInt(CType(sender, TextBox).Tag)
        ' Fields with mintTabStop 0 are skipped by moving on to the next control; other fields
        ' show their mstrMemo1 text through CntFP.
        If mudt項目Data(intTag).mintTabStop = 0 Then
            mblnChk_Cancel = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Else
            mblnEnd = False
            CntFP.mcntFPstrMsg = mudt項目Data(intTag).mstrMemo1
            CntFP.cntsubFP_Disp(5)
        End If
    End Sub

End Class
