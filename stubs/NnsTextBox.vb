' Stand-in for the maker's input text box control.
' Called members only; written from the callers in src.
Namespace NnsTextBox

    ''' <summary>
    ''' Input box used for every entry field of the screen. On leaving it fills in the default, checks the
    ''' value (number range or date) and formats it; Enter moves on to the next field.
    ''' </summary>
    Public Class NnsTextBox
        Inherits TextBox

        ''' <summary>
        ''' Input mode. The designer files name the same three values differently:
        ''' 0 = text (no restriction), 1 = number, 2 = date (yyyy/mm/dd).
        ''' </summary>
        Public Enum USE_MODE As Short
            NONE = 0
            ZENKAKU = 0
            numandchar = 0
            制限無し = 0
            ひらがな入力 = 0
            ANK = 0
            Japanese = 0
            MODE_STRING = 0
            HANSUU = 1
            NumAndMaru = 1
            全角文字禁止 = 1
            Number = 1
            USE_NUM = 1
            MODE_NUMBER_COM = 1
            NNS = 1
            HANNUM = 1
            MODE_DATE = 2
            NENGAPPI = 2
            DATE_TIME = 2
        End Enum

        ''' <summary>Character class. Every designer file sets it to 0 (no extra restriction).</summary>
        Public Enum CHAR_MODE As Short
            NONE = 0
            CHARA = 0
            DefaultChar = 0
            数字 = 0
            Num = 0
            CHAR_MODE_NUMBER_ONLY = 0
            MODE_ALL = 0
            HANNUM_ALPHA = 0
        End Enum

        Private Const C_数値 As Short = 1
        Private Const C_日付 As Short = 2

        ''' <summary>Global switch for the exit checks of all boxes; the form turns it off around some keys.</summary>
        Public Shared Property NnsExitCheckSh As Boolean = True

        Public Property NnsMode As USE_MODE = USE_MODE.NONE
        Public Property NnsCharMode As CHAR_MODE = CHAR_MODE.NONE
        Public Property NnsDecimal As Short = 0
        Public Property NnsMaxByte As Short = 0
        Public Property NnsMaxValue As Decimal = 0D
        Public Property NnsMinValue As Decimal = 0D
        Public Property NnsDefault As String = ""
        Public Property NnsFormat As String = ""
        Public Property NnsMsg As String = ""
        Public Property NnsOnlyChar As String = ""
        Public Property NnsSelAll As Boolean = True
        Public Property NnsNextFocus As Boolean = True
        Public Property NnsExitCheck As Boolean = True
        Public Property Nnsﾏｲﾅｽ As Boolean = False
        ''' <summary>True after the exit check rejected the value.</summary>
        Public Property NnsErrValue As Boolean = False

        ''' <summary>Reading of the typed text ("" when the box is emptied).</summary>
        Public Event NnsFurigana(ByVal strFurigana As String)

        Private mblnChecked As Boolean      ' exit check done for this visit
        Private mblnErrShow As Boolean      ' the error message is up
        Private mblnSelPending As Boolean   ' select all after the click that gave focus
        Private mintFocusCnt As Integer     ' counts focus changes (see OnKeyDown)

        Private Shared ReadOnly mencSJIS As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)

#Region " Focus "

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            mintFocusCnt += 1
            ' A new visit checks again; the return forced by the error message does not.
            If Not mblnErrShow Then mblnChecked = False
            If NnsSelAll Then
                SelectAll()
                mblnSelPending = (Control.MouseButtons And MouseButtons.Left) = MouseButtons.Left
            End If
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            If mblnSelPending Then
                mblnSelPending = False
                If SelectionLength = 0 Then SelectAll()
            End If
            MyBase.OnMouseUp(e)
        End Sub

        ' The check runs at the first of Leave and LostFocus (their order depends on how focus moves), so
        ' that NnsErrValue is set before the form's own handlers read it.
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            subExitCheck()
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            mintFocusCnt += 1
            mblnSelPending = False
            subExitCheck()
            MyBase.OnLostFocus(e)
        End Sub

#End Region

#Region " Exit check "

        Private Sub subExitCheck()
            If mblnChecked Then Exit Sub
            mblnChecked = True

            If Text = "" AndAlso NnsDefault <> "" Then
                Text = NnsDefault
            End If

            Dim blnOK As Boolean = fncValueCheck()

            If Not blnOK AndAlso NnsExitCheck AndAlso NnsExitCheckSh Then
                NnsErrValue = True
                subErrShow()
            Else
                NnsErrValue = False
            End If
        End Sub

        ' The rejected value is reported and the focus is kept here.
        Private Sub subErrShow()
            mblnErrShow = True
            MsgBox(If(NnsMsg <> "", NnsMsg, "入力値が正しくありません。"), MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "入力エラー")
            Focus()
            SelectAll()
            mblnErrShow = False
            ' The focus change that is still under way must not check again; the next one does.
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf subCheckReset))
        End Sub

        Private Sub subCheckReset()
            If Not Focused AndAlso FindForm() IsNot Nothing AndAlso FindForm().ContainsFocus Then
                ' A click elsewhere can take the focus after the message; take it back.
                mblnErrShow = True
                Focus()
                SelectAll()
                mblnErrShow = False
            End If
            mblnChecked = False
        End Sub

        ''' <summary>Checks the value for the mode and formats it when it is good.</summary>
        Private Function fncValueCheck() As Boolean
            Dim strVal As String = fncPlainText(Text)
            Dim decVal As Decimal

            If strVal = "" Then Return True

            Select Case CShort(NnsMode)
                Case C_数値
                    If Not Decimal.TryParse(strVal, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, decVal) Then
                        Return False
                    End If
                    If decVal < NnsMinValue OrElse decVal > NnsMaxValue Then Return False
                    If decVal < 0 AndAlso Not Nnsﾏｲﾅｽ Then Return False
                    If NnsFormat <> "" Then Text = Format(decVal, NnsFormat)
                Case C_日付
                    If Not Decimal.TryParse(strVal, Globalization.NumberStyles.None, Globalization.CultureInfo.InvariantCulture, decVal) Then
                        Return False
                    End If
                    If decVal <> 0 Then
                        Dim dtmVal As Date
                        If strVal.Length <> 8 OrElse Not Date.TryParseExact(strVal, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dtmVal) Then
                            Return False
                        End If
                    End If
                    If NnsFormat <> "" Then Text = Format(decVal, NnsFormat)
            End Select
            Return True
        End Function

        ''' <summary>The text without the formatting characters of the mode (",", "\", "/").</summary>
        Private Function fncPlainText(ByVal strText As String) As String
            Select Case CShort(NnsMode)
                Case C_数値
                    Return strText.Replace(",", "").Replace("\", "").Replace("¥", "").Trim()
                Case C_日付
                    Return strText.Replace("/", "").Trim()
                Case Else
                    Return strText
            End Select
        End Function

#End Region

#Region " Input "

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            Dim intCnt As Integer = mintFocusCnt
            mblnSelPending = False
            MyBase.OnKeyDown(e)
            ' Enter moves on unless a handler took the key or moved the focus itself.
            If e.KeyCode = Keys.Enter AndAlso Not e.Handled AndAlso NnsNextFocus _
                AndAlso Focused AndAlso intCnt = mintFocusCnt Then
                e.Handled = True
                e.SuppressKeyPress = True
                Dim frm As Form = FindForm()
                If frm IsNot Nothing Then
                    frm.SelectNextControl(Me, True, True, True, True)
                End If
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Me.ReadOnly OrElse Char.IsControl(e.KeyChar) Then Exit Sub

            If Not fncCharOK(e.KeyChar) Then
                e.Handled = True
                Exit Sub
            End If

            If NnsMaxByte > 0 Then
                Dim strNew As String = Text.Remove(SelectionStart, SelectionLength).Insert(SelectionStart, CStr(e.KeyChar))
                If fncByteCount(strNew) > NnsMaxByte Then
                    e.Handled = True
                    Exit Sub
                End If
            End If

            RaiseEvent NnsFurigana(CStr(e.KeyChar))
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Text = "" AndAlso Focused Then
                RaiseEvent NnsFurigana("")
            End If
        End Sub

        Private Function fncCharOK(ByVal chrIn As Char) As Boolean
            Dim strRest As String = Text.Remove(SelectionStart, SelectionLength)

            If NnsOnlyChar <> "" AndAlso NnsOnlyChar.IndexOf(chrIn) < 0 Then Return False

            Select Case CShort(NnsMode)
                Case C_数値
                    If Char.IsDigit(chrIn) AndAlso AscW(chrIn) < 128 Then Return True
                    If chrIn = "-"c Then Return Nnsﾏｲﾅｽ AndAlso SelectionStart = 0 AndAlso Not strRest.Contains("-")
                    If chrIn = "."c Then Return NnsDecimal > 0 AndAlso Not strRest.Contains(".")
                    Return False
                Case C_日付
                    Return (Char.IsDigit(chrIn) AndAlso AscW(chrIn) < 128) OrElse chrIn = "/"c
                Case Else
                    Return True
            End Select
        End Function

        ''' <summary>Length counted against NnsMaxByte: digits for numbers and dates, Shift_JIS bytes for text.</summary>
        Private Function fncByteCount(ByVal strText As String) As Integer
            Select Case CShort(NnsMode)
                Case C_数値, C_日付
                    Return fncPlainText(strText).Replace(".", "").Replace("-", "").Length
                Case Else
                    Return mencSJIS.GetByteCount(strText)
            End Select
        End Function

#End Region

    End Class

End Namespace
