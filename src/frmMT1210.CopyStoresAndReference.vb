' Starts the form: it prepares the shared database link, reads company settings into globals,
' counts the stores picked for copying, and shows a product's master record. fncInitDB must run
' first, because it opens the connection if it is closed and hands it to every global table object
' that the other routines use. The settings come from the other-names table under main code 999,
' one sub code per setting. Product display runs from a previous-product prompt or a search
' dialog, through Sub商品参照表示_Get, to Sub商品参照表示_Disp. Those last two share the single record slot at
' gobjSyohn.mudtSYOHN(0).
Option Strict Off
Option Explicit On

Partial Public Class frmMT1210
	Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナによって生成されたコード "

	'構造体宣言

    Structure TENPO
        Dim intT_CD As Integer
        Dim bln商品Get As Boolean
        Dim bln発注get As Boolean
    End Structure


#End Region

#Region "初期処理関連"
    ''' <summary>
    ''' Returns an empty string on success, or a message if the database could not be opened;
    ''' callers must check for a non-empty result before going on. On that failure it exits at once,
    ''' so no connections are handed out and no settings are read.
    ''' </summary>
    Public Function fncInitDB() As String
        Dim objSName As clsSNAME.mclsSNAME

        fncInitDB = ""
        'データベースが、閉じていれば、オープンする。
        If gobjCommDB.mcnnMate.State = ConnectionState.Closed Then
            If gobjCommDB.pfcDBOpen = False Then
                fncInitDB = "データベースに接続できませんでした。強制終了いたします。"
                Exit Function
            End If
        End If
        '1999.12.19
        gobjTenpo.mcnnMate = gobjCommDB.mcnnMate
        gobjBumon.mcnnMate = gobjCommDB.mcnnMate
        gobjClass.mcnnMate = gobjCommDB.mcnnMate
        gobjMaker.mcnnMate = gobjCommDB.mcnnMate
        gobjSName.mcnnMate = gobjCommDB.mcnnMate
        gobjSiire.mcnnMate = gobjCommDB.mcnnMate
        gobjEoscd.mcnnMate = gobjCommDB.mcnnMate
        gobjSetmf.mcnnMate = gobjCommDB.mcnnMate
        gobjSyohn.mcnnMate = gobjCommDB.mcnnMate
        gobjSyohn_h.mcnnMate = gobjCommDB.mcnnMate
        gobjSSyohn.mcnnMate = gobjCommDB.mcnnMate
        gobjTanto.mcnnMate = gobjCommDB.mcnnMate
        gobjMixmt.mcnnMate = gobjCommDB.mcnnMate
        gobjTaxmf.mcnnMate = gobjCommDB.mcnnMate
        gobj店舗選択.mcnnMate = gobjCommDB.mcnnMate
        gobjLastSiire.mcnnMate = gobjCommDB.mcnnMate
        gobjSYOHNPR.mcnnMate = gobjCommDB.mcnnMate
        gobjTenpo.mobjcommDB = gobjCommDB
        gobjBumon.mobjcommDB = gobjCommDB
        gobjClass.mobjcommDB = gobjCommDB
        gobjMaker.mobjcommDB = gobjCommDB
        gobjSName.mobjcommDB = gobjCommDB
        gobjSiire.mobjcommDB = gobjCommDB
        gobjEoscd.mobjcommDB = gobjCommDB
        gobjSetmf.mobjcommDB = gobjCommDB
        gobjSyohn.mobjcommDB = gobjCommDB
        gobjSyohn_h.mobjcommDB = gobjCommDB
        gobjSSyohn.mobjcommDB = gobjCommDB
        gobjTanto.mobjcommDB = gobjCommDB
        gobjMixmt.mobjcommDB = gobjCommDB
        gobjTaxmf.mobjcommDB = gobjCommDB
        gobj店舗選択.gobjcommDB = gobjCommDB
        gobjLastSiire.mobjcommDB = gobjCommDB
        gobjSYOHNPR.mobjcommDB = gobjCommDB
        gobjSystem.mcnnMate = gobjCommDB.mcnnMate
        ' Reads the server date and time once and keeps them as the start date and start time for
        ' this session.
        gobjCommDB.pfcGetSysdate()
        gintSTART_Date = gobjCommDB.mintSYSDATE
        gintSTART_Time = gobjCommDB.mintSYSDATE_Time
        '*** 2007/10/03 変数に格納
        objSName = gobjSName
        With objSName

            'その他名称
            .subその他名_Clear_All()
            '当用件は、その他名称
            .mudtSNAME(0).mintKAISYA = gintIni会社
            ' Main code 999 with sub code 22 picks the setting that is copied into
            ' gintIniJanToMaker; if no row is found, the global keeps whatever value it already
            ' had.
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 22
            If .fncその他名_get = True Then
                'レイアウトコード(1:JIS 2:ITF)を代入
                gintIniJanToMaker = .mudtSNAME(0).mdecVALUE1
            End If
        End With
        '*** 2010/05/18 商品変更履歴
        gintInI商品変更履歴 = 0
        With objSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 32
            If .fncその他名_get = True Then
                gintInI商品変更履歴 = .mudtSNAME(0).mdecVALUE1
            End If
        End With
        '*** 2014/02/03 プラスセットマスタの更新あり
        gblnIniReSetMF = False
        With objSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 37
            If .fncその他名_get = True Then
                ' Only an exact value of 1 turns the flag on; 0, 2 or any other value leaves it
                ' False.
                If .mudtSNAME(0).mdecVALUE1 = 1 Then
                    gblnIniReSetMF = True
                End If
            End If
        End With

        '*** 2014/07/08 ダミー商品の場合、仕入先企画CDを参照に変更
        gblnIniReSYOHNMF = False
        With objSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 38
            If .fncその他名_get = True Then
                If .mudtSNAME(0).mdecVALUE1 = 1 Then
                    gblnIniReSYOHNMF = True
                End If
            End If
        End With

        '*** 2017/04/14 種別ラベル 1:あり　2:なし
        With objSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 39
            If .fncその他名_get = True Then
                If .mudtSNAME(0).mdecVALUE1 = 1 Then
                    gblnUseLabel = True
                End If
            End If
        End With
        '-----------------------！！TENPO_LOCK!！ -----------Start
        'その他名称から取得（マスタ変更）
        gintSyohnTenpoLock = 0
        With objSName
            .mudtSNAME(0).mintKAISYA = gintIni会社       '該当会社
            .mudtSNAME(0).mintMAIN = 999                 'メインコード
            .mudtSNAME(0).mlngSUB = 40                   'サブコード
            If .fncその他名_get = True Then
                gintSyohnTenpoLock = .mudtSNAME(0).mdecVALUE1   '店舗ロックの有無（0:しない、1:する）
            End If
        End With
        '商品マスタの店舗ロックを設定　2014.10.01
        gobjSyohn.mintSyohnTenpoLock = gintSyohnTenpoLock
        '-----------------------！！TENPO_LOCK!！ -----------End
        '*EOSCD自動作成　2006/08/07
        '0:自動作成なし、1:商品台帳から、2:仕入先台帳から
        gintEOSCDAutoSet = 0
        With objSName
            .mudtSNAME(0).mintKAISYA = gintIni会社       '該当会社
            .mudtSNAME(0).mintMAIN = 999                 'メインコード
            .mudtSNAME(0).mlngSUB = 41                   'サブコード
            If .fncその他名_get = True Then
                gintEOSCDAutoSet = .mudtSNAME(0).mdecVALUE1
            End If
        End With
        '-----------------------！！TENPO_SET!！ -----------Start
        gintTenpoSet = 0
        With objSName
            .mudtSNAME(0).mintKAISYA = gintIni会社       '該当会社
            .mudtSNAME(0).mintMAIN = 999                 'メインコード
            .mudtSNAME(0).mlngSUB = 45                   'サブコード取得
            If .fncその他名_get = True Then
                gintTenpoSet = .mudtSNAME(0).mdecVALUE1     '0:なし、1:あり（店舗コード設定項目存在の有無)
            End If
        End With
        '-----------------------！！TENPO_SET!！ -----------End
        'その他名称から取得（2012.03.09）
        gintCD_AutoGet = 0
        gintJAN_Head = 0
        With objSName
            .mudtSNAME(0).mintKAISYA = gintIni会社       '該当会社
            .mudtSNAME(0).mintMAIN = 999                 'メインコード
            ' Two settings are read in one block: sub code 83 first and then sub code 48, with the
            ' key changed in between. Each global is updated only when its own lookup succeeds.
            .mudtSNAME(0).mlngSUB = 83                  'CD自動取得の有無（0:なし、1:あり（発注個数計算あり）2：Flg0として計算）
            If .fncその他名_get = True Then
                gintCD_AutoGet = .mudtSNAME(0).mdecVALUE1      '0:なし、1:あり（発注個数計算あり）2：Flg0として計算）
            End If
            .mudtSNAME(0).mlngSUB = 48                  'JAN 先頭
            If .fncその他名_get = True Then
                gintJAN_Head = .mudtSNAME(0).mdecVALUE1      'JAN 先頭（0:13⇒７　1:8⇒7　2:12⇒7 3:13＝7)
            End If
        End With

        '*消費税導入年月日（マルチ税率対応)
        gintMultiTax = 0
        'システムテーブルから取得
        gobjSystem.subシステム_Clear_All()
        gobjSystem.mudtSYSTM(0).mintKAISYA = 1
        If gobjSystem.fncシステム_get = True Then
            '消費税年月日
            gintMultiTax = gobjSystem.mudtSYSTM(0).mintMULTI_TAX
        End If
        '----2007/04/19
        gintDispSort_03 = 0
        gintDispSort_07 = 0
        gintDispSort_06 = 0
        gintDispSort_05 = 0
        gintDispSort_08 = 0
        gintDispSort_09 = 0
        gintDispSort_14 = 0
        gintDispSort_22 = 0
        gintDispSort_23 = 0
        gintDispSort_1308 = 0
        gintDispSort_1306 = 0
        gintDispSort_1303 = 0
        gintDispSort_10 = 0
        gintDispSort_04 = 0
        With objSName
            .mudtSNAME(0).mintKAISYA = gintIni会社       '該当会社
            .mudtSNAME(0).mintMAIN = 999                 'メインコード
            .mudtSNAME(0).mlngSUB = 101                   'サブコード改行位置 MT1210
            If .fncその他名_get = True Then    '改行位置
                gintDispSort_03 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 102                   'サブコード改行位置 MT1210
            If .fncその他名_get = True Then    '改行位置
                gintDispSort_07 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 103                   'サブコード改行位置 MT1210
            If .fncその他名_get = True Then    '改行位置
                gintDispSort_06 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 104                   'サブコード改行位置 MT1210
            If .fncその他名_get = True Then    '改行位置
                gintDispSort_05 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 105                   'サブコード改行位置 MT1210
            If .fncその他名_get = True Then    '改行位置
                gintDispSort_08 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 106                   'サブコード改行位置 MT1210
            If .fncその他名_get = True Then    '改行位置
                gintDispSort_09 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 107                   'サブコード改行位置 MT1210
            If .fncその他名_get = True Then    '改行位置
                gintDispSort_14 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 108                   'サブコード改行位置 MT1210
            If .fncその他名_get = True Then    '改行位置
                gintDispSort_22 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 109                   'サブコード改行位置 MT1210
            If .fncその他名_get = True Then    '改行位置
                gintDispSort_23 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 110                   'サブコード改行位置 MT1210  F1308
            If .fncその他名_get = True Then    '改行位置
                gintDispSort_1308 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 111                   'サブコード改行位置 MT1210   F1306
            If .fncその他名_get = True Then    '改行位置
                gintDispSort_1306 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 112                   'サブコード改行位置 MT1210   F1303
            If .fncその他名_get = True Then    '改行位置
                gintDispSort_1303 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 113                   'サブコード改行位置 MT1210
            If .fncその他名_get = True Then    '改行位置
                gintDispSort_10 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 114                   'サブコード改行位置 MT1210
            If .fncその他名_get = True Then    '改行位置
                gintDispSort_04 = .mudtSNAME(0).mdecVALUE1
            End If
            ' Sub code 63 equal to 1 sets gblnIsDispGenkaPres to False. Nothing here sets it back
            ' to True, and the product display then skips the cost and press-inspection boxes.
            .mudtSNAME(0).mlngSUB = 63                  '原価・プレス検品金額の表示非表示フラグ
            If .fncその他名_get = True Then
                If .mudtSNAME(0).mdecVALUE1 = 1 Then
                    gblnIsDispGenkaPres = False
                End If
            End If
        End With
        '*** 2016/08/05 セルフメディケーション対象商品を管理　gintCheck差額
        gintCheck差額 = 0
        With objSName
            .mudtSNAME(0).mintKAISYA = gintIni会社       '該当会社
            .mudtSNAME(0).mintMAIN = 999                 'メインコード
            .mudtSNAME(0).mlngSUB = 301                  'サブコード
            If .fncその他名_get = True Then
                gintCheck差額 = .mudtSNAME(0).mdecVALUE1
            End If
        End With
        '*** 2017/10/02 SETMFの更新が必要（関連商品,セット物、発注)
        gintSSTabセット物 = 0
        gintSSTab発注 = 0
        With objSName
            .mudtSNAME(0).mintKAISYA = gintIni会社       '該当会社
            .mudtSNAME(0).mintMAIN = 999                 'メインコード
            .mudtSNAME(0).mlngSUB = 306                   'サブコード
            If .fncその他名_get = True Then
                gintSSTabセット物 = .mudtSNAME(0).mdecVALUE1
                ' Sub code 306 is the only setting here that fills two globals, one from VALUE1
                ' and one from VALUE2 of the same row.
                gintSSTab発注 = .mudtSNAME(0).mdecVALUE2
            End If
        End With
        '*** 2017/09/21 フリー項目
        gintFreeNumber = 0
        With objSName
            .mudtSNAME(0).mintKAISYA = gintIni会社       '該当会社
            .mudtSNAME(0).mintMAIN = 999                 'メインコード
            .mudtSNAME(0).mlngSUB = 174                   'サブコード
            If .fncその他名_get = True Then
                gintFreeNumber = .mudtSNAME(0).mdecVALUE1
            End If
        End With

        '*** 2018/12/07 初回発注：発注個数計算区分をセット
        gintHatDateFlag = 0
        With objSName
            .mudtSNAME(0).mintKAISYA = gintIni会社       '該当会社
            .mudtSNAME(0).mintMAIN = 999                 'メインコード
            .mudtSNAME(0).mlngSUB = 318                   'サブコード 初回発注：発注個数計算区分
            If .fncその他名_get = True Then
                gintHatDateFlag = .mudtSNAME(0).mdecVALUE1
            End If
        End With

        '*** 2019/02/02 税のタイプを設定 gintTaxFree
        gintTaxFree = 0
        With objSName
            .mudtSNAME(0).mintKAISYA = gintIni会社       '該当会社
            .mudtSNAME(0).mintMAIN = 999                 'メインコード
            .mudtSNAME(0).mlngSUB = 319                   'サブコード 税区分のタイプ　
            If .fncその他名_get = True Then
                gintTaxFree = .mudtSNAME(0).mdecVALUE1
            End If
        End With

        ' Success is an empty string, the same value given at the start, so a failed settings
        ' lookup never turns into an error result.
        Return ""
    End Function
#End Region

#Region "コピー処理"
    ''' <summary>
    ''' Counts the stores that are selected in the store-selection object, leaving out the store
    ''' given as inttenpo, and writes a summary to lblCopyTenpo. For example, with stores 1, 3 and 4
    ''' selected and inttenpo = 3, the count is 2 and the label reads "対象は設定店舗＋ 2 店舗です。".
    ''' </summary>
    Private Function Fncコピー先店舗数(ByVal inttenpo As Integer) As Integer
        Dim int店数 As Integer
        Dim intloop As Integer
        '初期化
        int店数 = 0
        With gobj店舗選択
            ' With no stores loaded, the loop is skipped and the count stays 0.
            If .mintTenpo_Max <> 0 Then
                For intloop = 0 To .mintTenpo_Max - 1
                    ' The store that is being set up is never counted, even when it is selected,
                    ' because the label describes it apart from the other stores.
                    If .mudtTENPO_SET(intloop).intCd <> inttenpo Then
                        If .mudtTENPO_SET(intloop).blnTSEL = True Then
                            int店数 = int店数 + 1
                        End If
                    End If
                Next
            End If
        End With
        ' A count of 0 gets its own wording, so the label never shows "＋ 0 店舗".
        If int店数 = 0 Then
            lblCopyTenpo.Text = "対象は設定店舗のみです。"
        Else
            lblCopyTenpo.Text = "対象は設定店舗＋ " & Format(int店数, "#0") & " 店舗です。"
        End If
        Fncコピー先店舗数 = int店数
    End Function

    ''' <summary>
    ''' Resets the loaded store count and then asks the store-selection object to load every store
    ''' of the company. The label changes only when that load reports success; otherwise it keeps
    ''' its earlier text.
    ''' </summary>
    Private Sub SubTenpo_Set_All()
        With gobj店舗選択
            '初期化
            .mintTenpo_Max = 0
            If .Fnc商品メンテ_Tenpo_All(gintIni会社) = True Then
                lblCopyTenpo.Text = "対象は全店舗です。"
            End If
        End With
    End Sub
#End Region


#Region "商品参照関連処理"
    '-----------------------------------------------------------------------------------------
    '   処 理 名   :   前回参照の確認
    '   関 数 名   :   Private Sub Sub商品前回参照
    '   処理説明   :   前回参照した商品を確認して表示
    '   パラメータ :      In   :   無し
    '   戻 り 値   :   無し
    '-----------------------------------------------------------------------------------------
    Private Sub Sub商品前回参照()
        Dim strMessage As String
        strMessage = ""
        ' A stored product code of 0 means there is no previous product, so the prompt is never
        ' shown in that case.
        If glngSyohn_Back = 0 Then
            MsgBox("前回参照商品は、ありません。")
            Exit Sub
        End If
        ' The confirmation lists the stored store, product code and name, with blank lines around
        ' them. The product is loaded only if the user answers Yes.
        strMessage = "この商品を参照してもよいですか？" & vbNewLine & vbNewLine & "    店舗 : " & Format(gintTenpo_Back, "0") & vbNewLine & "    商品 : " & Format(glngSyohn_Back, "0") & vbNewLine & "    名前 : " & gstrSyohn_Back_NM & vbNewLine & vbNewLine
        If MessageBox.Show(strMessage, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then
            Call Sub商品参照表示_Get(gintTenpo_Back, glngSyohn_Back)
        End If
    End Sub

    '-----------------------------------------------------------------------------------------
    '   処 理 名   :   検索参照処理
    '   関 数 名   :   Private Sub Sub商品検索参照()
    '   処理説明   :   商品検索画面で選択した商品を参照表示する
    '   パラメータ :      In   :   無し
    '   戻 り 値   :   無し
    '-----------------------------------------------------------------------------------------
    Private Sub Sub商品検索参照()
        ' Opens the product search as a modal dialog in single-select mode, starting at the store
        ' typed in txt店舗. Val turns text that is not numeric into 0.
        Dim fram検索 As New frmSYOHN_SELECT.mFrmSYOHN_SELECT
        With fram検索
            .mintInKaisya = gintIni会社
            mbln有効(0) = True
            .CommDB = gobjCommDB
            .mblnMultiSelect = False
            .mintInTENPO = Val(txt店舗.Text)
            .mbln初期表示 = True
            .ShowDialog()
            ' Only the first output row is used, which matches the single-select mode set above.
            ' Cancelling leaves the current display as it is.
            If .mblnOutFlag = True Then
                Call Sub商品参照表示_Get(.mudtOutSYOHN(0).intTENPO, .mudtOutSYOHN(0).lngCD)
                fram検索 = Nothing
            End If
            ' The dialog is disposed whether or not a product was chosen; the With block still
            ' holds the dialog instance after the variable is set to Nothing.
            .Dispose()
        End With
    End Sub

    '-----------------------------------------------------------------------------------------
    '   処 理 名   :   商品参照主表示処理
    '   関 数 名   :   Private Sub Sub商品参照表示_Get
    '   処理説明   :   商品テーブルを検索して表示
    '   パラメータ :      In   :   intTENPO 店舗, lngSyohn 商品
    '   戻 り 値   :   無し
    '-----------------------------------------------------------------------------------------
    Private Sub Sub商品参照表示_Get(ByVal intTENPO As Integer, ByVal lngSyohn As Long)
        ' Replaces the record array with a single element, index 0, so the key is set on a fresh
        ' slot and the lookup result lands where Sub商品参照表示_Disp reads it.
        gobjSyohn.mudtSYOHN = New clsSYOHN.mclsSYOHN.Data(0) {}
        Dim blnRes As Boolean
        With gobjSyohn
            .mudtSYOHN(0).mintKAISYA = gintIni会社
            .mudtSYOHN(0).mintTENPO = intTENPO
            .mudtSYOHN(0).mlngCD = lngSyohn
            blnRes = .fnc商品_get()
            ' This snapshot is taken only when the lookup succeeds, so gmudtOldSyohn keeps the
            ' displayed product when it fails.
            If blnRes = True Then gmudtOldSyohn = .mudtSYOHN(0)
        End With
        ' The screen is filled only after a successful lookup. On failure a message is shown and
        ' the controls keep the product shown before.
        If blnRes = True Then
            Call Sub商品参照表示_Disp()
        Else
            MsgBox("商品参照できませんでした。")
        End If
    End Sub

    '-----------------------------------------------------------------------------------------
    '   処 理 名   :   商品参照明細表示処理
    '   関 数 名   :   Private Sub Sub商品参照表示_Disp
    '   処理説明   :   商品SSを表示
    '   パラメータ :      In   :   無し
    '   戻 り 値   :   無し
    '-----------------------------------------------------------------------------------------
    Private Sub Sub商品参照表示_Disp()
        ' Fills the screen from record slot 0, which Sub商品参照表示_Get has just loaded; called on its
        ' own, it would show whatever that slot holds.
        Dim i1 As Integer
        With gobjSyohn
            i1 = 0
            '商品マスター基本情報部分
            txt商品名.Text = .mudtSYOHN(i1).mstrNM.Trim()
            txt商品名発注.Text = .mudtSYOHN(i1).mstrNM.Trim()
            txt商品名セット物.Text = .mudtSYOHN(i1).mstrNM.Trim()
            txt商品名その他.Text = Trim(.mudtSYOHN(i1).mstrNM)

            txtカナ.Text = .mudtSYOHN(i1).mstrKANA.Trim()
            txt規格.Text = .mudtSYOHN(i1).mstrKIKAKU.Trim()
            '
            txtクラス.Text = Format(.mudtSYOHN(i1).mintCLASS, "###0")
            'クラス名取得
            lblクラス名.Text = fncGetClassName(.mudtSYOHN(i1).mintCLASS).Trim()
            '
            txt部門.Text = Format(.mudtSYOHN(i1).mintBUMON, "###0")
            lbl部門名.Text = fncGetBumonName(.mudtSYOHN(i1).mintBUMON).Trim()
            txt部門名発注.Text = lbl部門名.Text
            txt部門名セット物.Text = lbl部門名.Text
            txt部門名その他.Text = lbl部門名.Text

            txtメーカー.Text = Format(.mudtSYOHN(i1).mintMAKER, "########0")
            txtメーカー名.Text = fncGetMakerName(.mudtSYOHN(i1).mintMAKER).Trim()
            ' The maker name box is disabled, so it only shows the looked-up name and cannot be
            ' edited.
            txtメーカー名.Enabled = False

            ' The pattern "###,###,##0" adds thousands separators and always shows at least one
            ' digit: 1234567 becomes "1,234,567" and 0 becomes "0".
            txt定価.Text = Format(.mudtSYOHN(i1).mdecTEIKA, "###,###,##0")
            ' When gblnIsDispGenkaPres is False, the cost box is not written at all, so it keeps
            ' any earlier text rather than being cleared.
            If gblnIsDispGenkaPres = True Then
                txt原価.Text = Format(.mudtSYOHN(i1).mintGENKA, "###,###,##0")
            End If

            txtOpen1.Text = .mudtSYOHN(i1).mstrOPEN1
            txt移動平均原価.Text = Format(.mudtSYOHN(i1).mdecIDKIN, "###,###,##0.00")

            txt税区分売上.Text = Format(.mudtSYOHN(i1).mintURITAX, "0")
            txt税区分仕入.Text = Format(.mudtSYOHN(i1).mintSIRTAX, "0")

            txt委託区分.Text = Format(.mudtSYOHN(i1).mintITAK, "0")

            txt棚番号.Text = Format(.mudtSYOHN(i1).mintTANABAN, "#######0")
            txt酒級.Text = Format(.mudtSYOHN(i1).mintSYUKYU, "#0")
            ' A value of 0 clears the label instead of looking up a name; the unit field below
            ' does the same.
            If .mudtSYOHN(i1).mintSYUKYU = 0 Then
                lbl酒級名.Text = Nothing
            Else
                lbl酒級名.Text = fncGetSName(21, .mudtSYOHN(i1).mintSYUKYU).Trim()
            End If
            txt度数.Text = Format(.mudtSYOHN(i1).mdecDOSUU, "#0.00")
            txt容量.Text = Format(.mudtSYOHN(i1).mdecYOURYOU, "###,##0.00")
            txt入り数.Text = Format(.mudtSYOHN(i1).mdecIRISUU, "###,###,##0.00")

            txt単位.Text = Format(.mudtSYOHN(i1).mintTANI, "#0")
            If .mudtSYOHN(i1).mintTANI = 0 Then
                lbl単位名.Text = Nothing
            Else
                lbl単位名.Text = fncGetSName(18, .mudtSYOHN(i1).mintTANI).Trim()
            End If
            '
            txtレポート.Text = Format(.mudtSYOHN(i1).mintREPOT, "###0")

            '仕入先１データー表示
            txt仕入先1.Text = Format(.mudtSYOHN(i1).mintSIIRE, "#####0")
            txt仕入先名1.Text = fncGetSiireName(.mudtSYOHN(i1).mintSIIRE).Trim()
            ' Stores the displayed supplier code as its value at load time, read back from the
            ' text box after formatting.
            gintOldSiire1 = Val(txt仕入先1.Text)
            '商品参照
            ReDim gobjEoscd.mudtEOSCD(0)
            txt仕入単品CD1.Text = fncGetEoscdCode(.mudtSYOHN(i1).mintSIIRE).Trim()
            ' The code text is converted to a Long on assignment, which Option Strict Off allows.
            glngOldEosCd1 = txt仕入単品CD1.Text
            '
            txt税込売単価1.Text = Format(.mudtSYOHN(i1).mdecUKINS, "###,###,##0")
            txt税抜売単価1.Text = Format(.mudtSYOHN(i1).mdecUKIN, "###,###,##0")
            txt税込原単価1.Text = Format(.mudtSYOHN(i1).mdecDKINS, "###,###,##0.00")
            txt税抜原単価1.Text = Format(.mudtSYOHN(i1).mdecDKIN, "###,###,##0.00")
            txt税込売単価1_2.Text = Format(.mudtSYOHN(i1).mdecUKINS_K2, "###,###,##0")
            txt税抜売単価1_2.Text = Format(.mudtSYOHN(i1).mdecUKIN_K2, "###,###,##0")
            '
            txt税込特売価.Text = Format(.mudtSYOHN(i1).mdecTUKINS, "###,###,##0")
            txt税抜特売価.Text = Format(.mudtSYOHN(i1).mdecTUKIN, "###,###,##0")
            txt税込特原価.Text = Format(.mudtSYOHN(i1).mdecTDKINS, "###,###,##0.00")
            txt税抜特原価.Text = Format(.mudtSYOHN(i1).mdecTDKIN, "###,###,##0.00")

            ' Keeps the loaded cost prices, with and without tax, as the values at load time.
            gdecDkin_Old = .mudtSYOHN(i1).mdecDKIN 'Ver2.0.0.1 原価変更クリア
            gdecDkins_old = .mudtSYOHN(i1).mdecDKINS 'Ver2.0.0.1 原価変更クリア
            '
            '
            txt品番.Text = .mudtSYOHN(i1).mstrHINBAN.Trim()
            txtカラー.Text = .mudtSYOHN(i1).mstrCOLOR.Trim()
            txtサイズ.Text = .mudtSYOHN(i1).mstrSSIZE.Trim()
            'カラー名取得
            txtカラー番号.Text = Format(.mudtSYOHN(i1).mintCOLONO, "###0")
            lblカラー名.Text = fncGetSName(8, .mudtSYOHN(i1).mintCOLONO).Trim()
            'サイズ名称取得
            txtサイズ番号.Text = Format(.mudtSYOHN(i1).mintSIZENO, "###0")
            lblサイズ名.Text = fncGetSName(6, .mudtSYOHN(i1).mintSIZENO).Trim()
            'シーズン名称取得
            txt季節番号.Text = Format(.mudtSYOHN(i1).mintKISETU, "#0")
            lbl季節名.Text = fncGetSName(3, .mudtSYOHN(i1).mintKISETU).Trim()
            ' The press-inspection amount follows the same display flag as the cost box, and is
            ' left untouched when that flag is off.
            If gblnIsDispGenkaPres = True Then
                txtプレス検品金額.Text = Format(.mudtSYOHN(i1).mintPRES, "###,###,##0")
            End If
            txt値引対象１.Text = Format(.mudtSYOHN(i1).mintNKUBN1, "0")
            txt値引対象２.Text = Format(.mudtSYOHN(i1).mintNKUBN2, "0")
            txtポイント倍数.Text = Format(.mudtSYOHN(i1).mintPBAISU, "0")
            '---２００１．７．５　企画単価を追加
            txt企画コード1.Text = Format(.mudtSYOHN(i1).mintKIKAKCD1, "#0")
            txt企画コード2.Text = Format(.mudtSYOHN(i1).mintKIKAKCD2, "#0")
            txt企画コード3.Text = Format(.mudtSYOHN(i1).mintKIKAKCD3, "#0")
            txt企画コード4.Text = Format(.mudtSYOHN(i1).mintKIKAKCD4, "#0")
            txt企画コード5.Text = Format(.mudtSYOHN(i1).mintKIKAKCD5, "#0")
            txt企画コード6.Text = Format(.mudtSYOHN(i1).mintKIKAKCD6, "#0")
            txt顧客販売単価1.Text = Format(.mudtSYOHN(i1).mdecKUKIN1, "###,###,##0.00")
            txt顧客販売単価2.Text = Format(.mudtSYOHN(i1).mdecKUKIN2, "###,###,##0.00")
            txt顧客販売単価3.Text = Format(.mudtSYOHN(i1).mdecKUKIN3, "###,###,##0.00")
            txt品番区分1.Text = Format(.mudtSYOHN(i1).mintHINKUBN1, "#0")
            ' Both item-category names are looked up under main code 99.
            lbl品番区分名1.Text = fncGetSName(99, .mudtSYOHN(i1).mintHINKUBN1).Trim()
            '品区分
            txt品番区分2.Text = Format(.mudtSYOHN(i1).mintHINKUBN2, "#0")
            lbl品番区分名２.Text = fncGetSName(99, .mudtSYOHN(i1).mintHINKUBN2).Trim()
            ' Both purchase date boxes show a fixed zero date, "0000/00/00", not values taken from
            ' the record.
            txt最初仕入.Text = Format(0, "0000/00/00")
            txt最終仕入.Text = Format(0, "0000/00/00")
        End With
    End Sub
#End Region


End Class
