Imports System.IO
Imports System.Text

''' <summary>
''' Tests of the F9 CSV export and the F4 label print. The label tests go through LabelPrint, which
''' loads the pen in change mode and presses F4 while a handler works the label dialog. LabelPrint
''' is in turn wrapped by LabelJobs, which points MT1210_LABEL_OUT at an empty temp folder and
''' returns the job files written there. Handlers capture message texts and dialog contents into
''' locals, and the asserts run after the blocking key call returns.
''' </summary>
Public Class OutputTests

    ''' <summary>
    ''' Registered product whose name and price the asserts check.
    ''' </summary>
    Private Const Pen As String = "4901234567900"

    <Fact>
    Public Sub F9_writes_the_store_products_to_a_Shift_JIS_CSV_in_the_settings_folder()
        Dim frm As MT1210.frmMT1210 = OpenScreen()
        Dim strFile As String = Path.Combine(OutDir, "CSV", "SYOHN.csv")
        Dim strMsg As String = Nothing
        Try
            ' An old file is removed so the reads below only see this run's output.
            If File.Exists(strFile) Then File.Delete(strFile)
            Enter(frm, "txt店舗", "1")
            WhenShown(Function(f) TypeOf f Is FrmSYOHN_Out.mFrmSYOHN_Out,
                      Sub(f)
                          ' Queued from inside the export dialog, before the click that raises the
                          ' result box. Closing both the box and the dialog lets F9 return.
                          WhenShown(AddressOf IsMessageBox, Sub(g)
                                                                strMsg = MessageText(g)
                                                                g.Close()
                                                                f.Close()
                                                            End Sub)
                          CType(f.Controls.Find("btn出力", True)(0), Button).PerformClick()
                      End Sub)
            Key(frm, 9)
            ' Decoded as Shift_JIS so the Japanese name in the rows compares equal.
            Dim lines() As String = File.ReadAllLines(strFile, Encoding.GetEncoding("shift_jis"))
            ' One CSV line per SYOHN row of company 1, store 1, plus the header line, hence the
            ' minus one below.
            Dim lngCount As Long = CLng(Db("SELECT COUNT(*) FROM SYOHN WHERE KAISYA=1 AND TENPO=1"))
            Assert.StartsWith("KAISYA,TENPO,CD", lines(0))
            Assert.Contains(",NM", lines(0))
            Assert.Equal(lngCount, lines.Length - 1L)
            ' Every data row begins with company 1 and store 1, so no other store's products leak
            ' in.
            Assert.All(lines.Skip(1), Sub(l) Assert.StartsWith("1,1,", l))
            Assert.Contains(lines, Function(l) l.StartsWith("1,1," & Pen & ",") AndAlso l.Contains("ボールペン　黒"))
            ' The closing message reports the same row count followed by " 件".
            Assert.Contains(lngCount & " 件", strMsg)
        Finally
            frm.Dispose()
        End Try
    End Sub

    ''' <summary>Store 1, F7 and the pen, then F4; dialog runs on the label dialog once it shows.</summary>
    Private Sub LabelPrint(ByVal dialog As Action(Of Form))
        Dim frm As MT1210.frmMT1210 = OpenScreen()
        Try
            Enter(frm, "txt店舗", "1")
            ' F7 is change mode, so entering the pen loads its saved values for the label.
            Key(frm, 7)
            Enter(frm, "txt商品", Pen)
            ' The label dialog is modal, so its handler waits before F4.
            WhenShown(Function(f) TypeOf f Is MT1210.frmLabelPrint, dialog)
            Key(frm, 4)
        Finally
            frm.Dispose()
        End Try
    End Sub

    ''' <summary>Runs the test with the stand-in printer writing into a fresh folder; returns the job files.</summary>
    Private Function LabelJobs(ByVal test As Action) As String()
        ' A new GUID in "N" form names the folder, so one run's job files cannot mix with
        ' another's.
        Dim strDir As String = Path.Combine(Path.GetTempPath(), "mt1210_label_" & Guid.NewGuid().ToString("N"))
        ' The variable is process-wide. The old value is kept and put back in Finally so later
        ' tests see what they saw before, and a Nothing value unsets it again.
        Dim strOld As String = Environment.GetEnvironmentVariable("MT1210_LABEL_OUT")
        Environment.SetEnvironmentVariable("MT1210_LABEL_OUT", strDir)
        Try
            test()
            ' With nothing printed the folder may never be made, and an empty array is returned
            ' instead.
            Return If(Directory.Exists(strDir), Directory.GetFiles(strDir), New String() {})
        Finally
            Environment.SetEnvironmentVariable("MT1210_LABEL_OUT", strOld)
            ' The folder is deleted here, so a caller wanting the job text must read it inside
            ' test.
            If Directory.Exists(strDir) Then Directory.Delete(strDir, True)
        End Try
    End Function

    <Fact>
    Public Sub F4_prints_the_loaded_product_label_on_the_SATO_printer_with_the_copies()
        Dim lstLayouts As New List(Of String)
        Dim lstPrinters As New List(Of String)
        Dim strJob As String = ""
        Dim strFiles() As String = LabelJobs(
            Sub()
                LabelPrint(Sub(f)
                               Dim lbl As MT1210.frmLabelPrint = CType(f, MT1210.frmLabelPrint)
                               ' The combo lists are copied while the dialog is still open, before
                               ' Close.
                               lstLayouts.AddRange(lbl.cboLayout.Items.Cast(Of String))
                               lstPrinters.AddRange(lbl.cboPrinter.Items.Cast(Of String))
                               ' Two copies are asked for, and the job must then carry copies=2.
                               lbl.txt枚数.Text = "2"
                               lbl.btn実行.PerformClick()
                               lbl.Close()
                           End Sub)
                ' Read inside the lambda because LabelJobs deletes the folder once test returns.
                ' The files are joined with LF.
                strJob = String.Join(vbLf, Directory.GetFiles(Environment.GetEnvironmentVariable("MT1210_LABEL_OUT")).Select(Function(s) File.ReadAllText(s)))
            End Sub)
        Assert.Contains("Tag_Standard.mllay", lstLayouts)
        Assert.Contains(lstPrinters, Function(s) s.Contains("SATO"))
        Assert.Single(strFiles)
        ' Splitting on LF and trimming CR makes CRLF and LF job files compare the same.
        Dim lines() As String = strJob.Split(ControlChars.Lf).Select(Function(s) s.TrimEnd(ControlChars.Cr)).ToArray()
        Assert.Contains("copies=2", lines)
        Assert.Contains("JAN=" & Pen, lines)
        Assert.Contains("NM=ボールペン　黒", lines)
        Assert.Contains("TEIKA=120", lines)
        ' Only that UKINS is written and not zero is checked, not its value.
        Assert.Contains(lines, Function(s) s.StartsWith("UKINS=") AndAlso s <> "UKINS=0")
        ' The job's printer equals the first entry in the printer list.
        Assert.Contains("printer=" & lstPrinters(0), lines)
    End Sub

    <Fact>
    Public Sub Without_a_layout_file_the_label_dialog_says_so_and_prints_nothing()
        Dim strDir As String = Path.Combine(OutDir, "Label")
        Dim strAside As String = Path.Combine(Path.GetTempPath(), "mt1210_layouts_" & Guid.NewGuid().ToString("N"))
        Dim strMsg As String = Nothing
        Dim strFiles() As String
        Directory.CreateDirectory(strAside)
        ' The layout files are moved aside so the dialog finds none. The Finally block moves them
        ' back even if the test fails.
        For Each s As String In Directory.GetFiles(strDir, "*.mllay")
            File.Move(s, Path.Combine(strAside, Path.GetFileName(s)))
        Next
        Try
            strFiles = LabelJobs(
                Sub()
                    LabelPrint(Sub(f)
                                   ' The refusal box is modal, so it is queued before the click.
                                   ' Closing the dialog as well lets F4 return.
                                   WhenShown(AddressOf IsMessageBox, Sub(g)
                                                                         strMsg = MessageText(g)
                                                                         g.Close()
                                                                         f.Close()
                                                                     End Sub)
                                   CType(f, MT1210.frmLabelPrint).btn実行.PerformClick()
                               End Sub)
                End Sub)
        Finally
            For Each s As String In Directory.GetFiles(strAside)
                File.Move(s, Path.Combine(strDir, Path.GetFileName(s)))
            Next
            ' Directory.Delete without recursion needs an empty folder, which holds after every
            ' file is moved back.
            Directory.Delete(strAside)
        End Try
        Assert.Contains("レイアウトファイルが在りません", strMsg)
        Assert.Empty(strFiles)
    End Sub

    <Fact>
    Public Sub Empty_copy_count_asks_for_the_count_and_prints_nothing()
        Dim strMsg As String = Nothing
        ' Read after the click to show the cursor was not left changed by the refused print.
        Dim cursor As Cursor = Nothing
        Dim strFiles() As String = LabelJobs(
            Sub()
                LabelPrint(Sub(f)
                               Dim lbl As MT1210.frmLabelPrint = CType(f, MT1210.frmLabelPrint)
                               WhenShown(AddressOf IsMessageBox, Sub(g)
                                                                     strMsg = MessageText(g)
                                                                     g.Close()
                                                                 End Sub)
                               lbl.txt枚数.Text = ""
                               ' Without the count check the click throws; the asserts below then fail instead of the dialog staying open.
                               Try
                                   lbl.btn実行.PerformClick()
                               Catch ex As InvalidCastException
                               End Try
                               cursor = lbl.Cursor
                               lbl.Close()
                           End Sub)
            End Sub)
        Assert.Contains("印刷枚数を設定して下さい", strMsg)
        Assert.Equal(Cursors.Default, cursor)
        Assert.Empty(strFiles)
    End Sub

End Class
