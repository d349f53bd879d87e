' Stand-in for the maker's store selection dialog (another program).
' Called members only; written from the callers in src.
Imports System.Data.OracleClient

Namespace Frm店舗選択

    ''' <summary>
    ''' One shared instance: ticks stores in mintTenpo_S..mintTenpo_E. The selection is kept between shows in
    ''' mudtTENPO_SET(0 .. mintTenpo_Max - 1).
    ''' </summary>
    Public Class mFrm店舗選択
        Inherits Form

        Public Structure TENPO_SET
            Public intCd As Integer
            Public blnTSEL As Boolean
        End Structure

        Public mcnnMate As OracleConnection
        Public gobjcommDB As clsCommDB.mclsCommDB
        Public mint店舗選択 As Integer
        Public mstr名称 As String = ""
        Public mintTenpo_S As Integer
        Public mintTenpo_E As Integer
        Public mintTenpo_Max As Integer = 0
        Public mudtTENPO_SET() As TENPO_SET = New TENPO_SET(0) {}

        Private lvw As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True,
                                          .HideSelection = False, .CheckBoxes = True}
        Private btnOK As New Button With {.Text = "OK"}
        Private btnCancel As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel}
        Private btn全選択 As New Button With {.Text = "全選択"}
        Private btn全解除 As New Button With {.Text = "全解除"}

        Public Sub New()
            Text = "店舗選択"
            Size = New Size(420, 420)
            StartPosition = FormStartPosition.CenterParent
            Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            pnl.Controls.AddRange({btnCancel, btnOK, btn全解除, btn全選択})
            lvw.Columns.Add("店舗", 80)
            lvw.Columns.Add("店舗名", 280)
            Controls.AddRange({lvw, pnl})
            lvw.BringToFront()
            AcceptButton = btnOK
            CancelButton = btnCancel
            AddHandler btnOK.Click, AddressOf btnOK_Click
            AddHandler btn全選択.Click, Sub() subCheckAll(True)
            AddHandler btn全解除.Click, Sub() subCheckAll(False)
        End Sub

        ''' <summary>The form is shown again and again, so the list is rebuilt on every show.</summary>
        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Not Visible Then Return
            Text = If(mstr名称 = "", "店舗選択", mstr名称 & " 選択")
            lvw.BeginUpdate()
            lvw.Items.Clear()
            For Each row As DataRow In fncTenpo(CInt(Val(gobjcommDB.Xml初期設定.Xml会社)), mintTenpo_S, mintTenpo_E).Rows
                Dim intCd As Integer = CInt(row("CD"))
                Dim itm As New ListViewItem(intCd.ToString())
                itm.SubItems.Add(Convert.ToString(row("NM")))
                itm.Tag = intCd
                For intIdx As Integer = 0 To mintTenpo_Max - 1
                    If mudtTENPO_SET(intIdx).intCd = intCd Then itm.Checked = mudtTENPO_SET(intIdx).blnTSEL
                Next
                lvw.Items.Add(itm)
            Next
            lvw.EndUpdate()
            If lvw.Items.Count > 0 Then lvw.Items(0).Selected = True
            lvw.Select()
        End Sub

        Private Function fncTenpo(ByVal intKaisya As Integer, ByVal intS As Integer, ByVal intE As Integer) As DataTable
            Dim cnn As OracleConnection = If(mcnnMate, gobjcommDB.mcnnMate)
            Return cnn.Query("SELECT CD, NM FROM TENPO WHERE KAISYA = ? AND CD BETWEEN ? AND ? ORDER BY CD", intKaisya, intS, intE)
        End Function

        Private Sub subCheckAll(ByVal blnCheck As Boolean)
            For Each itm As ListViewItem In lvw.Items
                itm.Checked = blnCheck
            Next
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim udtSet(Math.Max(lvw.Items.Count - 1, 0)) As TENPO_SET
            For intIdx As Integer = 0 To lvw.Items.Count - 1
                udtSet(intIdx).intCd = CInt(lvw.Items(intIdx).Tag)
                udtSet(intIdx).blnTSEL = lvw.Items(intIdx).Checked
            Next
            mudtTENPO_SET = udtSet
            mintTenpo_Max = lvw.Items.Count
            DialogResult = DialogResult.OK
        End Sub

        ''' <summary>Selects every store of the company; False when there is none or the read fails.</summary>
        Public Function Fnc商品メンテ_Tenpo_All(ByVal intKaisya As Integer) As Boolean
            Try
                Dim dtb As DataTable = fncTenpo(intKaisya, 0, 99999)
                If dtb.Rows.Count = 0 Then Return False
                Dim udtSet(dtb.Rows.Count - 1) As TENPO_SET
                For intIdx As Integer = 0 To dtb.Rows.Count - 1
                    udtSet(intIdx).intCd = CInt(dtb.Rows(intIdx)("CD"))
                    udtSet(intIdx).blnTSEL = True
                Next
                mudtTENPO_SET = udtSet
                mintTenpo_Max = dtb.Rows.Count
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class

End Namespace
