' Fills in the paired tax-excluded and tax-included price boxes of the item form when one box
' loses focus, and checks an entered tax-included amount against one recomputed from its
' tax-excluded partner. Each LostFocus handler reads its own box and leaves the partner alone if
' that already holds a nonzero value. If the tax category is 2 it copies the text across, and
' otherwise it converts through a tax object: selling-price boxes use txt税区分売上 and no decimals,
' cost boxes use txt税区分仕入 and two decimals. Plain and _2 boxes use a new local mclsTAX with the
' rate read from a label. The _0 boxes and Check_TaxPrice use the shared gobjTax with gdecTax and
' gintHasuu, so its properties must be set before subTAXIN or subTAXOut runs.
Option Strict Off
Option Explicit On

Imports MT1210.cls共通
Imports Microsoft.VisualBasic.FileIO

Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 税込額(金額)チェック処理
    ''' </summary>
    ''' <param name="txt税込">税込TextBoxコントロールの変数(A)</param>
    ''' <param name="txt税抜">税抜TextBoxコントロールの変数(A)</param>
    ''' <param name="strText税区分">税区分</param>
    Private Function Check_TaxPrice(ByVal txt税込 As TextBox, ByVal txt税抜 As TextBox, ByVal strText税区分 As String) As Boolean

        '税抜額から税込額を求める
        Dim decAはconv税込 As Decimal = CDec(Val(Replace(txt税込.Text, ",", "")))
        ' Commas are stripped before Val, so "1,100" parses as 1100; Val stops at the first
        ' character it cannot read, so "12円" gives 12 and blank text gives 0.
        Dim decA税抜 As Decimal = CDec(Val(Replace(txt税抜.Text, ",", "")))
        Dim decA計算後の税込 As Decimal

        ' The result stays False unless the user declines the dialog below, so False means the
        ' caller may go on.
        Check_TaxPrice = False

        ' Trim lets " 2" count as category 2, in which case the tax-excluded figure is taken as
        ' the expected tax-included one and no tax object is used.
        If Trim(strText税区分) = "2" Then
            decA計算後の税込 = decA税抜
        Else
            '税抜額から計算値の税込額を求める。（消費税/端数区分から求める）
            gobjTax.mdecTAXOutData = decA税抜
            ' Every input property of the shared gobjTax is rewritten here before subTAXIN,
            ' because other handlers in this form leave their own values on it.
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            gobjTax.mintInKeta = 0
            gobjTax.subTAXIN()
            decA計算後の税込 = gobjTax.mdecTAXInData
        End If

        '2つの値の差異が設定値より大きい場合確認メッセージ画面を表示。
        If Math.Abs(decA計算後の税込 - decAはconv税込) >= gintCheck差額 Then
            Dim strMessage As String
            Dim strTitle As String

            ' The caption comes from the control name with its prefix removed, so a box named
            ' txt税込原単価1 is reported as 原単価1.
            strTitle = txt税込.Name.Replace("txt税込", "")
            strMessage = strTitle & " の税込額 " & _
                               txt税込.Text & " と 税抜額 " & _
                               txt税抜.Text & " の差額が" & vbCrLf & _
                               "　　　　　計算値と異なります。" & vbCrLf & _
                               "　 このまま実行してもよろしいですか？"

            ' Button2 makes "No" the default, so pressing Enter cancels rather than accepts the
            ' mismatch.
            If MessageBox.Show(strMessage, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                '「いいえ」が選択された時
                txt税込.Focus()
                ' True tells the caller the user declined; focus has already moved back to the
                ' tax-included box so the value can be corrected.
                Check_TaxPrice = True
                gblnCheckTaxPrice = True
                Exit Function
            End If
        End If
    End Function


    '税込原単価1の値➞税抜原単価1にセット
    Private Sub txt税込原単価1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込原単価1.LostFocus
        ' A new tax object is built per call, so this handler neither reads nor changes gobjTax.
        Dim objTax As New cls共通.mclsTAX

        'TextBox内の値の書式を確認
        Dim decA税込 As Decimal = CDec(Val(Replace(txt税込原単価1.Text, ",", "")))

        ' The rate label is converted implicitly under Option Strict Off, so it must hold a number
        ' once commas and % are removed; "10%" becomes 10.
        Dim decA税率 As Decimal = lbl税率1_1_原価.Text.Replace(",", "").Replace("%", "")

        Dim decct As Decimal = CDec(Val(Replace(txt税抜原単価1.Text, ",", "")))
        ' A nonzero tax-excluded value is treated as user-entered and is never overwritten; only a
        ' blank or zero partner gets filled.
        If decct <> 0 Then Exit Sub

        ' CInt requires the purchase tax category box to hold numeric text. Category 2 copies the
        ' text unchanged, keeping any commas, e.g. "1,000" stays "1,000".
        If CInt(txt税区分仕入.Text) = 2 Then
            txt税抜原単価1.Text = txt税込原単価1.Text

        Else
            ' The 2 passed here gives cost prices two decimal places, matching the "#,##0.00"
            ' format on the next line; the selling-price handlers pass 0.
            decA税込 = objTax.GetPriceWithoutTax(decA税込, decA税率, 2, gintHasuu)
            ' The result is shown with thousands separators and two decimals, e.g. 1234.5 appears
            ' as "1,234.50".
            txt税抜原単価1.Text = Format(decA税込, "#,##0.00")
        End If
    End Sub

    '税込原単価1_0の値➞税抜原単価1_0にセット
    Private Sub txt税込原単価1_0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込原単価1_0.LostFocus
        'TextBox内の値の書式を確認
        gobjTax.mdecTAXInData = CDec(Val(Replace(txt税込原単価1_0.Text, ",", "")))

        '何れかにデータがある場合(税抜原単価1)
        If CDec(Val(Replace(txt税抜原単価1_0.Text, ",", ""))) <> 0 Then Exit Sub

        ' gobjTax.mdecTAXInData was already set above, even when the handler exits early, so
        ' gobjTax keeps that value after this handler returns.
        If CInt(txt税区分仕入.Text) = 2 Then
            txt税抜原単価1_0.Text = txt税込原単価1_0.Text

        Else
            '税込額(消費税/端数区分から求める）
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' Two digits for cost boxes, consistent with the two-decimal format used for the
            ' result.
            gobjTax.mintInKeta = 2
            gobjTax.subTAXOut()
            ' The converted value is read back from gobjTax.mdecTAXOutData, which subTAXOut filled
            ' from the inputs set just before it.
            txt税抜原単価1_0.Text = Format(gobjTax.mdecTAXOutData, "#,##0.00")
        End If
    End Sub

    '税込特売価の値➞税抜特売価にセット
    Private Sub txt税込特売価_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込特売価.LostFocus
        'TextBox内の値の書式を確認
        gobjTax.mdecTAXInData = CDec(Val(Replace(txt税込特売価.Text, ",", "")))

        '何れかにデータがある場合(税抜特売価)
        If CDec(Val(Replace(txt税抜特売価.Text, ",", ""))) <> 0 Then Exit Sub

        ' Special selling prices follow the sales tax category, not the purchase one.
        If CInt(txt税区分売上.Text) = 2 Then
            txt税抜特売価.Text = txt税込特売価.Text

        Else
            '税込額(消費税/端数区分から求める）
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' Zero digits for selling prices, matching the whole-number "#,##0" format below.
            gobjTax.mintInKeta = 0
            gobjTax.subTAXOut()
            ' A whole-number format, so a result of 12345 displays as "12,345".
            txt税抜特売価.Text = Format(gobjTax.mdecTAXOutData, "#,##0")
        End If
    End Sub

    '税込特売価_0の値➞税抜特売価_0にセット
    Private Sub txt税込特売価_0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込特売価_0.LostFocus
        'TextBox内の値の書式を確認
        gobjTax.mdecTAXInData = CDec(Val(Replace(txt税込特売価_0.Text, ",", "")))

        '何れかにデータがある場合(税抜特売価_0)
        If CDec(Val(Replace(txt税抜特売価_0.Text, ",", ""))) <> 0 Then Exit Sub

        If CInt(txt税区分売上.Text) = 2 Then
            txt税抜特売価_0.Text = txt税込特売価_0.Text

        Else
            '税込額(消費税/端数区分から求める）
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            gobjTax.mintInKeta = 0
            gobjTax.subTAXOut()
            txt税抜特売価_0.Text = Format(gobjTax.mdecTAXOutData, "#,##0")
        End If
    End Sub

    '税込特原価の値➞税抜特原価にセット
    Private Sub txt税込特原価_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込特原価.LostFocus
        'TextBox内の値の書式を確認
        gobjTax.mdecTAXInData = CDec(Val(Replace(txt税込特原価.Text, ",", "")))

        '何れかにデータがある場合(税抜特原価)
        If CDec(Val(Replace(txt税抜特原価.Text, ",", ""))) <> 0 Then Exit Sub

        ' Special cost prices follow the purchase tax category and keep two decimals.
        If CInt(txt税区分仕入.Text) = 2 Then
            txt税抜特原価.Text = txt税込特原価.Text

        Else
            '税込額(消費税/端数区分から求める）
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' Two digits, as in the other cost-price conversions through gobjTax.
            gobjTax.mintInKeta = 2
            gobjTax.subTAXOut()
            txt税抜特原価.Text = Format(gobjTax.mdecTAXOutData, "#,##0.00")
        End If
    End Sub

    '税込特原価_0の値➞税抜特原価_0にセット
    Private Sub txt税込特原価_0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込特原価_0.LostFocus
        'TextBox内の値の書式を確認
        gobjTax.mdecTAXInData = CDec(Val(Replace(txt税込特原価_0.Text, ",", "")))

        '何れかにデータがある場合(税抜特原価_0)
        If CDec(Val(Replace(txt税抜特原価_0.Text, ",", ""))) <> 0 Then Exit Sub

        If CInt(txt税区分仕入.Text) = 2 Then
            txt税抜特原価_0.Text = txt税込特原価_0.Text

        Else
            '税込額(消費税/端数区分から求める）
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            gobjTax.mintInKeta = 2
            gobjTax.subTAXOut()
            txt税抜特原価_0.Text = Format(gobjTax.mdecTAXOutData, "#,##0.00")
        End If
    End Sub

    '税込売単価2の値➞税抜売単価2にセット
    Private Sub txt税込売単価2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込売単価2.LostFocus
        ' Like the other label-based handlers, this uses its own mclsTAX instance, so the rate
        ' comes from lbl税率2_1_売価 rather than gdecTax.
        Dim objTax As New cls共通.mclsTAX

        'TextBox内の値の書式を確認
        Dim decA税込 As Decimal = CDec(Val(Replace(txt税込売単価2.Text, ",", "")))

        ' The rate label must parse as a number after removing commas and the percent sign.
        Dim decA税率 As Decimal = lbl税率2_1_売価.Text.Replace(",", "").Replace("%", "")

        Dim decct As Decimal = CDec(Val(Replace(txt税抜売単価2.Text, ",", "")))
        If decct <> 0 Then Exit Sub

        If CInt(txt税区分売上.Text) = 2 Then
            '同じ値をセットする。
            txt税抜売単価2.Text = txt税込売単価2.Text

        Else
            '税込(消費税/端数区分から求める）
            decA税込 = objTax.GetPriceWithoutTax(decA税込, decA税率, 0, gintHasuu)
            ' With 0 decimal places requested, the value is shown as a whole number with
            ' separators.
            txt税抜売単価2.Text = Format(decA税込, "#,##0")
        End If

    End Sub

    '税込売単価2_0の値➞税抜売単価2_0にセット
    Private Sub txt税込売単価2_0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込売単価2_0.LostFocus
        'TextBox内の値の書式を確認
        gobjTax.mdecTAXInData = CDec(Val(Replace(txt税込売単価2_0.Text, ",", "")))

        ' The tax-excluded box is filled only while it is blank or zero.
        If CDec(Val(Replace(txt税抜売単価2_0.Text, ",", ""))) <> 0 Then Exit Sub

        If CInt(txt税区分売上.Text) = 2 Then
            txt税抜売単価2_0.Text = txt税込売単価2_0.Text

        Else
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            gobjTax.mintInKeta = 0
            gobjTax.subTAXOut()
            txt税抜売単価2_0.Text = Format(gobjTax.mdecTAXOutData, "#,##0")
        End If
    End Sub

    '税込売単価2_2の値➞税抜売単価2_2にセット
    Private Sub txt税込売単価2_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込売単価2_2.LostFocus
        Dim objTax As New cls共通.mclsTAX

        'TextBox内の値の書式を確認
        Dim decA税込 As Decimal = CDec(Val(Replace(txt税込売単価2_2.Text, ",", "")))

        Dim decA税率 As Decimal = lbl税率2_2_売価.Text.Replace(",", "").Replace("%", "")

        ' The extra parentheses around the Text property do not change the value read.
        Dim decct As Decimal = CDec(Val(Replace((txt税抜売単価2_2.Text), ",", "")))
        If decct <> 0 Then Exit Sub

        If CInt(txt税区分売上.Text) = 2 Then
            txt税抜売単価2_2.Text = txt税込売単価2_2.Text

        Else
            ' This _2 box reads its rate from lbl税率2_2_売価, so the two selling-price columns can
            ' use different rates.
            decA税込 = objTax.GetPriceWithoutTax(decA税込, decA税率, 0, gintHasuu)
            txt税抜売単価2_2.Text = Format(decA税込, "#,##0")
        End If
    End Sub

    '税込原単価2の値➞税抜原単価2にセット
    Private Sub txt税込原単価2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込原単価2.LostFocus
        Dim objTax As New cls共通.mclsTAX

        'TextBox内の値の書式を確認
        Dim decA税込 As Decimal = CDec(Val(Replace(txt税込原単価2.Text, ",", "")))

        Dim decA税率 As Decimal = lbl税率2_1_原価.Text.Replace(",", "").Replace("%", "")

        Dim decct As Decimal = CDec(Val(Replace(txt税抜原単価2.Text, ",", "")))
        ' Leaves an existing nonzero tax-excluded cost untouched.
        If decct <> 0 Then Exit Sub

        If CInt(txt税区分仕入.Text) = 2 Then
            '同じ値をセットする。
            txt税抜原単価2.Text = txt税込原単価2.Text

        Else
            '税込(消費税/端数区分から求める）
            decA税込 = objTax.GetPriceWithoutTax(decA税込, decA税率, 2, gintHasuu)
            txt税抜原単価2.Text = Format(decA税込, "#,##0.00")
        End If
    End Sub

    '税込原単価2_0の値➞税抜原単価2_0にセット
    Private Sub txt税込原単価2_0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込原単価2_0.LostFocus
        ' The tax-included amount is written to the shared gobjTax before the early-exit test, so
        ' it is set even when no conversion follows.
        gobjTax.mdecTAXInData = CDec(Val(Replace(txt税込原単価2_0.Text, ",", "")))
        ' A nonzero partner ends the handler before any tax calculation.
        If CDec(Val(Replace(txt税抜原単価2_0.Text, ",", ""))) <> 0 Then Exit Sub

        If CInt(txt税区分仕入.Text) = 2 Then
            txt税抜原単価2_0.Text = txt税込原単価2_0.Text

        Else
            '税込額(消費税/端数区分から求める）
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            gobjTax.mintInKeta = 2
            gobjTax.subTAXOut()
            txt税抜原単価2_0.Text = Format(gobjTax.mdecTAXOutData, "#,##0.00")
        End If
    End Sub

    '税込売単価3の値➞税抜売単価3にセット
    Private Sub txt税込売単価3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込売単価3.LostFocus
        Dim objTax As New cls共通.mclsTAX

        'TextBox内の値の書式を確認
        Dim decA税込 As Decimal = CDec(Val(Replace(txt税込売単価3.Text, ",", "")))

        ' Rate for this box comes from lbl税率3_1_売価; it must be numeric once commas and % are
        ' stripped.
        Dim decA税率 As Decimal = lbl税率3_1_売価.Text.Replace(",", "").Replace("%", "")

        Dim decct As Decimal = CDec(Val(Replace(txt税抜売単価3.Text, ",", "")))
        If decct <> 0 Then Exit Sub

        If CInt(txt税区分売上.Text) = 2 Then
            '同じ値をセットする。
            txt税抜売単価3.Text = txt税込売単価3.Text

        Else
            '税込(消費税/端数区分から求める）
            decA税込 = objTax.GetPriceWithoutTax(decA税込, decA税率, 0, gintHasuu)
            txt税抜売単価3.Text = Format(decA税込, "#,##0")
        End If
    End Sub

    '税込売単価3_0の値➞税抜売単価3_0にセット
    Private Sub txt税込売単価3_0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込売単価3_0.LostFocus
        'TextBox内の値の書式を確認
        gobjTax.mdecTAXInData = CDec(Val(Replace(txt税込売単価3_0.Text, ",", "")))
        ' Skip the fill when a tax-excluded value already exists.
        If CDec(Val(Replace(txt税抜売単価3_0.Text, ",", ""))) <> 0 Then Exit Sub

        If CInt(txt税区分売上.Text) = 2 Then
            txt税抜売単価3_0.Text = txt税込売単価3_0.Text

        Else
            '税込額(消費税/端数区分から求める）
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' Zero digits for a selling price, matching the "#,##0" display.
            gobjTax.mintInKeta = 0
            gobjTax.subTAXOut()
            txt税抜売単価3_0.Text = Format(gobjTax.mdecTAXOutData, "#,##0")
        End If
    End Sub

    '税込売単価3_2の値➞税抜売単価3_2にセット
    Private Sub txt税込売単価3_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込売単価3_2.LostFocus
        Dim objTax As New cls共通.mclsTAX

        'TextBox内の値の書式を確認
        Dim decA税込 As Decimal = CDec(Val(Replace(txt税込売単価3_2.Text, ",", "")))

        Dim decA税率 As Decimal = lbl税率3_2_売価.Text.Replace(",", "").Replace("%", "")

        Dim decct As Decimal = CDec(Val(Replace(txt税抜売単価3_2.Text, ",", "")))
        ' An existing nonzero tax-excluded value is kept, so editing the tax-included box later
        ' does not recalculate it.
        If decct <> 0 Then Exit Sub

        If CInt(txt税区分売上.Text) = 2 Then
            txt税抜売単価3_2.Text = txt税込売単価3_2.Text

        Else
            '税込(消費税/端数区分から求める）
            decA税込 = objTax.GetPriceWithoutTax(decA税込, decA税率, 0, gintHasuu)
            txt税抜売単価3_2.Text = Format(decA税込, "#,##0")
        End If
    End Sub

    '税込原単価3の値➞税抜原単価3にセット
    Private Sub txt税込原単価3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込原単価3.LostFocus
        Dim objTax As New cls共通.mclsTAX

        'TextBox内の値の書式を確認
        Dim decA税込 As Decimal = CDec(Val(Replace(txt税込原単価3.Text, ",", "")))

        ' Rate for cost column 3 comes from its own label, lbl税率3_1_原価.
        Dim decA税率 As Decimal = lbl税率3_1_原価.Text.Replace(",", "").Replace("%", "")

        Dim decct As Decimal = CDec(Val(Replace(txt税抜原単価3.Text, ",", "")))
        If decct <> 0 Then Exit Sub

        If CInt(txt税区分仕入.Text) = 2 Then
            '同じ値をセットする。
            txt税抜原単価3.Text = txt税込原単価3.Text

        Else
            '税込(消費税/端数区分から求める）
            decA税込 = objTax.GetPriceWithoutTax(decA税込, decA税率, 2, gintHasuu)
            txt税抜原単価3.Text = Format(decA税込, "#,##0.00")
        End If
    End Sub

    '税込原単価3_0の値➞税抜原単価3_0にセット
    Private Sub txt税込原単価3_0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込原単価3_0.LostFocus
        'TextBox内の値の書式を確認
        gobjTax.mdecTAXInData = CDec(Val(Replace(txt税込原単価3_0.Text, ",", "")))
        ' Exit when the tax-excluded cost is already nonzero; the value written to gobjTax above
        ' stays there.
        If CDec(Val(Replace(txt税抜原単価3_0.Text, ",", ""))) <> 0 Then Exit Sub

        If CInt(txt税区分仕入.Text) = 2 Then
            txt税抜原単価3_0.Text = txt税込原単価3_0.Text

        Else
            '税込額(消費税/端数区分から求める）
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' Two digits, matching the "#,##0.00" format of the result.
            gobjTax.mintInKeta = 2
            gobjTax.subTAXOut()
            txt税抜原単価3_0.Text = Format(gobjTax.mdecTAXOutData, "#,##0.00")
        End If
    End Sub

    Private Sub txt緊急登録_BorderStyleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt緊急登録.BorderStyleChanged

    End Sub

    Private Sub txt緊急登録_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt緊急登録.LostFocus

    End Sub

    ''' <summary>
    ''' Reverse direction: tax-excluded selling price in, tax-included selling price out, through
    ''' GetPriceWithTax instead of GetPriceWithoutTax.
    ''' </summary>
    Private Sub txt税抜売単価1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt税抜売単価1.LostFocus
        Dim objTax As New cls共通.mclsTAX

        'TextBox内の値の書式を確認
        Dim decA税抜 As Decimal = CDec(Val(Replace(txt税抜売単価1.Text, ",", "")))

        ' Uses lbl税率1_1_売価 as the rate; a label such as "8%" yields 8.
        Dim decA税率 As Decimal = lbl税率1_1_売価.Text.Replace(",", "").Replace("%", "")

        '何れかにデータがある場合(税込売単価1)
        Dim decct As Decimal = CDec(Val(Replace(txt税込売単価1.Text, ",", "")))
        ' The tax-included box is filled only if it is blank or zero.
        If decct <> 0 Then Exit Sub

        If CInt(txt税区分売上.Text) = 2 Then
            txt税込売単価1.Text = txt税抜売単価1.Text

        Else
            '税込額(消費税/端数区分から求める）
            decA税抜 = objTax.GetPriceWithTax(decA税抜, decA税率, 0, gintHasuu)
            ' The tax-included result is stored back into decA税抜 before formatting, so after this
            ' line that variable holds the tax-included amount.
            txt税込売単価1.Text = Format(decA税抜, "#,##0")
        End If
    End Sub

    ''' <summary>
    ''' Reverse direction through gobjTax: mdecTAXOutData is the input and subTAXIN produces
    ''' mdecTAXInData, the same pairing Check_TaxPrice uses.
    ''' </summary>
    Private Sub txt税抜売単価1_0_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt税抜売単価1_0.LostFocus
        ' Set before the early-exit check, so gobjTax keeps this amount even when no conversion
        ' runs.
        gobjTax.mdecTAXOutData = CDec(Val(Replace(txt税抜売単価1_0.Text, ",", "")))

        '何れかにデータがある場合(税込売単価1_0)
        If CDec(Val(Replace(txt税込売単価1_0.Text, ",", ""))) <> 0 Then Exit Sub

        If CInt(txt税区分売上.Text) = 2 Then
            txt税込売単価1_0.Text = txt税抜売単価1_0.Text

        Else
            '税込額(消費税/端数区分から求める）
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            gobjTax.mintInKeta = 0
            ' subTAXIN reads mdecTAXOutData, mintTAX, mintInType and mintInKeta, so all four must
            ' be assigned before this call.
            gobjTax.subTAXIN()
            txt税込売単価1_0.Text = Format(gobjTax.mdecTAXInData, "#,##0")
        End If
    End Sub

    ''' <summary>
    ''' Same flow as txt税抜売単価1_LostFocus but for the second selling-price column and its own rate
    ''' label.
    ''' </summary>
    Private Sub txt税抜売単価1_2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt税抜売単価1_2.LostFocus
        Dim objTax As New cls共通.mclsTAX

        'TextBox内の値の書式を確認
        Dim decA税抜 As Decimal = CDec(Val(Replace(txt税抜売単価1_2.Text, ",", "")))

        Dim decA税率 As Decimal = lbl税率1_2_売価.Text.Replace(",", "").Replace("%", "")

        '何れかにデータがある場合(税込売単価1_2)
        Dim decct As Decimal = CDec(Val(Replace(txt税込売単価1_2.Text, ",", "")))
        If decct <> 0 Then Exit Sub

        If CInt(txt税区分売上.Text) = 2 Then
            '同じ値をセットする。
            txt税込売単価1_2.Text = txt税抜売単価1_2.Text

        Else
            ' Passing 0 decimal places keeps the tax-included selling price whole, matching the
            ' "#,##0" format below.
            decA税抜 = objTax.GetPriceWithTax(decA税抜, decA税率, 0, gintHasuu)
            txt税込売単価1_2.Text = Format(decA税抜, "#,##0")
        End If
    End Sub
End Class
