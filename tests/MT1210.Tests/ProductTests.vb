''' <summary>
''' Tests of saving products. Each drives the screen as a user does: Enter types into a field and
''' leaves it so leave checks and derived fields run, and Key presses F6 (new), F7 (change), F8
''' (delete) or F12 (save). The tests then read the saved rows straight from the database file with
''' Db. LoadProduct and SingleTaxNewProduct set up the common starts, and every test disposes its
''' form in Finally.
''' </summary>
Public Class ProductTests

    ''' <summary>
    ''' Not registered in fresh data, so new-mode tests can use it.
    ''' </summary>
    Private Const NewCode As String = "4901234567993"

    <Fact>
    Public Sub New_product_is_saved_for_the_store_and_the_F10_stores_with_prices_supplier_code_and_ordering()
        Dim frm As MT1210.frmMT1210 = OpenScreen()
        Try
            ' F10 comes before the store is entered, and only store 2 is checked as a copy target.
            WhenShown(Function(f) TypeOf f Is Frm店舗選択.mFrm店舗選択,
                      Sub(f)
                          For Each itm As ListViewItem In Find(Of ListView)(f).Items
                              itm.Checked = (itm.Text = "2")
                          Next
                          CType(f.AcceptButton, Button).PerformClick()
                      End Sub)
            Key(frm, 10)
            Enter(frm, "txt店舗", "1")
            Key(frm, 6)
            Enter(frm, "txt商品", NewCode)
            Enter(frm, "txt商品名", "TEST SHIRT")
            Enter(frm, "txt部門", "3")
            ' Tax class 1 on the sale price. The asserts below show 1100 with tax gives "1,000"
            ' without it.
            Enter(frm, "txt税分類1_1_売価", "1")
            Enter(frm, "txt仕入先1", "1")
            Enter(frm, "txt仕入単品CD1", "5001")
            Enter(frm, "txt税込売単価1", "1100")
            Assert.Equal("1,000", Field(frm, "txt税抜売単価1"))
            ' The order-point field is on the second tab page.
            frm.Tab商品.SelectedIndex = 1
            Pump()
            Enter(frm, "txt発注点", "5")
            Key(frm, 12)
            ' The save writes store 1 and copy target 2 alike: name, both prices, order point and
            ' the supplier-code row.
            For Each intTenpo As Integer In {1, 2}
                Dim strKey As String = " WHERE KAISYA=1 AND TENPO=" & intTenpo & " AND CD=" & NewCode
                Assert.Equal("TEST SHIRT", Db("SELECT NM FROM SYOHN" & strKey))
                Assert.Equal(1100.0, CDbl(Db("SELECT UKINS FROM SYOHN" & strKey)))
                Assert.Equal(1000.0, CDbl(Db("SELECT UKIN FROM SYOHN" & strKey)))
                Assert.Equal(5L, Db("SELECT HATEN FROM SYOHN_H" & strKey))
                ' EOSCD maps store, supplier 1 and supplier item code 5001 to the product code.
                Assert.Equal(CLng(NewCode), Db("SELECT JAN FROM EOSCD WHERE TENPO=" & intTenpo & " AND SIIRE=1 AND EOSCD=5001"))
            Next
            ' Store 3 was not checked, so there is no row and ExecuteScalar gives Nothing.
            Assert.Null(Db("SELECT NM FROM SYOHN WHERE TENPO=3 AND CD=" & NewCode))
        Finally
            frm.Dispose()
        End Try
    End Sub

    Private Const Pen As String = "4901234567900"

    ''' <summary>Store 1, then F7 (change) or F8 (delete) and a registered code.</summary>
    Private Function LoadProduct(ByVal intKey As Integer, ByVal strCode As String, Optional ByVal frm As MT1210.frmMT1210 = Nothing) As MT1210.frmMT1210
        ' Passing frm reloads on the open screen instead of starting a fresh one.
        If frm Is Nothing Then frm = OpenScreen()
        Enter(frm, "txt店舗", "1")
        Key(frm, intKey)
        Enter(frm, "txt商品", strCode)
        Return frm
    End Function

    <Fact>
    Public Sub Change_saves_the_new_name_and_price_and_F7_shows_them_back()
        Dim frm As MT1210.frmMT1210 = LoadProduct(7, Pen)
        Try
            Assert.Equal("ボールペン　黒", Field(frm, "txt商品名"))
            Enter(frm, "txt商品名", "PEN BLUE")
            Enter(frm, "txt税込売単価1", "132")
            Key(frm, 12)
            Assert.Equal("PEN BLUE", Db("SELECT NM FROM SYOHN WHERE TENPO=1 AND CD=" & Pen))
            ' The change touches only store 1; store 2 keeps the old name.
            Assert.Equal("ボールペン　黒", Db("SELECT NM FROM SYOHN WHERE TENPO=2 AND CD=" & Pen))
            LoadProduct(7, Pen, frm)
            Assert.Equal("PEN BLUE", Field(frm, "txt商品名"))
            Assert.Equal("132", Field(frm, "txt税込売単価1"))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Delete_marks_the_product_deleted_today_and_F7_shows_the_deletion_date()
        Dim frm As MT1210.frmMT1210 = LoadProduct(8, Pen)
        Try
            Key(frm, 12)
            ' DELDATE is stored as the number yyyyMMdd, for example 20240102, and shown back as
            ' yyyy/MM/dd.
            Assert.Equal(CLng(Format(Today, "yyyyMMdd")), Db("SELECT DELDATE FROM SYOHN WHERE TENPO=1 AND CD=" & Pen))
            LoadProduct(7, Pen, frm)
            Assert.Equal(Format(Today, "yyyy/MM/dd"), Field(frm, "txt削除日"))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Refused_F12_rolls_back_so_the_next_F12_saves()
        Dim frm As MT1210.frmMT1210 = NewProduct(NewCode)
        Dim strMsg As String = Nothing
        Try
            Enter(frm, "txt商品名", "FIRST")
            Enter(frm, "txt部門", "3")
            ' Another terminal registers the same code in the meantime.
            Db("INSERT INTO SYOHN (KAISYA, TENPO, CD, NM) VALUES (1, 1, " & NewCode & ", 'OTHER')")
            ' Catches the refusal box so F12 can return.
            WhenShown(AddressOf IsMessageBox, Sub(f)
                                                  strMsg = MessageText(f)
                                                  f.Close()
                                              End Sub)
            Key(frm, 12)
            Assert.Contains("既に登録", strMsg)
            ' After F3 the code now exists through the inserted row, so it is loaded with F7. The
            ' second F12 reaching the database shows the refused save did not block it.
            Key(frm, 3)
            LoadProduct(7, NewCode, frm)
            Enter(frm, "txt商品名", "SECOND")
            Enter(frm, "txt部門", "3")
            Key(frm, 12)
            Assert.Equal("SECOND", Db("SELECT NM FROM SYOHN WHERE TENPO=1 AND CD=" & NewCode))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub F2_in_new_mode_fills_the_next_free_automatic_code()
        Dim frm As MT1210.frmMT1210 = OpenScreen()
        Try
            Enter(frm, "txt店舗", "1")
            Key(frm, 6)
            FocusField(frm, "txt商品")
            ' With the focus in the code box, F2 fills a 13-digit code starting with 2 and
            ' disables the box.
            Key(frm, 2)
            Dim strCode As String = Field(frm, "txt商品")
            Assert.Equal(13, strCode.Length)
            Assert.StartsWith("2", strCode)
            Assert.False(Member(Of Control)(frm, "_txt商品").Enabled)
            Enter(frm, "txt商品名", "AUTO")
            Enter(frm, "txt部門", "2")
            Key(frm, 12)
            Assert.Equal("AUTO", Db("SELECT NM FROM SYOHN WHERE TENPO=1 AND CD=" & strCode))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Codes_are_refused_with_the_programs_messages()
        Dim frm As MT1210.frmMT1210 = OpenScreen()
        Dim lstMsg As New List(Of String)
        Dim close As Action(Of Form) = Sub(f)
                                           lstMsg.Add(MessageText(f))
                                           f.Close()
                                       End Sub
        Try
            Enter(frm, "txt店舗", "1")
            Key(frm, 6)
            ' Each box handler is queued just before the entry that raises it, so the three
            ' messages land in order. Those messages are: an existing code in new mode, an unknown
            ' code in change mode, and a code refused with a message naming ＪＡＮ.
            WhenShown(AddressOf IsMessageBox, close)
            Enter(frm, "txt商品", Pen)
            Key(frm, 7)
            WhenShown(AddressOf IsMessageBox, close)
            Enter(frm, "txt商品", NewCode)
            WhenShown(AddressOf IsMessageBox, close)
            Enter(frm, "txt商品", "4901234567890")
            Assert.Equal(3, lstMsg.Count)
            Assert.Contains("既に登録", lstMsg(0))
            Assert.Contains("未登録", lstMsg(1))
            Assert.Contains("ＪＡＮ", lstMsg(2))
            ' A refused code is cleared from the box.
            Assert.Equal("", Field(frm, "txt商品"))
        Finally
            frm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Only the rounding mode of tax class 2 changes between cases. 1000 with tax gives 926 without
    ''' it under modes 0 and 1, and 925 under mode 2.
    ''' </summary>
    <Theory>
    <InlineData(0, "926")>
    <InlineData(1, "926")>
    <InlineData(2, "925")>
    Public Sub Tax_excluded_price_follows_the_rounding_mode_of_the_tax_class(ByVal intHasu As Integer, ByVal strWithout As String)
        Dim frm As MT1210.frmMT1210 = NewProduct(NewCode)
        Try
            ' Changed after the screen opens but before the price is entered, and the computed
            ' price follows the new mode.
            Db("UPDATE TAXMF SET HASU=" & intHasu & " WHERE CD=2")
            Enter(frm, "txt部門", "1")
            Enter(frm, "txt税分類1_1_売価", "2")
            Enter(frm, "txt税込売単価1", "1000")
            Assert.Equal(strWithout, Field(frm, "txt税抜売単価1"))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Caller_hands_over_store_and_code_and_the_product_is_loaded()
        ' The caller's name, store and product code are set before Show, so the screen loads store
        ' 2 and the pen on start.
        Dim frm As New MT1210.frmMT1210(New clsCommDB.mclsCommDB, "MT1200")
        frm.gintInTenpo = 2
        frm.glngInJan = CLng(Pen)
        OpenScreen(frm)
        Try
            Assert.Equal("2", Field(frm, "txt店舗"))
            Assert.Equal("ボールペン　黒", Field(frm, "txt商品名"))
        Finally
            frm.Dispose()
        End Try
    End Sub

    ''' <summary>The single-tax layout (SYSTM.MULTI_TAX 0), store 1, F6 and the new code.</summary>
    Private Function SingleTaxNewProduct() As MT1210.frmMT1210
        ' pfc共通開始 runs before the UPDATE and psb共通終了 after it. OpenScreen then skips FreshData so
        ' MULTI_TAX 0 is not wiped.
        FreshData()
        Dim cdb As New clsCommDB.mclsCommDB
        cdb.pfc共通開始()
        Db("UPDATE SYSTM SET MULTI_TAX=0")
        cdb.psb共通終了()
        Dim frm As MT1210.frmMT1210 = OpenScreen(blnFresh:=False)
        Enter(frm, "txt店舗", "1")
        Key(frm, 6)
        Enter(frm, "txt商品", NewCode)
        Return frm
    End Function

    <Fact>
    Public Sub Single_tax_layout_saves_and_shows_supplier_item_code_and_prices_of_the_visible_boxes()
        Dim frm As MT1210.frmMT1210 = SingleTaxNewProduct()
        Try
            Enter(frm, "txt商品名", "SINGLE")
            Enter(frm, "txt部門", "3")
            ' In this layout the boxes ending in _0 are the ones shown and saved.
            Enter(frm, "txt仕入先1_0", "1")
            Enter(frm, "txt仕入単品CD1_0", "5001")
            Enter(frm, "txt税込売単価1_0", "1100")
            Key(frm, 12)
            Assert.Equal(1L, Db("SELECT SIIRE FROM SYOHN WHERE TENPO=1 AND CD=" & NewCode))
            Assert.Equal(1100.0, CDbl(Db("SELECT UKINS FROM SYOHN WHERE TENPO=1 AND CD=" & NewCode)))
            Assert.Equal(CLng(NewCode), Db("SELECT JAN FROM EOSCD WHERE TENPO=1 AND SIIRE=1 AND EOSCD=5001"))
            LoadProduct(7, NewCode, frm)
            Assert.Equal("1", Field(frm, "txt仕入先1_0"))
            Assert.Equal("5001", Field(frm, "txt仕入単品CD1_0"))
            ' Loaded back, the price shows a thousands separator.
            Assert.Equal("1,100", Field(frm, "txt税込売単価1_0"))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Single_tax_supplier_code_is_tidied_in_its_own_box_and_leaves_the_hidden_supplier_box()
        Dim frm As MT1210.frmMT1210 = SingleTaxNewProduct()
        Try
            ' The hidden box's text is kept to show that tidying "01" to "1" stays in the visible
            ' box.
            Dim strHidden As String = Field(frm, "txt仕入先1")
            Enter(frm, "txt仕入先1_0", "01")
            Assert.Equal("1", Field(frm, "txt仕入先1_0"))
            Assert.Equal(strHidden, Field(frm, "txt仕入先1"))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Single_tax_cost_without_tax_follows_the_purchase_tax_class()
        Dim frm As MT1210.frmMT1210 = SingleTaxNewProduct()
        Try
            Enter(frm, "txt部門", "3")
            Enter(frm, "txt税区分売上", "1")
            Enter(frm, "txt税区分仕入", "2")
            Enter(frm, "txt税込原単価2_0", "110")
            Enter(frm, "txt税込原単価3_0", "220")
            ' With purchase class 2 the costs 110 and 220 come back unchanged without tax, shown
            ' with two decimals.
            Assert.Equal("110.00", Field(frm, "txt税抜原単価2_0"))
            Assert.Equal("220.00", Field(frm, "txt税抜原単価3_0"))
        Finally
            frm.Dispose()
        End Try
    End Sub

End Class
