' Stand-in for the maker's product master output dialog (another program).
' Called members only; written from the callers in src.
' CSV出力画面 below is the small dialog shared by the three output stand-ins (FrmSYOHN_Out,
' FrmSYOHN_H_Out, FrmSetmf_Out): file name, 出力 and 終了; rows go to a Shift_JIS CSV file in the
' settings' CSV output folder.
Imports System.IO
Imports System.Text
Imports System.Globalization

Namespace FrmSYOHN_Out

    ''' <summary>商品マスター (SYOHN) を CSV に出力する。</summary>
    Public Class mFrmSYOHN_Out
        Inherits Form

        Public mintSyohnTenpoLock As Integer
        Public mintInKaisya As Integer
        Public mintInTenpo As Integer
        Public CommDB As clsCommDB.mclsCommDB
        Public mblnIn有効() As Boolean
        Public mintInMaster As Integer
        Public mintInMode As Integer

        Private mobj画面 As CSV出力画面

        Public Sub New()
            mobj画面 = New CSV出力画面(Me, "商品マスター 出力", "SYOHN.csv", AddressOf Fnc出力)
        End Sub

        Private Sub mFrmSYOHN_Out_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            mobj画面.Subフォルダ表示(CommDB)
        End Sub

        Private Function Fnc出力(ByVal strPath As String) As Integer
            Dim lstCol As New List(Of String) From {"KAISYA", "TENPO", "CD"}
            Dim intTenpo As Integer = mintInTenpo

            CSV出力画面.Sub列追加(lstCol, mblnIn有効, AddressOf Fnc列名)
            ' With the store lock every product is kept under store 0. Otherwise 0 and 99999
            ' (the master mode) stand for every store.
            If mintSyohnTenpoLock = 1 Then
                intTenpo = 0
            ElseIf intTenpo = 0 Or intTenpo = 99999 Then
                intTenpo = -1
            End If
            Return CSV出力画面.FncCSV書込(CommDB, strPath, "SYOHN", lstCol, "TENPO, CD", mintInKaisya, intTenpo)
        End Function

        ''' <summary>The SYOHN column(s) behind one flag of mbln有効, as the product screen sets them.</summary>
        Private Function Fnc列名(ByVal intFlag As Integer) As String
            Select Case intFlag
                Case 4 : Return "SCD"
                Case 5 : Return "NM"
                Case 6 : Return "KANA"
                Case 7 : Return "KIKAKU"
                Case 8 : Return "BUMON"
                Case 9 : Return "MAKER"
                Case 10 : Return "CLASS"
                Case 11 : Return "REPOT"
                Case 12 : Return "HINBAN"
                Case 13 : Return "COLOR"
                Case 14 : Return "SSIZE"
                Case 15 : Return "IDKIN,URITAX"
                Case 16 : Return "SIRTAX"
                Case 17 : Return "ITAK"
                Case 18 : Return "SETKUB"
                Case 19 : Return "NKUBN1"
                Case 20 : Return "MIX,NKUBN2"
                Case 21 : Return "TANABAN,PBAISU"
                Case 24 : Return "TANTO"
                Case 25 : Return "SYUKYU"
                Case 26 : Return "DOSUU"
                Case 27 : Return "YOURYOU"
                Case 28 : Return "IRISUU"
                Case 29 : Return "TANI,SIIRE"
                Case 30 : Return "TEIKA"
                Case 32 : Return "UKINS,UKINS_K2"
                Case 33 : Return "UKIN,UKIN_K2"
                Case 34 : Return "DKINS"
                Case 35 : Return "DKIN"
                Case 37 : Return "TUKINS"
                Case 38 : Return "TUKIN"
                Case 39 : Return "TDKINS"
                Case 40 : Return "TDKIN"
                Case 41 : Return "SIIRE1"
                Case 43 : Return "UKINS1,UKINS1_K2"
                Case 44 : Return "UKIN1,UKIN1_K2"
                Case 45 : Return "DKINS1"
                Case 46 : Return "DKIN1,SIIRE2"
                Case 50 : Return "UKINS2,UKINS2_K2"
                Case 51 : Return "UKIN2,UKIN2_K2,KUKIN1"
                Case 52 : Return "DKINS2,KUKIN2"
                Case 53 : Return "DKIN2,KUKIN3"
                Case 54 : Return "UDATE"
                Case 55 : Return "SSDATE"
                Case 56 : Return "ESDATE"
                Case 57 : Return "COLONO"
                Case 58 : Return "SIZENO"
                Case 59 : Return "KISETU"
                Case 60 : Return "GENKA"
                Case 61 : Return "PRES"
                Case 62 To 67 : Return "KIKAKCD" & (intFlag - 61).ToString()
                Case 68 : Return "HINKUBN1"
                Case 69 : Return "HINKUBN2"
                Case 73 : Return "OPEN1"
                Case 74 : Return "KINKYU"
                Case 75 : Return "KDATE"
                Case 97 : Return "MENKUBN"
                Case 98 : Return "TAXNO"
                Case 101 : Return "TAXNO_D"
                Case 104 : Return "TAXNO2"
            End Select
            Return ""
        End Function

    End Class

    ''' <summary>
    ''' The dialog of the three output stand-ins: target folder and file name, 出力 (F12) and
    ''' 終了 (F1/Esc). 出力 calls the owner's writer with the full path and shows the row count.
    ''' </summary>
    Friend Class CSV出力画面
        Private mfrm As Form
        Private mfnc出力 As Func(Of String, Integer)
        Private mstrFolder As String = ""
        Private lblFolder As New Label
        Private lblFile As New Label
        Private txtFile As New TextBox
        Private lblResult As New Label
        Private WithEvents btn出力 As New Button
        Private WithEvents btn終了 As New Button

        Public Sub New(ByVal frm As Form, ByVal strTitle As String, ByVal strFile As String, ByVal fnc出力 As Func(Of String, Integer))
            mfrm = frm
            mfnc出力 = fnc出力
            frm.Text = strTitle
            frm.FormBorderStyle = FormBorderStyle.FixedDialog
            frm.MaximizeBox = False
            frm.MinimizeBox = False
            frm.ShowInTaskbar = False
            frm.StartPosition = FormStartPosition.CenterParent
            frm.ClientSize = New Size(440, 150)
            frm.KeyPreview = True

            lblFolder.SetBounds(12, 12, 416, 20)
            lblFile.SetBounds(12, 42, 90, 20)
            lblFile.Text = "出力ファイル"
            txtFile.SetBounds(104, 40, 324, 20)
            txtFile.Name = "txtFile"
            txtFile.Text = strFile
            lblResult.SetBounds(12, 72, 416, 24)
            lblResult.Name = "lblResult"
            lblResult.BorderStyle = BorderStyle.Fixed3D
            lblResult.TextAlign = ContentAlignment.MiddleLeft
            btn終了.SetBounds(12, 108, 90, 30)
            btn終了.Name = "btn終了"
            btn終了.Text = "終 了 (F1)"
            btn出力.SetBounds(338, 108, 90, 30)
            btn出力.Name = "btn出力"
            btn出力.Text = "出 力 (F12)"
            frm.Controls.AddRange(New Control() {lblFolder, lblFile, txtFile, lblResult, btn終了, btn出力})
            frm.CancelButton = btn終了
            AddHandler frm.KeyDown, AddressOf Form_KeyDown
        End Sub

        ''' <summary>Shows the target folder (called from the owner's Load, once CommDB is set).</summary>
        Public Sub Subフォルダ表示(ByVal objCommDB As clsCommDB.mclsCommDB)
            mstrFolder = FncCSVフォルダ(objCommDB)
            lblFolder.Text = "出力先: " & mstrFolder
            lblResult.Text = ""
        End Sub

        Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.F1 : mfrm.Close()
                Case Keys.F12 : btn出力.PerformClick()
            End Select
        End Sub

        Private Sub btn終了_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn終了.Click
            mfrm.Close()
        End Sub

        Private Sub btn出力_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn出力.Click
            Dim strPath As String
            Dim intCount As Integer

            If txtFile.Text.Trim() = "" Then
                MsgBox("出力ファイル名を入力して下さい。", MsgBoxStyle.Exclamation, mfrm.Text)
                Return
            End If
            strPath = Path.Combine(mstrFolder, txtFile.Text.Trim())
            mfrm.Cursor = Cursors.WaitCursor
            Try
                Directory.CreateDirectory(mstrFolder)
                intCount = mfnc出力(strPath)
            Catch ex As Exception
                mfrm.Cursor = Cursors.Default
                lblResult.Text = "出力できませんでした。"
                MsgBox("出力できませんでした。" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, mfrm.Text)
                Return
            End Try
            mfrm.Cursor = Cursors.Default
            lblResult.Text = intCount.ToString() & " 件 出力しました。"
            MsgBox(intCount.ToString() & " 件 出力しました。" & vbCrLf & strPath, MsgBoxStyle.Information, mfrm.Text)
        End Sub

        ''' <summary>XmlCSV_WRITE_PATH of the settings, relative to the program folder.</summary>
        Public Shared Function FncCSVフォルダ(ByVal objCommDB As clsCommDB.mclsCommDB) As String
            Dim strBase As String = Application.StartupPath
            Dim strDir As String = ""

            If objCommDB IsNot Nothing Then
                If objCommDB.mstrPATH <> "" Then strBase = objCommDB.mstrPATH
                strDir = objCommDB.Xml初期設定.XmlCSV_WRITE_PATH & ""
            End If
            strDir = strDir.Trim().Replace("\"c, Path.DirectorySeparatorChar)
            Return Path.Combine(strBase, strDir)
        End Function

        ''' <summary>Adds the columns of every raised flag (keys are already in the list).</summary>
        Public Shared Sub Sub列追加(ByVal lstCol As List(Of String), ByVal blnFlags() As Boolean, ByVal fnc列名 As Func(Of Integer, String))
            If blnFlags Is Nothing Then Return
            For intFlag As Integer = 0 To UBound(blnFlags)
                If blnFlags(intFlag) Then
                    For Each strCol As String In fnc列名(intFlag).Split(","c)
                        If strCol <> "" AndAlso Not lstCol.Contains(strCol) Then lstCol.Add(strCol)
                    Next
                End If
            Next
        End Sub

        ''' <summary>
        ''' Writes the rows of the company (and of one store unless intTenpo &lt; 0) to strPath in
        ''' Shift_JIS, a header line first. Returns the number of rows.
        ''' </summary>
        Public Shared Function FncCSV書込(ByVal objCommDB As clsCommDB.mclsCommDB, ByVal strPath As String, ByVal strTable As String,
                                        ByVal lstCol As List(Of String), ByVal strOrder As String,
                                        ByVal intKaisya As Integer, ByVal intTenpo As Integer) As Integer
            Dim strSQL As String = "SELECT " & String.Join(", ", lstCol) & " FROM " & strTable & " WHERE KAISYA = ?"
            Dim dtb As DataTable

            If intTenpo < 0 Then
                dtb = objCommDB.mcnnMate.Query(strSQL & " ORDER BY " & strOrder, intKaisya)
            Else
                dtb = objCommDB.mcnnMate.Query(strSQL & " AND TENPO = ? ORDER BY " & strOrder, intKaisya, intTenpo)
            End If
            Using sw As New StreamWriter(strPath, False, Encoding.GetEncoding("shift_jis"))
                sw.WriteLine(String.Join(",", lstCol))
                For Each row As DataRow In dtb.Rows
                    sw.WriteLine(String.Join(",", row.ItemArray.Select(Function(v) FncCSV項目(v))))
                Next
            End Using
            Return dtb.Rows.Count
        End Function

        Private Shared Function FncCSV項目(ByVal objValue As Object) As String
            Dim strValue As String = Convert.ToString(objValue, CultureInfo.InvariantCulture)
            If strValue.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
                strValue = """" & strValue.Replace("""", """""") & """"
            End If
            Return strValue
        End Function
    End Class

End Namespace
