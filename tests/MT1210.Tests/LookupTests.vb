''' <summary>
''' Tests of lookups on the main screen, each opening the form through the harness and asserting on
''' its members afterwards. A picker, password dialog or message box is modal and blocks the key
''' press or field exit that opens it. So each test queues a WhenShown handler first, and that
''' handler picks, answers or closes the dialog so the call can return. Handlers are polled by a
''' timer that stops after its first match, so each runs once. Nested handlers are queued from
''' inside an earlier one when a later dialog must not be caught too soon.
''' </summary>
Public Class LookupTests

    <Fact>
    Public Sub Staff_change_picks_staff_asks_password_and_shows_the_new_staff()
        Dim frm As MT1210.frmMT1210 = OpenScreen()
        Try
            ' The picker opens first and the password dialog after it, so both handlers wait at
            ' once. Each timer only matches its own form type.
            WhenShown(Function(f) TypeOf f Is frmMASTER_GET.mfrmMASTER_GET, Sub(f) PickRow(f, "2"))
            WhenShown(Function(f) TypeOf f Is cls共通.mFrmPassWord, Sub(f) Answer(f, "1234"))
            ' Slot 13 is the first key of the Shift bank, which starts the staff change.
            frm.CntFP.cntFkey_Down_Chk(13)
            Pump()
            ' Index 8 must now hold the picked code and index 9 that staff's name from the
            ' database.
            Assert.Equal("2", frm.CntHP.mcntHP_NAME(8))
            Assert.Equal("佐藤　花子", frm.CntHP.mcntHP_NAME(9))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Wrong_password_is_refused_with_the_message_and_the_staff_stays()
        Dim frm As MT1210.frmMT1210 = OpenScreen()
        Dim strMsg As String = Nothing
        Try
            ' After the wrong password a message box appears and the picker is offered again. Its
            ' handler is queued only once the pick is made, so no earlier box is caught.
            WhenShown(Function(f) TypeOf f Is frmMASTER_GET.mfrmMASTER_GET,
                      Sub(f)
                          PickRow(f, "2")
                          WhenShown(Function(g) IsMessageBox(g), Sub(g)
                                                                     strMsg = MessageText(g)
                                                                     g.Close()
                                                                     ' The reopened picker is closed without a pick so
                                                                     ' the F13 call can return.
                                                                     WhenShown(Function(h) TypeOf h Is frmMASTER_GET.mfrmMASTER_GET, Sub(h) h.Close())
                                                                 End Sub)
                      End Sub)
            WhenShown(Function(f) TypeOf f Is cls共通.mFrmPassWord, Sub(f) Answer(f, "1"))
            frm.CntFP.cntFkey_Down_Chk(13)
            Pump()
            Assert.Contains("パスワード", strMsg)
            ' Index 9 still holds the staff loaded at start, so the refused change left nothing
            ' behind.
            Assert.Equal("山田　太郎", frm.CntHP.mcntHP_NAME(9))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Store_code_shows_its_name_and_an_unknown_one_keeps_the_focus()
        Dim frm As MT1210.frmMT1210 = OpenScreen()
        Try
            Dim txt As Control = Member(Of Control)(frm, "_txt店舗")
            ' Code 9 has no store. The label shows "9 は未登録です" and the leave check keeps the focus
            ' in the field.
            Enter(frm, "txt店舗", "9")
            Assert.Equal("9 は未登録です", Member(Of Control)(frm, "_lbl店舗名").Text)
            Assert.True(txt.Focused)
            Enter(frm, "txt店舗", "2")
            Assert.Equal("駅前店", Member(Of Control)(frm, "_lbl店舗名").Text)
            ' Once a valid store is accepted the store box turns read-only.
            Assert.True(CType(txt, TextBox).ReadOnly)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Department_code_shows_its_name_and_Home_offers_the_department_picker()
        ' Department entry needs a product in new mode, which NewProduct sets up with store 1, F6
        ' and an unregistered code.
        Dim frm As MT1210.frmMT1210 = NewProduct("4901234567993")
        Try
            Enter(frm, "txt部門", "3")
            Assert.Equal("衣料", Member(Of Control)(frm, "_lbl部門名").Text)
            ' Enter moved the focus on, so it is put back before Home, which the form handles in
            ' its KeyDown.
            FocusField(frm, "txt部門")
            WhenShown(Function(f) TypeOf f Is frmMASTER_GET.mfrmMASTER_GET, Sub(f) PickRow(f, "2"))
            Press(frm, Keys.Home)
            Assert.Equal("2", Member(Of Control)(frm, "_txt部門").Text.Trim())
            Assert.Equal("雑貨", Member(Of Control)(frm, "_lbl部門名").Text)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub F10_selects_copy_target_stores_and_the_screen_counts_them()
        Dim frm As MT1210.frmMT1210 = OpenScreen()
        Try
            WhenShown(Function(f) TypeOf f Is Frm店舗選択.mFrm店舗選択,
                      Sub(f)
                          For Each itm As ListViewItem In Find(Of ListView)(f).Items
                              ' Every listed store except code 1 is checked. The label's count of
                              ' 2 then shows the data lists two other stores.
                              itm.Checked = (itm.Text <> "1")
                          Next
                          CType(f.AcceptButton, Button).PerformClick()
                      End Sub)
            frm.CntFP.cntFkey_Down_Chk(10)
            Pump()
            Assert.Equal("対象は設定店舗＋ 2 店舗です。", Member(Of Control)(frm, "_lblCopyTenpo").Text)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Start_with_an_unregistered_staff_code_offers_the_staff_picker()
        ' FreshData caches the untouched settings text on its first call, before the rewrite below
        ' changes it.
        FreshData()
        Dim strFile As String = IO.Path.Combine(OutDir, "INI", "初期設定.xml")
        ' The replace only works if the exact tag text is present. If it is not, the file is
        ' unchanged, no picker shows and blnOffered stays False.
        IO.File.WriteAllText(strFile, IO.File.ReadAllText(strFile).Replace("<Xml担当者>1</Xml担当者>", "<Xml担当者>9</Xml担当者>"))
        Dim blnOffered As Boolean
        ' The picker appears while the screen starts, so the handler must wait before OpenScreen.
        ' That call uses blnFresh False so the edited settings survive.
        WhenShown(Function(f) TypeOf f Is frmMASTER_GET.mfrmMASTER_GET, Sub(f)
                                                                            blnOffered = True
                                                                            PickRow(f, "3")
                                                                        End Sub)
        Dim frm As MT1210.frmMT1210 = OpenScreen(blnFresh:=False)
        Try
            Assert.True(blnOffered)
            Assert.Equal("3", frm.CntHP.mcntHP_NAME(8))
            Assert.Equal("鈴木　一郎", frm.CntHP.mcntHP_NAME(9))
        Finally
            frm.Dispose()
            ' Restores the cached settings so staff code 9 does not reach later tests.
            FreshData()
        End Try
    End Sub

End Class
