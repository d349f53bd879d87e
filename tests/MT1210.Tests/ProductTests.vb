Public Class ProductTests

    Private Const NewCode As String = "4901234567993"

    ''' <summary>F6, a new code and its main values, then F12.</summary>
    Private Function SaveNewProduct(ByVal strName As String) As MT1210.frmMT1210
        Dim frm As MT1210.frmMT1210 = NewProduct(NewCode)
        Enter(frm, "txt商品名", strName)
        Enter(frm, "txt部門", "3")
        Enter(frm, "txt税分類1_1_売価", "1")
        Enter(frm, "txt仕入先1", "1")
        Enter(frm, "txt仕入単品CD1", "5001")
        Enter(frm, "txt税込売単価1", "1100")
        Key(frm, 12)
        Return frm
    End Function

    <Fact>
    Public Sub New_product_is_saved_with_prices_by_the_department_rate_and_supplier_code()
        Dim frm As MT1210.frmMT1210 = SaveNewProduct("TEST SHIRT")
        Try
            Assert.Equal("TEST SHIRT", Db("SELECT NM FROM SYOHN WHERE KAISYA=1 AND TENPO=1 AND CD=" & NewCode))
            Assert.Equal(3L, Db("SELECT BUMON FROM SYOHN WHERE TENPO=1 AND CD=" & NewCode))
            Assert.Equal(1100.0, CDbl(Db("SELECT UKINS FROM SYOHN WHERE TENPO=1 AND CD=" & NewCode)))
            Assert.Equal(1000.0, CDbl(Db("SELECT UKIN FROM SYOHN WHERE TENPO=1 AND CD=" & NewCode)))
            Assert.Equal(CLng(NewCode), Db("SELECT JAN FROM EOSCD WHERE TENPO=1 AND SIIRE=1 AND EOSCD=5001"))
        Finally
            frm.Dispose()
        End Try
    End Sub

End Class
