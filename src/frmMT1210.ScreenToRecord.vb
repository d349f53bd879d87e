' Copies the product entry screen's text boxes into the shared record buffer
' gobjSyohn.mudtSYOHN(0) and, when the screen has reorder fields, into gobjSyohn_h.mudtSYOHN_H(0).
' Each field is copied only when its entry in the form's mbln有効 flag array is True, so fields that
' are not copied keep whatever the buffer's clear routine left in them. gintMultiTax chooses
' between two sets of price and supplier text boxes. A few values are also copied into globals
' (gintSDeleteDate_New, gintSetKubn, gdecSDkinS_New, gdecSDkin_New) so that other code can read
' them after this routine runs.
Imports coreLBase.Win.OutSideControl
Imports System.Data.OracleClient
Imports CommDB2
Imports CommDB2.clsCommDB
Imports MT1200.clsSSYOHN
Imports MT1200.clsSYSTM


Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form

#Region "クラス名、構造体宣言"
#End Region

#Region "フォーム関連の処理"

#Region "変更データ取得時処理"

    ''' <summary>
    ''' Clears and refills a single product record from the screen. Store, product, tag date and
    ''' last sale date are converted with CInt or CLng whatever the flags say, so those boxes must
    ''' hold numeric text; empty text throws InvalidCastException. Val, used for many optional
    ''' fields, returns 0 for empty text and stops at the first non-numeric character, so "12ab"
    ''' gives 12.
    ''' </summary>
    Private Sub sub変更データ取得()

        '新たに追加した情報を取得する
        '会社コード、商品コード、変更日付は既にkeyとして入力済みなので

        'バッファクリア            
        gobjSyohn.sub商品_Clear_All()
        ' This is the object-level staff value taken from the global setting. The record's own
        ' .mlngTANTO is filled separately from txt担当者 further down.
        gobjSyohn.mlngTANTO = glngIni担当者

        ' Only element 0 of the record array is filled. Dates here have their slashes stripped
        ' before CInt, so text such as 1/2/3 becomes 123.
        With gobjSyohn.mudtSYOHN(0)

            '会社コード
            .mintKAISYA = gintIni会社

            '店舗コード
            .mintTENPO = CInt(txt店舗.Text)

            '商品コード
            .mlngCD = CLng(txt商品.Text)

            'タグ登録日付
            .mintSETDATE = CInt(Replace(txt登録日.Text, "/", ""))

            '最終買上日付
            .mintUDATE = CInt(Replace(txt最終買上日.Text, "/", ""))

            '削除日付
            If mbln有効(6) Then .mintDELDATE = Val(txt削除日.Text.Trim) : gintSDeleteDate_New = .mintDELDATE
            'サブ商品
            If mbln有効(7) Then .mlngSCD = Val(txtサブ商品.Text)
            '商品名
            If mbln有効(8) Then .mstrNM = Fncバイトカット(txt商品名.Text.Trim, 50)
            'かな
            If mbln有効(9) Then .mstrKANA = Fncバイトカット(txtカナ.Text.Trim, 32)
            '規格
            If mbln有効(10) Then .mstrKIKAKU = txt規格.Text.Trim()
            'クラス
            If mbln有効(11) Then .mintCLASS = Val(txtクラス.Text)
            '部門
            If mbln有効(12) Then .mintBUMON = Val(txt部門.Text)
            'メーカー
            If mbln有効(13) Then .mintMAKER = Val(txtメーカー.Text)
            '定価
            If mbln有効(14) Then .mdecTEIKA = CCur(txt定価.Text)

            '移動平均原価
            If mbln有効(C_移動平均原価) Then .mdecIDKIN = CCur(txt移動平均原価.Text)
            '税区分売上
            If mbln有効(16) Then .mintURITAX = Val(txt税区分売上.Text)
            '税区分仕入
            If mbln有効(17) Then .mintSIRTAX = Val(txt税区分仕入.Text)
            '委託区分
            If mbln有効(18) Then .mintITAK = Val(txt委託区分.Text)
            'セット物区分
            If mbln有効(19) Then .mintSETKUB = Val(txtセット物区分.Text) : gintSetKubn = .mintSETKUB
            'ミックスマッチ
            If mbln有効(20) Then .mintMIX = Val(txtミックスマッチ.Text)
            '棚番号
            If mbln有効(21) Then .mintTANABAN = Val(txt棚番号.Text)
            '酒級
            If mbln有効(22) Then .mintSYUKYU = Val(txt酒級.Text)
            '度数
            If mbln有効(23) Then .mdecDOSUU = Val(txt度数.Text)
            '容量
            If mbln有効(C_容量) Then .mdecYOURYOU = Val(txt容量.Text)
            '入り数
            If mbln有効(C_入り数) Then .mdecIRISUU = Val(txt入り数.Text)
            '単位
            If mbln有効(C_単位) Then .mintTANI = Val(txt単位.Text)
            '担当者
            If mbln有効(C_担当者) Then .mlngTANTO = Val(txt担当者.Text)
            'レポート
            If mbln有効(C_レポート) Then .mintREPOT = Val(txtレポート.Text)

            ' When gintMultiTax is 1, the plain-named text boxes are read, including the _2 boxes
            ' that hold a second price per slot. In every other case the _0 boxes are read and the
            ' _K2 fields are not set. Both branches store cost 1 into the same globals.
            If gintMultiTax = 1 Then
                '仕入先１
                If mbln有効(C_仕入先1) Then .mintSIIRE = Val(txt仕入先1.Text)
                '売上単価１（税込み）
                If mbln有効(C_税込売単価1) Then .mdecUKINS = CCur(txt税込売単価1.Text.Trim) : .mdecUKINS_K2 = CCur(txt税込売単価1_2.Text.Trim)
                '売上単価１(税抜き)
                If mbln有効(C_税抜売単価1) Then .mdecUKIN = CCur(txt税抜売単価1.Text.Trim) : .mdecUKIN_K2 = CCur(txt税抜売単価1_2.Text.Trim)
                '原単価１（税込み）
                If mbln有効(C_税込原単価1) Then .mdecDKINS = CCur(txt税込原単価1.Text.Trim) : gdecSDkinS_New = .mdecDKINS
                '原単価１(税抜き)
                If mbln有効(C_税抜原単価1) Then .mdecDKIN = CCur(txt税抜原単価1.Text.Trim) : gdecSDkin_New = .mdecDKIN
                '特売価（税込み）
                If mbln有効(C_税込特売価) Then .mdecTUKINS = CCur(txt税込特売価.Text.Trim)
                '特売価(税抜き)
                If mbln有効(C_税抜特売価) Then .mdecTUKIN = CCur(txt税抜特売価.Text.Trim)
                '特原価(税込み)
                If mbln有効(C_税込特原価) Then .mdecTDKINS = CCur(txt税込特原価.Text.Trim)
                '特原価(税抜き)
                If mbln有効(C_税抜特原価) Then .mdecTDKIN = CCur(txt税抜特原価.Text.Trim)
                '仕入先２
                If mbln有効(C_仕入先2) Then .mintSIIRE1 = CInt(txt仕入先2.Text)
                '売上単価２（税込み）
                If mbln有効(C_税込売単価2) Then .mdecUKINS1 = CCur(txt税込売単価2.Text.Trim) : If txt税込売単価2_2.Text.Length > 0 Then .mdecUKINS1_K2 = CCur(txt税込売単価2_2.Text.Trim)
                '売上単価２(税抜き)
                If mbln有効(C_税抜売単価2) Then .mdecUKIN1 = CCur(txt税抜売単価2.Text.Trim) : If txt税抜売単価2_2.Text.Length > 0 Then .mdecUKIN1_K2 = CCur(txt税抜売単価2_2.Text.Trim)
                '原単価２（税込み）
                If mbln有効(C_税込原単価2) Then .mdecDKINS1 = CCur(txt税込原単価2.Text.Trim)
                '原単価２(税抜き)
                If mbln有効(C_税抜原単価2) Then .mdecDKIN1 = CCur(txt税抜原単価2.Text.Trim)
                '仕入先３
                If mbln有効(C_仕入先3) Then .mintSIIRE2 = CInt(txt仕入先3.Text)
                '売上単価３（税込み）
                If mbln有効(50) Then .mdecUKINS2 = CCur(txt税込売単価3.Text.Trim) : If txt税込売単価3_2.Text.Length > 0 Then .mdecUKINS2_K2 = CCur(txt税込売単価3_2.Text.Trim)
                '売上単価３(税抜き)
                If mbln有効(C_税抜売単価3) Then .mdecUKIN2 = CCur(txt税抜売単価3.Text.Trim) : If txt税抜売単価3_2.Text.Length > 0 Then .mdecUKIN2_K2 = CCur(txt税抜売単価3_2.Text.Trim)
                '原単価３（税込み）
                If mbln有効(C_税込原単価3) Then .mdecDKINS2 = CCur(txt税込原単価3.Text.Trim)
                '原単価３(税抜き)
                If mbln有効(C_税抜原単価3) Then .mdecDKIN2 = CCur(txt税抜原単価3.Text.Trim)
            Else
                '仕入先１
                If mbln有効(C_仕入先1) Then .mintSIIRE = CInt(txt仕入先1_0.Text)
                '売上単価１（税込み）
                If mbln有効(C_税込売単価1) Then .mdecUKINS = CCur(txt税込売単価1_0.Text.Trim)
                '売上単価１(税抜き)
                If mbln有効(C_税抜売単価1) Then .mdecUKIN = CCur(txt税抜売単価1_0.Text.Trim)
                '原単価１（税込み）
                If mbln有効(C_税込原単価1) Then .mdecDKINS = CCur(txt税込原単価1_0.Text.Trim) : gdecSDkinS_New = .mdecDKINS
                '原単価１(税抜き)
                If mbln有効(C_税抜原単価1) Then .mdecDKIN = CCur(txt税抜原単価1_0.Text.Trim) : gdecSDkin_New = .mdecDKIN
                '特売価（税込み）
                If mbln有効(C_税込特売価) Then .mdecTUKINS = CCur(txt税込特売価_0.Text.Trim)
                '特売価(税抜き)
                If mbln有効(C_税抜特売価) Then .mdecTUKIN = CCur(txt税抜特売価_0.Text.Trim)
                '特原価(税込み)
                If mbln有効(C_税込特原価) Then .mdecTDKINS = CCur(txt税込特原価_0.Text.Trim)
                '特原価(税抜き)
                If mbln有効(C_税抜特原価) Then .mdecTDKIN = CCur(txt税抜特原価_0.Text.Trim)
                '仕入先２
                If mbln有効(C_仕入先2) Then .mintSIIRE1 = CInt(txt仕入先2_0.Text)
                '売上単価２（税込み）
                If mbln有効(C_税込売単価2) Then .mdecUKINS1 = CCur(txt税込売単価2_0.Text.Trim)
                '売上単価２(税抜き)
                If mbln有効(C_税抜売単価2) Then .mdecUKIN1 = CCur(txt税抜売単価2_0.Text.Trim)
                '原単価２（税込み）
                If mbln有効(C_税込原単価2) Then .mdecDKINS1 = CCur(txt税込原単価2_0.Text.Trim)
                '原単価２(税抜き)
                If mbln有効(C_税抜原単価2) Then .mdecDKIN1 = CCur(txt税抜原単価2_0.Text.Trim)
                '仕入先３
                If mbln有効(C_仕入先3) Then .mintSIIRE2 = CInt(txt仕入先3_0.Text)
                '売上単価３（税込み）
                If mbln有効(50) Then .mdecUKINS2 = CCur(txt税込売単価3_0.Text.Trim)
                '売上単価３(税抜き)
                If mbln有効(C_税抜売単価3) Then .mdecUKIN2 = CCur(txt税抜売単価3_0.Text.Trim)
                '原単価３（税込み）
                If mbln有効(C_税込原単価3) Then .mdecDKINS2 = CCur(txt税込原単価3_0.Text.Trim)
                '原単価３(税抜き)
                If mbln有効(C_税抜原単価3) Then .mdecDKIN2 = CCur(txt税抜原単価3_0.Text.Trim)
            End If

            '品番
            If mbln有効(C_品番) Then .mstrHINBAN = txt品番.Text.Trim
            'カラー
            If mbln有効(C_カラー) Then .mstrCOLOR = txtカラー.Text.Trim
            'サイズ
            If mbln有効(C_サイズ) Then .mstrSSIZE = txtサイズ.Text.Trim
            'カラー番号
            If mbln有効(C_カラー番号) Then .mintCOLONO = Val(txtカラー番号.Text.Trim)
            'サイズ番号
            If mbln有効(C_サイズ番号) Then .mintSIZENO = Val(txtサイズ番号.Text.Trim)
            '季節番号
            If mbln有効(C_季節番号) Then .mintKISETU = CInt(txt季節番号.Text.Trim)
            '原価
            If mbln有効(C_原価) Then
                ' Runs when the cost field is enabled and the text is converted directly.
                ' Otherwise the value may be taken from .mdecDKIN, so this block must stay after
                ' the price branch above.
                .mintGENKA = CInt(txt原価.Text)
            Else
                ' When gblnIsDispGenkaPres is True and the cost field is disabled, .mintGENKA is
                ' left at its cleared value.
                If gblnIsDispGenkaPres = False Then
                    ' .mdecDKIN was set earlier in this With block from whichever text box set was
                    ' active. If its own flag was off, it still holds the cleared value. CInt
                    ' rounds halves to even, so 123.5 gives 124 and 122.5 gives 122.
                    .mintGENKA = CInt(.mdecDKIN) '原価と原単価１(税抜き)は同じ値とする
                End If
            End If

            'プレス検品金額
            If mbln有効(C_プレス検品金額) Then .mintPRES = CInt(txtプレス検品金額.Text.Trim)
            '値引対象１
            If mbln有効(C_値引対象1) Then .mintNKUBN1 = Val(txt値引対象１.Text)
            '値引対象２
            If mbln有効(C_値引対象2) Then .mintNKUBN2 = Val(txt値引対象２.Text)
            'ポイント倍数
            If mbln有効(C_ポイント倍数) Then .mintPBAISU = Val(txtポイント倍数.Text)
            '企画コード１
            If mbln有効(C_企画コード1) Then .mintKIKAKCD1 = Val(txt企画コード1.Text.Trim)
            '企画コード２
            If mbln有効(C_企画コード2) Then .mintKIKAKCD2 = Val(txt企画コード2.Text.Trim)
            '企画コード３
            If mbln有効(C_企画コード3) Then .mintKIKAKCD3 = Val(txt企画コード3.Text.Trim)
            '企画コード４
            If mbln有効(C_企画コード4) Then .mintKIKAKCD4 = Val(txt企画コード4.Text.Trim)
            '企画コード５
            If mbln有効(C_企画コード5) Then .mintKIKAKCD5 = Val(txt企画コード5.Text.Trim)
            '企画コード６
            If mbln有効(C_企画コード6) Then .mintKIKAKCD6 = Val(txt企画コード6.Text.Trim)
            '顧客販売単価１
            If mbln有効(C_顧客販売単価1) Then .mdecKUKIN1 = CCur(txt顧客販売単価1.Text)
            '顧客販売単価２
            If mbln有効(C_顧客販売単価2) Then .mdecKUKIN2 = CCur(txt顧客販売単価2.Text)
            '顧客販売単価３
            If mbln有効(C_顧客販売単価3) Then .mdecKUKIN3 = CCur(txt顧客販売単価3.Text)
            '品番区分１
            If mbln有効(C_品番区分1) Then .mintHINKUBN1 = CInt(txt品番区分1.Text.Trim)
            '品番区分２
            If mbln有効(C_品番区分2) Then .mintHINKUBN2 = CInt(txt品番区分2.Text.Trim)
            'OPEN区分１
            If mbln有効(C_OPEN1) Then .mstrOPEN1 = txtOpen1.Text.Trim
            '最初仕入
            If mbln有効(C_最初仕入) Then .mintSSDATE = CInt(Replace(txt最初仕入.Text.Trim, "/", ""))
            '最終仕入
            If mbln有効(C_最終仕入) Then .mintESDATE = CInt(Replace(txt最終仕入.Text.Trim, "/", ""))
            '緊急登録（U 詰所登録品 1 緊急登録）      
            If mbln有効(C_緊急登録) Then .mintKINKYU = CInt(txt緊急登録.Text)
            '決済日付
            If mbln有効(C_決済日付) Then .mintKDATE = CInt(Replace(txt決済日付.Text.Trim, "/", ""))
            '免税区分
            If mbln有効(C_免税区分) Then .mintMENKUBN = CInt(Trim(txt免税区分.Text))
            '税分類コード（売単価1）
            '税分類コード（売単価2）
            '税分類コード（原単価1）
            If gintMultiTax = 1 Then
                ' Tax classification codes are read only in multi-tax mode. In single-tax mode,
                ' mintTAXNO, mintTAXNO2 and mintTAXNO_D keep their cleared values.
                If mbln有効(C_税分類コード売単価1) Then .mintTAXNO = Val(Me.txt税分類1_1_売価.Text)
                If mbln有効(C_税分類コード売単価2) Then .mintTAXNO2 = Val(Me.txt税分類1_2_売価.Text)
                If mbln有効(C_税分類コード原単価1) Then .mintTAXNO_D = Val(Me.txt税分類1_1_原価.Text)
            End If
            'マシン情報用端末番号
            .mintTNMTNO = gintIni端末
            'マシン情報用ＰＧＭＩＤ
            .mstrPGMID = gstrPGMID
        End With

        '発注データ登録
        If mintLastFieldOfHatyu <> 0 Then
            ' The reorder record lives in a separate object with its own flag array, and it is
            ' cleared before filling. Its flags are set only for fields enabled on the screen, so
            ' any other flags keep the state the clear leaves.
            With gobjSyohn_h

                '発注先情報をｸﾘｱ
                .sub発注商品_Clear_All()

                '発注区分
                If mbln有効(C_発注区分) Then
                    ' The screen's flag constant is copied into a fixed slot of
                    ' gobjSyohn_h.mbln有効. Slot 4 is order kind, 5 is reorder point, 6 is order
                    ' unit, 7 is proper stock and 9 is previous order date. Because the copy sits
                    ' inside the If, the value written is always True.
                    .mbln有効(4) = mbln有効(C_発注区分)
                    ' CInt throws on empty or non-numeric text, so an enabled reorder field must
                    ' hold a number.
                    .mudtSYOHN_H(0).mintHKUBN = CInt(txt発注区分.Text)
                End If
                '発注点
                If mbln有効(C_発注点) Then
                    .mbln有効(5) = mbln有効(C_発注点)
                    ' The reorder point is stored as an integer, so CInt rounds any fractional
                    ' entry, with halves going to the even neighbour.
                    .mudtSYOHN_H(0).mintHATEN = CInt(txt発注点.Text)
                End If
                '発注単位数
                If mbln有効(C_発注単位数) Then
                    .mbln有効(6) = mbln有効(C_発注単位数)
                    ' CDec keeps fractional order units such as 1.5 exactly, unlike CInt, but it
                    ' still throws on empty text.
                    .mudtSYOHN_H(0).mdblHALOT = CDec(txt発注単位数.Text)
                End If
                '適正在庫
                If mbln有効(C_適正在庫) Then
                    .mbln有効(7) = mbln有効(C_適正在庫)
                    ' Proper stock uses CDec too, so decimal quantities are kept without rounding.
                    .mudtSYOHN_H(0).mdblTZAIKO = CDec(txt適正在庫.Text)
                End If
                '前回発注日
                If mbln有効(C_前回発注日) Then
                    .mbln有効(9) = mbln有効(C_前回発注日)
                    ' The previous order date is stored like the other dates, with its slashes
                    ' removed and the digits read as a single integer.
                    .mudtSYOHN_H(0).mintZHADATE = CInt(Replace(txt前回発注日.Text, "/", ""))
                End If
                '発注停止日
                If mbln有効(C_発注停止日) Then
                    ' Slot 8 of the reorder flags carries the order stop date.
                    .mbln有効(8) = mbln有効(C_発注停止日)
                    ' Stored the same way as the previous order date, with slashes removed before
                    ' the integer conversion.
                    .mudtSYOHN_H(0).mintHATDATE = CInt(Replace(txt発注停止日.Text, "/", ""))
                End If

            End With
        End If

    End Sub

#End Region

#End Region

End Class
