' Resets the product maintenance form to its starting state and switches function keys as focus
' moves between the product and sub-product code boxes. sub画面初期化 takes the processing mode from
' gintIniメンテMode when it is below 3, stages the Fkey flags, and decides from gintSyohnTenpoLock
' and gintIni処理店舗 whether the store box can be edited. It then applies the flags through
' subFkey_Function, returns the tab control to its first page and blanks the inputs. Code and
' price boxes are reset to "0", while names and free text are set to Nothing. The two GotFocus
' handlers enable keys 2 and 14 only in add mode (mint処理区分 = 1) and disable them again when focus
' reaches the sub-product box.
Imports MT1299
Imports GrapeCity.Win.ElTabelle
Imports NnsTextBox

Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form

#Region "プロパティ定義"
    '処理区分　1:追加　2:変更　3:削除

    '■更新時にエラーメッセージを出力中か（多重出力防止フラグ）

#End Region

#Region "コントロール"
    ''' <summary>
    ''' Copies of the supplier, unit price and special price boxes, with the suffixes _0 and _2,
    ''' declared next to the unsuffixed ones; sub画面初期化 resets each of them to "0" at the end of the
    ''' reset.
    ''' </summary>
    Private WithEvents txt税抜売単価3_2 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売単価3_2 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売単価2_2 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売単価2_2 As NnsTextBox.NnsTextBox
    Private WithEvents txt単位 As NnsTextBox.NnsTextBox
    Private WithEvents txt入り数 As NnsTextBox.NnsTextBox
    Private WithEvents txt容量 As NnsTextBox.NnsTextBox
    Private WithEvents txt度数 As NnsTextBox.NnsTextBox
    Private WithEvents txt酒級 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜特原価_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込特原価_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜特売価_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込特売価_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜原単価3_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込原単価3_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売単価3_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売単価3_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先名3_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先3_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜原単価2_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込原単価2_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売単価2_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売単価2_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先名2_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先2_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜原単価1_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込原単価1_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売単価1_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売単価1_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先名1_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先1_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜特売価 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込特売価 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売単価1_2 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜特原価 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売単価1_2 As NnsTextBox.NnsTextBox
#End Region

#Region "サブ・ファンクション"

    ''' <summary>
    ''' 画面初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub sub画面初期化()

        '起動モードによる処理区分の設定
        If gintIniメンテMode < 3 Then
            '処理区分が排他の商品選択から"追加"以外飛んで来る場合（排他チェックされている為、排他モードは次モードでも有効なので）
            mint処理区分 = gintIniメンテMode
            ' Runs for any mode value below 3; at 3 and above mint処理区分 keeps its current value.
            ' The same pair of steps runs again after the tab reset below.
            sub処理区分画面設定()
        End If

        ' Cleared on every reset so that no earlier value carries into the next entry.
        gblnMaker_write = False

        ' Store number passed to Fncコピー先店舗数; it stays 0 unless the editable-store branch below
        ' reads a value from txt店舗.
        Dim Ini処理店舗enabled As Integer = 0
        ' Only the staging array changes here; the flags are applied when subFkey_Function is
        ' called after the store branch has also set Fkey(10). Keys 2 and 14 start off and are
        ' switched by the GotFocus handlers at the end of the file.
        Fkey(1) = True      '前検索
        Fkey(3) = True      '登録
        Fkey(4) = False     'テストデータ出力
        Fkey(5) = True      '削除
        Fkey(6) = True      '再表示
        Fkey(7) = True      'タブ移動（全一覧）
        Fkey(8) = True      '全件表示
        Fkey(9) = True      '新規
        Fkey(11) = True     'タブ移動（セット物）
        Fkey(12) = False    '単品計算（未使用）
        Fkey(13) = True     'フリー項目
        Fkey(17) = True     'フリーフィールド
        Fkey(19) = False    '単品マスタ参照（全タブ）
        Fkey(20) = False    'セット品参照（全タブ）
        Fkey(22) = False    'フリーフィールド参照
        Fkey(23) = False
        Fkey(18) = False
        Fkey(2) = False
        Fkey(14) = False
        mblnChk_Cancel = True

        '店舗ロックの対応
        If gintSyohnTenpoLock = 1 Then
            ' Store-locked setup: the store is forced to "0" and the store box and its labels are
            ' hidden or disabled, so entry starts at the product code and copy key 10 stays off.
            txt店舗.Text = "0"
            txt店舗.Enabled = False
            txt商品.Enabled = True
            lbl店舗.Visible = False
            lbl店舗名.Visible = False
            txt店舗.Visible = False
            mblnChk_Cancel = True
            Fkey(10) = False        '一覧複写更新(特売価)
            lblCopyTenpo.Visible = False
            Call txt商品.Focus()
        Else
            '処理店舗が0の時は、入力出来る。
            '処理店舗がそれ以外の時は、入力不可とする。
            If gintIni処理店舗 = 0 Or gintIni処理店舗 = 99999 Then
                ' Reached when the configured store is 0 or 99999: the operator may type a store,
                ' the copy label and key 10 are enabled, and focus goes to the store box.
                lbl店舗名.Text = Nothing
                txt店舗.Enabled = True
                txt商品.Enabled = True
                mblnChk_Cancel = True
                txt店舗.ReadOnly = False
                txt店舗.Focus()
                lblCopyTenpo.Visible = True
                Fkey(10) = True        '一覧複写更新(特売価)
                ' In VB an empty Text compares equal to Nothing, so a blank box keeps 0. Otherwise
                ' CInt converts the text, for example "12" gives 12, and non-numeric text raises
                ' an exception before Fncコピー先店舗数 is called.
                If txt店舗.Text = Nothing Then
                Else
                    Ini処理店舗enabled = CInt(txt店舗.Text)
                End If
                Call Fncコピー先店舗数(Ini処理店舗enabled)
            Else
                ' Any other configured store is fixed. Format with "#0" writes it without leading
                ' zeros, so 5 becomes "5", and the box is made read-only and disabled.
                txt店舗.Text = Format(gintIni処理店舗, "#0")
                txt店舗.Enabled = False
                txt商品.Enabled = True
                txt店舗.ReadOnly = True
                mblnChk_Cancel = True
                txt商品.Focus()
                Fkey(10) = False        '一覧複写更新(特売価)
                lblCopyTenpo.Visible = False
            End If
        End If

        ' Applies the staged Fkey flags after the store branch has decided Fkey(10).
        Call subFkey_Function()
        ' mblnChk_Cancel stays True while the tab control is disabled and moved back to its first
        ' page, and is set False only after that, so code that reads the flag during the tab
        ' change sees True.
        mblnChk_Cancel = True
        Tab商品.Enabled = False

        'タブの初期追加
        Tab商品.SelectedIndex = 0
        mblnChk_Cancel = False

        '呼び出し元が"追加"の場合は、処理されない
        If gintIniメンテMode < 3 Then
            '処理区分が排他の商品選択から"追加"以外飛んで来る場合（排他チェックされている為、排他モードは次モードでも有効なので）
            mint処理区分 = gintIniメンテMode
            ' Repeats the mode setup from the top of the method, so the mode-dependent screen
            ' settings are applied after the tab reset and before the fields are blanked.
            sub処理区分画面設定()
        End If

        '商品
        txt商品.Text = Nothing
        '登録日
        txt登録日.Text = Nothing
        '最終買上日
        txt最終買上日.Text = Nothing
        '削除日
        txt削除日.Text = Nothing
        'サブ
        txtサブ商品.Text = Nothing
        '商品名
        txt商品名.Text = Nothing
        'カナ
        txtカナ.Text = Nothing
        '規格
        txt規格.Text = Nothing
        'クラス
        txtクラス.Text = Nothing
        ' Each code box and its name label are cleared together, so no name stays on screen for a
        ' cleared code.
        lblクラス名.Text = Nothing
        '部門
        txt部門.Text = Nothing
        lbl部門名.Text = Nothing
        'メーカー
        txtメーカー.Text = Nothing
        txtメーカー名.Text = Nothing
        'メーカー名のバグ対応
        txtメーカー名.Enabled = True
        ' Re-enables the maker name box and gives it the gcolName colour on every reset, whatever
        ' state the previous product left it in.
        txtメーカー名.BackColor = gcolName
        '定価
        txt定価.Text = Nothing
        '移動平均原価
        txt移動平均原価.Text = Nothing
        '売上区分
        txt税区分売上.Text = Nothing
        '仕入区分
        txt税区分仕入.Text = Nothing
        '委託区分
        txt委託区分.Text = Nothing
        'セット物区分
        txtセット物区分.Text = Nothing
        'ミックス/マッチ
        txtミックスマッチ.Text = Nothing
        lblミックスマッチ名.Text = Nothing
        '棚番号
        txt棚番号.Text = Nothing
        '酒級
        txt酒級.Text = Nothing
        lbl酒級名.Text = Nothing
        '度数
        txt度数.Text = Nothing
        '容量
        txt容量.Text = Nothing
        '入り数
        txt入り数.Text = Nothing
        '単位
        txt単位.Text = Nothing
        lbl単位名.Text = Nothing
        '担当者
        txt担当者.Text = Nothing
        lbl担当者名.Text = Nothing
        'レポート
        txtレポート.Text = Nothing
        '仕入先1
        txt仕入先1.Text = "0"
        ' Supplier codes, item codes and the tax-included and tax-excluded prices are reset to "0"
        ' rather than left empty, while supplier names are blanked; suppliers 2 and 3 follow the
        ' same pattern.
        txt仕入先名1.Text = Nothing
        '単品CD1
        txt仕入単品CD1.Text = "0"
        '売価1
        txt税込売単価1.Text = "0"
        txt税抜売単価1.Text = "0"
        txt税込原単価1.Text = "0"
        txt税抜原単価1.Text = "0"
        txt税込特売価.Text = "0"
        txt税抜特売価.Text = "0"
        txt税込特原価.Text = "0"
        txt税抜特原価.Text = "0"
        '仕入先2
        txt仕入先2.Text = "0"
        txt仕入先名2.Text = Nothing
        '単品CD2
        txt仕入単品CD2.Text = "0"
        '売価2
        txt税込売単価2.Text = "0"
        txt税抜売単価2.Text = "0"
        txt税込原単価2.Text = "0"
        txt税抜原単価2.Text = "0"
        '仕入先3
        txt仕入先3.Text = "0"
        txt仕入先名3.Text = Nothing
        '単品CD3
        txt仕入単品CD3.Text = "0"
        '売価3
        txt税込売単価3.Text = "0"
        txt税抜売単価3.Text = "0"
        txt税込原単価3.Text = "0"
        txt税抜原単価3.Text = "0"
        '商品名発注
        txt商品名発注.Text = Nothing
        '部門名発注
        txt部門名発注.Text = Nothing
        '発注区分
        txt発注区分.Text = Nothing
        '発注点
        txt発注点.Text = Nothing
        '発注単位
        txt発注単位数.Text = Nothing
        '適正在庫
        txt適正在庫.Text = Nothing
        '発注停止日
        txt発注停止日.Text = Nothing
        '前回発注日
        txt前回発注日.Text = Nothing
        '商品名セット物
        txt商品名セット物.Text = Nothing
        '部門名セット物
        txt部門名セット物.Text = Nothing
        'セット物一覧
        mrsセット物一覧.MaxMRows = 0
        ' Zeroes both the set grid's row limit and mintSetmfCount, so the grid and the count of
        ' set rows both start at zero.
        mintSetmfCount = 0
        '数量計
        txt数量計.Text = Nothing
        '原価計
        txt原価計.Text = Nothing
        '売価計
        txt売価計.Text = Nothing
        '商品名その他
        txt商品名その他.Text = Nothing
        '部門名その他
        txt部門名その他.Text = Nothing
        '品番
        txt品番.Text = Nothing
        txtカラー.Text = Nothing
        txtサイズ.Text = Nothing
        txtカラー番号.Text = Nothing
        lblカラー名.Text = Nothing
        txtサイズ番号.Text = Nothing
        lblサイズ名.Text = Nothing
        txt季節番号.Text = Nothing
        lbl季節名.Text = Nothing
        '原価
        txt原価.Text = Nothing
        '検品金額
        txtプレス検品金額.Text = Nothing
        '値引対象1
        txt値引対象１.Text = Nothing
        '値引対象2
        txt値引対象２.Text = Nothing
        'ポイント倍数
        txtポイント倍数.Text = Nothing
        '企画コード1
        txt企画コード1.Text = Nothing
        '企画コード2
        txt企画コード2.Text = Nothing
        '企画コード3
        txt企画コード3.Text = Nothing
        '企画コード4
        txt企画コード4.Text = Nothing
        '企画コード5
        txt企画コード5.Text = Nothing
        '企画コード6
        txt企画コード6.Text = Nothing
        '顧客販売単価1
        txt顧客販売単価1.Text = Nothing
        '顧客販売単価2
        txt顧客販売単価2.Text = Nothing
        '顧客販売単価3
        txt顧客販売単価3.Text = Nothing
        '品番区分1
        txt品番区分1.Text = Nothing
        lbl品番区分名1.Text = Nothing
        '品番区分2
        txt品番区分2.Text = Nothing
        lbl品番区分名２.Text = Nothing
        'Open1
        txtOpen1.Text = Nothing
        '最初仕入
        txt最初仕入.Text = Nothing
        '最終仕入
        txt最終仕入.Text = Nothing
        '緊急登録
        txt緊急登録.Text = Nothing
        '在庫数
        txt在庫数.Text = ""
        '決済日付
        txt決済日付.Text = Nothing
        '免税区分
        txt免税区分.Text = Nothing
        lbl免税区分名.Text = Nothing

        '------2-------2------2------2-------
        '仕入先1
        txt仕入先1_0.Text = "0"
        '仕入先2
        txt仕入先2_0.Text = "0"
        '仕入先3
        txt仕入先3_0.Text = "0"

        ' The _0 and _2 copies follow the same rule as the main boxes: codes and prices go to "0"
        ' and names to Nothing.
        txt仕入先名1_0.Text = Nothing

        txt仕入先名2_0.Text = Nothing

        txt仕入先名3_0.Text = Nothing
        txt仕入単品CD1_0.Text = "0"
        txt仕入単品CD2_0.Text = "0"
        txt仕入単品CD3_0.Text = "0"

        '税込原単価1
        txt税込原単価1_0.Text = "0"
        '税込原単価2
        txt税込原単価2_0.Text = "0"
        '税込原単価3
        txt税込原単価3_0.Text = "0"

        '税抜原単価1
        txt税抜原単価1_0.Text = "0"
        '税抜原単価2
        txt税抜原単価2_0.Text = "0"
        '税抜原単価3
        txt税抜原単価3_0.Text = "0"

        '税込売単価1
        txt税込売単価1_0.Text = "0"
        '税込売単価2
        txt税込売単価2_0.Text = "0"
        '税込売単価3
        txt税込売単価3_0.Text = "0"

        '税抜売単価1
        txt税抜売単価1_0.Text = "0"
        '税抜売単価2
        txt税抜売単価2_0.Text = "0"
        '税抜売単価3
        txt税抜売単価3_0.Text = "0"

        '税込売単価1
        txt税込売単価1_2.Text = "0"
        '税抜売単価1
        txt税抜売単価1_2.Text = "0"

        '税込特売価
        txt税込特売価_0.Text = "0"
        '税抜特売価
        txt税抜特売価_0.Text = "0"

        '税込特原価
        txt税込特原価_0.Text = "0"
        '税抜特原価
        txt税抜特原価_0.Text = "0"

        '税込売単価2
        txt税込売単価2_2.Text = "0"
        '税抜売単価2
        txt税抜売単価2_2.Text = "0"

        '税込売単価3
        txt税込売単価3_2.Text = "0"
        '税抜売単価3
        txt税抜売単価3_2.Text = "0"

    End Sub

#End Region

#Region "イベント部"

    '''--------------------------------------------------------------------
    ''' <summary>
    ''' 商品GotFocusイベント</summary>
    '''--------------------------------------------------------------------
    Private Sub txt商品_GotFocus(sender As Object, e As System.EventArgs) Handles txt商品.GotFocus
        '追加
        If mint処理区分 = 1 Then
            ' In add mode only, key 2 is offered when gintCD_AutoGet is non-zero and key 14 when
            ' gintFreeNumber is non-zero. subFkey_Function is called after each change, so each
            ' key takes effect as soon as its flag is set.
            If gintCD_AutoGet <> 0 Then
                Fkey(2) = True
                Call subFkey_Function()
            End If

            If gintFreeNumber <> 0 Then
                Fkey(14) = True
                Call subFkey_Function()
            End If
        End If
    End Sub

    '''--------------------------------------------------------------------
    ''' <summary>
    ''' サブGotFocusイベント</summary>
    '''--------------------------------------------------------------------
    Private Sub txtサブ商品_GotFocus(sender As Object, e As System.EventArgs) Handles txtサブ商品.GotFocus
        ' Moving focus to the sub-product box turns keys 2 and 14 off in every mode, undoing what
        ' the product GotFocus handler may have enabled.
        Fkey(2) = False
        Call subFkey_Function()
        Fkey(14) = False
        Call subFkey_Function()
    End Sub

#End Region

End Class
