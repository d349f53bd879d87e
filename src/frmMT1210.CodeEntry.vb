' Handles the lookup keys and the input checks for the product entry form. The Home key opens a
' picker dialog chosen from the item table entry for the key's tag and writes the picked code
' back. The End key opens a department picker, or its parent list first when the department is 0.
' The LostFocus handlers for store, product and sub product check the typed code, and a product
' that is found fills the screen and locks the key fields. All of these share the flags
' mblnChk_Cancel, mblnERR_On and mblnEnd. Each step sets mblnChk_Cancel to True before it moves
' focus, so the LostFocus checks are skipped while the code itself is changing focus.
Option Strict Off
Option Explicit On
Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows a lookup dialog for the field behind intTag, then copies the chosen code into the
    ''' field and advances focus. Cancelling the dialog leaves the fields unchanged.
    ''' </summary>
    Private Sub subHome_Key_Down(ByVal intTag As Integer)
        '----------------------------------------------------------------------------------------------------
        '   機能：ＨＯＭＥキーが押されたときに使用します
        '----------------------------------------------------------------------------------------------------
        Dim intMasterNo As Integer

        ' mintHome is the number of the master to browse: 10 opens the product picker and every
        ' other value opens the shared master picker.
        intMasterNo = mudt項目Data(intTag).mintHome

        ' Lookups are turned off while the tabセット物 tab is showing.
        If Tab商品.SelectedTab.Name = "tabセット物" Then Exit Sub

        If intMasterNo = 10 Then

            Dim fsssyohn As New frmSYOHN_SELECT.mFrmSYOHN_SELECT
            With fsssyohn
                .mintInKaisya = gintIni会社
                mbln有効(0) = True
                .CommDB = gobjCommDB
                ' Set before the dialog takes focus so the LostFocus checks on this form are
                ' skipped and do not report errors while the picker is open.
                mblnChk_Cancel = True

                .mblnMultiSelect = False
                ' Val returns 0 for empty or non-numeric text, so a blank store field arrives here
                ' as 0.
                .mintInTENPO = Val(txt店舗.Text)
                ' When gintSyohnTenpoLock is 1 the picker is locked to the store and shows its
                ' list at once. Otherwise a store of 0 gives a prompt, 99999 as the store, and an
                ' empty first screen.
                If gintSyohnTenpoLock = 1 Then
                    .mintSyohnTenpoLock = gintSyohnTenpoLock
                    .mbln初期表示 = True
                Else
                    If .mintInTENPO = 0 Then
                        MsgBox("店舗を指定してください。")
                        .mintInTENPO = 99999
                        .mbln初期表示 = False
                    Else
                        .mbln初期表示 = True
                    End If
                End If
                ' The dialog is modal, so the code below runs only after the user closes it.
                .ShowDialog()

                If .mblnOutFlag = True Then
                    '19990819 byお客様 追加 --start--
                    If .mintInTENPO = 99999 Then
                        ' The store is still 99999 only when no store was typed. The store of the
                        ' first chosen row then fills the store field and its name, and focus
                        ' moves on as if Enter were pressed.
                        txt店舗.Text = Format$(.mudtOutSYOHN(0).intTENPO, "#0")
                        lbl店舗名.Text = .mudtOutSYOHN(0).strTenpo
                        Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True) '//EnterKeyで動作をエミュレート
                    End If
                    '19990819 byお客様 追加 ---end---
                    txt商品.Text = Format$(.mudtOutSYOHN(0).lngCD, "#############0")
                    Call Tab商品.Focus()
                    Call txt商品.Focus()
                    ' Runs the product check directly instead of waiting for focus to leave. It
                    ' only checks when mblnChk_Cancel is False at this point.
                    Call Subtxt商品_Lost() '19990823 byお客様 追加
                    ' With evaluates its target once, so clearing the variable does not stop the
                    ' .Dispose call below from reaching the same dialog.
                    fsssyohn = Nothing
                End If
                .Dispose()

            End With

        Else
            ' Shared picker for every master other than 10. Its connection, sort settings and up
            ' to two range conditions are filled in before it is shown.
            Dim objFrmMASTER_GET As frmMASTER_GET.mfrmMASTER_GET
            objFrmMASTER_GET = New frmMASTER_GET.mfrmMASTER_GET
            With objFrmMASTER_GET
                .mobjCmn = gobjCommDB
                .mcnnMate = gobjCommDB.mcnnMate
                If (CInt(Replace(objFrmMASTER_GET.ProductVersion, ".", "")) >= 2000) Then
                    .intDispSort_03 = gintDispSort_03 '一般1 譜面
                    .intDispSort_07 = gintDispSort_07 '一般2 商品群
                    .intDispSort_06 = gintDispSort_06 '一般SS 店舗グループ
                    .intDispSort_05 = gintDispSort_05 '酒くら 課税区分
                    .intDispSort_08 = gintDispSort_08 '酒くら メーカー名
                    .intDispSort_09 = gintDispSort_09 '酒くら 原価法
                    .intDispSort_14 = gintDispSort_14
                    .intDispSort_22 = gintDispSort_22
                    .intDispSort_23 = gintDispSort_23
                    .intDispSort_1308 = gintDispSort_1308
                    .intDispSort_1306 = gintDispSort_1306
                    .intDispSort_1303 = gintDispSort_1303
                    .intDispSort_10 = gintDispSort_10
                    .intDispSort_04 = gintDispSort_04
                End If
                ' Both conditions are reset first, so only the cases below turn one on.
                .mblnInCond1_Flag = False
                .mstrInCond1_Name = ""
                .mlngInCond1_From = 0
                .mlngInCond1_To = 0
                .mblnInCond2_Flag = False
                .mstrInCond2_Name = ""
                .mlngInCond2_From = 0
                .mlngInCond2_To = 0

                .mintInMaster = intMasterNo
                .mintInKaisya = gintIni会社
                mblnChk_Cancel = True

                ' Master 5 switches condition 1 on with the range 0 to 9999. Master 18 only names
                ' it and sets the range to the current store, but leaves the flag False.
                Select Case .mintInMaster
                    Case 5
                        .mblnInCond1_Flag = True
                        .mstrInCond1_Name = "分類:"
                        .mlngInCond1_From = 0
                        .mlngInCond1_To = 9999
                    Case 18
                        .mstrInCond1_Name = "ﾐｯｸｽﾏｯﾁ:"
                        .mlngInCond1_From = CInt(Val(txt店舗.Text))
                        .mlngInCond1_To = CInt(Val(txt店舗.Text))
                End Select

                ' The focused field picks the sub-list and the allowed code range. These settings
                ' overwrite any condition 1 text set by the master number above.
                Select Case Me.ActiveControl.Name
                    Case "txt酒級"
                        .mintInMasterSub = 21 '酒級　用
                        .mstrInCond1_Name = "酒級:"
                        .mlngInCond1_From = 0
                        .mlngInCond1_To = 99
                    Case "txt単位"
                        .mintInMasterSub = 18 '単位　用
                        .mstrInCond1_Name = "単位:"
                        .mlngInCond1_From = 0
                        .mlngInCond1_To = 99
                    Case "txtカラー番号"
                        .mintInMasterSub = 8 'カラー番号　用
                        .mstrInCond1_Name = "カラー番号:"
                        .mlngInCond1_From = 0
                        .mlngInCond1_To = 9999
                    Case "txtサイズ番号"
                        .mintInMasterSub = 6 'サイズ番号　用
                        .mstrInCond1_Name = "サイズ番号:"
                        .mlngInCond1_From = 0
                        .mlngInCond1_To = 9999
                    Case "txt季節番号"
                        .mintInMasterSub = 3 '季節番号　用
                        .mstrInCond1_Name = "季節番号:"
                        .mlngInCond1_From = 0
                        .mlngInCond1_To = 99
                    Case "txt品番区分1"
                        .mintInMasterSub = 99
                        .mstrInCond1_Name = "品番区分１:"
                        .mlngInCond1_From = 0
                        .mlngInCond1_To = 999
                    Case "txt品番区分2"
                        ' For txt品番区分2 the sub-list comes from the department record, so the
                        ' department code in txt部門 is looked up first.
                        gobjBumon.mudtBUMON = New clsBUMON.mclsBUMON.Data(0) {}
                        gobjBumon.mudtBUMON(0).mintKAISYA = gintIni会社
                        gobjBumon.mudtBUMON(0).mintCD = CInt(Val(txt部門.Text))
                        If gobjBumon.fnc部門_get() = True Then
                            .mintInMasterSub = gobjBumon.mudtBUMON(0).mintHINKUBN
                            .mstrInCond1_Name = "品番区分:"
                            .mlngInCond1_From = 0
                            .mlngInCond1_To = 9999
                        Else
                            '部門コード入力エラー
                            Call gobjCommDB.FncGET_MSG(105, 61)
                            ' If the department is not found, a message from the message table is
                            ' shown and the lookup ends without opening the dialog.
                            MsgBox(gobjCommDB.mstrMsg_1 & gobjCommDB.mstrMsg_2, MsgBoxStyle.OkOnly, "エラー")
                            Exit Sub
                        End If
                End Select

                '時間短縮のため追加処理
                If .mblnInCond1_Flag = True Then
                    ' The dialog is made taller when condition rows are in use: 500 for one
                    ' condition, 525 for two.
                    .Height = 500
                    If .mblnInCond2_Flag = True Then
                        .Height = 525
                    End If
                End If
                ' Refresh repaints this form once the modal dialog has closed over it.
                .ShowDialog()
                Me.Refresh()

                If .mblnOutFlag = True Then
                    ' The picked code is written back according to the master number. Most cases
                    ' then call SelectNextControl, which moves focus the same way the Enter key
                    ' does.
                    Select Case .mintInMaster
                        Case 3
                            txt店舗.Text = Format$(.mlngOutCD, "#0")
                            lbl店舗名.Text = Me.fncGetTenpoName(CInt(.mlngOutCD))
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True) '//EnterKeyで動作をエミュレート
                        Case 5
                            txt部門.Text = Format$(.mlngOutCD, "###0")
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True) '//EnterKeyで動作をエミュレート
                        Case 8
                            Select Case Me.ActiveControl.Name
                                Case "txt仕入先1"
                                    txt仕入先1.Text = Format$(.mlngOutCD, "#####0")
                                    txt仕入先名1.Text = Me.fncGetSiireName(CInt(.mlngOutCD))
                                Case "txt仕入先2"
                                    txt仕入先2.Text = Format$(.mlngOutCD, "#####0")
                                    txt仕入先名2.Text = Me.fncGetSiireName(CInt(.mlngOutCD))
                                Case "txt仕入先3"
                                    txt仕入先3.Text = Format$(.mlngOutCD, "#####0")
                                    txt仕入先名3.Text = Me.fncGetSiireName(CInt(.mlngOutCD))
                            End Select
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True) '//EnterKeyで動作をエミュレート
                        Case 9
                            txtメーカー.Text = Format$(.mlngOutCD, "###0")
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True) '//EnterKeyで動作をエミュレート
                        ' For a product code the focus goes to CntFP, not to the next control.
                        Case 10
                            txt商品.Text = Format$(.mlngOutCD, "#############0")
                            Call CntFP.Focus()
                        Case 13
                            ' Master 13 sends the code to the field that matches the sub-list set
                            ' above. Sub-list 10 writes nothing.
                            Select Case objFrmMASTER_GET.mintInMasterSub
                                Case 18
                                    txt単位.Text = Format$(.mlngOutCD, "#0")
                                Case 21
                                    txt酒級.Text = Format$(.mlngOutCD, "#0")
                                Case 8
                                    txtカラー番号.Text = Format$(.mlngOutCD, "#0")
                                Case 6
                                    txtサイズ番号.Text = Format$(.mlngOutCD, "#0")
                                Case 3
                                    txt季節番号.Text = Format$(.mlngOutCD, "#0")
                                Case 10
                                Case Else
                                    ' Other sub-lists are told apart by the focused field. For
                                    ' txt品番区分2, field 1 gets the sub-list number read from the
                                    ' department and field 2 gets the picked code.
                                    If Me.ActiveControl.Name = "txt品番区分1" Then
                                        txt品番区分1.Text = Format$(.mlngOutCD, "#0")
                                    ElseIf Me.ActiveControl.Name = "txt品番区分2" Then
                                        txt品番区分1.Text = Format$(.mintInMasterSub, "#0")
                                        txt品番区分2.Text = Format$(.mlngOutCD, "#0")
                                    End If
                            End Select

                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True) '//EnterKeyで動作をエミュレート
                        Case 14
                            ' Outside txt担当者 a picked code is stored in cntHP.mcntHP_NAME(8). The
                            ' checks are turned back on, the staff member is loaded, the screen is
                            ' filled and the function keys are refreshed, and then focus is sent
                            ' to txt部門.
                            If Me.ActiveControl.Name = "txt担当者" Then
                                txt担当者.Text = Format$(.mlngOutCD, "####0")
                                Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True) '//EnterKeyで動作をエミュレート
                            Else
                                cntHP.mcntHP_NAME(8) = Format$(.mlngOutCD, "####0")
                                mblnChk_Cancel = False
                                Call Me.subTANTO_Get(True)
                                Call sub画面項目セット処理()
                                Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True) '//EnterKeyで動作をエミュレート
                                Call Me.subFkey_Function() '//ファンクションキーを入力に応じて制御する
                                Call txt部門.Focus() '//部門にフォーカス設定
                            End If
                        Case 18
                            txtミックスマッチ.Text = Format$(.mlngOutCD, "##0")
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True) '//EnterKeyで動作をエミュレート
                        Case 23
                            txtクラス.Text = Format$(.mlngOutCD, "###0")
                            lblクラス名.Text = Me.fncGetClassName(CInt(.mlngOutCD))
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True) '//EnterKeyで動作をエミュレート
                        Case Else
                            '無し
                    End Select

                Else
                    ' On cancel, only tag 0 refreshes the function keys.
                    If intTag = 0 Then
                        Call Me.subFkey_Function() '//ファンクションキーを入力に応じて制御する
                    End If
                End If
            End With
            objFrmMASTER_GET = Nothing

        End If

    End Sub
    ''' <summary>
    ''' Handles the End key, but only for items whose mintHome is 5. It opens the picker filtered to
    ''' the department already typed.
    ''' </summary>
    Private Sub SubEnd_Key_Down(ByVal intTag As Integer)
        '----------------------------------------------------------------------------------------------------
        '   機能：ＥＮＤキーが押されたときに使用します
        '----------------------------------------------------------------------------------------------------
        Dim intMasterNo As Integer

        intMasterNo = mudt項目Data(intTag).mintHome

        If intMasterNo = 5 Then '部門コード（End）
            Dim intCD As Integer
            ' An empty department is treated as 0, so the CInt below never sees an empty string.
            If txt部門.Text = vbNullString Then
                txt部門.Text = "0"
            End If
            intCD = CInt(txt部門.Text)
            Dim objFrmMASTER_GET As frmMASTER_GET.mfrmMASTER_GET
            objFrmMASTER_GET = New frmMASTER_GET.mfrmMASTER_GET
            With objFrmMASTER_GET
                .mobjCmn = gobjCommDB
                .mcnnMate = gobjCommDB.mcnnMate
                If (CInt(Replace(objFrmMASTER_GET.ProductVersion, ".", "")) >= 2000) Then
                    .intDispSort_03 = gintDispSort_03 '一般1 譜面
                    .intDispSort_07 = gintDispSort_07 '一般2 商品群
                    .intDispSort_06 = gintDispSort_06 '一般SS 店舗グループ
                    .intDispSort_05 = gintDispSort_05 '酒くら 課税区分
                    .intDispSort_08 = gintDispSort_08 '酒くら メーカー名
                    .intDispSort_09 = gintDispSort_09 '酒くら 原価法
                    .intDispSort_14 = gintDispSort_14
                    .intDispSort_22 = gintDispSort_22
                    .intDispSort_23 = gintDispSort_23
                    .intDispSort_1308 = gintDispSort_1308
                    .intDispSort_1306 = gintDispSort_1306
                    .intDispSort_1303 = gintDispSort_1303
                    .intDispSort_10 = gintDispSort_10
                    .intDispSort_04 = gintDispSort_04
                End If


                ' A department above 0 limits condition 1 to exactly that code; for example, 12
                ' gives the range 12 to 12 under the label 分類:.
                If intCD > 0 Then
                    .mblnInCond1_Flag = True
                    .mstrInCond1_Name = "分類:"
                    .mlngInCond1_From = intCD
                    .mlngInCond1_To = intCD
                    .Height = 500

                    .mblnInCond2_Flag = False
                    .mstrInCond2_Name = ""
                    .mlngInCond2_From = 0
                    .mlngInCond2_To = 0

                    .mintInMaster = intMasterNo
                    .mintInKaisya = gintIni会社
                    mblnChk_Cancel = True
                    .ShowDialog()

                    If .mblnOutFlag = True Then

                        txt部門.Text = Format$(.mlngOutCD, "###0")
                        Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True) '//EnterKeyで動作をエミュレート
                    End If
                Else
                    .mblnInCond1_Flag = False '項目１
                    .mstrInCond1_Name = ""
                    .mlngInCond1_From = 0
                    .mlngInCond1_To = 0

                    .mblnInCond2_Flag = False
                    .mstrInCond2_Name = ""
                    .mlngInCond2_From = 0
                    .mlngInCond2_To = 0

                    ' With no department, master 6 is browsed instead, with no conditions.
                    .mintInMaster = 6
                    .mintInKaisya = gintIni会社
                    mblnChk_Cancel = True

                    .ShowDialog()
                    Me.Refresh()

                    If .mblnOutFlag = True Then

                        txt部門.Text = Format$(.mlngOutCD, "###0")
                        ' The code picked from master 6 goes into txt部門, and the method calls
                        ' itself with tag 12. If that item's mintHome is 5 and the code is above
                        ' 0, the filtered picker opens next.
                        Call SubEnd_Key_Down(12)
                    End If
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Writes a last purchase record for the current product and store, and returns the result of
    ''' Fnc最終仕入書込み. It returns True without writing when the setting is off or nothing has changed.
    ''' </summary>
    Private Function FncLastSiire_Main(ByVal intTenpo As Integer) As Boolean
        '----------------------------------------------------------------------------------------------------
        '   機能：最終仕入単価の書き出し処理
        '   返送：ＯＫ（Ｔｒｕｅ）、ＮＧ（False)
        ' 　注意：発注単価変更の処理
        '----------------------------------------------------------------------------------------------------

        FncLastSiire_Main = True

        'ユーザーが変更した場合のみ
        If CInt(gobjCommDB.Xml初期設定.Xml最終仕入Set) = 1 Then
            ' The three values are compared with the copies saved in gdecDkin_Old, gdecDkins_old
            ' and gintSIIRE_Old. If all three match, nothing is written.
            If gdecDkin_Old = gobjSyohn.mudtSYOHN(0).mdecDKIN _
            And gdecDkins_old = gobjSyohn.mudtSYOHN(0).mdecDKINS _
            And gintSIIRE_Old = gobjSyohn.mudtSYOHN(0).mintSIIRE Then
                '変更無し
                Exit Function
            End If

            '最終仕入書き込み
            With gobjLastSiire
                .mintKAISYA = gintIni会社
                .mintTENPO = intTenpo
                .mlngJAN = gobjSyohn.mudtSYOHN(0).mlngCD
                ' The date is stored as an eight-digit yyyyMMdd number, which fits in an Integer.
                .mintLDATE = CInt(Format(Now, "yyyyMMdd"))
                .mintSIIRE = gobjSyohn.mudtSYOHN(0).mintSIIRE
                .mdecDKIN = gobjSyohn.mudtSYOHN(0).mdecDKIN
                .mdecDKINS = gobjSyohn.mudtSYOHN(0).mdecDKINS
                .mdecUKIN = gobjSyohn.mudtSYOHN(0).mdecUKIN
                .mdecUKINS = gobjSyohn.mudtSYOHN(0).mdecUKINS
                .mintTNMTNO = gintIni端末
                .mstrPGMID = gstrPGMID

                FncLastSiire_Main = .Fnc最終仕入書込み()
            End With
        End If
    End Function
    ''' <summary>
    ''' Checks the store code when the field loses focus. An empty or unknown store sends focus back
    ''' to the field; a known store makes the field read-only.
    ''' </summary>
    Private Sub txt店舗_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗.LostFocus
        Dim intCD As Integer

        mblnERR_On = False '//エラーは発生しない
        mconCONTROL = Me.ActiveControl '//アクティブコントロールの格納

        With txt店舗
            ' Checks run only when they have not been suppressed and the control itself reports no
            ' error in NnsErrValue.
            If mblnChk_Cancel = False And .NnsErrValue = False Then  '//入力チェック処理
                If txt店舗.Text = vbNullString Then
                    '//未入力の場合
                    mblnChk_Cancel = True '//MLMATE_CHECK_CANCELの設定を行う
                    txt店舗.Focus() '//フォーカス設定
                    Call txt店舗.SelectAll() '//該当項目の選択
                    mblnERR_On = True '//エラーが発生
                Else
                    ' Val ignores anything after the digits, so "12A" is looked up as 12.
                    intCD = CInt(Val(txt店舗.Text))
                    lbl店舗名.Text = Me.fncGetTenpoName(intCD)
                    ' An empty name means the store was not found. The label then shows the code
                    ' with a not-registered message, and the field is cleared so the store must be
                    ' typed again.
                    If lbl店舗名.Text = vbNullString Then
                        lbl店舗名.Text = Format$(intCD, "#0") & " は未登録です"
                        mblnChk_Cancel = True '//MLMATE_CHECK_CANCELの設定を行う
                        txt店舗.Text = ""
                        txt店舗.Focus() '//フォーカス設定
                        Call txt店舗.SelectAll() '//該当項目の選択
                        mblnERR_On = True '//エラーが発生
                    Else
                        '読み取り専用の設定
                        txt店舗.ReadOnly = True
                    End If
                End If
            End If
        End With

        ' Whatever the outcome, the check is marked finished and suppression is lifted for the
        ' next check.
        mblnEnd = True '//チェックオールエンド
        mblnChk_Cancel = False '//MLMATE_CHECK_CANCELの解除を行う
    End Sub
    ''' <summary>
    ''' Pressing End in the product field completes the code and then runs the product check at
    ''' once.
    ''' </summary>
    Private Sub txt商品_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt商品.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.End
                gobjJAN管理.mlngInJAN = CLng(Val(txt商品.Text))
                ' Codes below 9999999999999 are replaced by mlngOutJAN from fncＪＡＮ_Chk_Add. Larger
                ' values are only reformatted.
                If gobjJAN管理.mlngInJAN < 9999999999999 Then
                    gobjJAN管理.fncＪＡＮ_Chk_Add()
                    txt商品.Text = Format$(gobjJAN管理.mlngOutJAN, "#0")
                Else
                    txt商品.Text = Format$(gobjJAN管理.mlngInJAN, "#0")
                End If

                ' Calls the LostFocus handler directly, passing the KeyEventArgs as its EventArgs,
                ' so the check runs without focus leaving the field.
                Call txt商品_LostFocus(sender, e)

        End Select
    End Sub
    Private Sub txt商品_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt商品.LostFocus
        Call Subtxt商品_Lost()
    End Sub
    ''' <summary>
    ''' Checks the product code, loads the product for the store, and passes on to the found or
    ''' not-found handler.
    ''' </summary>
    Private Sub Subtxt商品_Lost()
        Dim lngCD As Long
        Dim intTENPO As Integer
        Dim blnRtn As Boolean

        mblnERR_On = False '//エラーは発生しない
        mconCONTROL = Me.ActiveControl '//アクティブコントロールの格納

        With txt商品
            ' An empty code keeps focus on the field and sets mblnERR_On without showing a
            ' message.
            If mblnChk_Cancel = False And .NnsErrValue = False Then  '//入力チェック処理
                If txt商品.Text = vbNullString Then
                    mblnChk_Cancel = True '//MLMATE_CHECK_CANCELの設定を行う
                    txt商品.Focus() '//フォーカス設定
                    mblnERR_On = True '//エラーが発生
                Else
                    intTENPO = CInt(Val(txt店舗.Text))
                    lngCD = CLng(Val(txt商品.Text))
                    gobjJAN管理.mlngInJAN = lngCD
                    ' A code that fails fncＪＡＮ_Chk shows message 34, clears the field and selects
                    ' it, and returns before any product lookup.
                    blnRtn = gobjJAN管理.fncＪＡＮ_Chk()
                    If blnRtn = False Then
                        Call gobjCommDB.FncGET_MSG(34, 0)
                        mblnChk_Cancel = True
                        MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "エラー")
                        txt商品.Text = ""
                        txt商品.Focus() '//フォーカス設定
                        Call txt商品.SelectAll() '//該当項目の選択
                        mblnERR_On = True '//エラーが発生
                        mblnChk_Cancel = True
                        mblnEnd = True '//チェックオールエンド
                        Exit Sub
                    End If
                    mblnChk_Cancel = False
                    ' A fresh one-row array holds the lookup key; fnc商品_get reads it and fills the
                    ' row.
                    gobjSyohn.mudtSYOHN = New clsSYOHN.mclsSYOHN.Data(0) {}

                    With gobjSyohn
                        .mudtSYOHN(0).mintKAISYA = gintIni会社
                        .mudtSYOHN(0).mintTENPO = intTENPO
                        .mudtSYOHN(0).mlngCD = lngCD
                        blnRtn = gobjSyohn.fnc商品_get()
                        ' The row is saved in gmudtOldSyohn before the result is tested, so the
                        ' saved copy is taken whether or not the product was found.
                        gmudtOldSyohn = gobjSyohn.mudtSYOHN(0)
                        If blnRtn = True Then
                            Call sub商品読込_OK(lngCD)
                        Else
                            Call sub商品読込_NG(lngCD)
                        End If
                    End With
                End If
            End If
        End With

        mblnEnd = True '//チェックオールエンド
        mblnChk_Cancel = False
    End Sub
    ''' <summary>
    ''' Checks the sub product code. An empty field or 0 means no sub product, and any other code
    ''' must pass fncＪＡＮ_Chk. The product itself is not loaded here.
    ''' </summary>
    Private Sub txtサブ商品_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtサブ商品.LostFocus
        Dim lngCD As Long
        Dim intTENPO As Integer
        Dim blnRtn As Boolean

        mblnERR_On = False '//エラーは発生しない
        mconCONTROL = Me.ActiveControl '//アクティブコントロールの格納

        With txtサブ商品
            If mblnChk_Cancel = False And .NnsErrValue = False Then  '//入力チェック処理
                ' An empty field is set to "0" so the field always holds a number.
                If txtサブ商品.Text = vbNullString Or txtサブ商品.Text = "0" Then
                    txtサブ商品.Text = "0"
                Else
                    intTENPO = CInt(Val(txt店舗.Text))
                    lngCD = CLng(Val(txtサブ商品.Text))
                    gobjJAN管理.mlngInJAN = lngCD
                    blnRtn = gobjJAN管理.fncＪＡＮ_Chk()
                    If blnRtn = False Then
                        Call gobjCommDB.FncGET_MSG(34, 0)
                        mblnChk_Cancel = True
                        MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "エラー")
                        mblnChk_Cancel = True
                        txtサブ商品.Focus() '//フォーカス設定
                        Call txtサブ商品.SelectAll() '//該当項目の選択
                        mblnERR_On = True '//エラーが発生
                        ' Unlike the product check, a bad sub product lifts suppression before
                        ' returning.
                        mblnChk_Cancel = False
                        mblnEnd = True '//チェックオールエンド
                        Exit Sub
                    End If
                End If
            End If
        End With

        mblnEnd = True '//チェックオールエンド
        mblnChk_Cancel = False
    End Sub
    ''' <summary>
    ''' Shows a product that was found and applies the processing mode. When the code is accepted,
    ''' it also sets the function keys and locks the store and product fields.
    ''' </summary>
    Private Sub sub商品読込_OK(ByVal lngCd As Long)
        txt商品名.Text = gobjSyohn.mudtSYOHN(0).mstrNM

        Call sub商品内容表示()

        ' Mode 0 becomes 2 once a product is found. In mode 1 a found product is rejected: a
        ' message shows the code, the field is cleared, and the method returns before the function
        ' keys or fields are changed.
        Select Case mint処理区分
            Case 0
                mint処理区分 = 2
            Case 1
                Call gobjCommDB.FncGET_MSG(110, 85)
                mblnChk_Cancel = True
                MsgBox(gobjCommDB.mstrMsg_1 & Format(gobjSyohn.mudtSYOHN(0).mlngCD, " #############0 ") & gobjCommDB.mstrMsg_2, MsgBoxStyle.OkOnly, "注意")
                txt商品.Text = Nothing  '削除
                mblnChk_Cancel = True
                txt商品.Focus() '//フォーカス設定
                mblnERR_On = True '//エラーが発生
                Exit Sub
        End Select

        Call sub処理区分画面設定()

        ' Fkey holds the enabled state for each function key, and subFkey_Function applies the
        ' array. Key 4 follows whether chkUseLabel is visible.
        Fkey(1) = False
        Fkey(3) = True
        Fkey(4) = chkUseLabel.Visible
        Fkey(5) = False
        Fkey(6) = False
        Fkey(7) = True
        Fkey(8) = True
        Fkey(9) = False
        Fkey(11) = False
        Fkey(12) = True
        ' Key 18 is enabled only in mode 2.
        If mint処理区分 = 2 Then
            '参照時のみ
            Fkey(18) = True
        End If
        Fkey(13) = False
        Fkey(17) = False
        ' Keys 19 and 20 end up disabled whichever branch runs.
        If mint処理区分 = 2 And gintIniMATE <> 2 Then
            '2005/01/09 20050324 本番変更 START
            Fkey(19) = False
            Fkey(20) = False
            '2005/01/09 20050324 本番変更 END
        Else
            Fkey(19) = False
            Fkey(20) = False
        End If

        Call Me.subFkey_Function()
        CntFP.mcntFPstrMsg = ""
        ' Clears the message on CntFP and redraws it in the OP_NEW state.
        Call CntFP.cntsubFP_Disp(switch_Renamed.OP_NEW)

        '商品コード、店舗コードは変えない
        mblnChk_Cancel = True
        ' Disabling the focused control moves focus, which would fire its LostFocus check.
        ' Suppression is therefore set again before each focus change.
        txt店舗.Enabled = False
        mblnChk_Cancel = True
        txt商品.Enabled = False
        txt商品.SelectionLength = 0

        Tab商品.Enabled = True
        ' The tabs are enabled and the first tab is selected, so the focus calls below can reach
        ' its fields.
        Tab商品.SelectedIndex = 0
        mblnChk_Cancel = True
        Call Tab商品.Focus()
        '最初は　サブ商品　から
        mblnChk_Cancel = True
        ' Entry starts at the sub product field, and suppression is still on as focus arrives
        ' there.
        Call txtサブ商品.Focus()
    End Sub

End Class
