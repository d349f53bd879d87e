' Runs the execute step of this product form: fnc実行処理 checks the screen input (set item rows,
' department, reused supplier item codes, tax prices) and asks for confirmation. It then opens one
' Oracle transaction, shared by gobjSyohn, gobjSetmf, gobjEoscd, gobjSyohn_h, gobjLastSiire and,
' when gblnMaker_write is set, gobjMaker, and calls the new, change or delete routine chosen by
' mint処理区分. The Boolean result decides commit or rollback and the status text. The set master
' helpers fill gdtbSetMF for the current JAN and push a set item's cost change onto its parent
' products. Two other routines open modal dialogs, and the history one reloads the screen with the
' chosen product.
Imports System.Data.OracleClient

Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies one parsed definition record into slot intI of mudt項目Data. strData needs at least 14
    ''' elements, and only the name is trimmed. Elements 1 to 10 go through CInt, so a blank or
    ''' non-numeric field throws instead of being stored as zero.
    ''' </summary>
    Private Sub sub各項目定義変換処理(ByVal strData() As String, ByVal intI As Integer)
        Dim intCnt As Integer = intI
        mudt項目Data(intCnt).mstrName = strData(0).Trim()
        mudt項目Data(intCnt).mintLevel = CInt(strData(1))
        mudt項目Data(intCnt).mintTag = CInt(strData(2))
        mudt項目Data(intCnt).mintLine = CInt(strData(3))
        mudt項目Data(intCnt).mintPos1 = CInt(strData(4))
        mudt項目Data(intCnt).mintPos2 = CInt(strData(5))
        mudt項目Data(intCnt).mintPos3 = CInt(strData(6))
        mudt項目Data(intCnt).mintPos4 = CInt(strData(7))
        mudt項目Data(intCnt).mintIndex = CInt(strData(8))
        mudt項目Data(intCnt).mintTabStop = CInt(strData(9))
        mudt項目Data(intCnt).mintHome = CInt(strData(10))
        mudt項目Data(intCnt).mstrNewSet = strData(11)
        mudt項目Data(intCnt).mstrMemo1 = strData(12)
        mudt項目Data(intCnt).mstrMemo2 = strData(13)
    End Sub
    ''' <summary>
    ''' Builds the shared set master table only once, so later calls leave it and its rows as they
    ''' are. The primary key is the composite of TENPO, SYOHN and GYO. All five columns default to
    ''' 0, so a new row added without values still satisfies the key columns.
    ''' </summary>
    Private Sub subSETMF_DataTable_Set()
        ''----- SETMF Column_set -----
        If gdtbSetMF Is Nothing Then
            gdtbSetMF = New DataTable
            Dim dclm() As DataColumn = New DataColumn(2) {}

            dclm(0) = gdtbSetMF.Columns.Add("TENPO", GetType(Integer))
            gdtbSetMF.Columns("TENPO").DefaultValue = 0
            dclm(1) = gdtbSetMF.Columns.Add("SYOHN", GetType(Long))
            gdtbSetMF.Columns("SYOHN").DefaultValue = 0
            dclm(2) = gdtbSetMF.Columns.Add("GYO", GetType(Integer))
            gdtbSetMF.Columns("GYO").DefaultValue = 0
            gdtbSetMF.PrimaryKey = dclm

            gdtbSetMF.Columns.Add("KOSU", GetType(Integer))
            gdtbSetMF.Columns("KOSU").DefaultValue = 0
            gdtbSetMF.Columns.Add("SA", GetType(Decimal))
            gdtbSetMF.Columns("SA").DefaultValue = 0

        End If
    End Sub
    Private Sub subセットマスター取得()
        ' gdtbSetMF must already exist, because Clear on Nothing throws; subSETMF_DataTable_Set
        ' builds it. Clearing first keeps rows from a previous JAN out of the reload.
        gdtbSetMF.Clear()
        With gobjSetmf
            .mintKaisya = gintIni会社               '1998/02/10

            .SubJAN_SetMF_Get(gdtbSetMF, glngJAN)
        End With

        ' gblnSETMF tells whether the current JAN has any set master rows; it is reset on each
        ' load so a stale True cannot survive an empty result.
        gblnSETMF = False
        If gdtbSetMF.Rows.Count > 0 Then gblnSETMF = True

    End Sub
    ''' <summary>
    ''' Updates the set item's cost in the set master and then moves the cost change to its parents.
    ''' It returns True when nothing needs doing, and False only when the set master update or a
    ''' parent update fails. Example: old cost 100, new cost 120 and a parent holding 3 pieces gives
    ''' a parent change of (120-100)*3 = 60. If only the new side has a delete date, the new cost
    ''' becomes 0 and the change is (0-100)*3 = -300.
    ''' </summary>
    Private Function Fncセットマスター再構成(ByVal intTenpo As Integer) As Boolean
        Fncセットマスター再構成 = True
        ' In change mode, when both the old and the new record carry a delete date, both costs
        ' would count as zero, so there is no difference to apply.
        If mint処理区分 = 2 And gintSDeleteDate_Old > 0 And gintSDeleteDate_New > 0 Then
            'セット物の旧と新が同じ時は差額がなく何もしない
            Exit Function
        End If
        '2007/09/05 JIRA No.48 セット物の旧と新で削除日と単価が一致する場合は更新しない
        If gintSDeleteDate_Old = gintSDeleteDate_New And _
           gdecSDkin_Old = gdecSDkin_New And _
           gdecSDkinS_Old = gdecSDkinS_New Then Exit Function
        '------- SDELD と SDkin クリア ---------------------
        If mint処理区分 = 3 Then
            ' In delete mode the new costs are zeroed, so the parents lose the full old
            ' contribution.
            gdecSDkin_New = 0
            gdecSDkinS_New = 0
        Else
            'ＳＥＴマスター親の原価は 【親】- 個数Xセット物マスターの原価　で計算　※子が削除されている時は、原価に０円の計算をする。
            If gintSDeleteDate_New <> 0 Then gdecSDkin_New = 0 : gdecSDkinS_New = 0
            If gintSDeleteDate_Old <> 0 Then gdecSDkin_Old = 0 : gdecSDkinS_Old = 0

        End If

        'セットマスター変更 (再計算 -- 差額を計算する)
        With gobjSetmf
            .mintKaisya = gintIni会社               '1998/02/10

            ' The set master row takes the new costs first; parents are adjusted only when that
            ' write succeeds.
            If .FncSETMF_DKIN_UPdate(intTenpo, glngJAN, gdecSDkin_New, gdecSDkinS_New) = True Then

                '----- セットマスター（親）の項目を更新 ----
                If Fncセットマスター親(intTenpo) = True Then
                Else
                    Fncセットマスター再構成 = False
                End If

            Else
                Fncセットマスター再構成 = False : Exit Function
            End If
        End With

    End Function
    ''' <summary>
    ''' Adjusts the cost of every parent product in gdtbSetMF that belongs to store intTenpo, by the
    ''' new minus old cost times that row's KOSU. It does nothing and returns True when
    ''' gblnIniReSYOHNMF is False. A failed update sets the result to False but does not stop the
    ''' loop, so the remaining parents are still updated.
    ''' </summary>
    Private Function Fncセットマスター親(ByVal intTenpo As Integer) As Boolean
        Dim decSyohn As Decimal
        Dim decSyohnS As Decimal
        Dim intI As Integer

        Fncセットマスター親 = True

        If gblnIniReSYOHNMF = False Then Exit Function

        For intI = 0 To gdtbSetMF.Rows.Count - 1
            Dim rowSETMF As DataRow = gdtbSetMF.Rows(intI)
            If CType(rowSETMF("TENPO"), Integer) = intTenpo Then

                With gobjSyohn
                    .mintKaisya = gintIni会社

                    .mintTenpo = intTenpo
                    .mlngCd = CType(rowSETMF("SYOHN"), Long)
                    ' The old and new cost globals must already hold the values set by
                    ' Fncセットマスター再構成, including any zeroing for deleted sides.
                    decSyohn = (gdecSDkin_New - gdecSDkin_Old) * CType(rowSETMF("KOSU"), Integer)
                    decSyohnS = (gdecSDkinS_New - gdecSDkinS_Old) * CType(rowSETMF("KOSU"), Integer)
                    If .Fnc親原価_Update(decSyohn, decSyohnS) = True Then
                    Else                                    '98.02.24 then 以下追加
                        Fncセットマスター親 = False    '98.02.24 追加
                    End If
                End With

            End If
        Next
    End Function
    ''' <summary>
    ''' Decides whether the set item rows agree with the set type field. The rows are active ones,
    ''' meaning not marked deleted and with a nonzero product code. With no active rows, delete mode
    ''' resets the set type to 0 and passes. A nonzero set type shows an error, moves focus to that
    ''' field and returns False through Exit Function, since the result is never set on that path.
    ''' Any active row, or a zero set type, returns True.
    ''' </summary>
    Public Function fncセット物コードチェック() As Boolean
        Dim i As Integer
        Dim iCount1 As Integer
        Dim iCount2 As Integer
        Dim intReturn As Integer

        iCount1 = 0
        iCount2 = 0
        For i = 0 To mrsセット物一覧.MaxMRows - 1
            '削除されてない
            If mrsセット物一覧(i, "削除").Text = "Unchecked" And Val(mrsセット物一覧(i, "商品コード").Value) <> 0 Then
                iCount1 = iCount1 + 1
            End If
        Next i

        If iCount1 = 0 Then
            ' A record being deleted needs no set rows, so the set type is cleared rather than
            ' reported.
            If mint処理区分 = 3 Then
                txtセット物区分.Text = "0"
                Return True
            End If

            If Val(txtセット物区分.Text) <> 0 Then

                If iCount1 = 0 And iCount2 <> 0 Then
                    gobjCommDB.FncGET_MSG(93, 48)
                    intReturn = MsgBox(gobjCommDB.mstrMsg_1 & ControlChars.CrLf & _
                                "セット物区分を0" & _
                                gobjCommDB.mstrMsg_2, MsgBoxStyle.YesNo, "確認")
                    If intReturn = vbYes Then
                        txtセット物区分.Text = "0"
                    Else
                        Tab商品.SelectedIndex = 2
                        Exit Function        '処理を抜けます
                    End If
                Else
                    gobjCommDB.FncGET_MSG(93, 0)
                    MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "エラー")
                    Tab商品.SelectedIndex = 0
                    txtセット物区分.Focus()
                    Exit Function        '処理を抜けます
                End If
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Opens the product data dialog in modal form, seeded with the current screen values, and
    ''' drops the reference after it closes. The integer properties are assigned straight from text,
    ''' so an empty or non-numeric field throws a conversion error.
    ''' </summary>
    Private Sub Sub商品データ再設定()
        'フォームオブジェクト生成
        Dim FrmForm処理 As New MT1299.mFrmMT1299

        With FrmForm処理
            .Enabled = True
            .blnMT1210_In = True

            .intTENPO = txt店舗.Text
            .lngJAN = txt商品.Text

            .intBUMON = txt部門.Text
            .intMAKER = txtメーカー.Text
            .strHINBAN = txt品番.Text
            .intCOLOR = txtカラー番号.Text
            .intSIZE = txtサイズ番号.Text
            .intKISETU = txt季節番号.Text

            .strCOLOR = txtカラー.Text
            .strSIZE = txtサイズ.Text

            ' Removing the slashes turns the displayed registration date into a plain digit
            ' string, stored as a number.
            .intS_Date = Replace(txt登録日.Text, "/", "")
            ' The largest eight-digit value, so the search range has no practical upper limit.
            .intE_Date = 99999999

            .ShowDialog()

        End With
        FrmForm処理 = Nothing
    End Sub

    ''' <summary>
    ''' Shows the change history dialog for today and one store. If the user picks an entry
    ''' (blnOutFlag), it switches the form to change mode and loads the chosen product through the
    ''' same handler that runs when the product field loses focus.
    ''' </summary>
    Private Sub Sub商品変更履歴()
        '変更履歴表示
        Dim lprev商品変更履歴 As New frm商品変更履歴.mFrm商品変更履歴

        With lprev商品変更履歴
            Dim intSysDate, intTenpo As Integer

            .CommDB = gobjCommDB
            .intSyohnTenpoLock = gintSyohnTenpoLock

            intSysDate = CInt(Format(Now, "yyyyMMdd"))

            '処理店舗(gintIni処理店舗)は信頼できないので個別に作成
            If txt店舗.Text = Nothing Then
                intTenpo = gintIni店舗
            ElseIf CInt(txt店舗.Text) = 0 Then
                intTenpo = gintIni店舗
            Else
                intTenpo = CInt(txt店舗.Text)
            End If

            ' A locked product field means a product is already on screen, so the dialog opens for
            ' history search (0); otherwise it opens for new product search (1).
            If txt商品.Enabled = False Or txt商品.ReadOnly = True Then
                .intMODE = 0                                                    '起動モード(0：履歴検索、1：新規商品検索)
            Else
                .intMODE = 1
            End If
            .intS_Tenpo = intTenpo
            .intE_Tenpo = intTenpo
            ' Both ends of the date range are today's yyyyMMdd value, so only today's changes are
            ' shown.
            .intS_Date = intSysDate                                         '検索条件(変更日(From)
            .intE_Date = intSysDate                                         '検索条件(変更日(To)
            .intTNMTNO = 0

            Call .ShowDialog()

            If .blnOutFlag = True Then

                mint処理区分 = 2                'SUB処理区分画面設定内でIF文作成参照
                Call sub処理区分画面設定()
                ' The store fields are overwritten only in this store setting; otherwise the
                ' screen's store stays as it was.
                If gintIni処理店舗 = 99999 Then     '2008/03/26 条件式追加
                    '店舗がマスタモードの場合、画面上の表示データ項目を変更する
                    txt店舗.Text = Format(.intOut_Tenpo, "#0")
                    lbl店舗名.Text = fncGetTenpoName(.intOut_Tenpo)                 '2008/02/15
                    SelectNextControl(Me.ActiveControl, True, True, True, True)     '2008/02/15
                End If

                txt商品.Text = Format(.lngOut_JAN, "#############0")
                Tab商品.Focus()
                txt商品.Focus()
                ' Setting the text does not trigger the lost-focus logic, so it is called directly
                ' to load and display the chosen product.
                Call Subtxt商品_Lost()

            End If

        End With
        lprev商品変更履歴 = Nothing

    End Sub
    ''' <summary>
    ''' Runs all checks and, if they pass, writes the screen data inside one transaction. Every
    ''' early Exit Function returns False before any transaction exists. After the transaction
    ''' opens, the return value set by the mode routines decides between commit and rollback. A
    ''' mint処理区分 other than 1, 2 or 3 leaves the result False and rolls back.
    ''' </summary>
    Private Function fnc実行処理() As Boolean
        Dim strMSG As String = ""
        Dim intTenpo, intResult As Integer
        Dim lngEos1, lngEos2 As Long
        Dim strMsgEos As String
        Dim strMsgDisp As String
        Dim strSelect As String
        Dim lngEOSCD As Long

        ' These conversions run before any validation, so a blank or non-numeric store or product
        ' field throws here.
        gintTENPO = CInt(txt店舗.Text)
        glngJAN = CLng(txt商品.Text)
        gintDELDATE = Replace(txt削除日.Text, "/", "")
        CntFP.mcntFPstrMsg = " データ登録 実行中・・・"
        Call CntFP.cntsubFP_Disp(5)

        If fncセット物コードチェック() = False Then
            Exit Function
        End If

        '部門チェック
        ReDim gobjBumon.mudtBUMON(0)
        gobjBumon.mudtBUMON(0).mintKAISYA = gintIni会社 '1998/02/10
        gobjBumon.mudtBUMON(0).mintCD = Val(txt部門.Text)
        If txt部門.Visible = True Then
            If gobjBumon.fnc部門_get() = False Then

                Dim strmsg2 As String

                ' The label text, with its marker characters removed, names the field in the
                ' warning.
                strmsg2 = lbl部門.Text.Replace("*", "")
                strmsg2 = strmsg2.Replace(":", "")
                strmsg2 = strmsg2.Replace("：", "")

                strMsgDisp = strmsg2 & " " & txt部門.Text & "  はマスターに登録されていません" & ControlChars.CrLf & _
                                                              "                      処理を中止します。"

                MessageBox.Show(strMsgDisp, "確認", _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txt部門.Focus()
                Exit Function
            End If
        End If

        strMsgEos = ""
        ' Each of the three supplier item code slots is checked only when it is nonzero and
        ' differs from the value loaded at read time. An unchanged code is not flagged against
        ' itself. A nonzero result from fncCheckEOSCD is shown as the product already using the
        ' code.
        lngEos1 = Val(txt仕入単品CD1.Text)
        intTenpo = Val(txt仕入先1.Text)
        If lngEos1 <> 0 Then
            If lngEos1 <> glngOldEosCd1 Then
                lngEOSCD = fncCheckEOSCD(lngEos1, intTenpo)
                If lngEOSCD <> 0 Then
                    strMsgEos = strMsgEos & "仕入単品ｺｰﾄﾞ=" & txt仕入単品CD1.Text & _
                             " は既に 商品ｺｰﾄﾞ=" & lngEOSCD.ToString & _
                             " で使用されています。" & ControlChars.CrLf
                End If
            End If
        End If

        lngEos2 = Val(txt仕入単品CD2.Text)
        intTenpo = Val(txt仕入先2.Text)
        If lngEos2 <> 0 Then
            If lngEos2 <> glngOldEosCd2 Then
                lngEOSCD = fncCheckEOSCD(lngEos2, intTenpo)
                If lngEOSCD <> 0 Then
                    strMsgEos = strMsgEos & "仕入単品ｺｰﾄﾞ=" & txt仕入単品CD2.Text & _
                             " は既に 商品ｺｰﾄﾞ=" & lngEOSCD.ToString & _
                             " で使用されています。" & ControlChars.CrLf
                End If
            End If
        End If

        ' lngEos2 is reused for the third slot; its second-slot value is no longer needed.
        lngEos2 = Val(txt仕入単品CD3.Text)
        intTenpo = Val(txt仕入先3.Text)
        If lngEos2 <> 0 Then
            If lngEos2 <> glngOldEosCd3 Then
                lngEOSCD = fncCheckEOSCD(lngEos2, intTenpo)
                If lngEOSCD <> 0 Then
                    strMsgEos = strMsgEos & "仕入単品ｺｰﾄﾞ=" & txt仕入単品CD3.Text & _
                             " は既に 商品ｺｰﾄﾞ=" & lngEOSCD.ToString & _
                             " で使用されています。" & ControlChars.CrLf
                End If
            End If
        End If

        ' All duplicates are listed in one warning, and anything but Yes cancels the run.
        If strMsgEos <> "" Then
            strMsgEos = strMsgEos & "   このまま実行してもよろしいですか？"
            intResult = MessageBox.Show(strMsgEos, "確認", _
                                         MessageBoxButtons.YesNo, _
                                         MessageBoxIcon.Warning)
            If intResult <> MsgBoxResult.Yes Then
                Exit Function
            End If
        End If

        '税額計算単価チェック
        If gintCheck差額 > 0 Then

            '1998/02/13 納品情報は、納品単価は税抜単価から取り込み(その為、消費税区分は売上のとき)

            'tax

            If Check_TaxPrice(txt税込売単価1, txt税抜売単価1, txt税区分売上.Text) = True Then Exit Function

            If Check_TaxPrice(txt税込原単価1, txt税抜原単価1, txt税区分仕入.Text) = True Then Exit Function
            If Check_TaxPrice(txt税込特売価, txt税抜特売価, txt税区分売上.Text) = True Then Exit Function
            If Check_TaxPrice(txt税込特原価, txt税抜特原価, txt税区分売上.Text) = True Then Exit Function

            If Check_TaxPrice(txt税込売単価2, txt税抜売単価2, txt税区分売上.Text) = True Then Exit Function
            If Check_TaxPrice(txt税込原単価2, txt税抜原単価2, txt税区分仕入.Text) = True Then Exit Function
            If Check_TaxPrice(txt税込売単価3, txt税抜売単価3, txt税区分売上.Text) = True Then Exit Function
            If Check_TaxPrice(txt税込原単価3, txt税抜原単価3, txt税区分仕入.Text) = True Then Exit Function

        End If

        '----- 実行確認チェック ---
        If gblnIni実行chk = True Then  '1998/01/20
            Dim intRetCode As Integer

            Select Case mint処理区分
                Case 1  '新規
                    gobjCommDB.FncGET_MSG(11, 0)
                    strMSG = gobjCommDB.mstrMsg_1
                Case 2  '変更
                    gobjCommDB.FncGET_MSG(12, 0)
                    strMSG = gobjCommDB.mstrMsg_1
                Case 3  '削除
                    gobjCommDB.FncGET_MSG(13, 0)
                    strMSG = gobjCommDB.mstrMsg_1
            End Select

            intRetCode = MessageBox.Show(strMSG, "確認", MessageBoxButtons.YesNo)

            If intRetCode = vbNo Then
                Exit Function
            End If
        End If      '1998/01/20
        Me.Refresh()                                             '98.02.24'追加'

        With gobjSyohn
            With .mudtSYOHN(0)
                .mintKAISYA = gintIni会社               '1998/02/10

                ' The key fields in slot 0 decide which record fnc商品_get looks up below, so they
                ' must be set first.
                .mintTENPO = Val(txt店舗.Text)          '1997.10.22
                .mlngCD = Val(txt商品.Text)
            End With
            ' These backups keep the store, product and name as they are now, for use after the
            ' processing window is open.
            gintTenpo_Back = Val(txt店舗.Text)          '1997.11.14 backup after processed window is open
            glngSyohn_Back = Val(txt商品.Text)          '1997.11.14 backup after processed window is open
            gstrSyohn_Back_NM = txt商品名.Text.Trim          '1998/02/26 指定商品に誤って遷移を防ぐ
        End With

        With gobjSyohn                          '2000/10/20
            '2010/10/19 ﾃｽﾄ不具合覚書No906 商品変更履歴が登録されない障害修正
            .mintSyohnPR_Mode = 0              '修正数と修正フラグ を 初期化する(0、0)
            If gintInI商品変更履歴 = 1 Then
                If gobjSYOHNPR.FncSYOHNPR_Check() = True Then   '2000/10/19
                    Select Case mint処理区分
                        Case 1  '新規
                            .mintSyohnPR_Mode = 1
                        Case 2  '変更
                            'ADD 2009.04.07
                            '削除日が0(一番最初の処理や登録済の商品で削除日が入っていない時)かをチェック
                            If CInt(Val(txt削除日.Text.Trim)) = 0 Then
                                .mintSyohnPR_Mode = 2
                            Else
                                '2009.02現在　値段変更時にアイデントを５にして更新日、改正日時を更新している為
                                '削除して復活させの時のみに使用する
                                '復活の時には削除日を0にするという処理がcls商品に記述されている
                                .mintSyohnPR_Mode = 4
                            End If
                        Case 3  '削除
                            .mintSyohnPR_Mode = 3  'MOD 2005.04.19 (IDENTの書換を追加)
                    End Select
                    ' Terminal, user and program ID are recorded only when history is active.
                    .mintSyohnPR_TNMTNO = gintIni端末             '2000/10/20
                    .mlngSyohnPR_TANTO = CntHP.mcntHP_NAME(8)     '2000/10/20
                    .mstrSyohnPR_PGMID = gstrPGMID                '2000/12/11
                End If                                           '2000/10/20
            End If
        End With                                '2000/10/20
        'MOD 2009.08.21 (店舗)
        Dim blnfncStatus As Boolean = gobjSyohn.fnc商品_get()
        ' blnfncStatus, captured just above, records whether the product already exists, and the
        ' mode checks below depend on it. Store and change data are read after it and before the
        ' transaction starts.
        Call sub処理店舗取得()
        Call sub変更データ取得()    '2003.11.27 台帳用
        'セットマスター読込
        '1998/02/10 外部共通設定モジュールは１つの環境を参照する
        If gblnIniReSetMF = True Then
            ' subセットマスター取得 clears gdtbSetMF, so the table must already have been built by
            ' subSETMF_DataTable_Set.
            Call subセットマスター取得()  '98.02.10      '1997.10.14
        End If

        ' The transaction starts only after every prompt, so no database transaction stays open
        ' while a dialog waits for the user. Each data object gets the same transaction, so their
        ' writes commit or roll back together.
        gtrnOracle = gobjCommDB.mcnnMate.BeginTransaction()
        gobjSyohn.mtrnOracle = gtrnOracle
        gobjSetmf.mtrnOracle = gtrnOracle
        gobjEoscd.mtrnOracle = gtrnOracle
        gobjSyohn_h.mtrnOracle = gtrnOracle
        gobjLastSiire.mtrnOracle = gtrnOracle
        If gblnMaker_write = True Then
            gobjMaker.mtrnOracle = gtrnOracle
        End If

        'DB処理判定
        Select Case mint処理区分
            Case 1  '新規    'MOD 2004.10.21 (仕入先追加)
                ' A product that already exists cannot be created again; a warning is shown and
                ' the result becomes False.
                If blnfncStatus = True Then
                    Call gobjCommDB.FncGET_MSG(110, 85)
                    strMsgDisp = gobjCommDB.mstrMsg_1 & Format(gobjSyohn.mudtSYOHN(0).mlngCD, "#############0") & gobjCommDB.mstrMsg_2
                    Call gobjCommDB.FncGET_MSG(41, 0)
                    MsgBox(strMsgDisp & ControlChars.CrLf & ControlChars.CrLf & gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")
                    fnc実行処理 = False        '追加 2004.10.27
                Else
                    fnc実行処理 = Fnc新規処理()
                End If

                ' The maker record is deleted and inserted again, so it is replaced with the
                ' screen's name whether or not it existed. This happens only after the product
                ' write succeeded, and a failed delete makes the whole run False.
                If gblnMaker_write = True And fnc実行処理 = True Then
                    With gobjMaker
                        Call .subメーカ_Clear_All()
                        .mudtMAKER(0).mintKAISYA = gintIni会社               '1998/02/10
                        .mudtMAKER(0).mintCD = CInt(txtメーカー.Text)
                        .mudtMAKER(0).mstrNM = txtメーカー名.Text
                        .mudtMAKER(0).mstrKANA = " "
                        .mudtMAKER(0).mintTNMTNO = gintIni端末  '1997.09.26
                        .mudtMAKER(0).mstrPGMID = gstrPGMID  '1998.01.17
                        strSelect = ""
                        Call .Subメーカ_削除_SQL(strSelect)
                        If .FncSQL_write_Exec_No(strSelect) = True Then
                            strSelect = ""
                            Call .Subメーカ_新規_SQL(strSelect)
                            fnc実行処理 = .FncSQL_write_Exec_No(strSelect)
                        Else
                            fnc実行処理 = False
                        End If
                    End With
                End If

            Case 2, 3  '変更、削除
                ' Change and delete both need the product to exist, otherwise a warning is shown
                ' and the result is False.
                If blnfncStatus = False Then        '2009.10.30

                    Call gobjCommDB.FncGET_MSG(110, 86)
                    strMsgDisp = gobjCommDB.mstrMsg_1 & Format(gobjSyohn.mudtSYOHN(0).mlngCD, "#############0") & gobjCommDB.mstrMsg_2
                    Call gobjCommDB.FncGET_MSG(42, 0)
                    MsgBox(strMsgDisp & ControlChars.CrLf & ControlChars.CrLf & gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")
                    fnc実行処理 = False

                ElseIf mint処理区分 = 2 Then
                    fnc実行処理 = Fnc変更処理()

                    If gblnMaker_write = True And fnc実行処理 = True Then
                        With gobjMaker
                            Call .subメーカ_Clear_All()
                            .mudtMAKER(0).mintKAISYA = gintIni会社               '1998/02/10
                            .mudtMAKER(0).mintCD = CInt(txtメーカー.Text)
                            .mudtMAKER(0).mstrNM = txtメーカー名.Text
                            .mudtMAKER(0).mstrKANA = " "
                            .mudtMAKER(0).mintTNMTNO = gintIni端末  '1997.09.26
                            .mudtMAKER(0).mstrPGMID = gstrPGMID  '1998.01.17
                            strSelect = ""
                            Call .Subメーカ_削除_SQL(strSelect)
                            If .FncSQL_write_Exec_No(strSelect) = True Then
                                strSelect = ""
                                Call .Subメーカ_新規_SQL(strSelect)
                                fnc実行処理 = .FncSQL_write_Exec_No(strSelect)
                            Else
                                fnc実行処理 = False
                            End If
                        End With
                    End If

                Else
                    fnc実行処理 = Fnc削除処理()
                End If

        End Select

        '----- 実行確認 ---------------------------------
        If fnc実行処理 = True Then
            ' On success the status text is store and JAN from message 103/110, followed by the
            ' mode's completion message (81, 82 or 83). The log is written after the commit.
            gtrnOracle.Commit()
            Select Case mint処理区分    '1997.12.13
                Case 1  '新規
                    Call gobjCommDB.FncGET_MSG(103, 110)
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gintTENPO, "###0") & gobjCommDB.mstrMsg_2 & " : " & Format(glngJAN, "#############0")
                    Call gobjCommDB.FncGET_MSG(81, 0)
                    CntFP.mcntFPstrMsg = CntFP.mcntFPstrMsg & gobjCommDB.mstrMsg_1
                Case 2  '変更
                    Call gobjCommDB.FncGET_MSG(103, 110)
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gintTENPO, "###0") & gobjCommDB.mstrMsg_2 & " : " & Format(glngJAN, "#############0")
                    Call gobjCommDB.FncGET_MSG(82, 0)
                    CntFP.mcntFPstrMsg = CntFP.mcntFPstrMsg & gobjCommDB.mstrMsg_1
                Case 3  '削除
                    Call gobjCommDB.FncGET_MSG(103, 110)
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gintTENPO, "###0") & gobjCommDB.mstrMsg_2 & " : " & Format(glngJAN, "#############0")
                    Call gobjCommDB.FncGET_MSG(83, 0)
                    CntFP.mcntFPstrMsg = CntFP.mcntFPstrMsg & gobjCommDB.mstrMsg_1
            End Select
            Call SubLOG_WRITE()
            CntFP.cntsubFP_Disp(5)
        Else
            ' On failure everything written in the transaction is undone, and the status text
            ' takes the store and code from the product object's slot 0, set earlier from the
            ' screen.
            gtrnOracle.Rollback()
            Call gobjCommDB.FncGET_MSG(103, 110)
            CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gobjSyohn.mudtSYOHN(0).mintTENPO, "###0") & gobjCommDB.mstrMsg_2 & " : " & Format(gobjSyohn.mudtSYOHN(0).mlngCD, "#############0")
            Call gobjCommDB.FncGET_MSG(89, 0)
            CntFP.mcntFPstrMsg = CntFP.mcntFPstrMsg & gobjCommDB.mstrMsg_1
        End If

    End Function

End Class
