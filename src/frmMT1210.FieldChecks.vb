' Validates the product maintenance form field by field as each input box loses focus. Most
' handlers share one pattern: read the number with Val, reformat it, look up its name, then either
' show the name or show an "unregistered" text, force focus back and set mblnERR_On. The
' form-level flag mblnChk_Cancel is raised before each forced focus move so the LostFocus fired by
' that move skips its check, and the code handlers clear it again on exit. sub商品読込_NG sets up the
' form for a new entry when a product number has no record. The price handlers fill an empty
' tax-exclusive price from the tax-included one.
Imports MT1210.cls共通処理

Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form

#Region "コントロールのイベント"
    '----------------------------------------------------------------------
    '機能      :商品番号変更時処理（NG処理)
    '
    '返り値    :なし
    '----------------------------------------------------------------------
    Private Sub sub商品読込_NG(ByVal lngCd As Long)
        '商品テーブル参照で該当レコードがない場合
        Select Case mint処理区分
            ' Runs when the product lookup finds no record. Mode 0 becomes mode 1 and processing
            ' carries on as a new entry, and mode 1 carries on unchanged. For example, in mode 0
            ' an unknown code continues with mint処理区分 = 1, so the block below enables key 23, and
            ' key 22 only when glngSyohn_Back is nonzero.
            Case 0
                mint処理区分 = 1
            Case 1
            Case Else
                ' In any other mode the missing product is an error: the message parts are loaded,
                ' the code is shown between them, the field is cleared and focus is forced back
                ' with mblnChk_Cancel raised.
                gobjCommDB.FncGET_MSG(110, 86)
                mblnChk_Cancel = True
                ' The format puts a leading and trailing space around the number so it sits
                ' between the two message parts; 123 becomes " 123 ".
                MsgBox(gobjCommDB.mstrMsg_1 & Format(lngCd, " #############0 ") & gobjCommDB.mstrMsg_2, MsgBoxStyle.OkOnly, "注意")
                txt商品.Text = Nothing
                mblnChk_Cancel = True
                txt商品.Focus()
                ' mblnERR_On records the failure, and Exit Sub skips all of the new-entry setup
                ' below.
                mblnERR_On = True
                Exit Sub
        End Select

        If mint処理区分 = 1 Then
            If glngSyohn_Back <> 0 Then
                Fkey(22) = True

            End If
            Fkey(23) = True
            subFkey_Function()
        End If
        ' The INI maker value is written after subSetDefault, so it wins over any default that
        ' call gives the maker field.
        subSetDefault()
        'イニシャルＪＡＮ商品が有効の場合メーカーをセット
        If gintIniJanToMaker = 1 Then
            ' Only when gintIniJanToMaker is 1; the maker number from gobjJAN管理 is shown with at
            ' least one digit.
            txtメーカー.Text = Format(gobjJAN管理.mintMaker, "#0")
        End If
        sub処理区分画面設定()
        '商品番号操作用
        Fkey(1) = False '修正開始
        ' Of the keys set here, only 3 and 12 stay enabled; the whole array is filled before
        ' subFkey_Function is called again.
        Fkey(3) = True '行削除
        Fkey(4) = False '登録モード
        Fkey(5) = False '初期化
        Fkey(6) = False '更新
        Fkey(7) = False '削除
        Fkey(8) = False '登録（上書き）モード
        Fkey(9) = False '修正
        Fkey(11) = False
        Fkey(12) = True   '終了
        Fkey(18) = False
        Fkey(13) = False
        Fkey(17) = False
        Fkey(19) = False
        Fkey(20) = False
        subFkey_Function()

        ' The message text is cleared before display mode 5 is shown through CntFP.
        CntFP.mcntFPstrMsg = ""
        Call CntFP.cntsubFP_Disp(5)

        ' mblnChk_Cancel is raised before each disable and focus change so that LostFocus handlers
        ' fired by these moves skip their checks; store and product code are locked and input
        ' moves to the sub-product field on the first tab.
        mblnChk_Cancel = True
        txt店舗.Enabled = False
        mblnChk_Cancel = True
        txt商品.Enabled = False                                     '商品コード
        txt商品.SelectionLength = 0
        Tab商品.Enabled = True
        Tab商品.SelectedIndex = 0
        mblnChk_Cancel = True
        Tab商品.Focus()
        mblnChk_Cancel = True
        txtサブ商品.Focus()                                         '商品サブコード
    End Sub

#Region "データのオートセットを行っておくテキストのLostFocus"
    '商品テーブル
    Private Sub txt商品名_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt商品名.LostFocus
        ' Copies the product name into the three other tab copies each time this field loses
        ' focus, overwriting what they held.
        txt商品名発注.Text = txt商品名.Text
        txt商品名セット物.Text = txt商品名.Text
        txt商品名その他.Text = txt商品名.Text
    End Sub
#End Region

#Region "各コードデータの未登録チェックを行うテキストの処理"
    ''' <summary>
    ''' Class check, the pattern most handlers below follow: skip when mblnChk_Cancel is set or the
    ''' numeric box already reports a range error, otherwise normalise the text through Val and
    ''' Format and look up the name. An unknown nonzero code is rejected; code 0 with no name is
    ''' accepted with a blank label, and so is non-numeric text, which Val turns into 0. Example:
    ''' "0012" becomes 12 and is shown as "12".
    ''' </summary>
    Private Sub txtクラス_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtクラス.LostFocus
        Dim lngCd As Integer
        Dim strClass As String
        mblnERR_On = False

        If Not mblnChk_Cancel And Not txtクラス.NnsErrValue Then                            'NumTextでデータ範囲エラー時は処理をしない
            lngCd = Val(txtクラス.Text)
            txtクラス.Text = CStr(Format(lngCd, "###0"))
            strClass = fncGetClassName(lngCd)
            If strClass = vbNullString Then
                If lngCd <> 0 Then
                    lblクラス名.Text = "クラス未登録"
                    mblnChk_Cancel = True
                    txtクラス.Focus()
                    mblnERR_On = True
                Else
                    lblクラス名.Text = vbNullString

                End If
            Else
                lblクラス名.Text = strClass.Trim
            End If
        End If
        ' The code handlers set mblnEnd and clear mblnChk_Cancel at their common exit, so the
        ' suppression raised for a forced Focus lasts only until the handler finishes.
        mblnEnd = True '強制終了
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Unlike the class check, there is no zero exemption: an empty or 0 code with no name is also
    ''' rejected. A found name is copied to the department name fields on the three other tabs.
    ''' txt品番区分2_LostFocus later reads this box's code to fetch the department record.
    ''' </summary>
    Private Sub txt部門_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt部門.LostFocus
        Dim lngCd As Integer
        Dim strBumon As String
        mblnERR_On = False


        If Not mblnChk_Cancel And Not txt部門.NnsErrValue Then                              'NumTextでデータ範囲エラー時は処理をしない

            lngCd = Val(txt部門.Text)
            txt部門.Text = CStr(Format(lngCd, "###0"))
            strBumon = fncGetBumonName(lngCd)
            If strBumon = vbNullString Then

                lbl部門名.Text = "部門未登録"

                mblnChk_Cancel = True
                txt部門.Focus()
                mblnERR_On = True
            Else
                lbl部門名.Text = strBumon.Trim

                txt部門名発注.Text = strBumon.Trim
                txt部門名セット物.Text = strBumon.Trim
                txt部門名その他.Text = strBumon.Trim
            End If
        End If
        mblnEnd = True '強制終了
        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' gblnMaker_write is cleared first so that it ends up True only when a new maker name may be
    ''' typed. In modes 1 and 2 an unknown nonzero code opens the maker name field instead of
    ''' failing; in other modes it is rejected as in the class check.
    ''' </summary>
    Private Sub txtメーカー_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtメーカー.LostFocus
        Dim lngCd As Integer
        Dim strMaker As String
        mblnERR_On = False
        gblnMaker_write = False

        If Not mblnChk_Cancel And Not txtメーカー.NnsErrValue Then                          'NumTextでデータ範囲エラー時は処理をしない
            lngCd = Val(txtメーカー.Text)
            txtメーカー.Text = CStr(Format(lngCd, "########0"))
            strMaker = fncGetMakerName(lngCd)
            If strMaker = vbNullString Then
                If lngCd <> 0 Then
                    ' mblnChk_Cancel and mblnERR_On both stay False here, so jumping to the name
                    ' field is not treated as an error.
                    If mint処理区分 = 1 Or mint処理区分 = 2 Then
                        txtメーカー名.Text = ""
                        txtメーカー名.Enabled = True
                        txtメーカー名.BackColor = Color.White
                        mblnChk_Cancel = False
                        txtメーカー名.Focus()
                        mblnERR_On = False
                        gblnMaker_write = True
                    Else
                        txtメーカー名.Text = "メーカー未登録"
                        mblnChk_Cancel = True
                        txtメーカー.Focus()
                        mblnERR_On = True
                    End If

                Else
                    txtメーカー名.Text = vbNullString
                End If
            Else
                txtメーカー名.Text = strMaker.Trim
                txtメーカー名.Enabled = False
                ' Moves forward in tab order, only to tab stops, searching nested controls and
                ' wrapping at the end; the name field was just disabled, so it is passed over.
                Me.SelectNextControl(txtメーカー, True, True, True, True)
            End If
        End If
        mblnEnd = True '強制終了
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Mix-match check follows the class pattern exactly: zero with no name gives a blank label and
    ''' is accepted, and an unknown nonzero code is rejected.
    ''' </summary>
    Private Sub txtミックスマッチ_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtミックスマッチ.LostFocus
        Dim lngCd As Integer
        Dim strMix As String
        mblnERR_On = False


        If Not mblnChk_Cancel And Not txtミックスマッチ.NnsErrValue Then                    'NumTextでデータ範囲エラー時は処理をしない
            lngCd = Val(txtミックスマッチ.Text)
            txtミックスマッチ.Text = CStr(Format(lngCd, "##0"))
            strMix = fncGetMixName(lngCd)
            If strMix = vbNullString Then
                If lngCd <> 0 Then
                    lblミックスマッチ名.Text = "ミックスマッチ未登録"
                    mblnChk_Cancel = True
                    txtミックスマッチ.Focus()
                    mblnERR_On = True
                Else
                    lblミックスマッチ名.Text = vbNullString
                End If
            Else
                lblミックスマッチ名.Text = strMix.Trim
            End If
        End If
        mblnEnd = True '強制終了
        mblnChk_Cancel = False
    End Sub
#End Region

#Region "酒級"
    ''' <summary>
    ''' Liquor-grade check uses fncGetSName with 21 as its first argument. Unlike the class check,
    ''' code 0 always leaves the label blank even when the lookup returns a name.
    ''' </summary>
    Private Sub txt酒級_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lngCd As Integer
        Dim strSake As String
        mblnERR_On = False
        If Not mblnChk_Cancel And Not txt酒級.NnsErrValue Then                              'NumTextでデータ範囲エラー時は処理をしない
            lngCd = Val(txt酒級.Text)
            txt酒級.Text = CStr(Format(lngCd, "#0"))
            strSake = fncGetSName(21, lngCd)
            If strSake = vbNullString Then
                If lngCd <> 0 Then
                    lbl酒級名.Text = "酒級未登録"
                    mblnChk_Cancel = True
                    txt酒級.Focus()
                    mblnERR_On = True
                Else
                    lbl酒級名.Text = vbNullString
                End If
            Else
                If lngCd = 0 Then
                    lbl酒級名.Text = vbNullString
                Else
                    lbl酒級名.Text = strSake.Trim
                End If
            End If
        End If
        mblnEnd = True '強制終了
        mblnChk_Cancel = False
    End Sub
#End Region

#Region "単位"
    ''' <summary>
    ''' Unit check uses fncGetSName with 18. As with the liquor grade, code 0 blanks the label
    ''' whether or not a name comes back; only a nonzero code without a name is an error.
    ''' </summary>
    Private Sub txt単位_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lngCd As Integer
        Dim strTANI As String
        mblnERR_On = False

        If Not mblnChk_Cancel And Not txt単位.NnsErrValue Then                              'NumTextでデータ範囲エラー時は処理をしない
            lngCd = Val(txt単位.Text)
            txt単位.Text = CStr(Format(lngCd, "#0"))
            strTANI = fncGetSName(18, lngCd)
            If strTANI = vbNullString Then
                If lngCd = 0 Then
                    lbl単位名.Text = vbNullString
                Else
                    lbl単位名.Text = "単位未登録"
                    mblnChk_Cancel = True
                    txt単位.Focus()
                    mblnERR_On = True
                End If
            Else
                If lngCd = 0 Then
                    lbl単位名.Text = vbNullString
                Else
                    lbl単位名.Text = strTANI.Trim
                End If
            End If
        End If
        mblnEnd = True '強制終了
        mblnChk_Cancel = False
    End Sub
#End Region

#Region "担当者"
    ''' <summary>
    ''' Staff check holds the code in a Long and follows the class pattern; code 0 without a name is
    ''' accepted with a blank label.
    ''' </summary>
    Private Sub txt担当者_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt担当者.LostFocus
        Dim lngCd As Long
        Dim strTanto As String
        mblnERR_On = False

        If Not mblnChk_Cancel And Not txt担当者.NnsErrValue Then                            'NumTextでデータ範囲エラー時は処理をしない
            lngCd = Val(txt担当者.Text)
            txt担当者.Text = CStr(Format(lngCd, "####0"))
            strTanto = fncGetTantoName(lngCd)
            If strTanto = vbNullString Then
                If lngCd = 0 Then
                    lbl担当者名.Text = vbNullString
                Else
                    lbl担当者名.Text = "担当者未登録"
                    mblnChk_Cancel = True
                    txt担当者.Focus()
                    mblnERR_On = True
                End If
            Else
                lbl担当者名.Text = strTanto.Trim
            End If
        End If

        mblnEnd = True '強制終了
        mblnChk_Cancel = False
    End Sub
#End Region

#Region "仕入先"

    ''' <summary>
    ''' Supplier checks: this handler and the five below share one body for different box pairs. A
    ''' found supplier fills the name box and calls SubEOSCD_AutoGet with the slot number and code.
    ''' Code 0 with no name clears the name box, and an unknown nonzero code writes the unregistered
    ''' text into the name box and refocuses.
    ''' </summary>
    Private Sub txt仕入先１_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lngCd As Integer
        Dim strSiire As String
        mblnERR_On = False

        If Not mblnChk_Cancel And Not txt仕入先1.NnsErrValue Then                           'NumTextでデータ範囲エラー時は処理をしない
            lngCd = Val(txt仕入先1.Text)
            txt仕入先1.Text = CStr(Format(lngCd, "#####0"))
            strSiire = fncGetSiireName(lngCd)
            If strSiire = vbNullString Then
                If lngCd = 0 Then
                    txt仕入先名1.Text = vbNullString
                Else
                    txt仕入先名1.Text = "仕入先未登録"

                    mblnChk_Cancel = True
                    txt仕入先1.Focus()
                    mblnERR_On = True
                End If
            Else
                txt仕入先名1.Text = strSiire.Trim
                ' Slot 1 is passed here; the _0 handlers pass the same slot numbers 1 to 3 as
                ' their plain counterparts, so both sets of boxes feed the same slots.
                SubEOSCD_AutoGet(1, lngCd)  'EOSCDの取得
            End If
        End If
        mblnEnd = True '強制終了
        mblnChk_Cancel = False

    End Sub
    ''' <summary>
    ''' Same supplier check for the second box, passing slot 2 to SubEOSCD_AutoGet.
    ''' </summary>
    Private Sub txt仕入先２_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt仕入先2.LostFocus
        Dim lngCd As Integer
        Dim strSiire As String
        mblnERR_On = False

        If Not mblnChk_Cancel And Not txt仕入先2.NnsErrValue Then                           'NumTextでデータ範囲エラー時は処理をしない

            lngCd = Val(txt仕入先2.Text)
            txt仕入先2.Text = CStr(Format(lngCd, "#####0"))
            strSiire = fncGetSiireName(lngCd)
            If strSiire = vbNullString Then
                If lngCd = 0 Then
                    txt仕入先名2.Text = vbNullString
                Else
                    txt仕入先名2.Text = "仕入先未登録"

                    mblnChk_Cancel = True
                    txt仕入先2.Focus()
                    mblnERR_On = True
                End If
            Else
                txt仕入先名2.Text = strSiire.Trim

                SubEOSCD_AutoGet(2, lngCd)  'EOSCDの取得
            End If
        End If
        mblnEnd = True '強制終了
        mblnChk_Cancel = False
    End Sub
    ''' <summary>
    ''' Same supplier check for the third box, passing slot 3.
    ''' </summary>
    Private Sub txt仕入先３_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt仕入先3.LostFocus
        Dim lngCd As Integer
        Dim strSiire As String
        mblnERR_On = False

        If Not mblnChk_Cancel And Not txt仕入先3.NnsErrValue Then                           'NumTextでデータ範囲エラー時は処理をしない
            lngCd = Val(txt仕入先3.Text)
            txt仕入先3.Text = CStr(Format(lngCd, "#####0"))
            strSiire = fncGetSiireName(lngCd)
            If strSiire = vbNullString Then
                If lngCd = 0 Then
                    txt仕入先名3.Text = vbNullString
                Else
                    txt仕入先名3.Text = "仕入先未登録"

                    mblnChk_Cancel = True
                    txt仕入先3.Focus()
                    mblnERR_On = True
                End If
            Else
                txt仕入先名3.Text = strSiire.Trim

                SubEOSCD_AutoGet(3, lngCd)  'EOSCDの取得
            End If
        End If
        mblnEnd = True '強制終了
        mblnChk_Cancel = False
    End Sub
    ''' <summary>
    ''' Supplier check for the first box of the _0 set, using slot 1 just like txt仕入先1.
    ''' </summary>
    Private Sub txt仕入先１＿０_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt仕入先1_0.LostFocus

        Dim lngCd As Integer
        Dim strSiire As String
        mblnERR_On = False

        If Not mblnChk_Cancel And Not txt仕入先1_0.NnsErrValue Then                         'NumTextでデータ範囲エラー時は処理をしない
            lngCd = Val(txt仕入先1_0.Text)
            txt仕入先1_0.Text = CStr(Format(lngCd, "#####0"))
            strSiire = fncGetSiireName(lngCd)
            If strSiire = vbNullString Then
                If lngCd = 0 Then
                    txt仕入先名1_0.Text = vbNullString
                Else
                    txt仕入先名1_0.Text = "仕入先未登録"

                    mblnChk_Cancel = True
                    txt仕入先1_0.Focus()
                    mblnERR_On = True
                End If
            Else
                txt仕入先名1_0.Text = strSiire.Trim

                SubEOSCD_AutoGet(1, lngCd)  'EOSCDの取得
            End If
        End If
        mblnEnd = True '強制終了
        mblnChk_Cancel = False

    End Sub
    ''' <summary>
    ''' Supplier check for the second _0 box, using slot 2.
    ''' </summary>
    Private Sub txt仕入先２＿０_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt仕入先2_0.LostFocus

        Dim lngCd As Integer
        Dim strSiire As String
        mblnERR_On = False

        If Not mblnChk_Cancel And Not txt仕入先2_0.NnsErrValue Then                         'NumTextでデータ範囲エラー時は処理をしない
            lngCd = Val(txt仕入先2_0.Text)
            txt仕入先2_0.Text = CStr(Format(lngCd, "#####0"))
            strSiire = fncGetSiireName(lngCd)
            If strSiire = vbNullString Then
                If lngCd = 0 Then
                    txt仕入先名2_0.Text = vbNullString
                Else
                    txt仕入先名2_0.Text = "仕入先未登録"

                    mblnChk_Cancel = True
                    txt仕入先2_0.Focus()
                    mblnERR_On = True
                End If
            Else
                txt仕入先名2_0.Text = strSiire.Trim

                SubEOSCD_AutoGet(2, lngCd)  'EOSCDの取得

            End If
        End If
        mblnEnd = True '強制終了
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Supplier check for the third _0 box, using slot 3.
    ''' </summary>
    Private Sub txt仕入先３＿０_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt仕入先3_0.LostFocus
        Dim lngCd As Integer
        Dim strSiire As String
        mblnERR_On = False

        If Not mblnChk_Cancel And Not txt仕入先3_0.NnsErrValue Then                         'NumTextでデータ範囲エラー時は処理をしない
            lngCd = Val(txt仕入先3_0.Text)
            txt仕入先3_0.Text = CStr(Format(lngCd, "#####0"))
            strSiire = fncGetSiireName(lngCd)
            If strSiire = vbNullString Then
                If lngCd = 0 Then
                    txt仕入先名3_0.Text = vbNullString
                Else
                    txt仕入先名3_0.Text = "仕入先未登録"

                    mblnChk_Cancel = True
                    txt仕入先3_0.Focus()
                    mblnERR_On = True
                End If
            Else
                txt仕入先名3_0.Text = strSiire.Trim

                SubEOSCD_AutoGet(3, lngCd)  'EOSCDの取得

            End If
        End If
        mblnEnd = True '強制終了
        mblnChk_Cancel = False
    End Sub
#End Region

#Region "カラー"
    ''' <summary>
    ''' Color check with fncGetSName and 8. A found name goes to the label and is also copied into
    ''' txtカラー, while an unknown code leaves txtカラー untouched.
    ''' </summary>
    Private Sub txtカラー番号_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtカラー番号.LostFocus
        Dim lngCd As Integer
        Dim strColer As String
        mblnERR_On = False

        If Not mblnChk_Cancel And Not txtカラー番号.NnsErrValue Then                        'NumTextでデータ範囲エラー時は処理をしない
            lngCd = Val(txtカラー番号.Text)
            txtカラー番号.Text = CStr(Format(lngCd, "###0"))
            strColer = fncGetSName(8, lngCd)
            If strColer = vbNullString Then
                If lngCd = 0 Then
                    lblカラー名.Text = vbNullString
                Else
                    lblカラー名.Text = "カラー番号未登録"
                    mblnChk_Cancel = True
                    txtカラー番号.Focus()
                    mblnERR_On = True
                End If
            Else
                lblカラー名.Text = strColer.Trim
                txtカラー.Text = strColer.Trim
            End If
        End If
        mblnEnd = True '強制終了
        mblnChk_Cancel = False
    End Sub

#End Region

#Region "サイズ"
    ''' <summary>
    ''' Size check with fncGetSName and 6; a found name is also copied into txtサイズ, and code 0 with
    ''' no name is accepted.
    ''' </summary>
    Private Sub txtサイズ番号_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtサイズ番号.LostFocus
        Dim lngCd As Integer
        Dim strSize As String
        mblnERR_On = False

        If Not mblnChk_Cancel And Not txtサイズ番号.NnsErrValue Then                        'NumTextでデータ範囲エラー時は処理をしない
            lngCd = Val(txtサイズ番号.Text)
            txtサイズ番号.Text = CStr(Format(lngCd, "###0"))
            strSize = fncGetSName(6, lngCd)
            If strSize = vbNullString Then
                If lngCd = 0 Then
                    lblサイズ名.Text = vbNullString
                Else
                    lblサイズ名.Text = "サイズ番号未登録"
                    mblnChk_Cancel = True
                    txtサイズ番号.Focus()
                    mblnERR_On = True
                End If
            Else
                lblサイズ名.Text = strSize.Trim
                txtサイズ.Text = strSize.Trim
            End If
        End If
        mblnEnd = True '強制終了
        mblnChk_Cancel = False

    End Sub


#End Region

#Region "季節"
    ''' <summary>
    ''' Season check with fncGetSName and 3, formatted with "#0"; it follows the class pattern.
    ''' </summary>
    Private Sub txt季節番号_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt季節番号.LostFocus
        Dim lngCd As Integer
        Dim strKisetu As String
        mblnERR_On = False

        If Not mblnChk_Cancel And Not txt季節番号.NnsErrValue Then                          'NumTextでデータ範囲エラー時は処理をしない
            lngCd = Val(txt季節番号.Text)
            txt季節番号.Text = CStr(Format(lngCd, "#0"))
            strKisetu = fncGetSName(3, lngCd)
            If strKisetu = vbNullString Then
                If lngCd = 0 Then
                    lbl季節名.Text = vbNullString
                Else
                    lbl季節名.Text = "季節番号未登録"
                    mblnChk_Cancel = True
                    txt季節番号.Focus()
                    mblnERR_On = True
                End If
            Else
                lbl季節名.Text = strKisetu.Trim
            End If
        End If
        mblnEnd = True '強制終了
        mblnChk_Cancel = False
    End Sub

#End Region

#Region "品番区分"
    ''' <summary>
    ''' Product-number division check. Code 0 only clears the label and leaves the text unformatted.
    ''' A nonzero code needs a readable department for txt部門: the department's HINKUBN value becomes
    ''' division 1 and is passed as the first argument of fncGetSName, with this box's code as the
    ''' second.
    ''' </summary>
    Private Sub txt品番区分2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt品番区分2.LostFocus
        Dim lngCd次 As Integer
        Dim lngCd As Integer
        Dim strHinkubun As String

        mblnERR_On = False

        If Not mblnChk_Cancel And Not txt品番区分2.NnsErrValue Then                         'NumTextでデータ範囲エラー時は処理をしない

            '品番区分2
            lngCd次 = Val(txt品番区分2.Text)
            If lngCd次 = 0 Then
                lbl品番区分名２.Text = vbNullString
            Else

                lngCd = Val(txt品番区分2.Text)
                txt品番区分2.Text = CStr(Format(lngCd, "##0"))

                ' ReDim to one element drops any earlier contents, so element 0 holds only the
                ' company and department key set below when fnc部門_get runs.
                ReDim gobjBumon.mudtBUMON(0)

                gobjBumon.mudtBUMON(0).mintKAISYA = gintIni会社
                gobjBumon.mudtBUMON(0).mintCD = Val(txt部門.Text)
                If gobjBumon.fnc部門_get() = True Then
                    '品番区分1
                    Dim lngCd区分1 = gobjBumon.mudtBUMON(0).mintHINKUBN
                    txt品番区分1.Text = Format(lngCd区分1, "#0")
                    ' Example: if the department's HINKUBN is 4 and this box holds 12, txt品番区分1
                    ' shows "4" and the name is looked up with (4, 12).
                    strHinkubun = fncGetSName(lngCd区分1, lngCd)
                    If strHinkubun = vbNullString Then  '取得できない場合nullが返ってくる
                        lbl品番区分名２.Text = "品番区分未登録"
                        mblnChk_Cancel = True
                        txt品番区分2.Focus()
                        mblnERR_On = True
                    Else
                        lbl品番区分名２.Text = strHinkubun.Trim
                    End If
                Else
                    ' If the department record cannot be read, this field fails as well: a message
                    ' is fetched, focus returns here and mblnERR_On is set.
                    gobjCommDB.FncGET_MSG(105, 61)


                    mblnChk_Cancel = True
                    txt品番区分2.Focus()
                    mblnERR_On = True

                End If
            End If
        End If

        mblnEnd = True '強制終了
        mblnChk_Cancel = False

    End Sub
#End Region

#End Region

#Region "共通処理文"

#Region "消費税計算"
    ''' <summary>
    ''' Fills the tax-exclusive price only while that field reads 0 or is empty, so a price the user
    ''' typed is never overwritten. Commas are stripped from the prices, and commas and the percent
    ''' sign from the rate label; "1,080" gives 1080 and "10%" gives 10.
    ''' </summary>
    Private Sub txt税込売単価1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt税込売単価1.LostFocus
        Dim objDotnetTax As New cls共通.mclsTAX
        Dim 税込売単価1 As Decimal
        Dim 税抜売単価1 As Decimal
        Dim 消費税 As Decimal

        税込売単価1 = Val(Replace(txt税込売単価1.Text, ",", ""))
        消費税 = lbl税率1_1_売価.Text.Replace(",", "").Replace("%", "")
        If Val(Replace(txt税抜売単価1.Text, ",", "")) = 0 Then
            ' Tax division 2 copies the included price unchanged as the exclusive price. CInt
            ' needs the division box to hold a number; empty text raises an exception here.
            If CInt(txt税区分売上.Text) = 2 Then
                txt税抜売単価1.Text = txt税込売単価1.Text
            Else
                '消費税算出
                税抜売単価1 = objDotnetTax.GetPriceWithoutTax(CDec(税込売単価1), CDec(消費税), 0, gintHasuu)
                ' GetPriceWithoutTax receives the included price, the label rate, 0 and the
                ' rounding setting gintHasuu; the result is shown with thousands separators, e.g.
                ' 1234 as "1,234".
                txt税抜売単価1.Text = Format(税抜売単価1, "#,##0")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same fill rule for the _0 price, but through the shared gobjTax object and the rate already
    ''' held in gdecTax rather than a label. The input, rate, rounding type and digit count must all
    ''' be set before subTAXOut, which leaves its result in mdecTAXOutData.
    ''' </summary>
    Private Sub txt税込売単価1_0_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt税込売単価1_0.LostFocus
        '消費税算出
        gobjTax.mdecTAXInData = CDec(Val(Replace(txt税込売単価1_0.Text, ",", "")))
        If Val(Replace(txt税抜売単価1_0.Text, ",", "")) = 0 Then
            If CInt(txt税区分売上.Text) = 2 Then
                txt税抜売単価1_0.Text = txt税込売単価1_0.Text
            Else
                gobjTax.mintTAX = gdecTax     '前に算出した消費税率
                gobjTax.mintInType = gintHasuu
                gobjTax.mintInKeta = 0
                gobjTax.subTAXOut()
                txt税抜売単価1_0.Text = Format(gobjTax.mdecTAXOutData, "#,##0")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same fill rule for the _2 price, reading its rate from lbl税率1_2_売価 and computing with
    ''' GetPriceWithoutTax as the first price does.
    ''' </summary>
    Private Sub txt税込売単価1_2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt税込売単価1_2.LostFocus
        Dim objDotnetTax As New cls共通.mclsTAX
        Dim 税込売単価1 As Decimal
        Dim 税抜売単価1 As Decimal
        Dim 消費税 As Decimal

        税込売単価1 = Val(Replace(txt税込売単価1_2.Text, ",", ""))
        消費税 = lbl税率1_2_売価.Text.Replace(",", "").Replace("%", "")
        If Val(Replace(txt税抜売単価1_2.Text, ",", "")) = 0 Then
            If CInt(txt税区分売上.Text) = 2 Then
                txt税抜売単価1_2.Text = txt税込売単価1_2.Text
            Else
                '消費税算出
                gobjTax.mintTAX = gdecTax     '前に算出した消費税率
                If CInt(txt税区分売上.Text) = 2 Then
                    txt税抜売単価1.Text = txt税込売単価1.Text
                Else
                    税抜売単価1 = objDotnetTax.GetPriceWithoutTax(CDec(税込売単価1), CDec(消費税), 0, gintHasuu)
                    ' The computed price goes into the _2 exclusive box with thousands separators.
                    txt税抜売単価1_2.Text = Format(税抜売単価1, "#,##0")
                End If

            End If

        End If

    End Sub

#End Region


#End Region

End Class
