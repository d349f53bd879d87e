' Writes one product (glngJAN) of company gintIni会社 to every store in gudtTenpo(1..gintTenpo_Max),
' together with its set-item, EOS-code and order-product rows, for new registration, change or
' deletion. Fnc新規処理, Fnc変更処理 and Fnc削除処理 each loop over the stores, write the main product row
' through gobjSyohn and then call the per-store helpers in a fixed order, each only if the
' previous step succeeded. Every write follows one pattern: set key fields or the shared record
' buffer mudt…(0) on a global object, have it build SQL into strSQL, then run it with
' FncSQL_write_Exec_No. gintTENPO, the store the registration is made from, is handled differently
' from the other stores. SubLOG_WRITE logs the outcome per store according to mint処理区分.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.ElTabelle

Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form

    '有効(0:無効、-1:有効)
    'MT1210_2.vbの定数の定義をこちらに移動

    '商品ファイルグローバル宣言
    '税率ｸﾗｽ
    'デフォルト設定例
    '入荷日更新の切替え(0:共通 1:店別)

    'パラメータ用
    '品区分

    '店舗数分売価データＧＥＴ
    '1210-SOSINが使用


    Private Sub SubLOG_WRITE()
        Dim lngRecCnt As Integer
        Dim intTen_No As Integer
        Dim strLOGSyori As String


        ' Picks the log suffix from mint処理区分: 1 new, 2 change, 3 delete. Any other value leaves
        ' the suffix empty, but a line is still written for each store.
        strLOGSyori = ""
        Select Case mint処理区分
            Case 1
                strLOGSyori = "を商品マスターに新規登録しました。"
            Case 2
                strLOGSyori = "を商品マスターに変更登録しました。"
            Case 3
                strLOGSyori = "を商品マスターに削除登録しました。"
        End Select

        '店舗数分ログ出力する
        '自身の店舗と登録対象の店舗をログに出力する
        For lngRecCnt = 1 To gintTenpo_Max
            ' One log line is written for every store in gudtTenpo, whether or not that store's
            ' record was actually written.
            intTen_No = gudtTenpo(lngRecCnt).intT_CD
            ' Codes are fixed width: store 3, JAN 4901234567894 and staff 12 give "店舗ｺｰﾄﾞ:00003",
            ' "商品ｺｰﾄﾞ:04901234567894" and "担当者:00012".
            gobjCommDB.psbログ出力(gstrPGMID & ",店舗ｺｰﾄﾞ:" & Format(intTen_No, "00000") & ",商品ｺｰﾄﾞ:" & Format(glngJAN, "00000000000000") & "," & strLOGSyori & ",担当者:" & Format(glngIni担当者, "00000"))


        Next

    End Sub

    ''' <summary>
    ''' Clears and optionally rebuilds the set-item rows of the current JAN for one store. When
    ''' mintLastFieldOfSetmf is 0 nothing is executed and True is returned. intType 1 re-inserts
    ''' rows from the grid, but only when gintSetKubn is 1; any other intType only deletes. Returns
    ''' False if the delete or any row insert fails.
    ''' </summary>
    Private Function FncSetMFマスター処理(ByVal intType As Integer, ByVal intTenpo As Integer) As Boolean
        FncSetMFマスター処理 = True
        Dim strSQL As String

        strSQL = ""

        '明細がある場合のみSET履歴削除
        If mintLastFieldOfSetmf <> 0 Then

            ' These key fields select which rows the delete-all SQL removes: this company, this
            ' store and glngJAN.
            With gobjSetmf
                .mintKaisya = gintIni会社
                .mintTenpo = intTenpo
                .mlngCd = glngJAN

                '各店のSET物マスター全削除
                strSQL = ""
                .Subセット物_削除_SQL_ALL(strSQL)
                ' Rows are deleted before any insert, so re-registration replaces the whole set
                ' instead of adding to the old lines; no insert is tried if the delete fails.
                If .FncSQL_write_Exec_No(strSQL) = True Then
                    If intType = 1 And gintSetKubn = 1 Then
                        'SET品なら登録する
                        If Fncセットマスター_Item(intTenpo) = False Then
                            FncSetMFマスター処理 = False
                        End If
                    End If
                Else
                    FncSetMFマスター処理 = False
                End If

            End With
        End If
    End Function

    ''' <summary>
    ''' Inserts one set-master row per live grid line for the given store. A line counts when its 削除
    ''' cell reads "Unchecked" and its product code is nonzero; such lines get consecutive numbers
    ''' from 1, so skipped lines leave no gaps (grid rows 0, 2 and 3 kept give GYO 1, 2 and 3). An
    ''' insert failure sets False but the remaining lines are still attempted.
    ''' </summary>
    Private Function Fncセットマスター_Item(ByVal intTenpo As Integer) As Boolean
        Dim intRow As Integer
        Dim lngCode As Long
        Dim strSQL As String
        Dim intGyo As Integer
        Fncセットマスター_Item = True

        intGyo = 0

        With gobjSetmf

            For intRow = 0 To mrsセット物一覧.MaxMRows - 1
                mrsセット物一覧.ActiveMRowIndex = intRow

                mrsセット物一覧.ActiveCellKey = "商品コード"
                ' Val gives 0 for blank or non-numeric text, which is what excludes empty grid
                ' lines in the test below.
                lngCode = Val(mrsセット物一覧.ActiveCell.Text)

                mrsセット物一覧.ActiveCellKey = "削除"
                If mrsセット物一覧.ActiveCell.Text = "Unchecked" And lngCode <> 0 Then
                    intGyo = intGyo + 1

                    ' The single buffer mudtSETMF(0) is cleared and refilled for each line, so
                    ' nothing from the previous line carries into this insert.
                    .subセット物_Clear_All()
                    .mudtSETMF(0).mintKAISYA = gintIni会社
                    .mudtSETMF(0).mintTENPO = intTenpo
                    ' The parent code is taken from the txt商品 box here, not from glngJAN.
                    .mudtSETMF(0).mlngCD = Val(txt商品.Text)
                    .mudtSETMF(0).mintGYO = intGyo

                    ' Unlike the Val call above, CLng and CDec raise an exception instead of
                    ' yielding 0 when the cell text is not numeric.
                    .mudtSETMF(0).mlngJAN = CLng(mrsセット物一覧(intRow, "商品コード").Text)

                    .mudtSETMF(0).mdecKOSU = CDec(mrsセット物一覧(intRow, "数量").Text)
                    .mudtSETMF(0).mdecDKINS = CDec(mrsセット物一覧(intRow, "原単価").Text)
                    .mudtSETMF(0).mdecUKINS = CDec(mrsセット物一覧(intRow, "売単価").Text)

                    ' The cost unit price is passed through gobjTax with rate gdecTax, rounding
                    ' mode gintHasuu and 0 digits; the output is stored as mdecDKIN next to the
                    ' entered mdecDKINS.
                    gobjTax.mdecTAXInData = gobjSetmf.mudtSETMF(0).mdecDKINS
                    gobjTax.mintTAX = gdecTax
                    gobjTax.mintInType = gintHasuu
                    gobjTax.mintInKeta = 0
                    gobjTax.subTAXOut()
                    .mudtSETMF(0).mdecDKIN = gobjTax.mdecTAXOutData

                    ' Same conversion for the selling unit price, stored as mdecUKIN.
                    gobjTax.mdecTAXInData = gobjSetmf.mudtSETMF(0).mdecUKINS
                    gobjTax.mintTAX = gdecTax
                    gobjTax.mintInType = gintHasuu
                    gobjTax.mintInKeta = 0
                    gobjTax.subTAXOut()
                    .mudtSETMF(0).mdecUKIN = gobjTax.mdecTAXOutData


                    .mudtSETMF(0).mintTNMTNO = gintIni端末
                    .mudtSETMF(0).mstrPGMID = gstrPGMID
                    strSQL = ""

                    .Subセット物_新規_SQL(strSQL)

                    If .FncSQL_write_Exec_No(strSQL) = False Then
                        Fncセットマスター_Item = False
                    End If


                End If
            Next

        End With

    End Function

    ''' <summary>
    ''' Rewrites the EOS-code rows of the current JAN for one store. All rows for this product are
    ''' deleted first; for intType 1 up to three pairs (仕入単品CD1..3 with 仕入先1..3) from the form are
    ''' then re-registered, while any other intType leaves only the delete. A pair with either value
    ''' 0 is skipped. Pairs 2 and 3 are attempted only while every earlier step has succeeded.
    ''' </summary>
    Private Function FncEOSCDマスター処理(ByVal intType As Integer, ByVal intTenpo As Integer) As Boolean
        FncEOSCDマスター処理 = True
        Dim strSQL As String
        Dim lngBARCODE As Long
        Dim intSIIRE As Integer

        strSQL = ""
        lngBARCODE = 0
        intSIIRE = 0

        With gobjEoscd
            .mintKaisya = gintIni会社
            .mintTenpo = intTenpo
            .mlngJAN = glngJAN

            '各店のEOSCDマスターの仕入先１～３を全削除
            strSQL = ""
            ' The delete is keyed by the company, store and JAN set just above.
            .Sub仕入単品_削除_商品_SQL(strSQL)
            If .FncSQL_write_Exec_No(strSQL) = True Then
                If intType = 1 Then
                    '新規
                    '仕入先1
                    '仕入先１を各店に登録する
                    lngBARCODE = Val(cntTextBox(C_仕入単品CD1).Text)
                    intSIIRE = Val(cntTextBox(C_仕入先1).Text)
                    If lngBARCODE = 0 Or intSIIRE = 0 Then
                    Else
                        .sub仕入単品_Clear_All()

                        .mudtEOSCD(0).mintKAISYA = gintIni会社
                        .mudtEOSCD(0).mintTENPO = intTenpo
                        .mudtEOSCD(0).mintSIIRE = intSIIRE
                        .mudtEOSCD(0).mlngEOSCD = lngBARCODE
                        .mudtEOSCD(0).mlngJAN = glngJAN

                        .mudtEOSCD(0).mintTNMTNO = gintIni端末
                        .mudtEOSCD(0).mstrPGMID = gstrPGMID
                        strSQL = ""
                        ' A targeted delete built from the refilled buffer runs before each
                        ' insert, and the insert is executed only if that delete succeeds.
                        .Sub仕入単品_削除_SQL(strSQL)
                        If .FncSQL_write_Exec_No(strSQL) = True Then
                            strSQL = ""
                            .Sub仕入単品_新規_SQL(strSQL)
                            If .FncSQL_write_Exec_No(strSQL) = False Then
                                FncEOSCDマスター処理 = False
                            End If
                        Else
                            FncEOSCDマスター処理 = False
                        End If
                    End If
                    '仕入先2
                    '仕入先2を各店に登録する
                    If FncEOSCDマスター処理 = True Then
                        lngBARCODE = Val(cntTextBox(C_仕入単品CD2).Text)
                        intSIIRE = Val(cntTextBox(C_仕入先2).Text)
                        If lngBARCODE = 0 Or intSIIRE = 0 Then
                        Else
                            .sub仕入単品_Clear_All()
                            .mudtEOSCD(0).mintKAISYA = gintIni会社
                            .mudtEOSCD(0).mintTENPO = intTenpo
                            .mudtEOSCD(0).mintSIIRE = intSIIRE
                            .mudtEOSCD(0).mlngEOSCD = lngBARCODE
                            .mudtEOSCD(0).mlngJAN = glngJAN
                            .mudtEOSCD(0).mintTNMTNO = gintIni端末
                            .mudtEOSCD(0).mstrPGMID = gstrPGMID
                            strSQL = ""
                            .Sub仕入単品_削除_SQL(strSQL)
                            If .FncSQL_write_Exec_No(strSQL) = True Then
                                strSQL = ""
                                .Sub仕入単品_新規_SQL(strSQL)
                                If .FncSQL_write_Exec_No(strSQL) = False Then
                                    FncEOSCDマスター処理 = False
                                End If
                            Else
                                FncEOSCDマスター処理 = False
                            End If
                        End If
                    End If
                    '仕入先3
                    '仕入先3を各店に登録する
                    If FncEOSCDマスター処理 = True Then
                        ' Same steps for the third supplier pair.
                        lngBARCODE = Val(cntTextBox(C_仕入単品CD3).Text)
                        intSIIRE = Val(cntTextBox(C_仕入先3).Text)
                        If lngBARCODE = 0 Or intSIIRE = 0 Then
                        Else
                            .sub仕入単品_Clear_All()
                            .mudtEOSCD(0).mintKAISYA = gintIni会社
                            .mudtEOSCD(0).mintTENPO = intTenpo
                            .mudtEOSCD(0).mintSIIRE = intSIIRE
                            .mudtEOSCD(0).mlngEOSCD = lngBARCODE
                            .mudtEOSCD(0).mlngJAN = glngJAN
                            .mudtEOSCD(0).mintTNMTNO = gintIni端末
                            .mudtEOSCD(0).mstrPGMID = gstrPGMID
                            strSQL = ""
                            .Sub仕入単品_削除_SQL(strSQL)
                            If .FncSQL_write_Exec_No(strSQL) = True Then
                                strSQL = ""
                                .Sub仕入単品_新規_SQL(strSQL)
                                If .FncSQL_write_Exec_No(strSQL) = False Then
                                    FncEOSCDマスター処理 = False
                                End If
                            Else
                                FncEOSCDマスター処理 = False
                            End If
                        End If
                    End If
                End If
            Else
                ' A failed delete-all returns False without attempting any insert.
                FncEOSCDマスター処理 = False
            End If

        End With

    End Function

    ''' <summary>
    ''' Writes the order-product row for one store: intType 1 deletes and re-inserts, 2 updates, 3
    ''' deletes only. When mintLastFieldOfHatyu is 0 nothing runs and True is returned. Apart from
    ''' keys, terminal and program ID, the written values are whatever gobjSyohn_h.mudtSYOHN_H(0)
    ''' already holds.
    ''' </summary>
    Private Function Fnc発注商品マスター処理(ByVal intType As Integer, ByVal intTenpo As Integer, ByVal blnGet As Boolean) As Boolean
        Fnc発注商品マスター処理 = True
        Dim strSQL As String

        strSQL = ""

        ' A change for a store whose order row was not fetched (blnGet False) is handled as
        ' delete-and-insert instead of an update.
        If intType = 2 And blnGet = False Then
            intType = 1
        End If
        If mintLastFieldOfHatyu <> 0 Then
            With gobjSyohn_h
                Select Case intType
                    Case 1
                        .mintKaisya = gintIni会社
                        .mintTenpo = intTenpo
                        .mlngCd = glngJAN
                        ''各店の発注商品ファイル全削除
                        strSQL = ""
                        .Sub発注商品_削除_SQL_1(strSQL)

                        If .FncSQL_write_Exec_No(strSQL) = True Then
                            .mudtSYOHN_H(0).mintKAISYA = gintIni会社
                            .mudtSYOHN_H(0).mintTENPO = intTenpo
                            .mudtSYOHN_H(0).mlngCD = glngJAN

                            ' For stores other than gintTENPO, ZHADATE is cleared; HATDATE is also
                            ' cleared only when gintHatDateFlag is 0.
                            If intTenpo <> gintTENPO Then
                                .mudtSYOHN_H(0).mintZHADATE = 0
                                '入荷日更新の切替え(0:共通 1:店別)
                                If gintHatDateFlag = 0 Then
                                    .mudtSYOHN_H(0).mintHATDATE = 0
                                End If
                            End If
                            .mudtSYOHN_H(0).mintTNMTNO = gintIni端末
                            .mudtSYOHN_H(0).mstrPGMID = gstrPGMID
                            strSQL = ""
                            .Sub発注商品_新規_SQL(strSQL)
                            ' The result is the success of the insert.
                            Fnc発注商品マスター処理 = .FncSQL_write_Exec_No(strSQL)
                        Else
                            Fnc発注商品マスター処理 = False
                        End If
                    Case 2
                        .mudtSYOHN_H(0).mintKAISYA = gintIni会社
                        .mudtSYOHN_H(0).mintTENPO = intTenpo
                        .mudtSYOHN_H(0).mlngCD = glngJAN
                        ' For an update, stores other than gintTENPO get mbln有効 entry 9 switched
                        ' off, and entry 8 as well when gintHatDateFlag is 0, before the update
                        ' SQL is built.
                        If intTenpo <> gintTENPO Then
                            '入荷日更新の切替え(0:共通 1:店別)
                            If gintHatDateFlag = 0 Then
                                .mbln有効(8) = False
                            End If
                            .mbln有効(9) = False
                        End If
                        .mudtSYOHN_H(0).mintTNMTNO = gintIni端末
                        .mudtSYOHN_H(0).mstrPGMID = gstrPGMID
                        strSQL = ""
                        .Sub発注商品_変更_SQL(strSQL)
                        Fnc発注商品マスター処理 = .FncSQL_write_Exec_No(strSQL)

                    Case 3
                        .mintKaisya = gintIni会社
                        .mintTenpo = intTenpo
                        .mlngCd = glngJAN
                        ''各店の発注商品ファイル全削除
                        strSQL = ""
                        ' Delete-only path, used by Fnc削除処理.
                        .Sub発注商品_削除_SQL_1(strSQL)

                        Fnc発注商品マスター処理 = .FncSQL_write_Exec_No(strSQL)
                End Select
            End With
        End If

    End Function

    ''' <summary>
    ''' New registration across all stores. Stores whose product record was already fetched
    ''' (bln商品Get True) are skipped. Each other store gets its product row deleted and inserted from
    ''' gobjSyohn.mudtSYOHN(0), then the send file, set master, EOS codes, order product and
    ''' last-supplier data, in that order and each only if the previous succeeded. A failure sets
    ''' False but the loop still continues with the next store.
    ''' </summary>
    Private Function Fnc新規処理() As Boolean
        Fnc新規処理 = True
        Dim lngRecCnt As Integer
        Dim intTen_No As Integer
        Dim strSQL As String

        intTen_No = 0
        strSQL = ""


        With gobjSyohn
            '' 店舗ができなかったとき
            '店舗数分
            For lngRecCnt = 1 To gintTenpo_Max

                intTen_No = gudtTenpo(lngRecCnt).intT_CD

                ' These keys drive the delete; the insert takes its keys from mudtSYOHN(0).
                .mintKaisya = gintIni会社
                .mintTenpo = intTen_No
                .mlngCd = glngJAN

                If gudtTenpo(lngRecCnt).bln商品Get = False Then
                    '各店の商品マスター削除
                    strSQL = ""
                    .subSYOHN_Delete_SQL(strSQL)
                    If .FncSQL_write_Exec_No(strSQL) = True Then
                        ' ｸｲｯｸﾓｰﾄﾞと店登録
                        strSQL = ""
                        ' Only the store code of the shared buffer is changed per store; its other
                        ' fields stay as already held.
                        .mudtSYOHN(0).mintTENPO = intTen_No

                        '変更基本のＳＱＬ
                        If intTen_No <> gintTENPO Then
                            'テナントが登録した店と異なるとき、ボタン６番にある
                            '日付の情報をゼロクリアする
                            .mudtSYOHN(0).mintUDATE = 0
                            .mudtSYOHN(0).mintSSDATE = 0
                            .mudtSYOHN(0).mintESDATE = 0
                        End If
                        .subSYOHN_Insert_SQL(strSQL)
                        If .FncSQL_write_Exec_No(strSQL) = True Then
                            If .Fnc送信商品ファイル処理(1) = True Then
                                If FncSetMFマスター処理(1, intTen_No) = True Then
                                    If FncEOSCDマスター処理(1, intTen_No) = True Then
                                        ' bln発注get is passed on, but with intType 1 the order
                                        ' helper always deletes and re-inserts.
                                        If Fnc発注商品マスター処理(1, intTen_No, gudtTenpo(lngRecCnt).bln発注get) = True Then
                                            If FncLastSiire_Main(intTen_No) = False Then
                                                Fnc新規処理 = False
                                            End If
                                        Else
                                            Fnc新規処理 = False
                                        End If
                                    Else
                                        Fnc新規処理 = False
                                    End If
                                Else
                                    Fnc新規処理 = False
                                End If
                            Else
                                Fnc新規処理 = False
                            End If
                        Else
                            Fnc新規処理 = False
                        End If
                    Else
                        Fnc新規処理 = False
                    End If
                End If


            Next
        End With

    End Function

    ''' <summary>
    ''' Change registration across all stores, with gintTENPO as the source store. Stores without a
    ''' fetched product record get a delete plus a store-to-store copy; stores with one get an
    ''' update. Both paths then write the send file, set master, EOS codes and order product as a
    ''' change. After each store, last-supplier data and optional set-master reconstruction run only
    ''' while everything has succeeded, and a failure in them ends the function at once.
    ''' </summary>
    Private Function Fnc変更処理() As Boolean
        Fnc変更処理 = True
        Dim lngRecCnt As Integer
        Dim intTen_No As Integer
        Dim strSQL As String
        'H8/4　不具合
        Dim blnNoExec As Boolean

        intTen_No = 0

        strSQL = ""


        With gobjSyohn
            '' 店舗ができなかったとき
            '店舗数分
            For lngRecCnt = 1 To gintTenpo_Max

                intTen_No = gudtTenpo(lngRecCnt).intT_CD
                blnNoExec = False
                .mintKaisya = gintIni会社
                .mintTenpo = intTen_No

                .mlngCd = glngJAN
                'Append Start 商品マスターをコピーするときに必要
                .mintTenpo_S = gintTENPO
                .mudtSYOHN(0).mintKAISYA = gintIni会社
                .mudtSYOHN(0).mintTENPO = intTen_No
                .mudtSYOHN(0).mlngCD = glngJAN
                .mudtSYOHN(0).mintDELDATE = gintDELDATE
                '20040128　追加
                '　コピー際削除日も
                'Append End
                If gudtTenpo(lngRecCnt).bln商品Get = False Then
                    '各店の商品マスター削除
                    strSQL = ""
                    .subSYOHN_Delete_SQL(strSQL)
                    If .FncSQL_write_Exec_No(strSQL) = True Then
                        ' 店間コピー更新
                        strSQL = ""
                        ' The row for this store is written by sub店間コピー_SQL, with mintTenpo_S set
                        ' to gintTENPO above.
                        .sub店間コピー_SQL(strSQL)
                        If .FncSQL_write_Exec_No(strSQL) = True Then
                            If .Fnc送信商品ファイル処理(1) = True Then
                                '仕入先１～３を取得したときに仕入先を更新する
                                If FncSetMFマスター処理(1, intTen_No) = True Then
                                    If FncEOSCDマスター処理(1, intTen_No) = True Then
                                        ' Type 2 here; the order helper falls back to
                                        ' delete-and-insert when this store's order row was not
                                        ' fetched.
                                        If Fnc発注商品マスター処理(2, intTen_No, gudtTenpo(lngRecCnt).bln発注get) = False Then
                                            Fnc変更処理 = False
                                        End If
                                    Else
                                        Fnc変更処理 = False
                                    End If
                                Else
                                    Fnc変更処理 = False
                                End If
                            Else
                                Fnc変更処理 = False
                            End If
                        Else
                            Fnc変更処理 = False
                        End If
                    Else
                        Fnc変更処理 = False
                    End If

                Else
                    blnNoExec = True
                End If

                ' blnNoExec is True only when the store's record already exists, selecting the
                ' update path.
                If blnNoExec = True Then
                    strSQL = ""
                    With gobjSyohn
                        .mudtSYOHN(0).mintKAISYA = gintIni会社
                        .mudtSYOHN(0).mintTENPO = intTen_No
                        .mudtSYOHN(0).mlngCD = glngJAN
                        '変更店舗と異なるときは、以下に示す店設定を有効にしない
                        If intTen_No <> gintTENPO Then
                            ' For stores other than gintTENPO, flags 54 to 56 are switched off
                            ' before the update is built; they stay off for all later stores in
                            ' the loop until restored after it.
                            .mbln有効(54) = False
                            .mbln有効(55) = False
                            .mbln有効(56) = False
                        End If

                        .subSYOHN_UpDate_SQL(strSQL)
                    End With

                    ' This call resolves to gobjSyohn through the outer With block.
                    If .FncSQL_write_Exec_No(strSQL) = True Then
                        If .Fnc送信商品ファイル処理(1) = True Then
                            If FncSetMFマスター処理(1, intTen_No) = True Then
                                If FncEOSCDマスター処理(1, intTen_No) = True Then
                                    If Fnc発注商品マスター処理(2, intTen_No, gudtTenpo(lngRecCnt).bln発注get) = False Then
                                        Fnc変更処理 = False
                                    End If
                                Else
                                    Fnc変更処理 = False
                                End If
                            Else
                                Fnc変更処理 = False
                            End If
                        Else
                            Fnc変更処理 = False
                        End If
                    Else
                        Fnc変更処理 = False
                    End If
                End If
                '最終仕入の設定
                If Fnc変更処理 = True Then
                    If FncLastSiire_Main(intTen_No) = False Then
                        Fnc変更処理 = False
                        ' Exiting here also skips the flag restore after the loop.
                        Exit Function
                    End If
                End If

                '変更した場合の訂正
                If Fnc変更処理 = True And gblnIniReSetMF = True And gblnSETMF = True Then
                    If Fncセットマスター再構成(intTen_No) = False Then
                        Fnc変更処理 = False
                        Exit Function
                    End If
                End If

            Next

        End With
        '次の動きに備えて
        With gobjSyohn
            ' Restores flags 54 to 56 from the form's mbln有効 entries for 最終買上日, 最初仕入 and 最終仕入,
            ' undoing the per-store switch-off so the next call starts from the form's settings.
            .mbln有効(54) = mbln有効(C_最終買上日)
            .mbln有効(55) = mbln有効(C_最初仕入)
            .mbln有効(56) = mbln有効(C_最終仕入)

        End With
    End Function

    ''' <summary>
    ''' Deletion across all stores, done by updating rather than removing the product row: each
    ''' store with a fetched record (bln商品Get True) gets today's DELDATE, then the send file is
    ''' processed with 1 and then 3, and set rows, EOS codes and order rows are removed. Unlike new
    ''' registration, the first failure returns False at once and later stores are left untouched.
    ''' </summary>
    Private Function Fnc削除処理() As Boolean
        Fnc削除処理 = True
        Dim lngRecCnt As Integer
        Dim intTen_No As Integer
        Dim strSQL As String

        intTen_No = 0

        strSQL = ""


        With gobjSyohn
            '' 店舗ができなかったとき
            '店舗数分
            For lngRecCnt = 1 To gintTenpo_Max
                intTen_No = gudtTenpo(lngRecCnt).intT_CD
                If gudtTenpo(lngRecCnt).bln商品Get = True Then
                    .mintKaisya = gintIni会社
                    .mintTenpo = intTen_No

                    .mlngCd = glngJAN
                    '各店の商品マスター削除
                    strSQL = ""

                    ' Format gives an eight-digit yyyyMMdd string that fits an Integer;
                    ' gintSDeleteDate_New keeps the value from the last store processed.
                    .mudtSYOHN(0).mintDELDATE = CInt(Format(Now, "yyyyMMdd"))
                    gintSDeleteDate_New = .mudtSYOHN(0).mintDELDATE


                    '2000/02/21
                    .mudtSYOHN(0).mintKAISYA = gintIni会社
                    .mudtSYOHN(0).mintTENPO = intTen_No
                    .mudtSYOHN(0).mlngCD = glngJAN

                    .subSYOHN_UpDate_SQL(strSQL)
                    If .FncSQL_write_Exec_No(strSQL) = True Then
                        If .Fnc送信商品ファイル処理(1) = True Then
                            If .Fnc送信商品ファイル処理(3) = True Then
                                ' Type 2 makes the set and EOS helpers delete without
                                ' re-inserting, and order type 3 deletes only.
                                If FncSetMFマスター処理(2, intTen_No) = True Then
                                    If FncEOSCDマスター処理(2, intTen_No) = True Then
                                        If Fnc発注商品マスター処理(3, intTen_No, gudtTenpo(lngRecCnt).bln発注get) = True Then

                                        Else
                                            Fnc削除処理 = False
                                            Exit Function
                                        End If
                                    Else
                                        Fnc削除処理 = False
                                        Exit Function
                                    End If
                                Else
                                    Fnc削除処理 = False
                                    Exit Function
                                End If
                            Else
                                Fnc削除処理 = False
                                Exit Function
                            End If
                        Else
                            Fnc削除処理 = False
                            Exit Function
                        End If
                    Else
                        Fnc削除処理 = False
                        Exit Function
                    End If

                End If

                ' This runs for every store, including those skipped above because no record was
                ' fetched.
                If gblnIniReSetMF = True And gblnSETMF = True Then
                    If Fncセットマスター再構成(intTen_No) = False Then
                        Fnc削除処理 = False
                        Exit Function
                    End If
                End If

            Next
        End With

    End Function

End Class
