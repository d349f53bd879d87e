' Prints label tags on a SATO-protocol printer through MLmeControl1, using a layout file from the
' Label folder under the startup path and an installed printer whose name contains "SATO". Load
' fills both combo boxes. The execute button or F12 runs PrintExecute, which must pass CheckPrint
' first. It then configures the control, opens the port, passes mudtItem (with the copy count from
' txt枚数) to typeSATO.SetItemData, and outputs. The item comes only from the second constructor;
' the parameterless one leaves mudtItem unset.
Option Strict On
Option Explicit On
Imports clsLabelTag
Public Class frmLabelPrint
    ''' <summary>
    ''' When True, CheckPrint asks for Yes/No confirmation before a non-test print; nothing in this
    ''' form assigns it.
    ''' </summary>
    Public gbln実行chk As Boolean
    Const C_DIR_LABEL As String = "/Label"
    ''' <summary>
    ''' Its intMAISUU is overwritten from txt枚数 on every print, so the caller's count does not
    ''' survive.
    ''' </summary>
    Private mudtItem As typeSATO.Item

    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
    Sub New(ByVal udtItem As typeSATO.Item)
        ' Me.New() runs InitializeComponent before the item is stored.
        Me.New()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mudtItem = udtItem
    End Sub

    Private Sub frmLabelPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strDirLabel As String

        '展開先フォルダor因数ファイル保存フォルダ
        strDirLabel = Application.StartupPath & C_DIR_LABEL
        ' Creating the folder keeps GetFiles in SetLayoutFiles from failing on a missing
        ' directory; the list is then simply empty.
        If System.IO.Directory.Exists(strDirLabel) = False Then
            System.IO.Directory.CreateDirectory(strDirLabel)
        End If
        'プリンター用テンプレートファイル
        SetLayoutFiles(strDirLabel, Me.cboLayout)
        'プリンター名称を表示
        SetPrinterDrivers("SATO", Me.cboPrinter)
    End Sub

    Private Sub frmLabelPrint_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                ' Up moves focus backwards in tab order but not off cboPrinter, and Down moves
                ' forwards but not off btnExit, so wrapping never happens at those two ends.
                If Me.ActiveControl Is cboPrinter = False Then
                    Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                End If
            Case Keys.Down
                If Me.ActiveControl Is btnExit = False Then
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End If
            ' F1 and F12 act like btnExit and btn実行.
            Case Keys.F1
                Me.Close()


            Case Keys.F12
                Call PrintExecute()


        End Select

    End Sub


    ''' <summary>
    ''' 終了
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータ格納</param>
    ''' <remarks></remarks>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btn実行_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn実行.Click
        Call PrintExecute()
    End Sub
    Private Sub SetLayoutFiles(ByVal strDirLabel As String, ByVal cbo As ComboBox)
        Dim filinfo As System.IO.FileInfo

        ' Only top-level *.mllay files are listed, by bare name; PrintExecute prefixes the folder
        ' again when printing.
        For Each strFind As String In My.Computer.FileSystem.GetFiles(strDirLabel, FileIO.SearchOption.SearchTopLevelOnly, "*.mllay")
            filinfo = My.Computer.FileSystem.GetFileInfo(strFind)
            cbo.Items.Add(filinfo.Name)
        Next strFind
        ' Selecting the first entry gives a non-negative SelectedIndex, which CheckPrint requires;
        ' an empty folder leaves it at -1 and printing is refused.
        If 0 < cbo.Items.Count Then
            cbo.SelectedIndex = 0
        End If

    End Sub

    Private Sub SetPrinterDrivers(ByVal strFindPrinter As String, ByVal cbo As ComboBox)
        For Each sPrinterName As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            ' Case-sensitive substring match: "SATO CL4NX" is listed, "Sato printer" is not.
            If 0 <= sPrinterName.IndexOf(strFindPrinter) Then
                cbo.Items.Add(sPrinterName)
            End If
        Next
        If 0 < cbo.Items.Count Then
            cbo.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' blnTestPrint only reaches CheckPrint, where True skips the confirmation; both callers in
    ''' this form use False.
    ''' </summary>
    Private Sub PrintExecute(Optional ByVal blnTestPrint As Boolean = False)
        Dim intRtn As Integer
        Dim strMsg As String = ""
        Dim intJoinA As Integer
        Dim sato As typeSATO
        Dim strDirLabel As String

        intJoinA = 1
        ' The trailing separator is needed because the layout file name is appended directly at
        ' the LayoutFile assignment. C_DIR_LABEL has no trailing separator.
        strDirLabel = Application.StartupPath & "/Label/"

        ' Repaints the form once the confirmation dialog has closed, before the printer work
        ' begins.
        If CheckPrint(blnTestPrint) = False Then Exit Sub
        Me.Refresh()


        With MLmeControl1
            ' For example, the startup path + "/Label/" + "tag.mllay".
            .LayoutFile = strDirLabel & cboLayout.SelectedItem.ToString
            .Protocol = MLMECONTROLLib.Protocols.mlSATO
            .Setting = "DRV:" & cboPrinter.SelectedItem.ToString
            ' Checked maps to 1, unchecked to 0; IIf returns Object, so Option Strict needs the
            ' CInt.
            .MultiCut = CInt(IIf(chkCut.Checked, 1, 0))
            .OutCut = MLMECONTROLLib.OutCuts.mlByAuto
            .Offset = "S,S"
        End With

        sato = New typeSATO(MLmeControl1)
        intRtn = MLmeControl1.OpenPort(intJoinA)

        ' A non-zero code means the port did not open, and returning here skips the Finally, so
        ' ClosePort is not called.
        If intRtn <> 0 Then
            strMsg = "プリンター オープンエラー。" & intRtn.ToString
            MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            Me.Cursor = Cursors.WaitCursor
            lblMessage.Text = " タグ発行中・・・"

            Try
                ' Empty or non-numeric text makes CInt throw InvalidCastException, which the Catch
                ' below turns into the copy-count prompt.
                mudtItem.intMAISUU = CInt(Me.txt枚数.Text)

                ' Output runs only when SetItemData returns 0; any other code is shown in the
                ' message.
                intRtn = sato.SetItemData(mudtItem)
                If intRtn <> 0 Then
                    strMsg = "レイアウト。" & intRtn.ToString
                    MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    intRtn = MLmeControl1.Output
                    If intRtn <> 0 Then
                        strMsg = "プリンター 出力エラー。" & intRtn.ToString
                        MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End If
            Catch ex As InvalidCastException
                MessageBox.Show(" 印刷枚数を設定して下さい", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                ' Runs after success, after an error code and after a bad count, so the port is
                ' closed and the label and cursor are restored each time.
                MLmeControl1.ClosePort()

                '終了処理
                lblMessage.Text = ""
                lblMessage.Refresh()
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Checks run in a fixed order: layout, then printer, then optional confirmation. Each failure
    ''' shows its own message and returns False.
    ''' </summary>
    Private Function CheckPrint(Optional ByVal blnTestPrint As Boolean = False) As Boolean
        Dim strMsg As String = ""
        Dim result As System.Windows.Forms.DialogResult

        If cboLayout.SelectedIndex < 0 Then
            strMsg = "レイアウトファイルが在りません、レイアウトファイルを作成して下さい。"
            MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        If cboPrinter.SelectedIndex < 0 Then
            strMsg = "プリンターが在りません、プリンタドライバーを確認して下さい。"
            MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        If Me.gbln実行chk = True And blnTestPrint = False Then
            strMsg = "選択されたタグを発行します。よろしいですか？　"
            result = MessageBox.Show(strMsg, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = System.Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Each GotFocus handler shows a prompt for the focused control in lblMessage; PrintExecute
    ''' clears it after printing.
    ''' </summary>
    Private Sub cboLayout_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLayout.GotFocus
        lblMessage.Text = " 使用するレイアウトファイルを選択して下さい"
    End Sub

    Private Sub cboPrinter_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrinter.GotFocus
        lblMessage.Text = " 使用するプリンターを選択して下さい"
    End Sub

    Private Sub txt枚数_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt枚数.GotFocus
        lblMessage.Text = " 印刷枚数を設定して下さい"
    End Sub

    Private Sub cboPrinter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPrinter.KeyDown
        '------------------------------------------------------------------------
        ' Enter キー、または Tab キーが押された場合
        '------------------------------------------------------------------------
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            'フォーカスを移す（次のコントロールが選択される）
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
        End If
    End Sub

    Private Sub cboLayout_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLayout.KeyDown
        ' Any key pressed in cboLayout, arrows included, sends focus to txt枚数.
        txt枚数.Focus()
    End Sub

    Private Sub btn実行_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn実行.GotFocus
        lblMessage.Text = " プリンター と レイアウトを確認して 印刷実行"
    End Sub
End Class
