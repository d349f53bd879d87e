' Event handlers and helpers for the product master form. They fill the kana field from furigana,
' move focus when a tab is chosen, draw tab headers, pass the form's values to the label print
' dialog and cut strings to a Shift_JIS byte length. The name lookups share one pattern: set the
' company code and a key on a shared global master object, call its check or get method, then read
' the name back from that object's fields. Several handlers share the mbln有効 enable flags, the
' cntTextBox array indexed by item number, and the mblnChk_Cancel flag. fncGetBumonName also sets
' the global tax rate and rounding values as a side effect.
Imports System.Text
Imports clsLabelTag.clsSato

Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Boxes for the first supplier slot; subLabelPrint reads the supplier code and name and the
    ''' tax-included and tax-excluded sell and cost prices from them.
    ''' </summary>
    Private WithEvents txt税抜売単価1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売単価1 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入単品CD1 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先名1 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込原単価1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜原単価1 As NnsTextBox.NnsTextBox

#Region " グローバル変数定義  "
    '/* クラスオブジェクト  */
#End Region


#Region " フィールド定義 "
    '---   共通コントロールのテキスト   ---
    '---   商品Ｆコントロールのテキストフィールド   ---

#End Region

#Region " メソッド定義 "

    '   2015/02/20 ADD START ---------------------------------
    '   内　容）商品名の入力後にフリガナの自動返還を行う
    '-------------------------------------------------------------------------------
    Private Sub txt商品名_NnsFurigana(ByVal strFurigana As String) Handles txt商品名.NnsFurigana
        ' The converted reading is added to whatever kana is already there. It is made katakana,
        ' then half-width, and cut to 32 characters, so the cap applies to each added piece and
        ' not to the total. An empty reading clears the field.
        If strFurigana <> "" Then
            Me.txtカナ.Text = Me.txtカナ.Text & Microsoft.VisualBasic.Left(StrConv(StrConv(strFurigana, VbStrConv.Katakana), VbStrConv.Narrow), 32)
        Else
            Me.txtカナ.Text = ""
        End If
    End Sub
    '--------------------------------------------------2015/02/20 --- 追加終了

    Private Sub Tab商品_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles Tab商品.Selected
        Dim i As Integer
        ' Each tab scans item numbers upward from its own starting point and focuses the first
        ' enabled item. The order tab and the other tab first check that the earlier fields have
        ' been reached; the set-item tab first checks that a set-item category has been entered.
        Select Case CType(Tab商品.SelectedTab.Name, String)
            Case "tabメイン"
                ' On the main tab the scan starts at item 7, so items 1 to 6 are never chosen
                ' here.
                For i = 7 To mintMax_項目
                    If mbln有効(i) Then
                        mblnChk_Cancel = True
                        cntTextBox(i).Focus()
                        ' The flag is set again after Focus so it is still True for the
                        ' SelectNextControl move, even if a handler run by the focus change
                        ' cleared it.
                        mblnChk_Cancel = True
                        '   最初の入力欄にフォーカスを置く
                        Me.SelectNextControl(cntTextBox(i), True, True, True, True)
                        Exit For
                    End If
                Next

            Case "tab発注"
                ' A zero here means the order fields have not been reached yet. The user gets
                ' message 92 and is sent back to the first tab.
                If mintLastFieldOfHatyu = 0 Then
                    Call gobjCommDB.FncGET_MSG(92, 0) 'まずは仕入を入力してください**
                    MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")
                    Tab商品.SelectedIndex = 0
                Else
                    ' The scan starts at this tab's first item, so the focus lands on this tab's
                    ' own fields (mintLastFieldOfMain is a tab index, not an item number).
                    For i = C_商品名発注 To mintMax_項目
                        If mbln有効(i) Then
                            mblnChk_Cancel = True
                            cntTextBox(i).Focus()
                            mblnChk_Cancel = True
                            '   最初の入力欄にフォーカスを置く
                            Me.SelectNextControl(cntTextBox(i), True, True, True, True)
                            Exit For
                        End If
                    Next
                End If
            Case "tabセット物"
                ' Val gives 0 for blank or non-numeric text, so either one blocks the tab and puts
                ' focus back on the category box.
                If Val(txtセット物区分.Text) = 0 Then
                    Call gobjCommDB.FncGET_MSG(91, 0)  'まずはセット物１－７区分を入力してください
                    MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")
                    Tab商品.SelectedIndex = 0
                    txtセット物区分.Focus()
                Else
                    ' An empty grid gets one row numbered "1", so row 0 and its product code cell
                    ' exist before they are made active.
                    If mrsセット物一覧.MaxMRows = 0 Then
                        mrsセット物一覧.MaxMRows = 1
                        mrsセット物一覧(0, "行").Text = "1"
                    End If
                    mrsセット物一覧.ActiveMRowIndex = 0
                    mrsセット物一覧.ActiveCellKey = "商品コード"
                    mblnChk_Cancel = True
                    CType(mrsセット物一覧, System.Windows.Forms.Control).Focus()
                    ' The grid totals are recalculated each time this tab opens with a valid
                    ' category.
                    Call SubＭrs計算()
                End If


            Case "tabその他"
                ' Works like the order tab check, but the scan starts just after the last set-item
                ' field.
                If mintLastFieldOfEtc = 0 Then
                    Call gobjCommDB.FncGET_MSG(92, 0) 'まずは仕入を入力してください**
                    MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")
                    Tab商品.SelectedIndex = 0
                Else
                    For i = mintLastFieldOfSetmf + 1 To mintMax_項目
                        If mbln有効(i) Then
                            mblnChk_Cancel = True
                            cntTextBox(i).Focus()  '2015/04/17 ここに一個追加
                            mblnChk_Cancel = True
                            '   最初の入力欄にフォーカスを置く
                            Me.SelectNextControl(cntTextBox(i), True, True, True, True)
                            Exit For
                        End If
                    Next
                End If
        End Select
    End Sub

    ''' <summary>
    ''' There is no Handles clause, so this must be attached to a tab control's DrawItem event
    ''' elsewhere. The selected tab is drawn with red text on a transparent background, the others
    ''' with gray text on white, and the title is centered in the tab bounds.
    ''' </summary>
    Public Sub TabCon_Draw(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        Dim ta As TabControl = CType(sender, TabControl)
        Dim title As String = ta.TabPages.Item(e.Index).Text
        Dim textBrush As Brush
        Dim backBrush As Brush

        Dim sf As New System.Drawing.StringFormat
        Dim rect As New Rectangle(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)

        '中央に表示する
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        If (e.State = DrawItemState.Selected) Then
            textBrush = Brushes.Red
            backBrush = Brushes.Transparent
        Else
            textBrush = Brushes.Gray
            backBrush = Brushes.White
        End If

        'バックグラウンド描画
        e.Graphics.FillRectangle(backBrush, e.Bounds)

        'テキスト描画
        e.Graphics.DrawString(title, e.Font, textBrush, rect, sf)
    End Sub


    '   2015/04/15 ADD START ---------------------------------
    '   内　容）モードスイッチ変更不具合の為、関数を追加
    '-------------------------------------------------------------------------------
    Private Sub mrsセット物一覧_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles mrsセット物一覧.GotFocus
        ' Clears the function-key panel message and redraws the panel with setting 5 while the
        ' set-item grid has focus.
        Me.CntFP.mcntFPstrMsg = ""
        Me.CntFP.cntsubFP_Disp(5)

    End Sub
    '--------------------------------------------------2015/04/15 --- 追加完了

    Private Sub CntFP_cntFkey_Mouse(ByVal e As Boolean, ByVal intI As Integer) Handles CntFP.cntFkey_Mouse
        ' For keys 1, 3, 5, 6 and 7, the mouse state sets the cancel flag and sets the shared
        ' NnsTextBox exit check to the opposite value. The exit check is a class-level flag, so
        ' this affects every NnsTextBox. Other keys change nothing.
        Select Case intI
            Case 1, 3, 5, 6, 7
                mblnChk_Cancel = e
                NnsTextBox.NnsTextBox.NnsExitCheckSh = Not e
        End Select
    End Sub


    '２１０２ 2016/09/27
    '   エンターのみKeyDownイベント版を追加（lost_Focusと同じ処理）
    Private Sub txt品番区分2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt品番区分2.KeyDown
        ' Enter runs the same checks as leaving the field. If those checks raised the error flag,
        ' the key is marked handled so the Enter does not go on.
        If e.KeyCode = Keys.Enter Then
            Call txt品番区分2_LostFocus(sender, e)

            If mblnERR_On Then
                e.Handled = True
            End If
        End If
    End Sub


    '*************************************************************************************************
    '*　処理概要　：　仕入単品ＣＤから商品コード（JAN）を求める処理
    '*************************************************************************************************
    '2014.07.03 argの変更に伴う修正
    Private Function fncCheckEOSCD(ByVal lngEOSCD As Long, ByVal intSiire As Integer) As Long

        Dim lngJAN As Long

        lngJAN = 0
        ' ReDim without Preserve leaves a single empty element, so nothing from an earlier lookup
        ' carries over. The function returns 0 when no supplier item row is found.
        ReDim gobjEoscd.mudtEOSCD(0)

        With gobjEoscd
            .mudtEOSCD(0).mintKAISYA = gintIni会社
            .mudtEOSCD(0).mintTENPO = Val(txt店舗.Text)
            .mudtEOSCD(0).mintSIIRE = intSiire
            .mudtEOSCD(0).mlngEOSCD = lngEOSCD

            '2014.07.03 関数名変更に伴う修正
            If gobjEoscd.fnc仕入単品_get() = True Then
                lngJAN = gobjEoscd.mudtEOSCD(0).mlngJAN
            End If

        End With

        fncCheckEOSCD = lngJAN

    End Function
#End Region

#Region " メソッド定義  "
    '----- 2007/09/12 追加　ラベル発行 start-----------------------------------------------------------------
#Region "サトーラベルメソッド"

    Private Sub subLabelPrint()
        Dim frmLabelPrintFrom As frmLabelPrint
        Dim LabelUriage As clsLabelTag.typeSATO.Item
        With LabelUriage
            ' fncAnyTrim returns text, which is converted to each numeric field. Blank boxes
            ' become "0" and separators are removed, so "1,280" becomes 1280.
            .lngJAN = fncAnyTrim(txt商品.Text, Nothing)
            .intBUMON = fncAnyTrim(txt部門.Text, Nothing)
            .intSIIRE = fncAnyTrim(txt仕入先1.Text, Nothing)
            .intMAKER = fncAnyTrim(txtメーカー.Text, Nothing)
            .strNM = "" & txt商品名.Text
            .strBUMON_NM = lbl部門名.Text

            .strSIIRE_NM = txt仕入先名1.Text
            .strMAKER_NM = txtメーカー名.Text

            .decTEIKA = fncAnyTrim(txt定価.Text, Nothing)
            .decUKINS = fncAnyTrim(txt税込売単価1.Text, Nothing)
            .decUKIN = fncAnyTrim(txt税抜売単価1.Text, Nothing)
            .decDKINS = fncAnyTrim(txt税込原単価1.Text, Nothing)
            .decDKIN = fncAnyTrim(txt税抜原単価1.Text, Nothing)
            .intMAISUU = 1
            .strHINBAN = "" & txt品番.Text
            .strCOLOR_NM = "" & txtカラー.Text
            ' When the color or size number item is enabled, the label shows the looked-up name
            ' instead of the raw entry.
            If mbln有効(C_カラー番号) Then .strCOLOR_NM = "" & lblカラー名.Text
            .strSIZE_NM = "" & txtサイズ.Text
            If mbln有効(C_サイズ番号) Then .strSIZE_NM = "" & lblサイズ名.Text
            .strKIKAKU = "" & txt規格.Text
            .intHATEN = fncAnyTrim(txt発注点.Text, Nothing)
            .decHALOT = fncAnyTrim(txt発注単位数.Text, Nothing)


        End With
        ' The dialog is modal, so the form is disposed only after the user closes it.
        frmLabelPrintFrom = New frmLabelPrint(LabelUriage)
        frmLabelPrintFrom.gbln実行chk = Me.gblnIni実行chk
        frmLabelPrintFrom.ShowDialog()
        frmLabelPrintFrom.Dispose()
    End Sub


#End Region
    '----- 2007/09/12 追加　ラベル発行 End -----------------------------------------------------------------

    Public Function fncAnyTrim(ByVal strValue As String, Optional ByVal strReplace As String = Nothing) As String
        Dim strTmp1 As String

        ' Text that is blank after trimming becomes "0". Otherwise every comma, slash, colon and
        ' backslash is removed, so "2,500" gives "2500" and "12:30" gives "1230". Spaces and other
        ' characters are kept.
        If Trim(strValue) = "" Then
            fncAnyTrim = "0"
        Else
            strTmp1 = Replace(strValue, ",", "")
            strTmp1 = Replace(strTmp1, "/", "")
            strTmp1 = Replace(strTmp1, ":", "")
            strTmp1 = Replace(strTmp1, "\", "")
            fncAnyTrim = strTmp1
        End If

    End Function

    ''' <summary>
    ''' Returns the string cut to at most intBYTE bytes in Shift_JIS. Strings that already fit are
    ''' returned unchanged.
    ''' </summary>
    Private Function Fncバイトカット(ByVal strDATA As String, ByVal intBYTE As Integer) As String
        Dim intCnt As Integer
        Dim bytDATA() As Byte
        Dim ssjis As Encoding
        Dim strRet As String

        strRet = ""

        '  Shift JIS（日本語）の文字エンコーディングを取得します。
        ssjis = System.Text.Encoding.GetEncoding("Shift_JIS")

        ' In VB, comparing with vbNullString also matches "", so both Nothing and an empty string
        ' return "".
        If strDATA = vbNullString Then
            ' 何もしない
        Else
            ' 文字列をバイト型配列に変換します。
            intCnt = ssjis.GetByteCount(strDATA)

            '2015/07/28 ED S
            '   文字列がすでに設定バイト数より短い場合は何もしない
            If intCnt <= intBYTE Then
                strRet = strDATA
            Else
                '2015/07/28 ED E

                bytDATA = ssjis.GetBytes(strDATA)

                '   指定バイト数に切り取る
                strRet = ssjis.GetString(bytDATA, 0, intBYTE)

                '   文字化け対策（末尾が「・」になった場合は１バイト短く切り取る）
                If strRet.EndsWith("・") Then
                    strRet = ssjis.GetString(bytDATA, 0, intBYTE - 1)

                End If
                '2015/06/10 ADD START --------------------------------------
            End If
            '2015/06/10 ADD END ----------------------------------------
        End If

        Fncバイトカット = strRet

    End Function

    Private Sub txt店舗_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗.GotFocus
        'ログオンユーザが特定の店舗であることを条件に追加
        If (gintIni処理店舗 = 0) Or (gintIni処理店舗 = 99999) Then
            txt店舗.SelectAll()
        Else
            txt店舗.ReadOnly = True
            txt商品.Focus()
        End If

    End Sub

#Region "EOSCD自動取得"
    Private Sub SubEOSCD_AutoGet(ByVal intPos As Integer, ByVal intSIIRE As Integer)
        Dim lngEOSCD As Long
        Dim intTenpo As Integer

        intTenpo = txt店舗.Text '入力店舗
        ' The next number is taken only when auto numbering is 1 and the form is in mode 1. It
        ' goes to supplier slot 1, 2 or 3 according to intPos; any other intPos leaves all three
        ' slots unchanged. The "#0" format writes the number without separators.
        If gintEOSCDAutoSet = 1 Then '「仕入単品ＣＤ」自動採番処理　する
            If mint処理区分 = 1 Then '商品マスタ登録の場合

                With gobjEoscd
                    .mintKaisya = gintIni会社
                    .mintTenpo = intTenpo
                    .mintSiire = intSIIRE
                    lngEOSCD = .FncEOSCD_Auto_Get '次番取得
                End With

                If intPos = 1 Then
                    cntTextBox(C_仕入単品CD1).Text = Format(lngEOSCD, "#0")
                ElseIf intPos = 2 Then
                    cntTextBox(C_仕入単品CD2).Text = Format(lngEOSCD, "#0")
                ElseIf intPos = 3 Then
                    cntTextBox(C_仕入単品CD3).Text = Format(lngEOSCD, "#0")
                End If

            End If
        End If

    End Sub

#End Region

#Region "関連マスタ名称取得"

    ''' <summary>
    ''' The returned name is whatever the shared store object holds after fncTENPO_Check, so the
    ''' result depends on what that method leaves in mstrTENPO_Name.
    ''' </summary>
    Private Function fncGetTenpoName(ByRef inTenpo As Integer) As String

        '*** 店舗マスタの名称の取得 ***

        With gobjTenpo
            .mintKAISYA = gintIni会社
            .mintCD = inTenpo
            .fncTENPO_Check()
            fncGetTenpoName = .mstrTENPO_Name
        End With

    End Function
    Private Function fncGetClassName(ByRef inClass As Integer) As String

        '*** 分類マスタの名称の取得 ***

        With gobjClass
            .mintKaisya = gintIni会社
            .mintCd = inClass
            .fncClass_Check()
            fncGetClassName = .mstrClass_Name
        End With

    End Function
    Private Function fncGetBumonName(ByRef inBumon As Integer) As String

        '*** 部門マスタの名称の取得 ***
        fncGetBumonName = ""
        ' gdecTax is reset first, so a failed department or tax lookup leaves the rate at 0.
        ' gintHasuu is set only on success and otherwise keeps its earlier value.
        gdecTax = 0
        ReDim gobjBumon.mudtBUMON(0)
        gobjBumon.mudtBUMON(0).mintKAISYA = gintIni会社
        gobjBumon.mudtBUMON(0).mintCD = inBumon

        If gobjBumon.fnc部門_get() = True Then
            fncGetBumonName = gobjBumon.mudtBUMON(0).mstrNM

            '指定日の消費税率を取得
            ReDim gobjTaxmf.mudtTAXMF(0)
            gobjTaxmf.mudtTAXMF(0).mintKAISYA = gintIni会社
            gobjTaxmf.mudtTAXMF(0).mintCD = gobjBumon.mudtBUMON(0).mintTAXNO

            If gobjTaxmf.fnc税_get() Then
                gobjCommDB.pfcGetSysdate()
                ' A zero start date, or a start date later than the system date, selects the first
                ' rate. Otherwise the second rate is used. For example, ZDATE 20 with SYSDATE 15
                ' gives RITU1, while SYSDATE 20 gives RITU2.
                If gobjTaxmf.mudtTAXMF(0).mintZDATE = 0 Or gobjTaxmf.mudtTAXMF(0).mintZDATE > gobjCommDB.mintSYSDATE Then
                    '開始日より前
                    gdecTax = gobjTaxmf.mudtTAXMF(0).mdecRITU1
                Else
                    gdecTax = gobjTaxmf.mudtTAXMF(0).mdecRITU2
                End If
                gintHasuu = gobjTaxmf.mudtTAXMF(0).mintHASU
            End If

        End If

    End Function
    Private Function fncGetMakerName(ByRef inMaker As Integer) As String

        '*** メーカーマスタの名称の取得 ***

        With gobjMaker
            .mintKaisya = gintIni会社
            .mintCd = inMaker
            .fncMaker_Check()
            fncGetMakerName = .mstrMaker_Name
        End With

    End Function
    Private Function fncGetSiireName(ByVal SiireCd As Integer) As String

        '*** 仕入先マスタの名称の取得 ***

        With gobjSiire
            .mintKAISYA = gintIni会社
            .mintCD = SiireCd
            .fncSIIRE_Check()
            fncGetSiireName = .mstrSIIRE_Name
        End With

    End Function
    Private Function fncGetEoscdCode(ByVal SiireCd As Integer) As String

        '*** 仕入単品マスタの仕入単品CDの取得 ***

        With gobjEoscd
            ' There is no ReDim here, so mudtEOSCD must already have element 0, as fncCheckEOSCD
            ' leaves it. The Long code is returned as text.
            .mudtEOSCD(0).mintKAISYA = gintIni会社
            .mudtEOSCD(0).mintTENPO = Val(txt店舗.Text)
            .mudtEOSCD(0).mlngJAN = Val(txt商品.Text)
            .mudtEOSCD(0).mintSIIRE = SiireCd
            .fnc仕入単品CD_get()
            fncGetEoscdCode = .mudtEOSCD(0).mlngEOSCD
        End With

    End Function
    Private Function fncGetMixName(ByVal MixmtCd As Integer) As String

        '*** 混売マスタの名称の取得 ***

        With gobjMixmt
            .mintKAISYA = gintIni会社
            .mintTENPO = Val(txt店舗.Text)
            .mintCD = MixmtCd
            .fncMixmt_Check()
            fncGetMixName = .mstrMixmt_Name
        End With

    End Function
    Private Function fncGetSName(ByVal MainKey As Integer, ByVal SubKey As Integer) As String

        '*** 小名称マスタの名称の取得 ***

        If SubKey = 0 Then
            fncGetSName = ""
            Exit Function
        End If

        With gobjSName
            .mintKaisya = gintIni会社
            .mintMain = MainKey
            .mlngSub = SubKey
            .fncSname_Check()
            fncGetSName = .mstrSname_Name
        End With

    End Function
    Private Function fncGetTantoName(ByVal lngTanto As Long) As String

        '*** 担当者マスタの名称の取得 ***

        With gobjTanto
            .mintKAISYA = gintIni会社
            .mlngCD = lngTanto
            .fncTANTO_Check()
            fncGetTantoName = .mstrTANTO_Name
        End With

    End Function
    Private Function fncGetBumonTaxCode(ByRef inBumon As Integer) As Integer()

        '*** 内部コードで部門マスタから、税コードを取得する ***

        Dim myArray(2) As Integer
        ReDim gobjBumon.mudtBUMON(0)
        gobjBumon.mudtBUMON(0).mintKAISYA = gintIni会社
        gobjBumon.mudtBUMON(0).mintCD = inBumon

        If gobjBumon.fnc部門_get() = True Then
            myArray(0) = gobjBumon.mudtBUMON(0).mintTAXNO
            myArray(1) = gobjBumon.mudtBUMON(0).mintTAXNO2
            myArray(2) = gobjBumon.mudtBUMON(0).mintTAXNO_D

        End If

        fncGetBumonTaxCode = myArray

    End Function
#End Region


#End Region

End Class
