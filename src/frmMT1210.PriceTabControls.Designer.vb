Partial Class frmMT1210
    Inherits System.Windows.Forms.Form

    Friend WithEvents CntFP As cntFkeyPanel.cntFkeyPanel
#Region " コントロール配置"
    Friend WithEvents lblCopyTenpo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl商品売価 As System.Windows.Forms.Label
    Friend WithEvents lbl商品原価 As System.Windows.Forms.Label
    Friend WithEvents lbl売価差 As System.Windows.Forms.Label
    Friend WithEvents lbl原価差 As System.Windows.Forms.Label
    Private WithEvents txt売価計 As NnsTextBox.NnsTextBox
    Private WithEvents txt原価計 As NnsTextBox.NnsTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents txtメーカー名 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl在庫数 As System.Windows.Forms.Label
    Private WithEvents txt在庫数 As NnsTextBox.NnsTextBox
    Friend WithEvents chkUseLabel As System.Windows.Forms.CheckBox
    Friend WithEvents lblRecipt As System.Windows.Forms.Label
    Friend WithEvents lbl値引対象１コメント As System.Windows.Forms.Label
    Private WithEvents mrsセット物一覧 As GrapeCity.Win.ElTabelle.MultiRowSheet
    Private WithEvents txt決済日付 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl決済日付 As System.Windows.Forms.Label
    Friend WithEvents lbl免税区分名 As System.Windows.Forms.Label
    Private WithEvents txt免税区分 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl免税区分 As System.Windows.Forms.Label
    Friend WithEvents tab価格設定 As System.Windows.Forms.TabPage
    Private WithEvents txt税抜原単価3 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜原単価2 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込原単価3 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込原単価2 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売単価3 As NnsTextBox.NnsTextBox
    Private WithEvents txt税抜売単価2 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売単価3 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売単価2 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入単品CD3 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入単品CD2 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先名3 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先3 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先名2 As NnsTextBox.NnsTextBox
    Private WithEvents txt仕入先2 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl仕入単品CD2 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入先名2 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入先2 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税込売単価2 As System.Windows.Forms.Label
    Friend WithEvents lbl税率2_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税抜原単価2 As System.Windows.Forms.Label
    Friend WithEvents lbl税抜売単価2 As System.Windows.Forms.Label
    Friend WithEvents lbl税込原単価2 As System.Windows.Forms.Label
    Friend WithEvents lbl税率2_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称2_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類2_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入単品CD3 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入先名3 As System.Windows.Forms.Label
    Friend WithEvents lbl仕入先3 As System.Windows.Forms.Label
    Friend WithEvents lbl税抜原単価3 As System.Windows.Forms.Label
    Friend WithEvents lbl税抜売単価3 As System.Windows.Forms.Label
    Friend WithEvents lbl税込原単価3 As System.Windows.Forms.Label
    Friend WithEvents lbl税込売単価3 As System.Windows.Forms.Label
    Friend WithEvents lbl税率3_原価 As System.Windows.Forms.Label
    Friend WithEvents lbl税率3_売価 As System.Windows.Forms.Label
    Friend WithEvents lbl税分類名称3_原価 As System.Windows.Forms.Label

#End Region

End Class
