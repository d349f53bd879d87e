Imports System.IO

Public Class StartTests

    <Fact>
    Public Sub Screen_is_built_from_its_designer_code()
        Using frm As New MT1210.frmMT1210
            ' The screen has five tabs. The set grid is looked up by its member name, so renaming
            ' it breaks the helpers that find it.
            Assert.Equal(5, frm.Tab商品.TabPages.Count)
            Assert.Equal("tab発注", frm.Tab商品.TabPages(1).Name)
            Assert.NotNull(Member(Of Control)(frm, "_mrsセット物一覧"))
        End Using
    End Sub

    <Fact>
    Public Sub Start_shows_header_keys_and_store_field_then_F1_ends_and_saves_settings()
        Dim frm As MT1210.frmMT1210 = OpenScreen()
        Try
            Assert.Equal("商品マスター メンテナンス", frm.CntHP.mcntHP_NAME(0))
            Assert.Equal("1", frm.CntHP.mcntHP_NAME(4))
            Assert.Equal("1", frm.CntHP.mcntHP_NAME(8))
            ' Header slot 9 is only required to be non-empty, because its value is not fixed.
            Assert.NotEqual("", frm.CntHP.mcntHP_NAME(9))
            Assert.Equal("終了", frm.CntFP.mcntFPstrB_NAME(1))
            Assert.True(Member(Of Control)(frm, "_txt店舗").Focused)

            frm.CntFP.cntFkey_Down_Chk(1)
            Pump()
            ' Either outcome counts as closed, because F1 may hide the form or dispose of it.
            Assert.True(frm.IsDisposed OrElse Not frm.Visible)
            ' Every file in the LOG folder is read and joined, so the entry is found whatever the
            ' log file is named.
            Dim strLog As String = String.Join("", Directory.GetFiles(Path.Combine(OutDir, "LOG")).Select(Function(f) File.ReadAllText(f)))
            Assert.Contains("MT1210", strLog)
            Assert.Contains("<Xml担当者>1</Xml担当者>", File.ReadAllText(Path.Combine(OutDir, "INI", "初期設定.xml")))
        Finally
            If Not frm.IsDisposed Then frm.Dispose()
        End Try
    End Sub

End Class
