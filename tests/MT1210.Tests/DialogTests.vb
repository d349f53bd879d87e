''' <summary>
''' Exercises the screen MT1210.frmMT1210 through the picker, history and list dialogs it opens.
''' Each test builds the screen (OpenScreen, ChangeMode or NewProduct) and registers with WhenShown
''' what to do once a given dialog appears. It then sends the key or press that leads to that
''' dialog, so the handler must be in place before that call. The handlers copy list columns into
''' locals with Rows and close the dialog with PickCode or a button. The assertions after the key
''' call check both those locals and the screen's fields. Every test disposes the screen in Finally,
''' so this also happens when an assertion fails.
''' </summary>
Public Class DialogTests

    ''' <summary>
    ''' Product codes as 13-digit text, compared directly with list cells and field texts; NewCode
    ''' is the code given to NewProduct in the two copy tests.
    ''' </summary>
    Private Const Pen As String = "4901234567900"
    Private Const Shirt As String = "4901234567924"
    Private Const NewCode As String = "4901234567993"

    ''' <summary>In a list dialog, selects the row holding strCode in any column and presses OK.</summary>
    Private Shared Sub PickCode(ByVal f As Form, ByVal strCode As String)
        For Each itm As ListViewItem In Find(Of ListView)(f).Items
            ' The assignment also clears every row that does not match, so the first row that
            ' Sub一覧終了 selected does not stay chosen; if no cell matches, nothing is selected and
            ' the OK handlers of the shown pickers do nothing, leaving the dialog open.
            itm.Selected = itm.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Any(Function(s) s.Text = strCode)
        Next
        ' AcceptButton is btnOK both in 一覧画面 and in mFrm商品変更履歴, so this runs the same handler as a
        ' click on OK.
        CType(f.AcceptButton, Button).PerformClick()
    End Sub

    Private Shared Function Rows(ByVal f As Form, ByVal intCol As Integer) As String()
        ' Gives the texts of column intCol for each list row in display order; a row with fewer
        ' sub-items than intCol + 1 throws.
        Return Find(Of ListView)(f).Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(intCol).Text).ToArray()
    End Function

    Private Shared Function Mode(ByVal frm As Form) As String
        ' Text of the screen's processing-mode label, read through Member; tests compare it before
        ' and after a dialog to show the mode was kept.
        Return Member(Of Control)(frm, "_lbl処理区分").Text
    End Function

    Private Shared Function ChangeMode() As MT1210.frmMT1210
        ' The tests that start here expect the mode label to hold 変更 after store 1 and key 7.
        Dim frm As MT1210.frmMT1210 = OpenScreen()
        Enter(frm, "txt店舗", "1")
        Key(frm, 7)
        Return frm
    End Function

    <Fact>
    Public Sub F11_search_lists_the_stores_products_narrowed_by_the_text_and_OK_loads_in_change_mode()
        Dim frm As MT1210.frmMT1210 = ChangeMode()
        Dim strList() As String = Nothing
        Try
            Dim strMode As String = Mode(frm)
            FocusField(frm, "txt商品")
            WhenShown(Function(f) TypeOf f Is frmSYOHN_SELECT.mFrmSYOHN_SELECT,
                      Sub(f)
                          ' Setting Text raises TextChanged, which reruns subList with this filter
                          ' before the rows are read; rows come in S.CD then S.TENPO order, so
                          ' 1:4901234567894 is listed before 1:4901234567948.
                          Find(Of TextBox)(f).Text = "緑茶"
                          strList = Rows(f, 0).Zip(Rows(f, 1), Function(t, c) t & ":" & c).ToArray()
                          PickCode(f, "4901234567894")
                      End Sub)
            Key(frm, 11)
            Assert.Equal({"1:4901234567894", "1:4901234567948"}, strList)
            Assert.Equal("4901234567894", Field(frm, "txt商品"))
            Assert.Equal("緑茶　５００ｍｌ", Field(frm, "txt商品名"))
            ' The mode label must read the same as before the search and still hold 変更.
            Assert.Equal(strMode, Mode(frm))
            Assert.Contains("変更", Mode(frm))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Search_without_a_store_asks_for_one_lists_all_stores_and_takes_the_chosen_store()
        Dim frm As MT1210.frmMT1210 = OpenScreen()
        Dim strMsg As String = Nothing
        Try
            ' Both handlers are registered before the single key press; the message is stored and
            ' closed, and the asserts expect its text and, from the row picked in the second
            ' dialog, store 2 with its name.
            WhenShown(AddressOf IsMessageBox, Sub(f)
                                                  strMsg = MessageText(f)
                                                  f.Close()
                                              End Sub)
            WhenShown(Function(f) TypeOf f Is frmSYOHN_SELECT.mFrmSYOHN_SELECT,
                      Sub(f)
                          Find(Of TextBox)(f).Text = "ボール"
                          PickRow(f, "2")
                      End Sub)
            Key(frm, 11)
            Assert.Equal("店舗を指定してください。", strMsg)
            Assert.Equal("2", Field(frm, "txt店舗"))
            Assert.Equal("駅前店", Member(Of Control)(frm, "_lbl店舗名").Text)
            Assert.Equal(Pen, Field(frm, "txt商品"))
            Assert.Equal("ボールペン　黒", Field(frm, "txt商品名"))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Cancelled_search_leaves_the_screen_and_a_typed_code_still_loads()
        Dim frm As MT1210.frmMT1210 = ChangeMode()
        Dim blnShown As Boolean = False
        Try
            FocusField(frm, "txt商品")
            WhenShown(Function(f) TypeOf f Is frmSYOHN_SELECT.mFrmSYOHN_SELECT,
                      Sub(f)
                          blnShown = True
                          ' CancelButton is btnCancel, whose DialogResult is Cancel, so the click
                          ' closes the picker with mblnOutFlag still False from OnLoad.
                          CType(f.CancelButton, Button).PerformClick()
                      End Sub)
            Press(frm, Keys.Home)
            Assert.True(blnShown)
            ' A cancelled search must leave code and name empty; the lines after show the screen
            ' still loads a typed code.
            Assert.Equal("", Field(frm, "txt商品"))
            Assert.Equal("", Field(frm, "txt商品名"))
            Enter(frm, "txt商品", Pen)
            Assert.Equal("ボールペン　黒", Field(frm, "txt商品名"))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Shift_F2_picks_a_free_code_and_the_new_product_setup_runs()
        Dim frm As MT1210.frmMT1210 = OpenScreen()
        Dim strCode As String = Nothing
        Try
            Enter(frm, "txt店舗", "1")
            Key(frm, 6)
            FocusField(frm, "txt商品")
            WhenShown(Function(f) TypeOf f Is frmSYOHN_FreeSelect.mFrmSYOHN_FreeSelect,
                      Sub(f)
                          ' Takes the second listed free code rather than the row Sub一覧終了 selects
                          ' first, so a pass shows the picked row was handed back; at least two
                          ' free codes must be listed.
                          strCode = Rows(f, 0)(1)
                          PickCode(f, strCode)
                      End Sub)
            Key(frm, 14)
            Assert.Equal(strCode, Field(frm, "txt商品"))
            ' Once a free code is taken, the code box is expected to be disabled and the
            ' registration date set to today in yyyy/MM/dd.
            Assert.False(Member(Of Control)(frm, "_txt商品").Enabled)
            Assert.Equal(Format(Today, "yyyy/MM/dd"), Field(frm, "txt登録日"))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Shift_F9_lists_todays_changes_of_the_store_and_loads_the_chosen_one_in_change_mode()
        Dim frm As MT1210.frmMT1210 = ChangeMode()
        Dim strList() As String = Nothing
        Try
            Enter(frm, "txt商品", Pen)
            Enter(frm, "txt商品名", "PEN RED")
            Key(frm, 12)
            ' Two history rows that must not be listed: this one is of today but store 2, the next
            ' is of store 1 but an older day; only the change saved above, named PEN RED, is
            ' expected in column 2, the name column.
            Db("INSERT INTO SYOHNPR (KAISYA, TENPO, CD, YMD, MODE, NM) VALUES (1, 2, " & Pen & ", " & Format(Today, "yyyyMMdd") & ", 2, 'OTHER STORE')")
            Db("INSERT INTO SYOHNPR (KAISYA, TENPO, CD, YMD, MODE, NM) VALUES (1, 1, " & Shirt & ", 20240101, 2, 'OLD')")
            Key(frm, 6)
            WhenShown(Function(f) TypeOf f Is frm商品変更履歴.mFrm商品変更履歴,
                      Sub(f)
                          strList = Rows(f, 2)
                          ' PickCode finds the code in column 1, and btnOK_Click hands back that
                          ' row's store and code.
                          PickCode(f, Pen)
                      End Sub)
            Key(frm, 21)
            Assert.Equal({"PEN RED"}, strList)
            Assert.Contains("変更", Mode(frm))
            Assert.Equal(Pen, Field(frm, "txt商品"))
            Assert.Equal("PEN RED", Field(frm, "txt商品名"))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Shift_F6_shows_the_products_of_the_same_part_number_and_leaves_the_screen()
        Dim frm As MT1210.frmMT1210 = ChangeMode()
        Dim strList() As String = Nothing
        Try
            ' The expected list keeps only the first of these rows: the second has the same part
            ' number TS-001 but store 2, the third is of store 1 but part number TS-002.
            Db("INSERT INTO SYOHN (KAISYA, TENPO, CD, SETDATE, NM, HINBAN, COLONO, SIZENO) VALUES (1, 1, 4901234567986, 20240601, 'Ｔシャツ　白　Ｌ', 'TS-001', 1, 3)")
            Db("INSERT INTO SYOHN (KAISYA, TENPO, CD, SETDATE, NM, HINBAN) VALUES (1, 2, 4901234567979, 20240601, 'OTHER STORE', 'TS-001')")
            Db("INSERT INTO SYOHN (KAISYA, TENPO, CD, SETDATE, NM, HINBAN) VALUES (1, 1, 4901234567962, 20240601, 'OTHER PART', 'TS-002')")
            Enter(frm, "txt商品", Shirt)
            Dim strMode As String = Mode(frm)
            WhenShown(Function(f) TypeOf f Is MT1299.mFrmMT1299,
                      Sub(f)
                          strList = Rows(f, 0)
                          ' Cancel closes the list; the asserts then expect code, name and mode as
                          ' they were before the key.
                          CType(f.CancelButton, Button).PerformClick()
                      End Sub)
            Key(frm, 18)
            Assert.Equal({Shirt, "4901234567986"}, strList)
            Assert.Equal(Shirt, Field(frm, "txt商品"))
            Assert.Equal("Ｔシャツ　白　Ｍ", Field(frm, "txt商品名"))
            Assert.Equal(strMode, Mode(frm))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Shift_F11_copies_a_chosen_products_values_into_the_new_entry()
        Dim frm As MT1210.frmMT1210 = NewProduct(NewCode)
        Try
            ' Only the chosen product's values are copied: the code stays NewCode, while name,
            ' department with its label, supplier and price come from Pen.
            WhenShown(Function(f) TypeOf f Is frmSYOHN_SELECT.mFrmSYOHN_SELECT, Sub(f) PickCode(f, Pen))
            Key(frm, 23)
            Assert.Equal(NewCode, Field(frm, "txt商品"))
            Assert.Equal("ボールペン　黒", Field(frm, "txt商品名"))
            Assert.Equal("2", Field(frm, "txt部門"))
            Assert.Equal("雑貨", Member(Of Control)(frm, "_lbl部門名").Text)
            Assert.Equal("2", Field(frm, "txt仕入先1"))
            Assert.Equal("110", Field(frm, "txt税込売単価1"))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Shift_F10_asks_and_copies_the_last_saved_product()
        Dim frm As MT1210.frmMT1210 = NewProduct(NewCode)
        Dim strMsg As String = Nothing
        Try
            Enter(frm, "txt商品名", "SAVED ONE")
            Enter(frm, "txt部門", "3")
            Key(frm, 12)
            Key(frm, 6)
            Enter(frm, "txt商品", "4901234567986")
            ' The message is answered Yes by setting DialogResult on the shown form, which closes
            ' it with that answer; its text is expected to name NewCode and the name saved with
            ' it.
            WhenShown(AddressOf IsMessageBox,
                      Sub(f)
                          strMsg = MessageText(f)
                          f.DialogResult = DialogResult.Yes
                      End Sub)
            Key(frm, 22)
            Assert.Contains(NewCode, strMsg)
            Assert.Contains("SAVED ONE", strMsg)
            ' The code stays the one typed, while the name and department saved before are copied
            ' in.
            Assert.Equal("4901234567986", Field(frm, "txt商品"))
            Assert.Equal("SAVED ONE", Field(frm, "txt商品名"))
            Assert.Equal("3", Field(frm, "txt部門"))
        Finally
            frm.Dispose()
        End Try
    End Sub

End Class
