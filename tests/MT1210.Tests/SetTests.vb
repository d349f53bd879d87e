Imports System.Reflection
Imports GrapeCity.Win.ElTabelle

''' <summary>Set products (J21): the セット物 tab's grid, its totals, saving to SETMF and the parents' cost update.</summary>
Public Class SetTests

    Private Const NewCode As String = "4901234567993"
    Private Const Tea As String = "4901234567894"      ' 緑茶: cost 97.2 (90 without tax), price 150
    Private Const Pen As String = "4901234567900"      ' ボールペン: cost 66, price 110
    Private Const Bento As String = "4901234567917"    ' 幕の内弁当: cost 324, price 540
    Private Const GiftSet As String = "4901234567931"  ' set of 2 × 緑茶 and 1 × ボールペン, DKIN 240

    Private Function Grid(ByVal frm As Form) As MultiRowSheet
        Return Member(Of MultiRowSheet)(frm, "_mrsセット物一覧")
    End Function

    ''' <summary>A sheet key (Enter, Space) on the grid's active cell, as the grid raises it.</summary>
    Private Sub GridKey(ByVal mrs As MultiRowSheet, ByVal key As Keys)
        ' OnKeyDown is not public, so it is called by reflection; this runs the grid's own key
        ' handling on the active cell as a real key press would. Pump(50) then lets the messages
        ' that the handling queues run before the test reads the grid.
        mrs.GetType().GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(mrs, {New KeyEventArgs(key)})
        Pump(50)
    End Sub

    ''' <summary>Types a component code and its quantity into the active row and Enters on to the next row.</summary>
    Private Sub AddLine(ByVal mrs As MultiRowSheet, ByVal strCode As String, ByVal intKosu As Integer)
        mrs.ActiveCell.Value = strCode
        GridKey(mrs, Keys.Enter)                ' 商品コード → 数量
        mrs.ActiveCell.Value = intKosu
        ' Four Enters leave the active cell on the next row's 商品コード, so the next AddLine call
        ' types into a fresh row.
        For intI As Integer = 1 To 4            ' 数量 → 原単価 → 売単価 → 削除 → next row
            GridKey(mrs, Keys.Enter)
        Next
    End Sub

    ''' <summary>
    ''' The three total fields are joined with single spaces, giving strings such as "4 \584.40
    ''' \950", so one assertion checks all three at once.
    ''' </summary>
    Private Function Totals(ByVal frm As Form) As String
        Return Field(frm, "txt数量計") & " " & Field(frm, "txt原価計") & " " & Field(frm, "txt売価計")
    End Function

    <Fact>
    Public Sub New_set_shows_names_and_totals_without_deleted_lines_saves_SETMF_and_F7_shows_it_again()
        Dim frm As MT1210.frmMT1210 = NewProduct(NewCode)
        Try
            Enter(frm, "txt商品名", "SET")
            Enter(frm, "txt部門", "2")
            Enter(frm, "txtセット物区分", "1")
            frm.Tab商品.SelectedIndex = 2
            Pump()
            Dim mrs As MultiRowSheet = Grid(frm)
            AddLine(mrs, Tea, 2)
            AddLine(mrs, Pen, 1)
            AddLine(mrs, Bento, 1)
            Assert.Equal("緑茶　５００ｍｌ", mrs(0, "商品名称").Text)
            Assert.Equal("97.20", mrs(0, "原単価").Text)
            Assert.Equal("110", mrs(1, "売単価").Text)
            ' Tea 2 + Pen 1 + Bento 1 gives a quantity of 4. Cost is 2 × 97.2 + 66 + 324 = 584.4,
            ' and price is 2 × 150 + 110 + 540 = 950.
            Assert.Equal("4 \584.40 \950", Totals(frm))
            ' Space on the third line's 削除 cell drops it from the totals.
            mrs.ActiveMRowIndex = 2
            mrs.ActiveCellKey = "削除"
            GridKey(mrs, Keys.Space)
            Assert.Equal("Checked", mrs(2, "削除").Text)
            ' Taking out the Bento line removes 1 from the quantity, 324 from the cost and 540
            ' from the price.
            Assert.Equal("3 \260.40 \410", Totals(frm))
            Key(frm, 12)
            Dim strKey As String = " FROM SETMF WHERE KAISYA=1 AND TENPO=1 AND CD=" & NewCode
            ' Only the two lines that are not checked as 削除 are expected in SETMF, numbered GYO 1
            ' and 2 in grid order.
            Assert.Equal(2L, Db("SELECT COUNT(*)" & strKey))
            Assert.Equal(CLng(Tea), Db("SELECT JAN" & strKey & " AND GYO=1"))
            Assert.Equal(2.0, CDbl(Db("SELECT KOSU" & strKey & " AND GYO=1")))
            Assert.Equal(CLng(Pen), Db("SELECT JAN" & strKey & " AND GYO=2"))
            ' DKINS on the Pen line holds 66, the same value shown as its 原単価 on screen.
            Assert.Equal(66.0, CDbl(Db("SELECT DKINS" & strKey & " AND GYO=2")))
            Enter(frm, "txt店舗", "1")
            Key(frm, 7)
            Enter(frm, "txt商品", NewCode)
            ' The tab is selected again after the reload. The same grid instance, captured before
            ' the save, is then expected to show the stored lines.
            frm.Tab商品.SelectedIndex = 2
            Pump()
            Assert.Equal(Tea, mrs(0, "商品コード").Text)
            Assert.Equal("ボールペン　黒", mrs(1, "商品名称").Text)
            ' The reloaded totals match those from before the save, so the deleted line does not
            ' come back.
            Assert.Equal("3 \260.40 \410", Totals(frm))
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Unknown_component_code_gives_the_programs_message_and_is_cleared()
        Dim frm As MT1210.frmMT1210 = NewProduct(NewCode)
        Dim strMsg As String = Nothing
        Try
            Enter(frm, "txt商品名", "SET")
            Enter(frm, "txt部門", "2")
            Enter(frm, "txtセット物区分", "1")
            frm.Tab商品.SelectedIndex = 2
            Pump()
            Dim mrs As MultiRowSheet = Grid(frm)
            mrs.ActiveCell.Value = "4901234567955"
            ' The handler is registered before the Enter that raises the message. It records the
            ' text and closes the box, so the key handling can finish and the test does not wait
            ' on the box.
            WhenShown(AddressOf IsMessageBox, Sub(f)
                                                  strMsg = MessageText(f)
                                                  f.Close()
                                              End Sub)
            GridKey(mrs, Keys.Enter)
            Assert.Contains("未登録", strMsg)
            ' The rejected code leaves the cell reading "0", and focus stays on 商品コード, so no move
            ' on to 数量 takes place.
            Assert.Equal("0", mrs(0, "商品コード").Text)
            Assert.Equal("商品コード", mrs.ActiveCellKey)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Changing_a_components_cost_changes_the_set_line_and_the_parents_cost()
        Dim frm As MT1210.frmMT1210 = OpenScreen()
        Try
            Enter(frm, "txt店舗", "1")
            Key(frm, 7)
            Enter(frm, "txt商品", Tea)
            Enter(frm, "txt税込原単価1", "108")
            Enter(frm, "txt税抜原単価1", "100")
            Key(frm, 12)
            Dim strLine As String = " FROM SETMF WHERE KAISYA=1 AND TENPO=1 AND CD=" & GiftSet & " AND JAN=" & Tea
            ' Both the tax-excluded and tax-included costs entered for Tea are copied onto its
            ' line in the set.
            Assert.Equal(100.0, CDbl(Db("SELECT DKIN" & strLine)))
            Assert.Equal(108.0, CDbl(Db("SELECT DKINS" & strLine)))
            ' 2 × (100 - 90) more on the parent's 240, and 2 × (108 - 97.2) on its 260.4.
            Dim strParent As String = " FROM SYOHN WHERE KAISYA=1 AND TENPO=1 AND CD=" & GiftSet
            Assert.Equal(260.0, CDbl(Db("SELECT DKIN" & strParent)))
            ' The stored value is rounded to two places, so the floating-point sum of 260.4 and
            ' 21.6 compares equal to 282.
            Assert.Equal(282.0, Math.Round(CDbl(Db("SELECT DKINS" & strParent)), 2))
        Finally
            frm.Dispose()
        End Try
    End Sub

End Class
