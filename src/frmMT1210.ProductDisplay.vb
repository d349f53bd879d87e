Option Explicit On
Imports System.Data.OracleClient


Partial Public Class frmMT1210

    '*******************************************************************************
    '　機能：商品マスタ情報の表示
    '　引数：
    '　戻値：
    '*******************************************************************************
    Private Sub sub商品内容表示()
        'データ項目へ表示

        Dim vo売単価1_TaxInfo As clsTAXMF.TaxInfo
        ' Nine holders, one for each supplier (1 to 3) and price kind (normal selling, special
        ' selling, cost); each takes GetTaxInfo's result in the tax blocks at the end, where
        ' Nothing means no rate was found at the system date.
        Dim vo売単価1_K2_TaxInfo As clsTAXMF.TaxInfo
        Dim vo原単価1_TaxInfo As clsTAXMF.TaxInfo
        Dim vo売単価2_TaxInfo As clsTAXMF.TaxInfo
        Dim vo売単価2_K2_TaxInfo As clsTAXMF.TaxInfo
        Dim vo原単価2_TaxInfo As clsTAXMF.TaxInfo
        Dim vo売単価3_TaxInfo As clsTAXMF.TaxInfo
        Dim vo売単価3_K2_TaxInfo As clsTAXMF.TaxInfo
        Dim vo原単価3_TaxInfo As clsTAXMF.TaxInfo

        ' Department default tax classes, indexed 0 for normal selling, 1 for special selling and
        ' 2 for cost, filled by fncGetBumonTaxCode only in the multi-tax layout.
        Dim vo仕入先税分類 As Integer()

        ' Everything below reads only element 0 of mudtSYOHN, so the product must already be
        ' loaded there. Besides filling the controls, this procedure saves the old supplier, cost
        ' and end-of-sale values in globals. It also reloads the ordering and set data for the
        ' store and product codes on screen.
        With gobjSyohn

            With .mudtSYOHN(0)

                ' Dates are stored as eight-digit integers and only punctuated here. A value of 0
                ' shows as 0000/00/00, not a blank.
                txt登録日.Text = Format(.mintSETDATE, "0000/00/00")
                ' The same eight-digit form is used, e.g. 12345678 shows as 1234/56/78; the
                ' deletion date below is also kept in globals at the end of the first With block.
                txt最終買上日.Text = Format(.mintUDATE, "0000/00/00")
                txt削除日.Text = Format(.mintDELDATE, "0000/00/00")

                ' The sub product code shows up to fourteen digits with no separators; the final 0
                ' in the format makes a code of 0 show as "0".
                txtサブ商品.Text = Format(.mlngSCD, "#############0")

                ' The same name goes into the header of each tab.
                txt商品名.Text = .mstrNM.Trim
                txt商品名発注.Text = .mstrNM.Trim
                txt商品名セット物.Text = .mstrNM.Trim
                txt商品名その他.Text = Trim(.mstrNM)

                ' The stored kana is shown unchanged; furigana produced later by
                ' txt商品名_NnsFurigana is appended to this text rather than replacing it.
                txtカナ.Text = .mstrKANA.Trim

                txt規格.Text = .mstrKIKAKU.Trim

                ' Code formats end in 0 and have no commas, so a code of 0 shows as "0" and the
                ' text can be read back with Val.
                txtクラス.Text = Format(.mintCLASS, "###0")
                ' fncGetClassName does not look at the check result, so an unknown class shows
                ' whatever name gobjClass still holds.
                lblクラス名.Text = fncGetClassName(.mintCLASS).Trim '分類名

                txt部門.Text = Format(.mintBUMON, "###0")
                ' Besides returning the name, fncGetBumonName resets gdecTax. When the department
                ' and its tax row exist, it calls gobjCommDB.pfcGetSysdate and sets gdecTax and
                ' gintHasuu.
                lbl部門名.Text = fncGetBumonName(.mintBUMON).Trim '部門名

                ' Copied from the label so the department name is looked up only once.
                txt部門名発注.Text = lbl部門名.Text
                txt部門名セット物.Text = lbl部門名.Text
                txt部門名その他.Text = lbl部門名.Text


                ' The maker code shows up to nine digits with no separators.
                txtメーカー.Text = Format(.mintMAKER, "########0")
                txtメーカー名.Text = fncGetMakerName(.mintMAKER).Trim 'メーカー名
                ' The maker name box is disabled here, so the user cannot type over the looked-up
                ' name.
                txtメーカー名.Enabled = False

                ' Prices get thousands separators, e.g. 1280 shows as "1,280"; subLabelPrint
                ' removes the comma again through fncAnyTrim before converting.
                txt定価.Text = Format(.mdecTEIKA, "###,###,##0") '定価
                ' When gblnIsDispGenkaPres is False the cost field is not written and keeps
                ' whatever it held before.
                If gblnIsDispGenkaPres Then
                    ' The cost is an integer field and gets the same separated format as the list
                    ' price.
                    txt原価.Text = Format(.mintGENKA, "###,###,##0") '原価
                End If
                ' The open field is copied as stored, with no trim or format.
                txtOpen1.Text = .mstrOPEN1 'open1
                ' The moving average cost keeps two decimals, unlike the list and cost prices
                ' above.
                txt移動平均原価.Text = Format(.mdecIDKIN, "###,###,##0.00") '移動平均原単価

                ' Single-digit kinds use the format "0", so 0 shows as "0" and 3 as "3".
                txt税区分売上.Text = Format(.mintURITAX, "0")
                txt税区分仕入.Text = Format(.mintSIRTAX, "0")

                txt委託区分.Text = Format(.mintITAK, "0")
                ' The set kind written here gates the set tab: Tab商品_Selected refuses that tab
                ' while Val of this text is 0.
                txtセット物区分.Text = Format(.mintSETKUB, "0")
                ' The mix-match code shows up to three digits.
                txtミックスマッチ.Text = Format(.mintMIX, "##0")

                ' fncGetMixName keys the lookup on Val(txt店舗.Text), so the store field must
                ' already hold the store code.
                lblミックスマッチ名.Text = fncGetMixName(.mintMIX).Trim

                ' Shelf numbers show up to eight digits with no separators.
                txt棚番号.Text = Format(.mintTANABAN, "#######0")
                txt酒級.Text = Format(.mintSYUKYU, "#0")
                ' Grade 0 means none, so the name is cleared without a lookup.
                If .mintSYUKYU = 0 Then
                    lbl酒級名.Text = Nothing
                Else
                    ' Main key 21 selects the grade names in the small-name master.
                    lbl酒級名.Text = fncGetSName(21, .mintSYUKYU).Trim '酒級名
                End If
                ' Alcohol strength keeps two decimals, e.g. 5.5 shows as 5.50.
                txt度数.Text = Format(.mdecDOSUU, "#0.00")
                ' Volume gets separators and two decimals, e.g. 1800 shows as 1,800.00.
                txt容量.Text = Format(.mdecYOURYOU, "###,##0.00")
                ' The pack count uses the same two-decimal form, e.g. 24 shows as 24.00.
                txt入り数.Text = Format(.mdecIRISUU, "###,###,##0.00")
                txt単位.Text = Format(.mintTANI, "#0")
                ' As with the grade, unit 0 clears the name without a lookup.
                If .mintTANI = 0 Then
                    lbl単位名.Text = Nothing
                Else
                    ' Main key 18 selects the unit names.
                    lbl単位名.Text = fncGetSName(18, .mintTANI).Trim '単位名
                End If

                ' The staff code has five digit places, but a longer code still shows in full
                ' because # places do not cut digits.
                txt担当者.Text = Format(.mlngTANTO, "####0")
                ' As with the other name lookups, the check result is not looked at.
                lbl担当者名.Text = fncGetTantoName(.mlngTANTO).Trim

                ' The report code is shown like the other codes, with no separators.
                txtレポート.Text = Format(.mintREPOT, "###0")

            End With 'mudtSYOHN(0)

            ' 旧仕入先の保存
            ' 該当商品マスタの主仕入先
            If gintMultiTax = 1 Then
                ' gintMultiTax = 1 selects the layout with a tax class per price. Any other value
                ' fills the _0 controls, which show special selling and cost prices instead of tax
                ' classes.
                With .mudtSYOHN(0)
                    ' The supplier code is formatted without separators so the Val read-back below
                    ' gets the whole number. With a "#,##0" format, 1234 would show as "1,234" and
                    ' Val would return 1.
                    txt仕入先1.Text = Format(.mintSIIRE, "#####0")
                    ' The supplier name lookup ignores the check result, so supplier 0 or an
                    ' unknown supplier shows whatever name gobjSiire holds.
                    txt仕入先名1.Text = fncGetSiireName(.mintSIIRE).Trim
                    ' 旧仕入先の更新
                    gintOldSiire1 = CInt(Val(txt仕入先1.Text))

                    ' 仕入単品CD
                    ReDim gobjEoscd.mudtEOSCD(0)
                    ' Runs against gobjEoscd just cut back to one element, so each supplier's
                    ' lookup starts from a fresh array.
                    txt仕入単品CD1.Text = fncGetEoscdCode(.mintSIIRE).Trim
                    ' The code text is converted implicitly to the Long glngOldEosCd1, so the
                    ' lookup has to return digits here.
                    glngOldEosCd1 = txt仕入単品CD1.Text
                    '税分類1：売価　通常売価
                    txt税分類1_1_売価.Text = Format(.EffectiveTaxNo1, "###,###,##0")
                    ' The tax class texts written in this block are read back by the tax rate
                    ' block at the end of the procedure, so they must be set before it runs.
                    txt税込売単価1.Text = Format(.mdecUKINS, "###,###,##0")
                    ' Normal selling prices are whole numbers with separators, e.g. 1234.4 shows
                    ' as 1,234.
                    txt税抜売単価1.Text = Format(.mdecUKIN, "###,###,##0")
                    '税分類1：売価　特売価
                    txt税分類1_2_売価.Text = Format(.EffectiveTaxNo2, "###,###,##0")
                    ' These special selling prices come from the _K2 fields and are replaced just
                    ' below when the special tax class is 0.
                    txt税込売単価1_2.Text = Format(.mdecUKINS_K2, "###,###,##0")
                    txt税抜売単価1_2.Text = Format(.mdecUKIN_K2, "###,###,##0")
                    '税分類1：原価　通常原価
                    txt税分類1_1_原価.Text = Format(.EffectiveTaxNoD, "###,###,##0")
                    ' Cost prices keep two decimals while selling prices are whole, e.g. 123.456
                    ' shows as 123.46 and 1234.4 as 1,234.
                    txt税込原単価1.Text = Format(.mdecDKINS, "###,###,##0.00")
                    ' The pre-tax cost sits next to the tax-included cost in the same two-decimal
                    ' form.
                    txt税抜原単価1.Text = Format(.mdecDKIN, "###,###,##0.00")
                    ' With no special-price tax class (0), the special-price fields repeat the
                    ' normal selling prices. This overwrites the _K2 values shown just above.
                    If .EffectiveTaxNo2 = 0 Then
                        ' For example, with class 0 and a normal tax-included price of 1080, the
                        ' special tax-included field also shows 1,080.
                        txt税込売単価1_2.Text = Format(.mdecUKINS, "###,###,##0")
                        txt税抜売単価1_2.Text = Format(.mdecUKIN, "###,###,##0")
                    End If
                End With 'mudtSYOHN(0)
            Else
                ' In this layout the _0 controls get supplier 1's code, name, item code and
                ' prices, and no tax class fields are written.
                With .mudtSYOHN(0)
                    ' This layout shows special selling and cost prices for supplier 1 only, with
                    ' two decimals.
                    txt仕入先1_0.Text = Format(.mintSIIRE, "#####0")
                    ' This is the same name lookup as in the multi-tax layout.
                    txt仕入先名1_0.Text = fncGetSiireName(.mintSIIRE).Trim
                    ' 旧仕入先の更新
                    gintOldSiire1 = CInt(Val(txt仕入先1_0.Text))

                    ' 仕入単品CD
                    ReDim gobjEoscd.mudtEOSCD(0)
                    ' The fresh array from the ReDim above is keyed with the store and product on
                    ' screen and this supplier.
                    txt仕入単品CD1_0.Text = fncGetEoscdCode(.mintSIIRE).Trim
                    ' The saved item code is the same as in the other layout, now read from the _0
                    ' field.
                    glngOldEosCd1 = txt仕入単品CD1_0.Text
                    '税分類1：売価　通常売価
                    txt税込売単価1_0.Text = Format(.mdecUKINS, "###,###,##0")
                    ' Normal selling prices stay whole numbers here as well.
                    txt税抜売単価1_0.Text = Format(.mdecUKIN, "###,###,##0")
                    '税分類1：原価
                    txt税込原単価1_0.Text = Format(.mdecDKINS, "###,###,##0.00")
                    txt税抜原単価1_0.Text = Format(.mdecDKIN, "###,###,##0.00")
                    '税分類1：売価　特売
                    txt税込特売価_0.Text = Format(.mdecTUKINS, "###,###,##0.00")
                    ' Special prices keep two decimals, e.g. 1234.5 shows as 1,234.50, unlike the
                    ' normal selling prices above.
                    txt税抜特売価_0.Text = Format(.mdecTUKIN, "###,###,##0.00")
                    '税分類1：原価　特売
                    txt税込特原価_0.Text = Format(.mdecTDKINS, "###,###,##0.00")
                    ' Special cost prices use the same two-decimal form.
                    txt税抜特原価_0.Text = Format(.mdecTDKIN, "###,###,##0.00")
                End With 'mudtSYOHN(0)
            End If

            ' Supplier 2 reads the fields ending in 1 (mintSIIRE1, mdecUKINS1 and so on), and
            ' supplier 3 below reads the fields ending in 2.
            If gintMultiTax = 1 Then
                With .mudtSYOHN(0)
                    txt仕入先2.Text = Format(.mintSIIRE1, "#####0")
                    ' Supplier 2 gets its own name lookup, and its code is saved as gintOldSiire2
                    ' from the formatted text.
                    txt仕入先名2.Text = fncGetSiireName(.mintSIIRE1).Trim
                    ' 旧仕入先の更新
                    gintOldSiire2 = CInt(Val(txt仕入先2.Text))

                    ' 仕入単品CD
                    ReDim gobjEoscd.mudtEOSCD(0)
                    ' The array is cut back again so supplier 1's key and result do not carry over
                    ' into this lookup.
                    txt仕入単品CD2.Text = fncGetEoscdCode(.mintSIIRE1).Trim
                    ' The item code text becomes glngOldEosCd2 by implicit conversion, as for
                    ' supplier 1.
                    glngOldEosCd2 = txt仕入単品CD2.Text
                    '税分類2：売価　通常売価
                    txt税分類2_1_売価.Text = Format(.EffectiveTaxNo1, "###,###,##0")
                    ' The tax class just written comes from the same EffectiveTaxNo1 as supplier
                    ' 1's, so all three suppliers start with the same classes.
                    txt税込売単価2.Text = Format(.mdecUKINS1, "###,###,##0")
                    txt税抜売単価2.Text = Format(.mdecUKIN1, "###,###,##0")
                    '税分類2：売価　特売価
                    txt税分類2_2_売価.Text = Format(.EffectiveTaxNo2, "###,###,##0")
                    ' Unlike supplier 1, the special-price fields here keep the _K2 values even
                    ' when the special tax class is 0.
                    txt税込売単価2_2.Text = Format(.mdecUKINS1_K2, "###,###,##0")
                    txt税抜売単価2_2.Text = Format(.mdecUKIN1_K2, "###,###,##0")
                    '税分類2：原価　通常原価
                    txt税分類2_1_原価.Text = Format(.EffectiveTaxNoD, "###,###,##0")
                    ' Cost prices for supplier 2 keep two decimals, like supplier 1's.
                    txt税込原単価2.Text = Format(.mdecDKINS1, "###,###,##0.00")
                    txt税抜原単価2.Text = Format(.mdecDKIN1, "###,###,##0.00")
                End With
            Else
                ' This is the same _0 layout as for supplier 1, but supplier 2 has no
                ' special-price fields.
                With .mudtSYOHN(0)
                    txt仕入先2_0.Text = Format(.mintSIIRE1, "#####0")
                    txt仕入先名2_0.Text = fncGetSiireName(.mintSIIRE1).Trim
                    ' 旧仕入先の更新
                    gintOldSiire2 = CInt(Val(txt仕入先2_0.Text))

                    ' 仕入単品CD
                    ReDim gobjEoscd.mudtEOSCD(0)
                    ' Again the code lookup runs on a freshly cut single-element array.
                    txt仕入単品CD2_0.Text = fncGetEoscdCode(.mintSIIRE1).Trim
                    glngOldEosCd2 = txt仕入単品CD2_0.Text
                    '税分類2：売価　通常売価
                    txt税込売単価2_0.Text = Format(.mdecUKINS1, "###,###,##0")
                    txt税抜売単価2_0.Text = Format(.mdecUKIN1, "###,###,##0")
                    '税分類2：原価
                    txt税込原単価2_0.Text = Format(.mdecDKINS1, "###,###,##0.00")
                    txt税抜原単価2_0.Text = Format(.mdecDKIN1, "###,###,##0.00")
                End With
            End If

            ' 旧仕入先の保存
            ' 該当商品マスタの主仕入先
            If gintMultiTax = 1 Then
                ' Supplier 3 follows the same pattern, reading the fields ending in 2 and saving
                ' to the globals ending in 3.
                With .mudtSYOHN(0)
                    txt仕入先3.Text = Format(.mintSIIRE2, "#####0")
                    txt仕入先名3.Text = fncGetSiireName(.mintSIIRE2).Trim
                    ' 旧仕入先の更新
                    gintOldSiire3 = CInt(Val(txt仕入先3.Text))

                    ' 仕入単品CD
                    ReDim gobjEoscd.mudtEOSCD(0)
                    ' Supplier 3's item code lookup also starts from the freshly cut array.
                    txt仕入単品CD3.Text = fncGetEoscdCode(.mintSIIRE2).Trim
                    glngOldEosCd3 = txt仕入単品CD3.Text
                    '税分類3：売価　通常売価
                    txt税分類3_1_売価.Text = Format(.EffectiveTaxNo1, "###,###,##0")
                    txt税込売単価3.Text = Format(.mdecUKINS2, "###,###,##0")
                    txt税抜売単価3.Text = Format(.mdecUKIN2, "###,###,##0")

                    '税分類3：売価　特売価
                    txt税分類3_2_売価.Text = Format(.EffectiveTaxNo2, "###,###,##0")
                    ' As for supplier 2, the special prices are not replaced when the special tax
                    ' class is 0.
                    txt税込売単価3_2.Text = Format(.mdecUKINS2_K2, "###,###,##0")
                    txt税抜売単価3_2.Text = Format(.mdecUKIN2_K2, "###,###,##0")

                    '税分類3：原価　通常原価
                    txt税分類3_1_原価.Text = Format(.EffectiveTaxNoD, "###,###,##0")
                    txt税込原単価3.Text = Format(.mdecDKINS2, "###,###,##0.00")
                    txt税抜原単価3.Text = Format(.mdecDKIN2, "###,###,##0.00")
                End With
            Else
                ' The _0 layout for supplier 3 matches supplier 2's, with no special prices.
                With .mudtSYOHN(0)
                    txt仕入先3_0.Text = Format(.mintSIIRE2, "#####0")
                    txt仕入先名3_0.Text = fncGetSiireName(.mintSIIRE2).Trim
                    ' 旧仕入先の更新
                    gintOldSiire3 = CInt(Val(txt仕入先3_0.Text))

                    ' 仕入単品CD
                    ReDim gobjEoscd.mudtEOSCD(0)
                    txt仕入単品CD3_0.Text = fncGetEoscdCode(.mintSIIRE2).Trim
                    ' The formatted item code text becomes glngOldEosCd3 by implicit conversion.
                    glngOldEosCd3 = txt仕入単品CD3_0.Text
                    '税分類3：売価　通常売価
                    txt税込売単価3_0.Text = Format(.mdecUKINS2, "###,###,##0")
                    txt税抜売単価3_0.Text = Format(.mdecUKIN2, "###,###,##0")
                    '税分類3：原価
                    txt税込原単価3_0.Text = Format(.mdecDKINS2, "###,###,##0.00")
                    txt税抜原単価3_0.Text = Format(.mdecDKIN2, "###,###,##0.00")
                End With
            End If

            ' 旧原単価の保存
            gdecDkin_Old = .mudtSYOHN(0).mdecDKIN
            ' 旧原単価（税込）の保存
            gdecDkins_old = .mudtSYOHN(0).mdecDKINS
            ' 旧仕入先の保存
            gintSIIRE_Old = .mudtSYOHN(0).mintSIIRE

            ' Stock is shown as a whole number with separators, e.g. 1234.6 as 1,235.
            txt在庫数.Text = Format(.mudtSYOHN(0).mdecZKOSU, "#,##0")

            ' その店在庫、終売日の更新前データを保持
            gdecSDkin_Old = .mudtSYOHN(0).mdecDKIN 'ｻﾌﾞ商品在庫の原単価（旧）
            ' The old and new cost copies start equal, so comparing them shows no change until the
            ' new ones are altered.
            gdecSDkinS_Old = .mudtSYOHN(0).mdecDKINS 'ｻﾌﾞ商品在庫の原単価込み（旧）
            gdecSDkin_New = .mudtSYOHN(0).mdecDKIN 'ｻﾌﾞ商品在庫の原単価（新）
            gdecSDkinS_New = .mudtSYOHN(0).mdecDKINS 'ｻﾌﾞ商品在庫の原単価込み（新）

            ' The end-of-sale date is saved twice in the same way; both copies hold the
            ' eight-digit integer, not the formatted text.
            gintSDeleteDate_Old = .mudtSYOHN(0).mintDELDATE 'ｻﾌﾞ商品の終売日（旧）
            gintSDeleteDate_New = .mudtSYOHN(0).mintDELDATE 'ｻﾌﾞ商品の終売日（新）

        End With 'gobjSyohn

        ' Ordering data for the store and product on screen is read through gobjSyohn_h.
        With gobjSyohn_h

            ' The key is written into a fresh single element, and the ordering values below are
            ' read back from that same element.
            ReDim .mudtSYOHN_H(0)
            With .mudtSYOHN_H(0)
                ' The company comes from the same global used by every other lookup here.
                .mintKAISYA = gintIni会社
                ' CInt throws when the store or product field is empty or not numeric, so both
                ' must hold valid codes before this runs.
                .mintTENPO = CInt(Me.txt店舗.Text)
                .mlngCD = CLng(Me.txt商品.Text)
            End With

            ' The result of fnc発注商品_get is not checked, so the fields below show whatever element
            ' 0 holds after the call.
            .fnc発注商品_get()

            With .mudtSYOHN_H(0)
                ' The ordering kind is a single digit.
                txt発注区分.Text = Format(.mintHKUBN, "0")
                ' The reorder point is whole with separators, e.g. 1500 shows as 1,500;
                ' subLabelPrint reads this text back through fncAnyTrim.
                txt発注点.Text = Format(.mintHATEN, "###,##0")
                ' Lot size and proper stock keep two decimals, e.g. 12 shows as 12.00.
                txt発注単位数.Text = Format(.mdblHALOT, "###,##0.00")
                txt適正在庫.Text = Format(.mdblTZAIKO, "###,##0.00")
                ' These dates use the same eight-digit form as the product dates.
                txt発注停止日.Text = Format(.mintHATDATE, "0000/00/00")
                txt前回発注日.Text = Format(.mintZHADATE, "0000/00/00")
            End With

        End With 'gobjSyohn_h

        ' Set items for the product are read through gobjSetmf and loaded into the set grid.
        With gobjSetmf
            ' intCnt is the zero-based row and array index, one less than the loop counter.
            Dim intCnt As Integer
            Dim i As Integer
            Dim decZwaribiki As Decimal     '端数金額計算用
            Dim decZhaben As Decimal        '端数金額計算用
            Dim decZsiware As Decimal       '端数金額計算用

            ' Cleared first so that Nothing after fncセット物_get2 means the product has no set items,
            ' instead of still holding the previous product's items.
            .mudtSETMF = Nothing
            ' The key uses the same company, store and product as the ordering lookup.
            .mintKaisya = gintIni会社
            .mintTenpo = CInt(Me.txt店舗.Text)
            .mlngCd = CLng(Me.txt商品.Text)
            .fncセット物_get2()

            decZwaribiki = 0
            decZhaben = 0
            decZsiware = 0

            ' When no items come back, the grid is not touched here.
            If .mudtSETMF Is Nothing Then
            Else
                ' mintSetmfCount is only set here, so it keeps its earlier value when the product
                ' has no set items.
                mintSetmfCount = .mudtSETMF.Length

                ' For example, three items give i = 1, 2, 3 and fill rows 0, 1, 2.
                For i = 1 To mintSetmfCount
                    intCnt = i - 1

                    ' The grid grows by one row before row i - 1 is written, so MaxMRows ends
                    ' equal to the item count.
                    mrsセット物一覧.MaxMRows = i
                    ' The line column takes the stored value mintGYO, not the loop position.
                    mrsセット物一覧.Item(intCnt, "行").Value = .mudtSETMF(intCnt).mintGYO
                    mrsセット物一覧.Item(intCnt, "商品コード").Value = .mudtSETMF(intCnt).mlngJAN
                    ' gobjSyohn is reused to fetch each component's name. After the loop its
                    ' company, store and code fields hold the last component's key, not the
                    ' displayed product's.
                    gobjSyohn.mintKaisya = gintIni会社
                    ' Val keeps this conversion from throwing, although CInt on the same text
                    ' above already requires a numeric store.
                    gobjSyohn.mintTenpo = CInt(Val(Me.txt店舗.Text))
                    gobjSyohn.mlngCd = .mudtSETMF(intCnt).mlngJAN
                    ' The check result is not looked at, so an unknown component shows whatever
                    ' name gobjSyohn holds.
                    gobjSyohn.fncSyohn_Check()
                    mrsセット物一覧.Item(intCnt, "商品名称").Text = gobjSyohn.mstrSyohn_Name.Trim
                    ' Quantity, tax-included cost and tax-included selling price come straight
                    ' from the set record.
                    mrsセット物一覧.Item(intCnt, "数量").Value = .mudtSETMF(intCnt).mdecKOSU
                    mrsセット物一覧.Item(intCnt, "原単価").Value = .mudtSETMF(intCnt).mdecDKINS
                    mrsセット物一覧.Item(intCnt, "売単価").Value = .mudtSETMF(intCnt).mdecUKINS
                    ' Every loaded row starts with delete unchecked.
                    mrsセット物一覧.Item(intCnt, "削除").Text = "Unchecked"
                Next

                ' Totals are computed once, after all rows are in.
                Call SubＭrs計算()

            End If

        End With 'gobjSetmf


        ' mudtSYOHN(0) is read again here, so it must still hold the displayed product after the
        ' set loop reused gobjSyohn.
        With gobjSyohn

            With .mudtSYOHN(0)

                ' Part number, colour and size are trimmed; subLabelPrint reads these texts when
                ' building a label.
                txt品番.Text = .mstrHINBAN.Trim
                txtカラー.Text = .mstrCOLOR.Trim
                txtサイズ.Text = .mstrSSIZE.Trim

                ' A colour code of 0 gives an empty name, because fncGetSName returns "" for a sub
                ' key of 0 without a lookup.
                txtカラー番号.Text = Format(.mintCOLONO, "###0")
                ' Main key 8 selects colour names; subLabelPrint prints this name instead of the
                ' colour text when the colour number field is enabled.
                lblカラー名.Text = fncGetSName(8, .mintCOLONO).Trim '色名

                txtサイズ番号.Text = Format(.mintSIZENO, "###0")
                ' Main key 6 selects size names; like the colour name, it replaces the size text
                ' on the label when the size number field is enabled.
                lblサイズ名.Text = fncGetSName(6, .mintSIZENO).Trim 'サイズ名

                txt季節番号.Text = Format(.mintKISETU, "#0")
                ' Main key 3 selects season names.
                lbl季節名.Text = fncGetSName(3, .mintKISETU).Trim '季節名
                If gblnIsDispGenkaPres Then
                    ' The press inspection amount is hidden together with the cost, and keeps its
                    ' previous text when not shown.
                    txtプレス検品金額.Text = Format(.mintPRES, "###,###,##0")
                End If
                ' The discount targets and point multiple are single digits.
                txt値引対象１.Text = Format(.mintNKUBN1, "0")
                txt値引対象２.Text = Format(.mintNKUBN2, "0")
                txtポイント倍数.Text = Format(.mintPBAISU, "0")
                ' The six plan codes show up to two digits each.
                txt企画コード1.Text = Format(.mintKIKAKCD1, "#0")
                txt企画コード2.Text = Format(.mintKIKAKCD2, "#0")
                txt企画コード3.Text = Format(.mintKIKAKCD3, "#0")
                txt企画コード4.Text = Format(.mintKIKAKCD4, "#0")
                txt企画コード5.Text = Format(.mintKIKAKCD5, "#0")
                txt企画コード6.Text = Format(.mintKIKAKCD6, "#0")

                ' Customer prices keep two decimals, e.g. 500 shows as 500.00.
                txt顧客販売単価1.Text = Format(.mdecKUKIN1, "###,###,##0.00")
                txt顧客販売単価2.Text = Format(.mdecKUKIN2, "###,###,##0.00")
                txt顧客販売単価3.Text = Format(.mdecKUKIN3, "###,###,##0.00")

                txt品番区分1.Text = Format(.mintHINKUBN1, "#0")
                ' Both part-number kinds use main key 99.
                lbl品番区分名1.Text = fncGetSName(99, .mintHINKUBN1).Trim '品番区分名1
                ' txt品番区分2 is also the field whose Enter key runs its LostFocus checks.
                txt品番区分2.Text = Format(.mintHINKUBN2, "#0")
                lbl品番区分名２.Text = fncGetSName(99, .mintHINKUBN2).Trim '品番区分名2

                ' The first and last purchase dates use the eight-digit form.
                txt最初仕入.Text = Format(.mintSSDATE, "0000/00/00")
                txt最終仕入.Text = Format(.mintESDATE, "0000/00/00")
                ' The emergency flag is a single digit.
                txt緊急登録.Text = Format(.mintKINKYU, "0")
                txt決済日付.Text = Format(.mintKDATE, "0000/00/00")

                txt免税区分.Text = Format(.mintMENKUBN, "0")
                ' Main key 60 selects the tax-exempt kind names.
                lbl免税区分名.Text = fncGetSName(60, .mintMENKUBN) '免税区分名

                '税率分類の表示
                ReDim vo仕入先税分類(2)
                ' The ReDim gives indices 0 to 2, all zero, used for normal selling, special
                ' selling and cost. fncGetBumonTaxCode replaces the array with the department's
                ' defaults and must return at least three elements.
                If gintMultiTax = 1 Then
                    ' Outside the multi-tax layout the array stays all zero, but every tax block
                    ' below also requires gintMultiTax = 1, so the defaults are read only there.
                    vo仕入先税分類 = fncGetBumonTaxCode(.mintBUMON)
                End If


                '税分類1：売価１
                If gintMultiTax = 1 Then
                    ' In mode 1, a tax class of "0" is replaced by the department default only
                    ' when that default has a rate at the system date. Otherwise the field stays
                    ' "0" and the rate reads 0.00%.
                    If mint処理区分 = 1 Then
                        ' Class 0 shows as "0" after the "###,###,##0" format, so this test
                        ' compares against the formatted text.
                        If txt税分類1_1_売価.Text = "0" Then
                            ' Rates are those in force at gobjCommDB.mintSYSDATE.
                            vo売単価1_TaxInfo = gobjTaxmf.GetTaxInfo(vo仕入先税分類(0), gobjCommDB.mintSYSDATE)
                            ' With no rate for the default class, the field keeps "0" and the name
                            ' label is blanked.
                            If vo売単価1_TaxInfo Is Nothing Then
                                lbl税率1_1_売価.Text = "0.00%"
                                lbl税分類名称1_1_売価.Text = ""
                            Else
                                ' For example, a RITU of 8 shows as "8.00%".
                                lbl税率1_1_売価.Text = Format(vo売単価1_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称1_1_売価.Text = vo売単価1_TaxInfo.NM
                                ' The department's class replaces "0", e.g. a default of 3 makes
                                ' the field read "3".
                                txt税分類1_1_売価.Text = vo仕入先税分類(0).ToString
                            End If
                        Else
                            ' CInt needs numeric class text. The only pfcGetSysdate call on this
                            ' path is inside fncGetBumonName, made only when the department and
                            ' its tax row exist.
                            vo売単価1_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類1_1_売価.Text), gobjCommDB.mintSYSDATE)
                            If vo売単価1_TaxInfo Is Nothing Then
                                lbl税率1_1_売価.Text = "0.00%"
                                lbl税分類名称1_1_売価.Text = ""
                            Else
                                lbl税率1_1_売価.Text = Format(vo売単価1_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称1_1_売価.Text = vo売単価1_TaxInfo.NM
                                txt税分類1_1_売価.Text = txt税分類1_1_売価.Text
                            End If
                        End If
                    Else
                        ' Outside mode 1 the class already in the field is always used, with no
                        ' department fallback.
                        vo売単価1_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類1_1_売価.Text), gobjCommDB.mintSYSDATE)
                        ' When no rate is found, the class text stays as it was and only the two
                        ' labels are reset.
                        If vo売単価1_TaxInfo Is Nothing Then
                            lbl税率1_1_売価.Text = "0.00%"
                            lbl税分類名称1_1_売価.Text = ""
                        Else
                            lbl税率1_1_売価.Text = Format(vo売単価1_TaxInfo.RITU, "0.00") & "%"
                            lbl税分類名称1_1_売価.Text = vo売単価1_TaxInfo.NM
                            txt税分類1_1_売価.Text = txt税分類1_1_売価.Text
                        End If
                    End If
                End If
                '税分類1：売価１（特売）
                If gintMultiTax = 1 Then
                    ' Same rule as the normal selling price, with the department's special-price
                    ' default at index 1.
                    If mint処理区分 = 1 Then
                        ' The special selling class is tested against its own formatted text, "0"
                        ' for class 0.
                        If txt税分類1_2_売価.Text = "0" Then
                            vo売単価1_K2_TaxInfo = gobjTaxmf.GetTaxInfo(vo仕入先税分類(1), gobjCommDB.mintSYSDATE)
                            If vo売単価1_K2_TaxInfo Is Nothing Then
                                lbl税率1_2_売価.Text = "0.00%"
                                lbl税分類名称1_2_売価.Text = ""
                            Else
                                lbl税率1_2_売価.Text = Format(vo売単価1_K2_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称1_2_売価.Text = vo売単価1_K2_TaxInfo.NM
                                ' The department's special-price default replaces the 0 only when
                                ' a rate was found for it.
                                txt税分類1_2_売価.Text = vo仕入先税分類(1).ToString
                            End If
                        Else
                            vo売単価1_K2_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類1_2_売価.Text), gobjCommDB.mintSYSDATE)
                            If vo売単価1_K2_TaxInfo Is Nothing Then
                                lbl税率1_2_売価.Text = "0.00%"
                                lbl税分類名称1_2_売価.Text = ""
                            Else
                                lbl税率1_2_売価.Text = Format(vo売単価1_K2_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称1_2_売価.Text = vo売単価1_K2_TaxInfo.NM
                                txt税分類1_2_売価.Text = txt税分類1_2_売価.Text
                            End If
                        End If
                    Else
                        ' Outside mode 1 the special class on screen is looked up as it stands.
                        vo売単価1_K2_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類1_2_売価.Text), gobjCommDB.mintSYSDATE)
                        If vo売単価1_K2_TaxInfo Is Nothing Then
                            lbl税率1_2_売価.Text = "0.00%"
                            lbl税分類名称1_2_売価.Text = ""
                        Else
                            lbl税率1_2_売価.Text = Format(vo売単価1_K2_TaxInfo.RITU, "0.00") & "%"
                            lbl税分類名称1_2_売価.Text = vo売単価1_K2_TaxInfo.NM
                            txt税分類1_2_売価.Text = txt税分類1_2_売価.Text
                        End If
                    End If
                End If
                '税分類1：原価１
                If gintMultiTax = 1 Then
                    ' Same rule again, with the department's cost default at index 2.
                    If mint処理区分 = 1 Then
                        ' The cost class is tested the same way, against "0".
                        If txt税分類1_1_原価.Text = "0" Then
                            vo原単価1_TaxInfo = gobjTaxmf.GetTaxInfo(vo仕入先税分類(2), gobjCommDB.mintSYSDATE)
                            If vo原単価1_TaxInfo Is Nothing Then
                                lbl税率1_1_原価.Text = "0.00%"
                                lbl税分類名称1_1_原価.Text = ""
                            Else
                                lbl税率1_1_原価.Text = Format(vo原単価1_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称1_1_原価.Text = vo原単価1_TaxInfo.NM
                                ' The department's cost default replaces the 0.
                                txt税分類1_1_原価.Text = vo仕入先税分類(2).ToString
                            End If
                        Else
                            vo原単価1_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類1_1_原価.Text), gobjCommDB.mintSYSDATE)
                            If vo原単価1_TaxInfo Is Nothing Then
                                lbl税率1_1_原価.Text = "0.00%"
                                lbl税分類名称1_1_原価.Text = ""
                            Else
                                lbl税率1_1_原価.Text = Format(vo原単価1_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称1_1_原価.Text = vo原単価1_TaxInfo.NM
                                txt税分類1_1_原価.Text = txt税分類1_1_原価.Text
                            End If
                        End If
                    Else
                        ' Outside mode 1 the cost class on screen is looked up as it stands.
                        vo原単価1_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類1_1_原価.Text), gobjCommDB.mintSYSDATE)
                        If vo原単価1_TaxInfo Is Nothing Then
                            lbl税率1_1_原価.Text = "0.00%"
                            lbl税分類名称1_1_原価.Text = ""
                        Else
                            lbl税率1_1_原価.Text = Format(vo原単価1_TaxInfo.RITU, "0.00") & "%"
                            lbl税分類名称1_1_原価.Text = vo原単価1_TaxInfo.NM
                            txt税分類1_1_原価.Text = txt税分類1_1_原価.Text
                        End If
                    End If
                End If
                '税分類2：売価１
                If gintMultiTax = 1 Then
                    ' Supplier 2 falls back to the same department defaults as supplier 1.
                    If mint処理区分 = 1 Then
                        If txt税分類2_1_売価.Text = "0" Then
                            vo売単価2_TaxInfo = gobjTaxmf.GetTaxInfo(vo仕入先税分類(0), gobjCommDB.mintSYSDATE)
                            If vo売単価2_TaxInfo Is Nothing Then
                                lbl税率2_1_売価.Text = "0.00%"
                                lbl税分類名称2_1_売価.Text = ""
                            Else
                                lbl税率2_1_売価.Text = Format(vo売単価2_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称2_1_売価.Text = vo売単価2_TaxInfo.NM
                                ' For supplier 2 too, the department's normal selling default
                                ' replaces "0".
                                txt税分類2_1_売価.Text = vo仕入先税分類(0).ToString
                            End If
                        Else
                            vo売単価2_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類2_1_売価.Text), gobjCommDB.mintSYSDATE)
                            If vo売単価2_TaxInfo Is Nothing Then
                                lbl税率2_1_売価.Text = "0.00%"
                                lbl税分類名称2_1_売価.Text = ""
                            Else
                                lbl税率2_1_売価.Text = Format(vo売単価2_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称2_1_売価.Text = vo売単価2_TaxInfo.NM
                                txt税分類2_1_売価.Text = txt税分類2_1_売価.Text
                            End If
                        End If
                    Else
                        vo売単価2_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類2_1_売価.Text), gobjCommDB.mintSYSDATE)
                        If vo売単価2_TaxInfo Is Nothing Then
                            lbl税率2_1_売価.Text = "0.00%"
                            lbl税分類名称2_1_売価.Text = ""
                        Else
                            lbl税率2_1_売価.Text = Format(vo売単価2_TaxInfo.RITU, "0.00") & "%"
                            lbl税分類名称2_1_売価.Text = vo売単価2_TaxInfo.NM
                            txt税分類2_1_売価.Text = txt税分類2_1_売価.Text
                        End If
                    End If
                End If
                '税分類2：売価２（特売）
                If gintMultiTax = 1 Then
                    If mint処理区分 = 1 Then
                        ' Supplier 2's special class falls back to the department default at index
                        ' 1 when it reads "0".
                        If txt税分類2_2_売価.Text = "0" Then
                            vo売単価2_K2_TaxInfo = gobjTaxmf.GetTaxInfo(vo仕入先税分類(1), gobjCommDB.mintSYSDATE)
                            If vo売単価2_K2_TaxInfo Is Nothing Then
                                lbl税率2_2_売価.Text = "0.00%"
                                lbl税分類名称2_2_売価.Text = ""
                            Else
                                lbl税率2_2_売価.Text = Format(vo売単価2_K2_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称2_2_売価.Text = vo売単価2_K2_TaxInfo.NM
                                txt税分類2_2_売価.Text = vo仕入先税分類(1).ToString
                            End If
                        Else
                            vo売単価2_K2_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類2_2_売価.Text), gobjCommDB.mintSYSDATE)
                            If vo売単価2_K2_TaxInfo Is Nothing Then
                                lbl税率2_2_売価.Text = "0.00%"
                                lbl税分類名称2_2_売価.Text = ""
                            Else
                                lbl税率2_2_売価.Text = Format(vo売単価2_K2_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称2_2_売価.Text = vo売単価2_K2_TaxInfo.NM
                                txt税分類2_2_売価.Text = txt税分類2_2_売価.Text
                            End If
                        End If
                    Else
                        vo売単価2_K2_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類2_2_売価.Text), gobjCommDB.mintSYSDATE)
                        If vo売単価2_K2_TaxInfo Is Nothing Then
                            lbl税率2_2_売価.Text = "0.00%"
                            lbl税分類名称2_2_売価.Text = ""
                        Else
                            lbl税率2_2_売価.Text = Format(vo売単価2_K2_TaxInfo.RITU, "0.00") & "%"
                            lbl税分類名称2_2_売価.Text = vo売単価2_K2_TaxInfo.NM
                            txt税分類2_2_売価.Text = txt税分類2_2_売価.Text
                        End If
                    End If
                End If
                '税分類2：原価１
                If gintMultiTax = 1 Then
                    If mint処理区分 = 1 Then
                        If txt税分類2_1_原価.Text = "0" Then
                            ' Supplier 2's cost class falls back to index 2.
                            vo原単価2_TaxInfo = gobjTaxmf.GetTaxInfo(vo仕入先税分類(2), gobjCommDB.mintSYSDATE)
                            If vo原単価2_TaxInfo Is Nothing Then
                                lbl税率2_1_原価.Text = "0.00%"
                                lbl税分類名称2_1_原価.Text = ""
                            Else
                                lbl税率2_1_原価.Text = Format(vo原単価2_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称2_1_原価.Text = vo原単価2_TaxInfo.NM
                                txt税分類2_1_原価.Text = vo仕入先税分類(2).ToString
                            End If
                        Else
                            vo原単価2_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類2_1_原価.Text), gobjCommDB.mintSYSDATE)
                            If vo原単価2_TaxInfo Is Nothing Then
                                lbl税率2_1_原価.Text = "0.00%"
                                lbl税分類名称2_1_原価.Text = ""
                            Else
                                lbl税率2_1_原価.Text = Format(vo原単価2_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称2_1_原価.Text = vo原単価2_TaxInfo.NM
                                txt税分類2_1_原価.Text = txt税分類2_1_原価.Text
                            End If
                        End If
                    Else
                        vo原単価2_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類2_1_原価.Text), gobjCommDB.mintSYSDATE)
                        If vo原単価2_TaxInfo Is Nothing Then
                            lbl税率2_1_原価.Text = "0.00%"
                            lbl税分類名称2_1_原価.Text = ""
                        Else
                            lbl税率2_1_原価.Text = Format(vo原単価2_TaxInfo.RITU, "0.00") & "%"
                            lbl税分類名称2_1_原価.Text = vo原単価2_TaxInfo.NM
                            txt税分類2_1_原価.Text = txt税分類2_1_原価.Text
                        End If
                    End If
                End If

                '税分類3：売価１
                If gintMultiTax = 1 Then
                    ' Supplier 3 falls back to the same department defaults as supplier 1.
                    If mint処理区分 = 1 Then
                        If txt税分類3_1_売価.Text = "0" Then
                            ' Supplier 3's normal selling class falls back to index 0.
                            vo売単価3_TaxInfo = gobjTaxmf.GetTaxInfo(vo仕入先税分類(0), gobjCommDB.mintSYSDATE)
                            If vo売単価3_TaxInfo Is Nothing Then
                                lbl税率3_1_売価.Text = "0.00%"
                                lbl税分類名称3_1_売価.Text = ""
                            Else
                                lbl税率3_1_売価.Text = Format(vo売単価3_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称3_1_売価.Text = vo売単価3_TaxInfo.NM
                                txt税分類3_1_売価.Text = vo仕入先税分類(0).ToString
                            End If
                        Else
                            vo売単価3_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類3_1_売価.Text), gobjCommDB.mintSYSDATE)
                            If vo売単価3_TaxInfo Is Nothing Then
                                lbl税率3_1_売価.Text = "0.00%"
                                lbl税分類名称3_1_売価.Text = ""
                            Else
                                lbl税率3_1_売価.Text = Format(vo売単価3_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称3_1_売価.Text = vo売単価3_TaxInfo.NM
                                txt税分類3_1_売価.Text = txt税分類3_1_売価.Text
                            End If
                        End If
                    Else
                        vo売単価3_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類3_1_売価.Text), gobjCommDB.mintSYSDATE)
                        If vo売単価3_TaxInfo Is Nothing Then
                            lbl税率3_1_売価.Text = "0.00%"
                            lbl税分類名称3_1_売価.Text = ""
                        Else
                            lbl税率3_1_売価.Text = Format(vo売単価3_TaxInfo.RITU, "0.00") & "%"
                            lbl税分類名称3_1_売価.Text = vo売単価3_TaxInfo.NM
                            txt税分類3_1_売価.Text = txt税分類3_1_売価.Text
                        End If
                    End If
                End If
                '税分類3：売価２（特売）
                If gintMultiTax = 1 Then
                    If mint処理区分 = 1 Then
                        If txt税分類3_2_売価.Text = "0" Then
                            ' Supplier 3's special class falls back to index 1.
                            vo売単価3_K2_TaxInfo = gobjTaxmf.GetTaxInfo(vo仕入先税分類(1), gobjCommDB.mintSYSDATE)
                            If vo売単価3_K2_TaxInfo Is Nothing Then
                                lbl税率3_2_売価.Text = "0.00%"
                                lbl税分類名称3_2_売価.Text = ""
                            Else
                                lbl税率3_2_売価.Text = Format(vo売単価3_K2_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称3_2_売価.Text = vo売単価3_K2_TaxInfo.NM
                                txt税分類3_2_売価.Text = vo仕入先税分類(1).ToString
                            End If
                        Else
                            vo売単価3_K2_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類3_2_売価.Text), gobjCommDB.mintSYSDATE)
                            If vo売単価3_K2_TaxInfo Is Nothing Then
                                lbl税率3_2_売価.Text = "0.00%"
                                lbl税分類名称3_2_売価.Text = ""
                            Else
                                lbl税率3_2_売価.Text = Format(vo売単価3_K2_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称3_2_売価.Text = vo売単価3_K2_TaxInfo.NM
                                txt税分類3_2_売価.Text = txt税分類3_2_売価.Text
                            End If
                        End If
                    Else
                        vo売単価3_K2_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類3_2_売価.Text), gobjCommDB.mintSYSDATE)
                        If vo売単価3_K2_TaxInfo Is Nothing Then
                            lbl税率3_2_売価.Text = "0.00%"
                            lbl税分類名称3_2_売価.Text = ""
                        Else
                            lbl税率3_2_売価.Text = Format(vo売単価3_K2_TaxInfo.RITU, "0.00") & "%"
                            lbl税分類名称3_2_売価.Text = vo売単価3_K2_TaxInfo.NM
                            txt税分類3_2_売価.Text = txt税分類3_2_売価.Text
                        End If
                    End If
                End If
                '税分類3：原価１
                If gintMultiTax = 1 Then
                    If mint処理区分 = 1 Then
                        If txt税分類3_1_原価.Text = "0" Then
                            ' Supplier 3's cost class falls back to index 2.
                            vo原単価3_TaxInfo = gobjTaxmf.GetTaxInfo(vo仕入先税分類(2), gobjCommDB.mintSYSDATE)
                            If vo原単価3_TaxInfo Is Nothing Then
                                lbl税率3_1_原価.Text = "0.00%"
                                lbl税分類名称3_1_原価.Text = ""
                            Else
                                lbl税率3_1_原価.Text = Format(vo原単価3_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称3_1_原価.Text = vo原単価3_TaxInfo.NM
                                txt税分類3_1_原価.Text = vo仕入先税分類(2).ToString
                            End If
                        Else
                            vo原単価3_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類3_1_原価.Text), gobjCommDB.mintSYSDATE)
                            If vo原単価3_TaxInfo Is Nothing Then
                                lbl税率3_1_原価.Text = "0.00%"
                                lbl税分類名称3_1_原価.Text = ""
                            Else
                                lbl税率3_1_原価.Text = Format(vo原単価3_TaxInfo.RITU, "0.00") & "%"
                                lbl税分類名称3_1_原価.Text = vo原単価3_TaxInfo.NM
                                txt税分類3_1_原価.Text = txt税分類3_1_原価.Text
                            End If
                        End If
                    Else
                        ' Outside mode 1, supplier 3's cost class is looked up as it stands; in
                        ' the multi-tax layout this fills the last of the nine rate labels.
                        vo原単価3_TaxInfo = gobjTaxmf.GetTaxInfo(CInt(txt税分類3_1_原価.Text), gobjCommDB.mintSYSDATE)
                        If vo原単価3_TaxInfo Is Nothing Then
                            lbl税率3_1_原価.Text = "0.00%"
                            lbl税分類名称3_1_原価.Text = ""
                        Else
                            lbl税率3_1_原価.Text = Format(vo原単価3_TaxInfo.RITU, "0.00") & "%"
                            lbl税分類名称3_1_原価.Text = vo原単価3_TaxInfo.NM
                            txt税分類3_1_原価.Text = txt税分類3_1_原価.Text
                        End If
                    End If
                End If
            End With


        End With 'gobjSyohn


    End Sub

End Class
