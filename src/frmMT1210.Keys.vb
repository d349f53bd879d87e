' Handles the form's startup, shutdown and keyboard dispatch. The Shown handler initialises the
' database and removes tab pages according to settings. It picks one of two price panels, binds
' every input text box into the cntTextBox array, attaches shared focus and click handlers, and
' then chooses where input starts. Key-down events become function-key numbers for CntFP, and
' CntFP's cntFkey_Down event is dispatched in CntFP_cntFkey_Down, which switches processing mode,
' opens reference dialogs or runs fnc実行処理. mblnChk_Cancel is raised before focus moves made from
' code and is cleared by subTANTO_Get, while mblnERR_On carries a failed operator check forward to
' the next F12 press.
Option Strict On
Option Explicit On
Imports System.Data.OracleClient
Imports MT1299
Imports GrapeCity.Win.MultiRow

Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form

#Region " 当モジュールの共通変数定義 "

#End Region

#Region " 当モジュールの共通関数定義 "


#End Region

#Region " Form Load処理 "

    ''' <summary>
    ''' Order matters here: fncInitDB must succeed before any control is bound, cntTextBox must be
    ''' filled before handlers are attached, and the operator code in header slot 8 must be positive
    ''' before FrmKey is enabled.
    ''' </summary>
    Private Sub FrmMt1210_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Dim intCnt As Integer
        Dim strError_1 As String = ""

        CntFP.mcntFPstrMsg = " 初期情報を取得中・・・  しばらくお待ち下さい"
        CntFP.cntsubFP_Disp(5)

        ' A non-empty string from fncInitDB is an error text; the form shows it and closes before
        ' any control is bound or any handler is attached.
        strError_1 = fncInitDB()
        If strError_1 <> "" Then
            MessageBox.Show(strError_1, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Exit Sub
        End If

        chkUseLabel.Visible = gblnUseLabel

        '環境変数で表示するページを設定
        If gintIniMATE = 2 Then

            ' Index 2 is removed before index 1 so the second removal still hits the intended
            ' page; removing index 1 first would shift the old page 2 down to index 1 and the
            ' wrong page would go.
            If gintSSTabセット物 = 0 Then
                Tab商品.TabPages.RemoveAt(2)
            End If
            If gintSSTab発注 = 0 Then
                Tab商品.TabPages.RemoveAt(1)
            End If

            Dim mSize As New Size
            mSize = Tab商品.ItemSize
            ' Tab headers share a 1016-pixel width by integer division. For example, three
            ' remaining pages give 1016 \ 3 = 338 each, and the remainder is dropped.
            mSize.Width = 1016 \ Tab商品.TabPages.Count
            Tab商品.ItemSize = mSize
            mSize = Nothing

        End If

        '複数消費税率かどうか
        If gintMultiTax = 0 Then
            'ラベル9G
            PnlMulti_0.Top = 256
            PnlMulti_0.Left = 5

            ' With a single tax rate, the price-setting tab is removed and panel 0 is used; panel
            ' 1 is both hidden and disabled.
            Tab商品.TabPages.Remove(tab価格設定)

            PnlMulti_0.Visible = True
            PnlMulti_0.Enabled = True
            PnlMulti_1.Visible = False
            PnlMulti_1.Enabled = False
        Else
            'ドングリもどき？
            PnlMulti_1.Top = 256
            ' The multi-rate layout puts panel 1 at the same top, 14 pixels further right than
            ' panel 0, and keeps the price-setting tab.
            PnlMulti_1.Left = 19

            PnlMulti_0.Visible = False
            PnlMulti_0.Enabled = False
            PnlMulti_1.Visible = True
            PnlMulti_1.Enabled = True
        End If

        Call Me.Refresh()

        ' cntTextBox maps item numbers to text boxes, and the same numbers index mudt項目Data. For
        ' example, item 2 is txt店舗 and item 3 is txt商品, whose memo texts become the startup status
        ' message, and item 6 is txt削除日, whose tab stop the mode switch sets.
        cntTextBox(2) = Me.txt店舗
        cntTextBox(3) = Me.txt商品
        cntTextBox(4) = Me.txt登録日
        cntTextBox(5) = Me.txt最終買上日
        cntTextBox(6) = Me.txt削除日
        cntTextBox(7) = Me.txtサブ商品
        cntTextBox(8) = Me.txt商品名
        cntTextBox(9) = Me.txtカナ
        cntTextBox(10) = Me.txt規格
        cntTextBox(11) = Me.txtクラス
        cntTextBox(12) = Me.txt部門
        cntTextBox(13) = Me.txtメーカー
        cntTextBox(14) = Me.txt定価
        cntTextBox(C_移動平均原価) = Me.txt移動平均原価
        cntTextBox(16) = Me.txt税区分売上
        cntTextBox(17) = Me.txt税区分仕入

        cntTextBox(18) = Me.txt委託区分
        cntTextBox(19) = Me.txtセット物区分
        cntTextBox(20) = Me.txtミックスマッチ
        cntTextBox(21) = Me.txt棚番号
        cntTextBox(22) = Me.txt酒級
        cntTextBox(23) = Me.txt度数
        cntTextBox(C_容量) = Me.txt容量
        cntTextBox(C_入り数) = Me.txt入り数
        cntTextBox(C_単位) = Me.txt単位
        cntTextBox(C_担当者) = Me.txt担当者
        cntTextBox(C_レポート) = Me.txtレポート

        '仕入１～100
        If gintMultiTax = 0 Then
            'ラベル9G
            cntTextBox(C_仕入先1) = Me.txt仕入先1_0
            ' The supplier and price slots are filled from whichever panel was made visible above,
            ' so code that works through these indexes reaches only the active panel's boxes.
            cntTextBox(C_仕入先名1) = Me.txt仕入先名1_0
            cntTextBox(C_仕入単品CD1) = Me.txt仕入単品CD1_0
            cntTextBox(C_仕入先2) = Me.txt仕入先2_0
            cntTextBox(C_仕入先名2) = Me.txt仕入先名2_0
            cntTextBox(C_仕入単品CD2) = Me.txt仕入単品CD2_0
            cntTextBox(C_仕入先3) = Me.txt仕入先3_0
            cntTextBox(C_仕入先名3) = Me.txt仕入先名3_0
            cntTextBox(C_仕入単品CD3) = Me.txt仕入単品CD3_0

            cntTextBox(C_税込売単価1) = Me.txt税込売単価1_0
            cntTextBox(C_税抜売単価1) = Me.txt税抜売単価1_0
            cntTextBox(C_税込原単価1) = Me.txt税込原単価1_0
            cntTextBox(C_税抜原単価1) = Me.txt税抜原単価1_0
            cntTextBox(C_税込特売価) = Me.txt税込特売価_0
            cntTextBox(C_税抜特売価) = Me.txt税抜特売価_0
            cntTextBox(C_税込特原価) = Me.txt税込特原価_0
            cntTextBox(C_税抜特原価) = Me.txt税抜特原価_0

            cntTextBox(C_税込売単価2) = Me.txt税込売単価2_0
            cntTextBox(C_税抜売単価2) = Me.txt税抜売単価2_0
            cntTextBox(C_税込原単価2) = Me.txt税込原単価2_0
            cntTextBox(C_税抜原単価2) = Me.txt税抜原単価2_0

            cntTextBox(50) = Me.txt税込売単価3_0
            cntTextBox(C_税抜売単価3) = Me.txt税抜売単価3_0
            cntTextBox(C_税込原単価3) = Me.txt税込原単価3_0
            cntTextBox(C_税抜原単価3) = Me.txt税抜原単価3_0

        Else

            'ｵﾘｼﾞﾅﾙ単価
            cntTextBox(C_仕入先1) = Me.txt仕入先1
            cntTextBox(C_仕入先名1) = Me.txt仕入先名1
            cntTextBox(C_仕入単品CD1) = Me.txt仕入単品CD1
            cntTextBox(C_仕入先2) = Me.txt仕入先2
            cntTextBox(C_仕入先名2) = Me.txt仕入先名2
            cntTextBox(C_仕入単品CD2) = Me.txt仕入単品CD2
            cntTextBox(C_仕入先3) = Me.txt仕入先3
            cntTextBox(C_仕入先名3) = Me.txt仕入先名3
            cntTextBox(C_仕入単品CD3) = Me.txt仕入単品CD3


            cntTextBox(C_税込売単価1) = Me.txt税込売単価1
            cntTextBox(C_税抜売単価1) = Me.txt税抜売単価1
            cntTextBox(C_税込原単価1) = Me.txt税込原単価1
            cntTextBox(C_税抜原単価1) = Me.txt税抜原単価1
            cntTextBox(C_税込特売価) = Me.txt税込特売価
            cntTextBox(C_税抜特売価) = Me.txt税抜特売価
            cntTextBox(C_税込特原価) = Me.txt税込特原価
            cntTextBox(C_税抜特原価) = Me.txt税抜特原価

            cntTextBox(C_税込売単価2) = Me.txt税込売単価2
            cntTextBox(C_税抜売単価2) = Me.txt税抜売単価2
            cntTextBox(C_税込原単価2) = Me.txt税込原単価2
            cntTextBox(C_税抜原単価2) = Me.txt税抜原単価2

            cntTextBox(50) = Me.txt税込売単価3
            cntTextBox(C_税抜売単価3) = Me.txt税抜売単価3
            cntTextBox(C_税込原単価3) = Me.txt税込原単価3
            cntTextBox(C_税抜原単価3) = Me.txt税抜原単価3

        End If

        cntTextBox(C_商品名発注) = Me.txt商品名発注

        cntTextBox(C_部門名発注) = Me.txt部門名発注
        cntTextBox(C_発注区分) = Me.txt発注区分
        cntTextBox(C_発注点) = Me.txt発注点
        cntTextBox(C_発注単位数) = Me.txt発注単位数
        cntTextBox(C_適正在庫) = Me.txt適正在庫
        cntTextBox(C_発注停止日) = Me.txt発注停止日
        cntTextBox(C_前回発注日) = Me.txt前回発注日

        cntTextBox(C_商品名セット物) = Me.txt商品名セット物
        cntTextBox(C_部門名セット物) = Me.txt部門名セット物
        cntTextBox(C_数量計) = Me.txt数量計
        cntTextBox(C_原価計) = Me.txt原価計
        cntTextBox(C_売価計) = Me.txt売価計

        cntTextBox(C_商品名その他) = Me.txt商品名その他
        cntTextBox(C_部門名その他) = Me.txt部門名その他
        cntTextBox(C_品番) = Me.txt品番
        cntTextBox(C_カラー) = Me.txtカラー
        cntTextBox(C_サイズ) = Me.txtサイズ
        cntTextBox(C_カラー番号) = Me.txtカラー番号
        cntTextBox(C_サイズ番号) = Me.txtサイズ番号
        cntTextBox(C_季節番号) = Me.txt季節番号
        cntTextBox(C_原価) = Me.txt原価
        cntTextBox(C_プレス検品金額) = Me.txtプレス検品金額
        cntTextBox(C_値引対象1) = Me.txt値引対象１
        cntTextBox(C_値引対象2) = Me.txt値引対象２
        cntTextBox(C_ポイント倍数) = Me.txtポイント倍数
        cntTextBox(C_企画コード1) = Me.txt企画コード1
        cntTextBox(C_企画コード2) = Me.txt企画コード2
        cntTextBox(C_企画コード3) = Me.txt企画コード3
        cntTextBox(C_企画コード4) = Me.txt企画コード4
        cntTextBox(C_企画コード5) = Me.txt企画コード5
        cntTextBox(C_企画コード6) = Me.txt企画コード6
        cntTextBox(C_顧客販売単価1) = Me.txt顧客販売単価1
        cntTextBox(C_顧客販売単価2) = Me.txt顧客販売単価2
        cntTextBox(C_顧客販売単価3) = Me.txt顧客販売単価3
        cntTextBox(C_品番区分1) = Me.txt品番区分1
        cntTextBox(C_品番区分2) = Me.txt品番区分2
        cntTextBox(C_OPEN1) = Me.txtOpen1
        cntTextBox(C_最初仕入) = Me.txt最初仕入
        cntTextBox(C_最終仕入) = Me.txt最終仕入
        cntTextBox(C_緊急登録) = Me.txt緊急登録
        cntTextBox(C_在庫数) = Me.txt在庫数
        cntTextBox(C_決済日付) = Me.txt決済日付
        cntTextBox(C_免税区分) = Me.txt免税区分
        cntTextBox(C_税分類コード売単価1) = Me.txt税分類1_1_売価
        cntTextBox(C_税分類コード原単価1) = Me.txt税分類1_1_原価
        cntTextBox(C_税分類コード売単価2) = Me.txt税分類2_1_売価
        cntTextBox(C_税分類コード原単価2) = Me.txt税分類2_1_原価
        cntTextBox(C_税分類コード売単価3) = Me.txt税分類3_1_売価
        cntTextBox(C_税分類コード原単価3) = Me.txt税分類3_1_原価
        cntTextBox(C_付与ポイント) = Me.txt付与ポイント

        'ここから追記.
        For intCnt = 2 To mintMax_項目
            ' The tax-class name and rate slots, and the range from C_最小発注 to C_締切日, are left out
            ' and get none of the four shared handlers; none of them is assigned in this method.
            If intCnt = C_税分類名称売単価1 _
                Or intCnt = C_税率売単価1 _
                Or intCnt = C_税分類名称原単価1 _
                Or intCnt = C_税率原単価1 _
                Or intCnt = C_税分類名称売単価2 _
                Or intCnt = C_税率売単価2 _
                Or intCnt = C_税分類名称原単価2 _
                Or intCnt = C_税率原単価2 _
                Or intCnt = C_税分類名称売単価3 _
                Or intCnt = C_税率売単価3 _
                Or intCnt = C_税分類名称原単価3 _
                Or intCnt = C_税率原単価3 _
                Or (intCnt >= C_最小発注 And intCnt <= C_締切日) _
                Then
                'ここまで追記
            Else
                ' Every other slot from 2 to mintMax_項目 must already hold a text box here, because
                ' AddHandler on an empty slot raises an exception and stops the rest of startup.
                AddHandler cntTextBox(intCnt).Leave, AddressOf subTextBox_Leave
                AddHandler cntTextBox(intCnt).GotFocus, AddressOf subTextBox_GotFocus
                AddHandler cntTextBox(intCnt).LostFocus, AddressOf subTextBox_LostFocus
                AddHandler cntTextBox(intCnt).MouseClick, AddressOf subTextBox_MouseClick
            End If
        Next

        Call sub画面初期化()     '変更018 2011/08/02
        Call sub画面項目セット処理() ' 画面共通情報設定処理 
        ' Passing False means no password is asked. This pass only checks that the code in header
        ' slot 8 exists. sub画面初期化 leaves mblnChk_Cancel set, which would skip the check.
        mblnChk_Cancel = False
        Call subTANTO_Get(False)

        ' Slot 8 is rewritten from glngIni担当者, which subTANTO_OK updates when a check succeeds.
        ' With the "####0" format, 42 shows as "42" and 0 as "0".
        CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0")

        ' Repeats the check while slot 8 converts to zero or less. Each subTANTO_Get call ends
        ' with mblnChk_Cancel cleared and nothing in the loop raises it, so no pass is skipped.
        Do While CType(CntHP.mcntHP_NAME(8), Long) <= 0
            Call subTANTO_Get(False)
        Loop

        ' FrmKey and the set-item grid are enabled only once an operator code is in place.
        CntHP.mcntHP_Disp()
        FrmKey.Enabled = True
        Me.mrsセット物一覧.Enabled = True
        Me.ActiveControl = txtサブ商品

        ' When gintSyohnTenpoLock is 1, or a specific processing store is configured, the cursor
        ' starts in txt商品. When the store is 0 or 99999, the store box is opened first. The status
        ' text is the memo of the item that gets focus.
        If gintSyohnTenpoLock = 1 Then

            Me.txt商品.Enabled = True           '変更002
            mblnChk_Cancel = True               '変更018 2011/08/02
            Me.txt商品.Focus()
            CntFP.mcntFPstrMsg = mudt項目Data(3).mstrMemo1

        ElseIf (gintIni処理店舗 = 0) Or (gintIni処理店舗 = 99999) Then

            Me.txt店舗.Enabled = True
            mblnChk_Cancel = True               '変更018 2011/08/02
            Me.txt商品.Enabled = True           '変更002
            mblnChk_Cancel = True               '変更018 2011/08/02
            Me.txt店舗.Focus()
            CntFP.mcntFPstrMsg = mudt項目Data(2).mstrMemo1

        Else
            'コメント Start 2011/08/04 サブで追加
            Me.lbl店舗名.Text = fncGetTenpoName(gintIni処理店舗)
            'コメント End 2011/08/04 サブで追加

            Me.txt商品.Enabled = True           '変更002
            mblnChk_Cancel = True               '変更018 2011/08/02
            Me.txt商品.Focus()
            CntFP.mcntFPstrMsg = mudt項目Data(3).mstrMemo1
        End If
        CntFP.cntsubFP_Disp(5)

        Me.Refresh()

        ' NnsExitCheckSh is switched on here; in this file it is turned off only while F1, F3, F5,
        ' F6 or F7 is being processed.
        NnsTextBox.NnsTextBox.NnsExitCheckSh = True
        Me.lbl処理区分.BringToFront()

        ' The flags raised while focusing the first box are cleared so they do not carry over to
        ' the first entry, and the back-up store and product values start at zero.
        mblnChk_Cancel = False
        mblnERR_On = False
        gintTenpo_Back = 0
        glngSyohn_Back = 0

        subSETMF_DataTable_Set()        '追加046

        If gintTenpoSet = 1 And gintIni処理店舗 = 99999 And gintSyohnTenpoLock = 0 Then


            '変更050-------------------------------------START

            Call SubTenpo_Set_All()         '新


            '変更050----------------------------------------END

        End If

        '2013/04/19 ADD START ---------------------------------------------------------------
        If mstrCalled <> "" Then
            ' A non-empty mstrCalled means startup values were passed in. gintInTenpo fills the
            ' store box unless it is negative or the store is locked, and a positive glngInJan
            ' fills txt商品 and moves focus on from it. The close handler resets all three, so they
            ' apply to one opening only.
            If gintInTenpo >= 0 And gintSyohnTenpoLock = 0 Then
                txt店舗.Text = gintInTenpo.ToString()
            End If
            Me.ActiveControl = txt商品
            If glngInJan > 0 Then
                txt商品.Text = glngInJan.ToString
                Call SelectNextControl(Me.ActiveControl, True, True, True, True)
            End If
        End If
        '2013/04/19 ADD END ----------------------------------------------------------------

    End Sub
#End Region

#Region " Form Close処理 "
    Private Sub frmMT1210_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Copies the current operator code, its level (formatted "0", so 3 becomes "3") and the
        ' last CSV path into Xml初期設定 before psb共通終了 is called.
        gobjCommDB.Xml初期設定.Xml担当者 = glngIni担当者.ToString()
        gobjCommDB.Xml初期設定.Xml担当Level = Format(gintIni担当Level, "0")
        gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast = gstrIniCSV_WRITE_PATHLast

        gobjCommDB.psb共通終了()
        ' Clears the one-shot inputs read at the end of the Shown handler.
        gintInTenpo = -1
        glngInJan = 0
        mstrCalled = ""


    End Sub
#End Region

#Region " Functionkey表示処理 "
    ''' <summary>
    ''' Copies the 24 Fkey flags into CntFP and redraws it in display mode 1. In this file, each
    ''' change to Fkey is followed by a call here, so the keys shown match the flags.
    ''' </summary>
    Private Sub subFkey_Function()
        Dim intfunc As Integer

        For intfunc = 1 To 24
            CntFP.mcntFPintF_FUNC(intfunc) = Fkey(intfunc)
        Next
        '変更017-----------------------------------------------------START 2011/07/26
        CntFP.cntsubFP_Disp(1)
        '変更017-----------------------------------------------------End   2011/07/26
    End Sub

#End Region

#Region " キー押下げイベント "

    Private Sub FrmMt1210_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim intFuncKey As Integer
        Dim intF_Guide As Integer

        ' mblnReturn starts False on every key-down and is set True only for Enter in a box other
        ' than txt商品.
        mblnReturn = False

        If e.KeyCode = Keys.ShiftKey Then
            ' Holding Shift in txt商品 clears all 24 function-key flags in CntFP. In mode 1 with
            ' gintFreeNumber 1, only F14 is shown and gblnFreeNumber is raised, which sends F2
            ' down the Sub空き番号商品 path until Shift is released.
            If Me.txt商品.Focused = True Then
                '変更003-------------------------------------START
                For intF_Guide = 1 To 24
                    CntFP.mcntFPintF_FUNC(intF_Guide) = False
                Next
                '変更003---------------------------------------END
                If mint処理区分 = 1 Then
                    If gintFreeNumber = 1 Then
                        CntFP.mcntFPintF_FUNC(14) = True
                        gblnFreeNumber = True
                        CntFP.cntsubFP_Disp(2)          '変更017
                    End If
                End If
            Else        '変更017
                ' Outside txt商品, Shift only redraws CntFP in display mode 2.
                CntFP.cntsubFP_Disp(2)          '変更017
            End If

        ElseIf e.KeyCode >= System.Windows.Forms.Keys.F1 And e.KeyCode <= System.Windows.Forms.Keys.F24 Then

            ' Keys.F1 is 112, so subtracting 111 gives the function-key number, from F1 = 1 to F24
            ' = 24.
            Select Case e.KeyCode - 111
                ' For F1, F3, F5, F6 and F7, NnsExitCheckSh is off while the key is processed and
                ' focus stays put; every other key first moves focus to CntFP. Either way, the
                ' flag is switched back on and the key is marked handled.
                Case 1, 3, 5, 6, 7

                    NnsTextBox.NnsTextBox.NnsExitCheckSh = False

                Case Else

                    CntFP.Focus()

            End Select

            CntFP.cntFkey_Down_Chk(e.KeyCode - 111)

            NnsTextBox.NnsTextBox.NnsExitCheckSh = True
            e.Handled = True


        ElseIf e.KeyCode = Keys.Home Then
            ' The active control's Tag must hold its item number, which indexes mudt項目Data; Home
            ' and End act only when that item's mintHome is positive.
            intFuncKey = CType(Me.ActiveControl.Tag, Integer)
            If mudt項目Data(intFuncKey).mintHome > 0 Then
                Call subHome_Key_Down(intFuncKey)
            End If


        ElseIf e.KeyCode = Keys.End Then
            intFuncKey = CType(Me.ActiveControl.Tag, Integer)
            If mudt項目Data(intFuncKey).mintHome > 0 Then
                Call SubEnd_Key_Down(intFuncKey)
            End If

        ElseIf e.KeyCode = Keys.Up Then
            ' Arrow and page keys raise mblnChk_Cancel before moving focus; subTANTO_Get skips its
            ' check while the flag is set and then clears it.
            mblnChk_Cancel = True
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        ElseIf e.KeyCode = Keys.Down Then
            mblnChk_Cancel = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        ElseIf e.KeyCode = Keys.PageUp Then
            If Me.txt店舗.Enabled Then
                mblnChk_Cancel = True
                Me.txt店舗.Focus()
            Else
                mblnChk_Cancel = True
                ' With the store box disabled, focus goes to the next enabled stop after it,
                ' wrapping around the tab order.
                Me.SelectNextControl(Me.txt店舗, True, True, True, True)
            End If
        ElseIf e.KeyCode = Keys.PageDown Then
            mblnChk_Cancel = True
            ' Selects the stop before txt店舗 in tab order, wrapping, so it reaches the end of the
            ' order when txt店舗 is the first stop.
            Me.SelectNextControl(Me.txt店舗, False, True, True, True)

        ElseIf e.KeyCode = Keys.Enter Then
            If Me.ActiveControl.Name = "txt商品" Then
                ' Enter in txt商品 runs its LostFocus handler directly, passing the key arguments,
                ' so that handler runs without focus leaving the box.
                Call Me.txt商品_LostFocus(Me.ActiveControl, e)
            Else
                ' These tax-class boxes only advance focus on Enter and mark the key handled; they
                ' still set mblnReturn like every other box except txt商品.
                If Me.ActiveControl.Name = "txt税分類1_1_売価" _
                    Or Me.ActiveControl.Name = "txt税分類1_2_売価" _
                    Or Me.ActiveControl.Name = "txt税分類1_1_原価" _
                    Then
                    '新税率対応、税率項目にてEnterした場合、単に項目移動させる
                    Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    e.Handled = True
                End If

                mblnReturn = True
            End If

        End If

    End Sub

    Private Sub FrmMt1210_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        If e.KeyCode = Keys.ShiftKey Then
            ' Releasing Shift restores the keys from Fkey and drops gblnFreeNumber, undoing the
            ' Shift-down state.
            Call subFkey_Function()

            gblnFreeNumber = False

        ElseIf e.KeyCode = Keys.Tab Then
            ' Releasing Tab in txt商品 moves focus on to CntFP.
            If Me.ActiveControl.Name = "txt商品" Then

                Me.CntFP.Focus()

            End If

        End If

        ' Every key-up is marked handled, not only Shift and Tab.
        e.Handled = True

    End Sub
    ''' <summary>
    ''' Handles a function-key number from CntFP. F2 and F14 are cleared from Fkey before dispatch,
    ''' so they stay offered only until the next function key. After the Select, focus returns to
    ''' txt店舗 or the stop after it; only F12 can exit early and skip that.
    ''' </summary>
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        Dim flag As Boolean

        flag = False

        Fkey(2) = False
        Call subFkey_Function()
        Fkey(14) = False
        Call subFkey_Function()

        Select Case e
            Case 1                  'FunctionKey1
                Call Me.Close()
            Case 3                   'FunctionKey3
                Call sub画面初期化()
                Me.txt店舗.ReadOnly = False         'txt店舗ReadOnly解除()
                Me.txt店舗.Enabled = True
                Me.txt店舗.SelectAll()
            Case 13                  'FunctionKey13
                mblnChk_Cancel = True               '変更018 2011/08/02
                Call subHome_Key_Down(0)
            Case 4                   'FunctionKey4
                Call subLabelPrint()
            Case 5                  'F5-新規処理区分
                mint処理区分 = 0                                    '変更005
                Call sub処理区分画面設定()                            '変更005
            Case 6                  'F6-新規処理区分
                mint処理区分 = 1                                    '変更005
                Call sub処理区分画面設定()                            '変更005
            Case 7                  'F7-変更処理区分
                '変更005------------------------------------------------START
                mint処理区分 = 2

                Call sub処理区分画面設定()
                '変更005------------------------------------------------END
            Case 8                  'F8-削除処理区分
                '変更005------------------------------------------------START
                mint処理区分 = 3
                Call sub処理区分画面設定()
                '変更005------------------------------------------------END
            Case 9              'F9-各マスター参照
                ' The dialog follows the selected tab's position, counted among the pages left
                ' after startup. Positions 0 and 3 open mFrmSYOHN_Out with master 10, position 1
                ' opens master 11 and position 2 opens master 17.
                Select Case Tab商品.SelectedIndex
                    Case 0, 3
                        Dim objSYOHN_OUT As FrmSYOHN_Out.mFrmSYOHN_Out
                        objSYOHN_OUT = New FrmSYOHN_Out.mFrmSYOHN_Out
                        With objSYOHN_OUT
                            .mintSyohnTenpoLock = gintSyohnTenpoLock
                            .mintInKaisya = CType(gintIni会社, Integer)    '会社CD設定()
                            ' Val returns 0 for an empty or non-numeric store box, so the dialog
                            ' then receives store 0.
                            .mintInTenpo = CType(Val(Me.txt店舗.Text), Integer)           '店舗CD設定()
                            .CommDB = CType(gobjCommDB, clsCommDB.mclsCommDB)
                            .mblnIn有効 = gobjSyohn.mbln有効            'コンスト定義()
                            .mintInMaster = 10             'コンスト定義()
                            .mintInMode = 1
                            mblnChk_Cancel = True               '変更018 2011/08/02
                            .ShowDialog()
                        End With
                        objSYOHN_OUT = Nothing
                    Case 1
                        Dim objSYOHN_H_Out As FrmSYOHN_H_Out.mFrmSYOHN_H_Out
                        objSYOHN_H_Out = New FrmSYOHN_H_Out.mFrmSYOHN_H_Out
                        With objSYOHN_H_Out
                            .mintInKaisya = CType(gintIni会社, Integer)    '会社CD設定()
                            .mintInTenpo = CType(Val(Me.txt店舗.Text), Integer)           '店舗CD設定()
                            .CommDB = CType(gobjCommDB, clsCommDB.mclsCommDB)
                            .mblnIn有効 = gobjSyohn_h.mbln有効            'コンスト定義()
                            .mintInMaster = 11             'コンスト定義()
                            .mintInMode = 1
                            mblnChk_Cancel = True               '変更018 2011/08/02
                            .mblnIn有効(2) = True   'コンスト定義()   '変更019 2011/08/02
                            .mblnIn有効(3) = True     'コンスト定義()     '変更019 2011/08/02
                            .ShowDialog()
                        End With
                        objSYOHN_H_Out = Nothing
                    Case 2
                        Dim objSETMF_OUT As FrmSetmf_Out.mFrmSETMF_Out

                        objSETMF_OUT = New FrmSetmf_Out.mFrmSETMF_Out

                        With objSETMF_OUT
                            .mintInKaisya = CType(gintIni会社, Integer)    '会社CD設定()
                            ' This dialog takes the configured processing store, not the store
                            ' box.
                            .mintInTenpo = gintIni処理店舗          '店舗CD設定()
                            .CommDB = CType(gobjCommDB, clsCommDB.mclsCommDB)
                            .mblnIn有効 = gobjSetmf.mbln有効            'コンスト定義()
                            .mintInMaster = 17             'コンスト定義()
                            .mintInMode = 1
                            mblnChk_Cancel = True               '変更018 2011/08/02
                            .ShowDialog()
                        End With
                        objSETMF_OUT = Nothing
                End Select
            Case 17
            Case 11
                Call subHome_Key_Down(3)
            Case 12
                ' subTANTO_Get leaves mblnERR_On set unless subTANTO_OK runs. While it is set, F12
                ' only clears it and returns, without running fnc実行処理 or moving focus.
                If mblnERR_On Then
                    mblnERR_On = False
                    e = 0
                    Exit Sub        '前画面に戻る
                End If

                '変更058-------------------------------------------START
                '詳細：特売単価 > 売単価時のメッセージ後にそのままEnter押下で再ロープしない

                '消費税チェックフラグクリア
                gblnCheckTaxPrice = False
                ' gblnCheckTaxPrice is cleared first, so a True value afterwards can only come
                ' from this fnc実行処理 run. On success, with the label box ticked in mode 1, labels
                ' print before the screen is reset for store entry. A failure with the flag set
                ' leaves the screen as it is, and any other failure falls through to the common
                ' refocus.
                If fnc実行処理() = True Then
                    If chkUseLabel.Checked = True And mint処理区分 = 1 Then
                        subLabelPrint()
                        '処理後ラベル出力
                    End If

                    Call sub画面初期化()         '変更02
                    Me.txt店舗.ReadOnly = False         'txt店舗ReadOnly解除()
                    Me.txt店舗.Enabled = True
                    Me.txt店舗.SelectAll()

                ElseIf gblnCheckTaxPrice = True Then

                    '特価単価-売単価関連ならば処理を行わない
                    'このままの画面で次の処理をさせる

                    mblnERR_On = False
                    e = 0
                    Exit Sub        '前画面に戻る

                End If
                '変更058-------------------------------------------END

            Case 10

                ' Reuses the shared gobj店舗選択 instance, so the values set here stay on it for later
                ' use; the copy-target range is stores 0 to 99999.
                Dim frm店舗選択コピー As Frm店舗選択.mFrm店舗選択
                frm店舗選択コピー = gobj店舗選択
                With frm店舗選択コピー
                    .gobjcommDB = gobjCommDB
                    .mint店舗選択 = 10
                    .mstr名称 = "コピー先店舗"
                    .mintTenpo_S = 0
                    .mintTenpo_E = 99999
                    .gobjcommDB.mbln起動終了No_Log = True
                    .ShowDialog()
                    ' In VB an empty Text compares equal to Nothing, so an empty store box passes
                    ' store 0.
                    If Me.txt店舗.Text = Nothing Then
                        Call Fncコピー先店舗数(0)
                    Else
                        Call Fncコピー先店舗数(CType(Me.txt店舗.Text, Integer))
                    End If
                End With
                frm店舗選択コピー = Nothing
            Case 22 '前回参照
                Call Sub商品前回参照()

                'F-key再表示
                CntFP.cntsubFP_Disp(1)

            Case 23 '検索参照    '変更056
                Call Sub商品検索参照()  '変更056

                'F-key再表示
                '変更056-----------------------------------------------------START
                CntFP.cntsubFP_Disp(1)          '変更056
                '変更056-----------------------------------------------------End   2011/09/07

            Case 18 '変更履歴
                Call Sub商品データ再設定()

                'F-key再表示
                '変更056-----------------------------------------------------START
                CntFP.cntsubFP_Disp(1)          '変更056
                '変更056-----------------------------------------------------End   2011/09/07

            Case 21 '検索参照    '変更056
                Call Sub商品変更履歴()

                'F-key再表示
                '変更056-----------------------------------------------------START
                CntFP.cntsubFP_Disp(1)          '変更056
                '変更056-----------------------------------------------------End   2011/09/07

            Case 2                  '変更     FunctionKey2
                ' Without free-number mode (gblnFreeNumber False), F2 fills txt商品 from
                ' FncAuto_JAN_Get for gintJAN_Head, formatted "#0". Otherwise it calls Sub空き番号商品
                ' as F14 does. Both paths hide F2 and F14 and then run Subtxt商品_Lost on the new
                ' value.
                If gblnFreeNumber = False Then
                    With gobjSyohn
                        .mintKaisya = gintIni会社
                        txt商品.Text = Format(.FncAuto_JAN_Get(gintJAN_Head), "#0")
                    End With
                    '変更018-------------------------------------START 2011/08/02
                    Fkey(2) = False
                    Fkey(14) = False
                    Call subFkey_Function()
                    CntFP.cntsubFP_Disp(1)

                    Call Subtxt商品_Lost()
                    flag = True

                    '変更018-------------------------------------END 2011/08/02
                Else        '変更006
                    '空番採番 
                    Call Sub空き番号商品()        '変更006
                    '変更018-------------------------------------START 2011/08/02
                    Fkey(2) = False
                    Fkey(14) = False
                    Call subFkey_Function()
                    CntFP.cntsubFP_Disp(1)

                    Call Subtxt商品_Lost()
                    flag = True


                End If

            Case 14                 '　　　　　FunctionKey14
                '変更006------------------------------------------START
                Call Sub空き番号商品()          '変更006

                'Fkey（N）表示
                Fkey(2) = False
                Fkey(14) = False
                Call subFkey_Function()
                CntFP.cntsubFP_Disp(1)

                Call Subtxt商品_Lost()

                flag = True

                '変更006------------------------------------------END

        End Select

        mblnChk_Cancel = True               '変更018 2011/08/02
        If Me.txt店舗.Enabled Then
            Me.txt店舗.Focus()
        Else
            Me.SelectNextControl(Me.txt店舗, True, True, True, True)
        End If

        e = 0

    End Sub
#End Region
    
#Region " 処理モード設定処理 "
    ''' <summary>
    ''' Applies mint処理区分 (0 free, 1 new, 2 change, 3 delete, per the inline labels). Each mode sets
    ''' the background colour and the label. Modes 1 to 3 hide F19 and F20 and set whether txt削除日 is
    ''' editable, and item 6 (txt削除日) gets tab stop 1 only in mode 2. Mode 0 leaves Fkey and item 6
    ''' unchanged.
    ''' </summary>
    Private Sub sub処理区分画面設定()
        ' txtメーカー名 is disabled on every call and re-enabled only in mode 1.
        Me.txtメーカー名.Enabled = False                    '変更008
        Me.txtメーカー名.BackColor = gcolName               '変更008
        Select Case mint処理区分
            Case 0     'フリーモード
                Call fncChangeBackColor(gcolBフリー)            'バックカラー設定()
                lbl処理区分.ForeColor = gcolFフリー
                lbl処理区分.Text = gstrフリー処理
                txt削除日.TabStop = False
            Case 1  '新規モード-JAN自動採番
                Call fncChangeBackColor(gcolB新規)              'バックカラー設定()
                lbl処理区分.Text = gstr新規処理
                lbl処理区分.ForeColor = gcolF新規
                lbl処理区分.Text = gstr新規処理
                'ファンクションキー設定()
                Fkey(19) = False
                Fkey(20) = False    '変更030
                txt削除日.ReadOnly = True             '変更030 2011/09/16
                txt削除日.TabStop = False             '変更030 2011/09/16
                mudt項目Data(6).mintTabStop = 0         '変更013 2011/07/26


                Me.txtメーカー名.Enabled = True                    '変更008
                Me.txtメーカー名.BackColor = gcolName              '変更008

                ' In new mode, F2 is offered only when gintCD_AutoGet is nonzero and
                ' gintSyohnTenpoLock is 1, and F14 only when gintFreeNumber is nonzero under the
                ' same lock. Each puts focus in txt商品, but the end of this method then moves focus
                ' to the store box or the stop after it.
                If gintCD_AutoGet <> 0 Then                        '変更016

                    If gintSyohnTenpoLock = 1 Then                     '変更016
                        Fkey(2) = True
                        Call subFkey_Function()

                        Me.txt商品.Focus()
                    End If
                End If

                '変更006----------------------------------------------START
                If gintFreeNumber <> 0 Then                        '変更016

                    If gintSyohnTenpoLock = 1 Then                     '変更016
                        Fkey(14) = True             'フリー
                        Call subFkey_Function()

                        Me.txt商品.Focus()
                    End If
                End If
                '変更006----------------------------------------------END
            Case 2   '処理区分=2　変更
                Call fncChangeBackColor(gcolB変更)              'バックカラー設定()
                lbl処理区分.Text = gstr新規処理
                lbl処理区分.ForeColor = gcolF変更
                lbl処理区分.Text = gstr変更処理
                'ファンクションキー設定()
                Fkey(19) = False
                Fkey(20) = False

                ' Change mode switches F18 on only if F12 is already on; delete mode always
                ' switches it off.
                If Fkey(12) = True Then        '変更017


                    Fkey(18) = True             '変更017
                End If                          '変更017
                'ファンクションキー設定()
                txt削除日.ReadOnly = False             '変更030 2011/09/16
                txt削除日.TabStop = False          '変更013 2011/07/26
                mudt項目Data(6).mintTabStop = 1         '変更013 2011/07/26
            Case 3      '処理区分=3　削除
                Call fncChangeBackColor(gcolB削除)              'バックカラー設定()
                lbl処理区分.Text = gstr新規処理
                lbl処理区分.ForeColor = gcolF削除
                lbl処理区分.Text = gstr削除処理
                'ファンクションキー設定()
                Fkey(19) = False
                Fkey(20) = False
                'ファンクションキー設定()
                Fkey(18) = False             '変更017

                txt削除日.ReadOnly = True             '変更030 2011/09/16

                txt削除日.TabStop = False          '変更013 2011/07/26
                mudt項目Data(6).mintTabStop = 0         '変更013 2011/07/26
        End Select

        'ファンクションキー設定()
        Call subFkey_Function()

        mblnChk_Cancel = True               '変更018 2011/08/02
        If Me.txt店舗.Enabled Then
            Me.txt店舗.Focus()
        Else
            Me.SelectNextControl(Me.txt店舗, True, True, True, True)
        End If

    End Sub
    ''' <summary>
    ''' Recolours the form and four tab pages; it returns True on every call and leaves the ByRef
    ''' colour unchanged.
    ''' </summary>
    Private Function fncChangeBackColor(ByRef colColor As System.Drawing.Color) As Boolean
        Dim flag As Boolean = True


        Me.BackColor = colColor
        Me.tabメイン.BackColor = colColor
        Me.tab発注.BackColor = colColor
        Me.tabセット物.BackColor = colColor
        Me.tabその他.BackColor = colColor

        fncChangeBackColor = flag
    End Function
#End Region

#Region " 担当者コード関連処理 "
    ''' <summary>
    ''' Checks the operator code in header slot 8; blnCheck True adds a password prompt for
    ''' operators whose stored password is nonzero. mblnERR_On is set up front and cleared only by
    ''' subTANTO_OK, so a skipped, unknown or wrong-password check leaves it set. mblnChk_Cancel is
    ''' cleared at the end, so one raised flag skips exactly one check.
    ''' </summary>
    Private Sub subTANTO_Get(ByVal blnCheck As Boolean)
        Dim blnRet As Boolean
        Dim LngTANTO_CD As Long
        mblnERR_On = True
        If mblnChk_Cancel Then
            '何もしない
        Else
            LngTANTO_CD = CType(CntHP.mcntHP_NAME(8), Long)   '変更043

            gobjTanto.mintKAISYA = gintIni会社
            gobjTanto.mlngCD = LngTANTO_CD
            blnRet = gobjTanto.fncTANTO_Check()
            If blnRet Then
                If blnCheck = False Then
                    Call subTANTO_OK(LngTANTO_CD)
                Else
                    If gobjTanto.mintPassWord = 0 Then
                        Call subTANTO_OK(LngTANTO_CD)
                    Else
                        gobjPassWord.ShowDialog()
                        ' The password entered in the dialog is compared as a number with the
                        ' stored one; a mismatch shows message 32 and sends focus handling through
                        ' subHome_Key_Down(0).
                        If gobjTanto.mintPassWord = gobjPassWord.mintPassWord Then
                            Call subTANTO_OK(LngTANTO_CD)
                        Else
                            gobjCommDB.FncGET_MSG(32, 0)              'ﾒｯｾｰｼﾞ№取得
                            MsgBox(gobjCommDB.mstrMsg_1)
                            mblnERR_On = True
                            Call subHome_Key_Down(0)
                        End If
                    End If
                End If
            Else
                ' An unknown code puts the fixed text "担当者未登録" in name slot 9 and takes the same
                ' subHome_Key_Down(0) path as a wrong password.
                CntHP.mcntHP_NAME(9) = "担当者未登録"
                mblnERR_On = True
                Call subHome_Key_Down(0)
            End If
        End If
        CntHP.mcntHP_Disp()
        mblnChk_Cancel = False
    End Sub
    ''' <summary>
    ''' Accepts a checked code. Slot 8 gets the normalised code (typed "007" becomes "7"), slot 9
    ''' gets the operator name, and the global code and level are updated, to be written back on
    ''' close. Focus then moves to txt部門, or to the next stop after it when that box is disabled.
    ''' </summary>
    Private Sub subTANTO_OK(ByVal lngTANTO As Long)
        CntHP.mcntHP_NAME(8) = Format(lngTANTO, "####0")
        CntHP.mcntHP_NAME(9) = gobjTanto.mstrTANTO_Name
        Me.CntHP.Refresh()
        glngIni担当者 = lngTANTO
        gintIni担当Level = gobjTanto.mintLevel

        mblnERR_On = False

        If Me.txt部門.Enabled Then
            Me.txt部門.Focus()
        Else
            Me.SelectNextControl(Me.txt部門, True, True, True, True)
        End If
    End Sub

#End Region

End Class
