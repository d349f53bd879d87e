' Stand-in for the maker's function key panel control.
' Called members only; written from the callers in src.
Namespace cntFkeyPanel

    ''' <summary>
    ''' Footer of the screen: a message line and the twelve function key buttons. Slots 1-12 are F1-F12,
    ''' slots 13-24 the same keys with Shift held. A key is raised as cntFkey_Down only when its slot is on.
    ''' </summary>
    Public Class cntFkeyPanel
        Inherits UserControl

        Private Const C_キー数 As Integer = 12
        Private Const C_スロット数 As Integer = 24

        Public mcntFPintF_FUNC(C_スロット数) As Boolean
        Public mcntFPstrL_NAME(C_スロット数) As String
        Public mcntFPstrB_NAME(C_スロット数) As String
        Public mcntFPcolBColor(C_スロット数) As Color
        Public mcntFPcolFColor(C_スロット数) As Color
        Public mcntFPstrMsg As String = ""

        ''' <summary>Key number (1-24) chosen by keyboard or by a click on a button.</summary>
        Public Event cntFkey_Down(ByVal e As Integer)
        ''' <summary>Raised around a click on a button: True before the focus moves, False after the key.</summary>
        Public Event cntFkey_Mouse(ByVal blnDown As Boolean, ByVal intKey As Integer)

        Private ReadOnly mlblMsg As New Label
        Private ReadOnly mbtnKey(C_キー数) As FkeyButton
        Private mintBank As Integer = 0          ' 0 = F1-F12 shown, 12 = Shift bank shown

        Public Sub New()
            TabStop = False
            BackColor = SystemColors.Control

            mlblMsg.Dock = DockStyle.Top
            mlblMsg.Height = 24
            mlblMsg.BorderStyle = BorderStyle.Fixed3D
            mlblMsg.TextAlign = ContentAlignment.MiddleLeft
            mlblMsg.BackColor = Color.White
            mlblMsg.ForeColor = Color.Blue
            mlblMsg.Font = New Font(mlblMsg.Font.FontFamily, 10.0!)
            Controls.Add(mlblMsg)

            For intI As Integer = 1 To C_キー数
                mbtnKey(intI) = New FkeyButton
                mbtnKey(intI).Tag = intI
                mbtnKey(intI).Font = New Font(mbtnKey(intI).Font.FontFamily, 10.0!)
                AddHandler mbtnKey(intI).Click, AddressOf subButton_Click
                Controls.Add(mbtnKey(intI))
            Next

            mcntFP_Init()
        End Sub

        ''' <summary>Resets every slot: off, no caption, key label "F1".."F12", default colours; empty message.</summary>
        Public Sub mcntFP_Init()
            For intI As Integer = 0 To C_スロット数
                mcntFPintF_FUNC(intI) = False
                mcntFPstrL_NAME(intI) = If(intI = 0, "", "F" & ((intI - 1) Mod C_キー数 + 1))
                mcntFPstrB_NAME(intI) = ""
                mcntFPcolBColor(intI) = SystemColors.Control
                mcntFPcolFColor(intI) = SystemColors.ControlText
            Next
            mcntFPstrMsg = ""
            mintBank = 0
            subKeyDraw()
            mlblMsg.Text = ""
        End Sub

        ''' <summary>
        ''' 1 = redraw the keys from the slots (the Shift bank while Shift is held), 2 = show the Shift
        ''' bank (slots 13-24), 5 = show mcntFPstrMsg on the message line.
        ''' </summary>
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            Select Case intMode
                Case 1
                    mintBank = If(fncShift(), C_キー数, 0)
                    subKeyDraw()
                Case 2
                    mintBank = C_キー数
                    subKeyDraw()
                Case 5
                    mlblMsg.Text = mcntFPstrMsg
                    mlblMsg.Refresh()
            End Select
        End Sub

        ''' <summary>Keyboard entry: key 1-12 (13-24 while Shift is held); raised only when the slot is on.</summary>
        Public Sub cntFkey_Down_Chk(ByVal intKey As Integer)
            If intKey >= 1 AndAlso intKey <= C_キー数 AndAlso fncShift() Then
                intKey += C_キー数
            End If
            If intKey < 1 OrElse intKey > C_スロット数 Then Exit Sub
            If Not mcntFPintF_FUNC(intKey) Then Exit Sub
            RaiseEvent cntFkey_Down(intKey)
        End Sub

        Private Shared Function fncShift() As Boolean
            Return (Control.ModifierKeys And Keys.Shift) = Keys.Shift
        End Function

#Region " Drawing "

        Private Sub subKeyDraw()
            Dim intSlot As Integer
            For intI As Integer = 1 To C_キー数
                intSlot = intI + mintBank
                With mbtnKey(intI)
                    .Text = mcntFPstrL_NAME(intSlot) & vbCrLf & mcntFPstrB_NAME(intSlot)
                    .Enabled = mcntFPintF_FUNC(intSlot)
                    If .Enabled AndAlso mcntFPstrB_NAME(intSlot) <> "" Then
                        .BackColor = mcntFPcolBColor(intSlot)
                        .ForeColor = mcntFPcolFColor(intSlot)
                    Else
                        .BackColor = SystemColors.Control
                        .ForeColor = SystemColors.GrayText
                    End If
                End With
            Next
            subLayout()
            Refresh()
        End Sub

        ' F1-F4, F5-F8 and F9-F12 in three groups across the width, under the message line.
        Private Sub subLayout()
            Const C_間隔 As Integer = 2
            Const C_群間 As Integer = 10
            Dim intTop As Integer = mlblMsg.Height + C_間隔
            Dim intH As Integer = Math.Max(ClientSize.Height - intTop - C_間隔, 20)
            Dim intW As Integer = Math.Max((ClientSize.Width - 2 * C_群間 - (C_キー数 + 1) * C_間隔) \ C_キー数, 20)
            Dim intX As Integer = C_間隔
            For intI As Integer = 1 To C_キー数
                mbtnKey(intI).SetBounds(intX, intTop, intW, intH)
                intX += intW + C_間隔
                If intI Mod 4 = 0 Then intX += C_群間
            Next
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            If mbtnKey(1) IsNot Nothing Then subLayout()
        End Sub

#End Region

#Region " Focus and buttons "

        ' Focus() on the panel must make it the form's active control, so that the field being left gets
        ' its Leave (Mono only moves the window focus for a UserControl).
        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            Dim cc As ContainerControl = Nothing
            If Parent IsNot Nothing Then cc = TryCast(Parent.GetContainerControl(), ContainerControl)
            If cc IsNot Nothing AndAlso cc.ActiveControl IsNot Me AndAlso Not Me.Contains(cc.ActiveControl) Then
                cc.ActiveControl = Me
            End If
        End Sub

        ' A click works like the key: cntFkey_Mouse(True) first (the form may turn the exit checks off), then
        ' the panel takes the focus so that the field being left runs its checks, then the key, then
        ' cntFkey_Mouse(False).
        Private Sub subButton_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim intSlot As Integer = CInt(CType(sender, Control).Tag) + mintBank
            If Not mcntFPintF_FUNC(intSlot) Then Exit Sub
            RaiseEvent cntFkey_Mouse(True, intSlot)
            Focus()
            RaiseEvent cntFkey_Down(intSlot)
            RaiseEvent cntFkey_Mouse(False, intSlot)
        End Sub

        ''' <summary>Button that does not take the focus when clicked; subButton_Click moves it.</summary>
        Private Class FkeyButton
            Inherits Button

            Public Sub New()
                SetStyle(ControlStyles.Selectable, False)
                TabStop = False
                UseVisualStyleBackColor = False
            End Sub
        End Class

#End Region

    End Class

End Namespace
