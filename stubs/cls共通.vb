' Stand-in for the maker's common library: tax calculation, JAN code handling, password dialog.
' Called members only; written from the callers in src.
Namespace cls共通

    ''' <summary>
    ''' Consumption tax on a price. Rates are percentages (8, 10); the rounding mode is
    ''' 0 truncate (toward zero), 1 half away from zero, 2 round up (away from zero), any other
    ''' value as 0; "keta" is the number of decimal places kept (0 sale prices, 2 cost prices).
    ''' </summary>
    Public Class mclsTAX
        ''' <summary>Tax-included amount: output of subTAXIN, input of subTAXOut.</summary>
        Public mdecTAXInData As Decimal
        ''' <summary>Tax-excluded amount: input of subTAXIN, output of subTAXOut.</summary>
        Public mdecTAXOutData As Decimal
        ''' <summary>Rate in percent. Decimal despite the prefix: the callers assign a Decimal rate (8.5 must stay 8.5).</summary>
        Public mintTAX As Decimal
        ''' <summary>Rounding mode (the tax class's HASU).</summary>
        Public mintInType As Integer
        ''' <summary>Decimal places kept.</summary>
        Public mintInKeta As Integer

        ''' <summary>mdecTAXInData = mdecTAXOutData with tax, rounded.</summary>
        Public Sub subTAXIN()
            mdecTAXInData = GetPriceWithTax(mdecTAXOutData, mintTAX, mintInKeta, mintInType)
        End Sub

        ''' <summary>mdecTAXOutData = mdecTAXInData less its tax; the tax amount is what is rounded.</summary>
        Public Sub subTAXOut()
            mdecTAXOutData = GetPriceWithoutTax(mdecTAXInData, mintTAX, mintInKeta, mintInType)
        End Sub

        ''' <summary>decPrice (tax excluded) × (100 + decRitu) / 100, rounded to intKeta places by intHasuu.</summary>
        Public Function GetPriceWithTax(ByVal decPrice As Decimal, ByVal decRitu As Decimal, ByVal intKeta As Integer, ByVal intHasuu As Integer) As Decimal
            Return FncRound(decPrice * (100 + decRitu) / 100, intKeta, intHasuu)
        End Function

        ''' <summary>
        ''' decPrice (tax included) less its tax decPrice × decRitu / (100 + decRitu), the tax rounded
        ''' to intKeta places by intHasuu (so 1000 at 8 % with truncation gives 1000 − 74 = 926).
        ''' </summary>
        Public Function GetPriceWithoutTax(ByVal decPrice As Decimal, ByVal decRitu As Decimal, ByVal intKeta As Integer, ByVal intHasuu As Integer) As Decimal
            If 100 + decRitu = 0 Then Return decPrice
            Return decPrice - FncRound(decPrice * decRitu / (100 + decRitu), intKeta, intHasuu)
        End Function

        ''' <summary>decValue rounded to intKeta decimal places: 0 toward zero, 1 half away from zero, 2 away from zero.</summary>
        Private Shared Function FncRound(ByVal decValue As Decimal, ByVal intKeta As Integer, ByVal intHasuu As Integer) As Decimal
            If intKeta < 0 Then intKeta = 0
            Dim decScale As Decimal = 1
            For i As Integer = 1 To intKeta
                decScale *= 10
            Next
            Dim decScaled As Decimal = decValue * decScale
            Select Case intHasuu
                Case 1
                    decScaled = Math.Round(decScaled, 0, MidpointRounding.AwayFromZero)
                Case 2
                    decScaled = Math.Sign(decScaled) * Math.Ceiling(Math.Abs(decScaled))
                Case Else
                    decScaled = Decimal.Truncate(decScaled)
            End Select
            Return decScaled / decScale
        End Function
    End Class

    ''' <summary>
    ''' JAN (EAN/GTIN) code checks. Codes of 8 to 14 digits carry a modulus-10 check digit (weights
    ''' 3 and 1 from the right); shorter codes are in-store short codes without one. 0 means "no code".
    ''' </summary>
    Public Class mClsＪＡＮ管理
        Public mlngInJAN As Long
        ''' <summary>Result of fncＪＡＮ_Chk_Add.</summary>
        Public mlngOutJAN As Long

        ''' <summary>
        ''' True when mlngInJAN is usable as a product code: 0 (no code), a short code of 1 to 7
        ''' digits, or a code of 8 to 14 digits whose last digit is its check digit.
        ''' </summary>
        Public Function fncＪＡＮ_Chk() As Boolean
            If mlngInJAN < 0 Then Return False
            If mlngInJAN < 10000000 Then Return True
            If mlngInJAN > 99999999999999 Then Return False
            Return FncCheckDigit(mlngInJAN \ 10) = mlngInJAN Mod 10
        End Function

        ''' <summary>mlngOutJAN = mlngInJAN with its check digit appended (490123456789 → 4901234567894).</summary>
        Public Function fncＪＡＮ_Chk_Add() As Boolean
            If mlngInJAN < 0 Or mlngInJAN > 9999999999999 Then
                mlngOutJAN = mlngInJAN
                Return False
            End If
            mlngOutJAN = mlngInJAN * 10 + FncCheckDigit(mlngInJAN)
            Return True
        End Function

        ''' <summary>
        ''' The maker part of mlngInJAN: for a 13-digit JAN (also 14 digits, or fewer with leading
        ''' zeros) the first 7 digits (flag and maker, e.g. 4901234 of 4901234567894); for an 8-digit
        ''' JAN the first 6 (49 and the 4-digit maker). 0 for in-store codes (flag 02 or 20–29,
        ''' 8-digit 2…) and short codes.
        ''' </summary>
        Public ReadOnly Property mintMaker As Integer
            Get
                If mlngInJAN < 10000000 Or mlngInJAN > 99999999999999 Then Return 0
                If mlngInJAN < 100000000 Then
                    Dim lngEan8 As Long = mlngInJAN \ 100
                    If lngEan8 \ 100000 = 2 Then Return 0
                    Return CInt(lngEan8)
                End If
                Dim lngPrefix As Long = (mlngInJAN \ 1000000) Mod 10000000
                Dim lngFlag As Long = lngPrefix \ 100000
                If lngFlag = 2 Or (lngFlag >= 20 And lngFlag <= 29) Then Return 0
                Return CInt(lngPrefix)
            End Get
        End Property

        ''' <summary>The modulus-10 check digit of lngBody: weights 3, 1, 3 … from its last digit.</summary>
        Friend Shared Function FncCheckDigit(ByVal lngBody As Long) As Integer
            Dim intSum As Integer = 0
            Dim intWeight As Integer = 3
            Do While lngBody > 0
                intSum += CInt(lngBody Mod 10) * intWeight
                intWeight = 4 - intWeight
                lngBody \= 10
            Loop
            Return (10 - intSum Mod 10) Mod 10
        End Function
    End Class

    ''' <summary>
    ''' Asks for a staff password (digits, masked). OK puts the number in mintPassWord; Cancel or
    ''' an empty box leaves 0, which matches no password. Cleared each time it is shown.
    ''' </summary>
    Public Class mFrmPassWord
        Inherits Form

        Public mintPassWord As Integer

        Private WithEvents txtPassWord As New TextBox
        Private WithEvents btnOK As New Button
        Private btnCancel As New Button

        Public Sub New()
            Dim lblPassWord As New Label With {.Text = "パスワード", .Location = New Point(12, 18), .AutoSize = True}
            txtPassWord.Location = New Point(96, 14)
            txtPassWord.Width = 120
            txtPassWord.MaxLength = 9
            txtPassWord.PasswordChar = "*"c
            txtPassWord.ImeMode = ImeMode.Disable
            btnOK.Text = "OK"
            btnOK.Location = New Point(60, 52)
            btnCancel.Text = "キャンセル"
            btnCancel.Location = New Point(141, 52)
            btnCancel.DialogResult = DialogResult.Cancel
            Text = "パスワード入力"
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(232, 88)
            Controls.AddRange(New Control() {lblPassWord, txtPassWord, btnOK, btnCancel})
            AcceptButton = btnOK
            CancelButton = btnCancel
        End Sub

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then
                mintPassWord = 0
                txtPassWord.Text = ""
                txtPassWord.Focus()
            End If
        End Sub

        Private Sub txtPassWord_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtPassWord.KeyPress
            If Not Char.IsControl(e.KeyChar) AndAlso (e.KeyChar < "0"c Or e.KeyChar > "9"c) Then e.Handled = True
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            Dim strText As String = txtPassWord.Text.Trim()
            If strText <> "" AndAlso strText.All(Function(c) c >= "0"c And c <= "9"c) Then mintPassWord = CInt(strText)
            DialogResult = DialogResult.OK
        End Sub
    End Class

End Namespace
