' Fills a product-maintenance form from per-item new values, lets the user pick an unused product
' number, and starts the program by opening the shared database connection and loading settings.
' fncStartMain opens the connection through gobjCommDB only when it is not already open, then
' copies its XML settings into globals. subSetDefault and Sub空き番号商品 read those globals
' (glngIni担当者, gintIni会社), so fncStartMain must succeed before either is used. subSetDefault
' converts each mudt項目Data entry's mstrNewSet string into a formatted control value and fills the
' matching name labels through lookup functions.
Imports System.Data.OracleClient

Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form

    ''**************************************************************
    ''*　機能：デフォルト設定
    ''**************************************************************
    Private Sub subSetDefault()

        ' Numeric items go through Val and then CInt, CDec or CLng before Format. Val returns 0
        ' for Nothing or non-numeric text, so an empty item shows as "0" (or "0.00") instead of
        ' throwing. CInt rounds to even, so "2.5" becomes 2. Text above Integer range overflows
        ' CInt. The registration date uses "0000/00/00" on a number, so 12345678 displays as
        ' "1234/56/78".
        With Me
            ''登録日
            .txt登録日.Text = Format(gobjCommDB.mintSYSDATE, "0000/00/00")

            ' サブ商品
            .txtサブ商品.Text = .txt商品.Text

            ''商品名
            If mudt項目Data(8).mstrNewSet Is Nothing = True Then
                ' The Nothing check must come before Trim, because calling Trim on a Nothing
                ' string raises NullReferenceException. The control is cleared in that case.
                .txt商品名.Text = Nothing
            Else
                ' Later tabs copy this trimmed value into txt商品名発注, txt商品名セット物 and txt商品名その他. It
                ' must therefore be assigned before those copies.
                .txt商品名.Text = mudt項目Data(8).mstrNewSet.Trim()
            End If

            ''カナ
            If mudt項目Data(9).mstrNewSet Is Nothing = True Then
                .txtカナ.Text = Nothing
            Else
                ' カナ follows the same null guard and trim rule as the product name.
                .txtカナ.Text = mudt項目Data(9).mstrNewSet.Trim()
            End If


            ''規格
            If mudt項目Data(10).mstrNewSet Is Nothing = True Then
                .txt規格.Text = Nothing
            Else
                ' Unlike 商品名 and カナ, 規格 is assigned without Trim, so any leading or trailing
                ' spaces in the stored value reach the control.
                .txt規格.Text = mudt項目Data(10).mstrNewSet
            End If

            ''クラス
            .txtクラス.Text = Format(CInt(Val(mudt項目Data(11).mstrNewSet)), "###0")

            ''クラス名称	
            .lblクラス名.Text = fncGetClassName(CInt(Val(mudt項目Data(11).mstrNewSet))).Trim()

            ''部門	
            .txt部門.Text = Format(CInt(Val(mudt項目Data(12).mstrNewSet)), "###0")
            ' This label text is reused as the department name on the order, set-item and other
            ' tabs further down. Assigning it first keeps those copies in step.
            .lbl部門名.Text = fncGetBumonName(CInt(Val(mudt項目Data(12).mstrNewSet))).Trim()

            ''メーカ	
            .txtメーカー.Text = Format(CInt(Val(mudt項目Data(13).mstrNewSet)), "########0")

            ''正式メーカ	
            .txtメーカー名.Text = fncGetMakerName(CInt(Val(mudt項目Data(13).mstrNewSet))).Trim()

            ''定価	
            .txt定価.Text = Format(CDec(Val(mudt項目Data(14).mstrNewSet)), "#,##0")

            ''移動原価	
            .txt移動平均原価.Text = Format(CDec(Val(mudt項目Data(C_移動平均原価).mstrNewSet)), "#,##0.00")

            ''売上税区分	
            .txt税区分売上.Text = Format(CInt(Val(mudt項目Data(16).mstrNewSet)), "#0")

            ''仕入税区分	
            .txt税区分仕入.Text = Format(CInt(Val(mudt項目Data(17).mstrNewSet)), "#0")

            ''委託区分	
            .txt委託区分.Text = Format(CInt(Val(mudt項目Data(18).mstrNewSet)), "#0")

            ''ミックスマッチ	
            .txtミックスマッチ.Text = Format(CInt(Val(mudt項目Data(20).mstrNewSet)), "##0")

            ''ミックスマッチ名		
            .lblミックスマッチ名.Text = fncGetMixName(CInt(Val(mudt項目Data(20).mstrNewSet))).Trim()

            ''セット物区分	
            .txtセット物区分.Text = Format(CInt(Val(mudt項目Data(19).mstrNewSet)), "#0")

            ''棚番号	
            .txt棚番号.Text = Format(CInt(Val(mudt項目Data(21).mstrNewSet)), "#0")

            ''酒級	
            .txt酒級.Text = Format(CInt(Val(mudt項目Data(22).mstrNewSet)), "#0")

            ''酒級	
            .lbl酒級名.Text = fncGetSName(21, CInt(Val(mudt項目Data(22).mstrNewSet))).Trim()

            ''度数	
            .txt度数.Text = Format(CSng(Val(mudt項目Data(23).mstrNewSet)), "#0.00")

            ''容量	
            .txt容量.Text = Format(Val(mudt項目Data(C_容量).mstrNewSet), "###,##0.00")

            ''入数	
            .txt入り数.Text = Format(Val(mudt項目Data(C_入り数).mstrNewSet), "###,##0.00")

            ''単位	
            .txt単位.Text = Format(CInt(Val(mudt項目Data(C_単位).mstrNewSet)), "#0")

            ''単位名	
            .lbl単位名.Text = fncGetSName(18, CInt(Val(mudt項目Data(C_単位).mstrNewSet))).Trim()

            ' 担当者
            .txt担当者.Text = Format(glngIni担当者, "#0")

            ' 担当者名称
            .lbl担当者名.Text = fncGetTantoName(glngIni担当者)

            ''ﾚﾎﾟｰﾄ対象	
            .txtレポート.Text = Format(CDec(Val(mudt項目Data(C_レポート).mstrNewSet)), "#0")

            ''仕入先1	
            .txt仕入先1.Text = Format(CInt(Val(mudt項目Data(C_仕入先1).mstrNewSet)), "#####0")

            ''仕入先名1	
            .txt仕入先名1.Text = fncGetSiireName(CInt(Val(mudt項目Data(C_仕入先名1).mstrNewSet))).Trim()

            ''仕入単品CD1	
            .txt仕入単品CD1.Text = Format(CLng(Val(mudt項目Data(C_仕入単品CD1).mstrNewSet)), "#############0")

            ''税込売単価1	
            .txt税込売単価1.Text = Format(CDec(Val(mudt項目Data(C_税込売単価1).mstrNewSet)), "#,##0")

            ''税抜売単価1	
            .txt税抜売単価1.Text = Format(CDec(Val(mudt項目Data(C_税抜売単価1).mstrNewSet)), "#,##0")

            ''税込原単価1	
            .txt税込原単価1.Text = Format(CDec(Val(mudt項目Data(C_税込原単価1).mstrNewSet)), "#,##0.00")

            ''税抜原単価1	
            .txt税抜原単価1.Text = Format(CDec(Val(mudt項目Data(C_税抜原単価1).mstrNewSet)), "#,##0.00")

            ''税込特売価	
            .txt税込特売価.Text = Format(CDec(Val(mudt項目Data(C_税込特売価).mstrNewSet)), "#,##0")

            ''税抜特売価	
            .txt税抜特売価.Text = Format(CDec(Val(mudt項目Data(C_税抜特売価).mstrNewSet)), "#,##0")

            ''税込特原価	
            .txt税込特原価.Text = Format(CDec(Val(mudt項目Data(C_税込特原価).mstrNewSet)), "#,##0.00")

            ''税抜特原価	
            .txt税抜特原価.Text = Format(CDec(Val(mudt項目Data(C_税抜特原価).mstrNewSet)), "#,##0.00")

            ''仕入先2	
            .txt仕入先2.Text = Format(CInt(Val(mudt項目Data(C_仕入先2).mstrNewSet)), "#####0")

            ''仕入先名2	
            .txt仕入先名2.Text = fncGetSiireName(CInt(Val(mudt項目Data(C_仕入先名2).mstrNewSet))).Trim()

            ''仕入単品CD2	
            .txt仕入単品CD2.Text = Format(CLng(Val(mudt項目Data(C_仕入単品CD2).mstrNewSet)), "#############0")

            ''税込売単価2	
            .txt税込売単価2.Text = Format(CDec(Val(mudt項目Data(C_税込売単価2).mstrNewSet)), "#,##0")

            ''税抜売単価2	
            .txt税抜売単価2.Text = Format(CDec(Val(mudt項目Data(C_税抜売単価2).mstrNewSet)), "#,##0")

            ''税込原単価2	
            .txt税込原単価2.Text = Format(CDec(Val(mudt項目Data(C_税込原単価2).mstrNewSet)), "#,##0.00")

            ''税抜原単価2	
            .txt税抜原単価2.Text = Format(CDec(Val(mudt項目Data(C_税抜原単価2).mstrNewSet)), "#,##0.00")

            ''仕入先3	
            .txt仕入先3.Text = Format(CInt(Val(mudt項目Data(C_仕入先3).mstrNewSet)), "#####0")

            ''仕入先名3	
            .txt仕入先名3.Text = fncGetSiireName(CInt(Val(mudt項目Data(C_仕入先名3).mstrNewSet))).Trim()

            ''仕入単品CD3	
            .txt仕入単品CD3.Text = Format(CLng(Val(mudt項目Data(C_仕入単品CD3).mstrNewSet)), "#############0")

            ''税込売単価3	
            .txt税込売単価3.Text = Format(CDec(Val(mudt項目Data(50).mstrNewSet)), "#,##0")

            ''税抜売単価3	
            .txt税抜売単価3.Text = Format(CDec(Val(mudt項目Data(C_税抜売単価3).mstrNewSet)), "#,##0")

            ''税込原単価3	
            .txt税込原単価3.Text = Format(CDec(Val(mudt項目Data(C_税込原単価3).mstrNewSet)), "#,##0.00")

            ''税抜原単価3	
            .txt税抜原単価3.Text = Format(CDec(Val(mudt項目Data(C_税抜原単価3).mstrNewSet)), "#,##0.00")

            ''商品名	
            .txt商品名発注.Text = .txt商品名.Text

            ''部門		
            .txt部門名発注.Text = .lbl部門名.Text

            ''発注区分	
            .txt発注区分.Text = Format(CInt(Val(mudt項目Data(C_発注区分).mstrNewSet)), "#0")

            ''発注点	
            .txt発注点.Text = Format(CInt(Val(mudt項目Data(C_発注点).mstrNewSet)), "#0")

            ''発注単位数	
            .txt発注単位数.Text = Format(Val(mudt項目Data(C_発注単位数).mstrNewSet), "#0.00")

            ''最低在庫	
            .txt適正在庫.Text = Format(Val(mudt項目Data(C_適正在庫).mstrNewSet), "#0.00")

            ''発注停止日	
            .txt発注停止日.Text = Format(CInt(Val(mudt項目Data(C_発注停止日).mstrNewSet)), "0000/00/00")

            ''前回発注日	
            .txt前回発注日.Text = Format(CInt(Val(mudt項目Data(C_前回発注日).mstrNewSet)), "0000/00/00")

            ''商品名	
            .txt商品名セット物.Text = .txt商品名.Text

            ''部門		
            .txt部門名セット物.Text = .lbl部門名.Text

            ''数量計	
            .txt数量計.Text = "0"

            ''原価計	
            .txt原価計.Text = "\0.00"

            ''売価計	
            .txt売価計.Text = "\0.00"

            ''商品名	
            .txt商品名その他.Text = .txt商品名.Text

            ''部門		
            .txt部門名その他.Text = .lbl部門名.Text

            ''品番	
            If mudt項目Data(C_品番).mstrNewSet Is Nothing = True Then
                ' Same pattern as the product name: a Nothing value clears the control, and
                ' anything else is trimmed.
                .txt品番.Text = Nothing
            Else
                .txt品番.Text = mudt項目Data(C_品番).mstrNewSet.Trim()
            End If

            ''カラー	
            If mudt項目Data(C_カラー).mstrNewSet Is Nothing = True Then
                .txtカラー.Text = Nothing
            Else
                ' カラー uses the same null guard before Trim.
                .txtカラー.Text = mudt項目Data(C_カラー).mstrNewSet.Trim()
            End If


            ''サイズ	
            If mudt項目Data(C_サイズ).mstrNewSet Is Nothing = True Then
                .txtサイズ.Text = Nothing
            Else
                ' サイズ uses the same null guard before Trim.
                .txtサイズ.Text = mudt項目Data(C_サイズ).mstrNewSet.Trim()
            End If

            ''カラー番号	
            .txtカラー番号.Text = Format(CInt(Val(mudt項目Data(C_カラー番号).mstrNewSet)), "#0")

            ' カラー
            .lblカラー名.Text = fncGetSName(8, CInt(Val(mudt項目Data(C_カラー番号).mstrNewSet))).Trim()

            ''サイズ番号	
            .txtサイズ番号.Text = Format(CInt(Val(mudt項目Data(C_サイズ番号).mstrNewSet)), "#0")

            ' サイズ
            .lblサイズ名.Text = fncGetSName(6, CInt(Val(mudt項目Data(C_サイズ番号).mstrNewSet))).Trim()

            ''季節番号	
            .txt季節番号.Text = Format(CInt(Val(mudt項目Data(C_季節番号).mstrNewSet)), "#0")

            ''季節名称	
            .lbl季節名.Text = fncGetSName(3, CInt(Val(mudt項目Data(C_季節番号).mstrNewSet))).Trim()

            ''原価	
            .txt原価.Text = Format(CDec(Val(mudt項目Data(C_原価).mstrNewSet)), "#,##0")

            ''プレス検品金額	
            .txtプレス検品金額.Text = Format(CLng(Val(mudt項目Data(C_プレス検品金額).mstrNewSet)), "#,##0")

            ''値引対象１	
            .txt値引対象１.Text = Format(CInt(Val(mudt項目Data(C_値引対象1).mstrNewSet)), "#0")

            ''値引対象２	
            .txt値引対象２.Text = Format(CInt(Val(mudt項目Data(C_値引対象2).mstrNewSet)), "#0")

            ''ポイント倍数	
            .txtポイント倍数.Text = Format(CInt(Val(mudt項目Data(C_ポイント倍数).mstrNewSet)), "00")

            ''企画コード1	
            .txt企画コード1.Text = Format(CInt(Val(mudt項目Data(C_企画コード1).mstrNewSet)), "#0")

            ''企画コード2	
            .txt企画コード2.Text = Format(CInt(Val(mudt項目Data(C_企画コード2).mstrNewSet)), "#0")

            ''企画コード3	
            .txt企画コード3.Text = Format(CInt(Val(mudt項目Data(C_企画コード3).mstrNewSet)), "#0")

            ''企画コード4	
            .txt企画コード4.Text = Format(CInt(Val(mudt項目Data(C_企画コード4).mstrNewSet)), "#0")

            ''企画コード5	
            .txt企画コード5.Text = Format(CInt(Val(mudt項目Data(C_企画コード5).mstrNewSet)), "#0")

            ''企画コード6	
            .txt企画コード6.Text = Format(CInt(Val(mudt項目Data(C_企画コード6).mstrNewSet)), "#0")

            ''顧客販売単価1	
            .txt顧客販売単価1.Text = Format(CDec(Val(mudt項目Data(C_顧客販売単価1).mstrNewSet)), "#,##0.00")

            ''顧客販売単価2	
            .txt顧客販売単価2.Text = Format(CDec(Val(mudt項目Data(C_顧客販売単価2).mstrNewSet)), "#,##0.00")

            ''顧客販売単価3	
            .txt顧客販売単価3.Text = Format(CDec(Val(mudt項目Data(C_顧客販売単価3).mstrNewSet)), "#,##0.00")

            ' 品番区分1
            .txt品番区分1.Text = Format(CInt(Val(mudt項目Data(C_品番区分1).mstrNewSet)), "#0")

            ''品番区分1	
            .lbl品番区分名1.Text = fncGetSName(99, CInt(Val(mudt項目Data(C_品番区分1).mstrNewSet))).Trim()

            ' 品番区分2
            .txt品番区分2.Text = Format(CInt(Val(mudt項目Data(C_品番区分2).mstrNewSet)), "#0")

            ''品番区分2	
            .lbl品番区分名２.Text = fncGetSName(99, CInt(Val(mudt項目Data(C_品番区分2).mstrNewSet))).Trim()

            ''OPEN1	
            .txtOpen1.Text = Format(CInt(Val(mudt項目Data(C_OPEN1).mstrNewSet)), "#0")

            ''緊急登録	
            .txt緊急登録.Text = Format(CInt(Val(mudt項目Data(C_緊急登録).mstrNewSet)), "0")

            ''免税区分	
            .txt免税区分.Text = Format(CInt(Val(mudt項目Data(C_免税区分).mstrNewSet)), "0")

            ''免税区分	
            .lbl免税区分名.Text = fncGetSName(60, CInt(.txt免税区分.Text))

        End With


    End Sub

    ''' <summary>
    ''' Opens a modal selection dialog for unused product numbers, scoped to the current company and
    ''' the store typed on this form. If the user confirms a choice, the number is written into
    ''' txt商品.
    ''' </summary>
    Private Sub Sub空き番号商品()

        ' A new dialog instance is created on each call, so no selection state carries over
        ' between uses.
        Dim frm空き番号商品 As New frmSYOHN_FreeSelect.mFrmSYOHN_FreeSelect
        With frm空き番号商品
            ' The company comes from the global loaded by fncStartMain, so that function must have
            ' run first.
            .mintInKaisya = gintIni会社
            ' Slot 0 of this form's mbln有効 array is set to True before the dialog opens, whether
            ' or not a number is later chosen.
            mbln有効(0) = True
            ' The dialog is handed the same shared database object as this form, so it queries
            ' through the connection fncStartMain opened.
            .CommDB = gobjCommDB
            .mblnMultiSelect = False
            ' Val turns an empty or non-numeric store box into 0, which is what the dialog
            ' receives in that case.
            .mintInTENPO = Val(txt店舗.Text)
            .mbln初期表示 = False

            ' ShowDialog blocks until the dialog closes, so its output fields are complete when
            ' read below.
            .ShowDialog()

            ' txt商品 changes only when mblnOutFlag is True. When it is False, the previous product
            ' code is left untouched.
            If .mblnOutFlag Then
                ' "#0" always prints at least one digit, with no grouping: 1234 gives "1234", and
                ' 0 gives "0".
                txt商品.Text = Format(.mlngOutSYOHN, "#0")
                ' Clearing the variable only drops this local reference. It is done on the
                ' selection path only.
                frm空き番号商品 = Nothing
            End If
        End With
    End Sub


    ''**************************************************************
    ''* 機能     : ﾌｫｰﾑを開き、処理を実行ループ
    ''* 返り値   : True:実行可 False:実行不可
    ''**************************************************************
    Public Function fncStartMain() As Boolean

        ' The executable folder becomes the application path and is passed to the shared database
        ' object, together with the program ID, before pfc共通開始 can run.
        gstrAPL_PATH = System.Windows.Forms.Application.StartupPath

        gobjCommDB.mstrPATH = gstrAPL_PATH
        gobjCommDB.mstrPGMID = gstrPGMID
        ' Common start-up runs only when the connection is not already open, so calling this again
        ' with a live connection skips reconnecting.
        If gobjCommDB.mcnnMate.State <> ConnectionState.Open Then
            If gobjCommDB.pfc共通開始() = False Then
                ' After the message, False is returned before any settings are read, so the
                ' globals keep whatever values they held before.
                MsgBox("プログラム開始できませんでした。強制終了いたします。")
                Return (False)
            End If
        End If

        ' Every XML setting is copied into module-level globals that the rest of the form reads,
        ' for example the default staff member in subSetDefault and the company in Sub空き番号商品.
        With gobjCommDB.Xml初期設定
            gintIni会社 = .Xml会社
            gintIni店舗 = .Xml店舗
            gstrIni名称 = .Xml名称
            gintIni端末 = .Xml端末
            gstrIni端末名称 = .Xml端末名称
            ' This staff number becomes the default shown in txt担当者, with its name looked up, when
            ' subSetDefault runs.
            glngIni担当者 = .Xml担当者
            gintInt複数起動 = .Xml複数起動
            gstrIniオラクル = .Xmlオラクル
            gstrIniCSV_READ_PATH = .XmlCSV_READ_PATH
            gstrIniCSV_READ_PATHLast = .XmlCSV_READ_PATHLast
            gintIniCSV_READ_Last = .XmlCSV_READ_Last
            gstrIniCSV_WRITE_PATH = .XmlCSV_WRITE_PATH
            gstrIniCSV_WRITE_PATHLast = .XmlCSV_WRITE_PATHLast
            gintIniCSV_WRITE_Last = .XmlCSV_WRITE_Last
            gstrIniEXCEL_PATH = .XmlEXCEL_PATH
            gstrIniPDF_PATH = .XmlPDF_PATH
            gstrIniLOG_PATH = .XmlLOG_PATH
            gstrIniLOG = .XmlLOG
            gintIni端末Level = .Xml端末Level
            gintIni担当Level = .Xml担当Level
            gintIniメンテMode = .XmlメンテMode
            ' The execution-check flag is kept as a Boolean, while most other settings here are
            ' numeric or string values.
            gblnIni実行chk = .Xml実行チェック
            gintIniSuperPassWord = .XmlSuperPassWord
            gintIniPrintNo = .XmlPrintNo
            gintIni検索 = .Xml検索
            gintIni処理店舗 = .Xml処理店舗

            gintIniMATE = .XmlMATE   '   0:Mate未使用    1Mate使用可（商品マスター)
        End With

        ' True is reached only when the connection was already open or pfc共通開始 succeeded, and the
        ' settings have been loaded.
        Return (True)
    End Function

End Class
