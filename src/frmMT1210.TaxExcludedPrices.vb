' When focus leaves a tax-exclusive price box, these handlers fill the matching tax-inclusive box,
' and they look up tax classifications that set the rates used. Price handlers with a `_0` suffix
' load the shared gobjTax (mdecTAXOutData, mintTAX from gdecTax, mintInType, mintInKeta), call
' subTAXIN and read mdecTAXInData. The other price handlers make a local cls共通.mclsTAX and pass it
' a rate parsed from a `lbl税率…` label. The tax-classification handlers write those labels for
' column 1 and copy them to columns 2 and 3. Those handlers and txt免税区分 share the flags
' mblnERR_On, mblnChk_Cancel and mblnEnd.
Imports System.Data.OracleClient

Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form

#Region " メソッド "

    Private Sub txt税抜原単価1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜原単価1.LostFocus
        Dim objTax As New cls共通.mclsTAX
        Dim sngRitu As Decimal
        Dim sngPr As Decimal

        ' Val reads the leading number after commas are removed, so "1,234.5" gives 1234.5 and
        ' blank or non-numeric text gives 0.
        sngPr = Val(Replace(txt税抜原単価1.Text, ",", ""))
        ' The rate label must hold a number once "," and "%" are stripped, e.g. "10.00%" becomes
        ' 10.00 through implicit conversion to Decimal.
        sngRitu = lbl税率1_1_原価.Text.Replace(",", "").Replace("%", "")

        ' A non-zero tax-inclusive value is kept, so the box is only filled while it is blank or
        ' zero; the parsed values above go unused in that case.
        If Val(Replace(txt税込原単価1.Text, ",", "")) <> 0 Then Exit Sub

        ' With tax category 2 the exclusive text is copied as typed, without parsing or
        ' reformatting.
        If CInt(txt税区分仕入.Text) = 2 Then          '非課税の場合
            txt税込原単価1.Text = txt税抜原単価1.Text

        Else
            ' The digits argument 2 matches the two-decimal format below; gintHasuu is passed
            ' through unchanged to the tax class.
            sngPr = objTax.GetPriceWithTax(sngPr, sngRitu, 2, gintHasuu)
            ' E.g. a result of 1234.5 is shown as "1,234.50".
            txt税込原単価1.Text = Format(sngPr, "#,##0.00")
        End If
    End Sub

    Private Sub txt税抜原単価1_0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜原単価1_0.LostFocus

        ' The exclusive amount is stored on the shared gobjTax before the early exit, so gobjTax
        ' keeps it even when no calculation runs.
        gobjTax.mdecTAXOutData = Val(Replace(txt税抜原単価1_0.Text, ",", ""))
        If Val(Replace(txt税込原単価1_0.Text, ",", "")) <> 0 Then Exit Sub

        If CInt(txt税区分仕入.Text) = 2 Then          '非課税の場合
            txt税込原単価1_0.Text = txt税抜原単価1_0.Text

        Else
            ' gobjTax is shared by all `_0` handlers, so every input is set again before subTAXIN;
            ' otherwise mintInKeta from a previous handler (0 or 2) would carry over.
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            gobjTax.mintInKeta = 2
            gobjTax.subTAXIN()
            ' subTAXIN leaves its result in mdecTAXInData, which is read only after the call.
            txt税込原単価1_0.Text = Format(gobjTax.mdecTAXInData, "#,##0.00")
        End If

    End Sub

    Private Sub txt税抜特売価_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜特売価.LostFocus

        gobjTax.mdecTAXOutData = Val(Replace(txt税抜特売価.Text, ",", ""))
        If Val(Replace(txt税込特売価.Text, ",", "")) <> 0 Then Exit Sub

        If CInt(txt税区分売上.Text) = 2 Then          '非課税の場合
            txt税込特売価.Text = txt税抜特売価.Text

        Else
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' mintInKeta 0 pairs with the whole-number format below, e.g. 1234 shows as "1,234".
            gobjTax.mintInKeta = 0
            gobjTax.subTAXIN()
            txt税込特売価.Text = Format(gobjTax.mdecTAXInData, "#,##0")
        End If

    End Sub


    Private Sub txt税抜特売価_0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜特売価_0.LostFocus

        gobjTax.mdecTAXOutData = Val(Replace(txt税抜特売価_0.Text, ",", ""))
        If Val(Replace(txt税込特売価_0.Text, ",", "")) <> 0 Then Exit Sub

        If CInt(txt税区分売上.Text) = 2 Then          '非課税の場合
            txt税込特売価_0.Text = txt税抜特売価_0.Text

        Else
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            gobjTax.mintInKeta = 0
            gobjTax.subTAXIN()
            txt税込特売価_0.Text = Format(gobjTax.mdecTAXInData, "#,##0")
        End If

    End Sub

    Private Sub txt税抜特原価_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜特原価.LostFocus

        gobjTax.mdecTAXOutData = Val(Replace(txt税抜特原価.Text, ",", ""))
        If Val(Replace(txt税込特原価.Text, ",", "")) <> 0 Then Exit Sub

        If CInt(txt税区分仕入.Text) = 2 Then          '非課税の場合
            txt税込特原価.Text = txt税抜特原価.Text

        Else
            ' Same sequence as the other `_0` handlers; this one uses two decimals and takes its
            ' category from txt税区分仕入.
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            gobjTax.mintInKeta = 2
            gobjTax.subTAXIN()
            txt税込特原価.Text = Format(gobjTax.mdecTAXInData, "#,##0.00")
        End If

    End Sub

    Private Sub txt税抜特原価_0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜特原価_0.LostFocus

        gobjTax.mdecTAXOutData = Val(Replace(txt税抜特原価_0.Text, ",", ""))
        If Val(Replace(txt税込特原価_0.Text, ",", "")) <> 0 Then Exit Sub

        If CInt(txt税区分仕入.Text) = 2 Then          '非課税の場合
            txt税込特原価_0.Text = txt税抜特原価_0.Text

        Else
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            gobjTax.mintInKeta = 2
            gobjTax.subTAXIN()
            txt税込特原価_0.Text = Format(gobjTax.mdecTAXInData, "#,##0.00")
        End If

    End Sub

    Private Sub txt税抜売単価2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜売単価2.LostFocus
        Dim objTax As New cls共通.mclsTAX
        Dim sngRitu As Decimal
        Dim sngPr As Decimal

        sngPr = Val(Replace(txt税抜売単価2.Text, ",", ""))
        ' lbl税率2_1_売価 is written by the txt税分類1_1_売価 handler, which copies the column-1 rate here.
        sngRitu = lbl税率2_1_売価.Text.Replace(",", "").Replace("%", "")
        If Val(Replace(txt税込売単価2.Text, ",", "")) <> 0 Then Exit Sub


        If CInt(txt税区分売上.Text) = 2 Then          '非課税の場合
            txt税込売単価2.Text = txt税抜売単価2.Text


        Else
            sngPr = objTax.GetPriceWithTax(sngPr, sngRitu, 0, gintHasuu)
            txt税込売単価2.Text = Format(sngPr, "#,##0")
        End If

    End Sub


    Private Sub txt税抜売単価2_0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜売単価2_0.LostFocus

        gobjTax.mdecTAXOutData = Val(Replace(txt税抜売単価2_0.Text, ",", ""))
        If Val(Replace(txt税込売単価2_0.Text, ",", "")) <> 0 Then Exit Sub

        If CInt(txt税区分売上.Text) = 2 Then          '非課税の場合
            txt税込売単価2_0.Text = txt税抜売単価2_0.Text

        Else
            ' All inputs are reset on the shared gobjTax before the call, as in the other `_0`
            ' handlers.
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            gobjTax.mintInKeta = 0
            gobjTax.subTAXIN()
            txt税込売単価2_0.Text = Format(gobjTax.mdecTAXInData, "#,##0")
        End If

    End Sub

    Private Sub txt税抜売単価2_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜売単価2_2.LostFocus
        Dim objTax As New cls共通.mclsTAX
        Dim sngRitu As Decimal
        Dim sngPr As Decimal

        sngPr = Val(Replace(txt税抜売単価2_2.Text, ",", ""))
        ' lbl税率2_2_売価 gets its rate from the txt税分類1_2_売価 handler.
        sngRitu = lbl税率2_2_売価.Text.Replace(",", "").Replace("%", "")
        If Val(Replace(txt税込売単価2_2.Text, ",", "")) <> 0 Then Exit Sub


        If CInt(txt税区分売上.Text) = 2 Then          '非課税の場合
            txt税込売単価2_2.Text = txt税抜売単価2_2.Text


        Else
            sngPr = objTax.GetPriceWithTax(sngPr, sngRitu, 0, gintHasuu)
            txt税込売単価2_2.Text = Format(sngPr, "#,##0")
        End If
    End Sub

    Private Sub txt税抜原単価2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜原単価2.LostFocus
        Dim objTax As New cls共通.mclsTAX
        Dim sngRitu As Decimal
        Dim sngPr As Decimal

        sngPr = Val(Replace(txt税抜原単価2.Text, ",", ""))
        sngRitu = lbl税率2_1_原価.Text.Replace(",", "").Replace("%", "")

        If Val(Replace(txt税込原単価2.Text, ",", "")) <> 0 Then Exit Sub

        If CInt(txt税区分仕入.Text) = 2 Then          '非課税の場合
            txt税込原単価2.Text = txt税抜原単価2.Text

        Else
            ' Two decimals are used here, as in the other 原単価 handlers, and the result is
            ' formatted to match.
            sngPr = objTax.GetPriceWithTax(sngPr, sngRitu, 2, gintHasuu)
            txt税込原単価2.Text = Format(sngPr, "#,##0.00")
        End If


    End Sub

    Private Sub txt税抜原単価2_0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜原単価2_0.LostFocus

        gobjTax.mdecTAXOutData = Val(Replace(txt税抜原単価2_0.Text, ",", ""))
        If Val(Replace(txt税込原単価2_0.Text, ",", "")) <> 0 Then Exit Sub

        If CInt(txt税区分仕入.Text) = 2 Then          '非課税の場合
            txt税込原単価2_0.Text = txt税抜原単価2_0.Text

        Else
            ' All inputs are reset on the shared gobjTax before the call, as in the other `_0`
            ' handlers.
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            gobjTax.mintInKeta = 2
            gobjTax.subTAXIN()
            txt税込原単価2_0.Text = Format(gobjTax.mdecTAXInData, "#,##0.00")
        End If

    End Sub

    Private Sub txt税抜売単価3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜売単価3.LostFocus
        Dim objTax As New cls共通.mclsTAX
        Dim sngRitu As Decimal
        Dim sngPr As Decimal

        sngPr = Val(Replace(txt税抜売単価3.Text, ",", ""))
        ' lbl税率3_1_売価 is filled by the column-1 classification handler.
        sngRitu = lbl税率3_1_売価.Text.Replace(",", "").Replace("%", "")

        If Val(Replace(txt税込売単価3.Text, ",", "")) <> 0 Then Exit Sub

        If CInt(txt税区分売上.Text) = 2 Then          '非課税の場合
            txt税込売単価3.Text = txt税抜売単価3.Text


        Else
            sngPr = objTax.GetPriceWithTax(sngPr, sngRitu, 0, gintHasuu)
            txt税込売単価3.Text = Format(sngPr, "#,##0")
        End If


    End Sub


    Private Sub txt税抜売単価3_0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜売単価3_0.LostFocus

        gobjTax.mdecTAXOutData = Val(Replace(txt税抜売単価3_0.Text, ",", ""))
        If Val(Replace(txt税込売単価3_0.Text, ",", "")) <> 0 Then Exit Sub

        If CInt(txt税区分売上.Text) = 2 Then          '非課税の場合
            txt税込売単価3_0.Text = txt税抜売単価3_0.Text

        Else
            ' Inputs are reset on the shared gobjTax before the call, as in the other `_0`
            ' handlers.
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            gobjTax.mintInKeta = 0
            gobjTax.subTAXIN()
            txt税込売単価3_0.Text = Format(gobjTax.mdecTAXInData, "#,##0")
        End If

    End Sub

    Private Sub txt税抜売単価3_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜売単価3_2.LostFocus
        Dim objTax As New cls共通.mclsTAX
        Dim sngRitu As Decimal
        Dim sngPr As Decimal

        sngPr = Val(Replace(txt税抜売単価3_2.Text, ",", ""))
        ' lbl税率3_2_売価 is filled by the txt税分類1_2_売価 handler.
        sngRitu = lbl税率3_2_売価.Text.Replace(",", "").Replace("%", "")

        If Val(Replace(txt税込売単価3_2.Text, ",", "")) <> 0 Then Exit Sub

        If CInt(txt税区分売上.Text) = 2 Then          '非課税の場合
            txt税込売単価3_2.Text = txt税抜売単価3_2.Text


        Else
            sngPr = objTax.GetPriceWithTax(sngPr, sngRitu, 0, gintHasuu)
            txt税込売単価3_2.Text = Format(sngPr, "#,##0")
        End If
    End Sub

    Private Sub txt税抜原単価3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜原単価3.LostFocus
        Dim objTax As New cls共通.mclsTAX
        Dim sngRitu As Decimal
        Dim sngPr As Decimal

        sngPr = Val(Replace(txt税抜原単価3.Text, ",", ""))
        ' The rate label must hold a numeric percentage, as in the other label-based handlers.
        sngRitu = lbl税率3_1_原価.Text.Replace(",", "").Replace("%", "")

        If Val(Replace(txt税込原単価3.Text, ",", "")) <> 0 Then Exit Sub

        If CInt(txt税区分仕入.Text) = 2 Then          '非課税の場合
            txt税込原単価3.Text = txt税抜原単価3.Text

        Else
            sngPr = objTax.GetPriceWithTax(sngPr, sngRitu, 2, gintHasuu)
            txt税込原単価3.Text = Format(sngPr, "#,##0.00")
        End If

    End Sub

    Private Sub txt税抜原単価3_0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜原単価3_0.LostFocus

        gobjTax.mdecTAXOutData = Val(Replace(txt税抜原単価3_0.Text, ",", ""))
        If Val(Replace(txt税込原単価3_0.Text, ",", "")) <> 0 Then Exit Sub

        If CInt(txt税区分仕入.Text) = 2 Then          '非課税の場合
            txt税込原単価3_0.Text = txt税抜原単価3_0.Text

        Else
            ' Inputs are reset on the shared gobjTax before the call, as in the other `_0`
            ' handlers.
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            gobjTax.mintInKeta = 2
            gobjTax.subTAXIN()
            txt税込原単価3_0.Text = Format(gobjTax.mdecTAXInData, "#,##0.00")
        End If

    End Sub

    ''' <summary>
    ''' Validates the exemption code through a name lookup and shows its name; an unregistered
    ''' non-zero code sends focus back to the box.
    ''' </summary>
    Private Sub txt免税区分_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt免税区分.LostFocus
        Dim intMenZei As Integer
        Dim strMenZei As String

        ' The error flag is cleared on every exit and set again only for an unregistered code.
        mblnERR_On = False

        If mblnChk_Cancel = False And txt季節番号.NnsErrValue = False Then   ' 抹消時はチェックしない

            ' Val then CInt turns "003" into 3 and blank or non-numeric text into 0; the Format
            ' call below writes the normalised value back.
            intMenZei = CInt(Val(txt免税区分.Text))
            txt免税区分.Text = Format(intMenZei, "#0")

            ' fncGetSName returns the registered name for the code; comparing the result with
            ' Nothing in VB also treats an empty string as not found.
            strMenZei = fncGetSName(60, intMenZei)
            If strMenZei = Nothing Then
                ' Code 0 with no registered name is accepted and only clears the name label.
                If intMenZei = 0 Then
                    lbl免税区分名.Text = Nothing
                Else
                    lbl免税区分名.Text = "免税区分未登録"
                    ' The cancel flag is set before Focus, so LostFocus handlers here that run
                    ' during the focus move skip their checks.
                    mblnChk_Cancel = True
                    txt免税区分.Focus()
                    txt免税区分.SelectAll()
                    mblnERR_On = True
                End If

            Else
                lbl免税区分名.Text = Trim(strMenZei)

            End If
        End If

        ' These flags are reset on every path, so the cancel only lasts through this handler and
        ' any events raised inside it.
        mblnEnd = True
        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' Sets the column-1 rate and name from the tax classification, recomputes column-1
    ''' tax-inclusive price and copies the classification to columns 2 and 3.
    ''' </summary>
    Private Sub txt税分類1_1_売価_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税分類1_1_売価.LostFocus
        Dim objTax As cls共通.mclsTAX
        Dim sngRitu As Decimal
        Dim sngPr As Decimal
        Dim strER As String = ""

        mblnERR_On = False

        If mblnChk_Cancel = False Then

            '税分類チェック
            If txt税分類1_1_売価.Text = Nothing Or txt税分類1_1_売価.Text = "0" Then
                ' Blank or "0" skips the lookup and gives rate "0.00%" with no name.
                lbl税率1_1_売価.Text = "0.00%"
                lbl税分類名称1_1_売価.Text = ""
            Else
                ' The text must convert with CInt; the lookup is made against
                ' gobjCommDB.mintSYSDATE.
                Dim info = gobjTaxmf.GetTaxInfo(CInt(txt税分類1_1_売価.Text), gobjCommDB.mintSYSDATE)
                ' An unknown classification is shown like code 0: rate "0.00%" and an empty name.
                If info Is Nothing Then
                    lbl税率1_1_売価.Text = "0.00%"
                    lbl税分類名称1_1_売価.Text = ""
                Else
                    ' E.g. RITU 8 is written as "8.00%", the form the price handlers strip back to
                    ' a number.
                    lbl税率1_1_売価.Text = Format(info.RITU, "0.00") & "%"
                    lbl税分類名称1_1_売価.Text = info.NM
                End If
            End If
        End If

        ' The recalculation runs even when mblnChk_Cancel skipped the lookup, using whatever rate
        ' the label already holds.
        objTax = New cls共通.mclsTAX
        sngPr = Val(Replace(txt税抜売単価1.Text, ",", ""))
        sngRitu = lbl税率1_1_売価.Text.Replace(",", "").Replace("%", "")

        ' Unlike the price handlers, there is no check for an existing tax-inclusive value here,
        ' so txt税込売単価1 is always overwritten.
        If CInt(txt税区分売上.Text) = 2 Then          '非課税の場合
            txt税込売単価1.Text = txt税抜売単価1.Text

        Else
            sngPr = objTax.GetPriceWithTax(sngPr, sngRitu, 0, gintHasuu)
            txt税込売単価1.Text = Format(sngPr, "#,##0")
        End If


        ' Columns 2 and 3 receive the same code, rate and name, but their tax-inclusive prices are
        ' not recomputed here; their own LostFocus handlers read these rate labels.
        txt税分類2_1_売価.Text = txt税分類1_1_売価.Text
        lbl税率2_1_売価.Text = lbl税率1_1_売価.Text
        lbl税分類名称2_1_売価.Text = lbl税分類名称1_1_売価.Text

        txt税分類3_1_売価.Text = txt税分類1_1_売価.Text
        lbl税率3_1_売価.Text = lbl税率1_1_売価.Text
        lbl税分類名称3_1_売価.Text = lbl税分類名称1_1_売価.Text


        mblnEnd = True
        mblnChk_Cancel = False

    End Sub


    ''' <summary>
    ''' Same steps as the column-1 handler above, applied to the `_2` boxes and labels.
    ''' </summary>
    Private Sub txt税分類1_2_売価_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税分類1_2_売価.LostFocus
        Dim objTax As cls共通.mclsTAX
        Dim sngRitu As Decimal
        Dim sngPr As Decimal
        Dim strER As String = ""

        mblnERR_On = False

        If mblnChk_Cancel = False Then

            '税分類チェック
            If txt税分類1_2_売価.Text = Nothing Or txt税分類1_2_売価.Text = "0" Then
                lbl税率1_2_売価.Text = "0.00%"
                lbl税分類名称1_2_売価.Text = ""
            Else
                Dim info = gobjTaxmf.GetTaxInfo(CInt(txt税分類1_2_売価.Text), gobjCommDB.mintSYSDATE)
                If info Is Nothing Then
                    lbl税率1_2_売価.Text = "0.00%"
                    lbl税分類名称1_2_売価.Text = ""
                Else
                    lbl税率1_2_売価.Text = Format(info.RITU, "0.00") & "%"
                    lbl税分類名称1_2_売価.Text = info.NM
                End If
            End If
        End If

        objTax = New cls共通.mclsTAX
        ' The exclusive price comes from txt税抜売単価1_2, and the result always overwrites
        ' txt税込売単価1_2.
        sngPr = Val(Replace(txt税抜売単価1_2.Text, ",", ""))
        sngRitu = lbl税率1_2_売価.Text.Replace(",", "").Replace("%", "")

        If CInt(txt税区分売上.Text) = 2 Then          '非課税の場合
            txt税込売単価1_2.Text = txt税抜売単価1_2.Text

        Else
            sngPr = objTax.GetPriceWithTax(sngPr, sngRitu, 0, gintHasuu)
            txt税込売単価1_2.Text = Format(sngPr, "#,##0")
        End If

        ' Copies feed lbl税率2_2_売価 and lbl税率3_2_売価, which the `2_2` and `3_2` price handlers read.
        txt税分類2_2_売価.Text = txt税分類1_2_売価.Text
        lbl税率2_2_売価.Text = lbl税率1_2_売価.Text
        lbl税分類名称2_2_売価.Text = lbl税分類名称1_2_売価.Text

        txt税分類3_2_売価.Text = txt税分類1_2_売価.Text
        lbl税率3_2_売価.Text = lbl税率1_2_売価.Text
        lbl税分類名称3_2_売価.Text = lbl税分類名称1_2_売価.Text


        ' Flags are reset unconditionally, as in the other validation handlers.
        mblnEnd = True
        mblnChk_Cancel = False

    End Sub

#End Region


End Class
