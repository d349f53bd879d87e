Partial Class frmMT1210
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Tab商品 = New System.Windows.Forms.TabControl()
        Me.tabメイン = New System.Windows.Forms.TabPage()
        Me.PnlMulti_0 = New System.Windows.Forms.Panel()
        Me.txt税抜特原価_0 = New NnsTextBox.NnsTextBox()
        Me.txt税込特原価_0 = New NnsTextBox.NnsTextBox()
        Me.txt税抜特売価_0 = New NnsTextBox.NnsTextBox()
        Me.txt税込特売価_0 = New NnsTextBox.NnsTextBox()
        Me.txt税抜原単価3_0 = New NnsTextBox.NnsTextBox()
        Me.txt税込原単価3_0 = New NnsTextBox.NnsTextBox()
        Me.txt税抜売単価3_0 = New NnsTextBox.NnsTextBox()
        Me.txt税込売単価3_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入単品CD3_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先名3_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先3_0 = New NnsTextBox.NnsTextBox()
        Me.txt税抜原単価2_0 = New NnsTextBox.NnsTextBox()
        Me.txt税込原単価2_0 = New NnsTextBox.NnsTextBox()
        Me.txt税抜売単価2_0 = New NnsTextBox.NnsTextBox()
        Me.txt税込売単価2_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入単品CD2_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先名2_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先2_0 = New NnsTextBox.NnsTextBox()
        Me.txt税抜原単価1_0 = New NnsTextBox.NnsTextBox()
        Me.txt税込原単価1_0 = New NnsTextBox.NnsTextBox()
        Me.txt税抜売単価1_0 = New NnsTextBox.NnsTextBox()
        Me.txt税込売単価1_0 = New NnsTextBox.NnsTextBox()
        Me.lbl税抜原単価_0 = New System.Windows.Forms.Label()
        Me.lbl税込原単価_0 = New System.Windows.Forms.Label()
        Me.lbl税抜売単価_0 = New System.Windows.Forms.Label()
        Me.lbl税込売単価_0 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt仕入単品CD1_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先名1_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先1_0 = New NnsTextBox.NnsTextBox()
        Me.lbl仕入単品CD_0 = New System.Windows.Forms.Label()
        Me.lbl仕入先名_0 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PnlMulti_1 = New System.Windows.Forms.Panel()
        Me.lbl税率1_1_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称1_1_売価 = New System.Windows.Forms.Label()
        Me.txt税分類1_1_原価 = New System.Windows.Forms.TextBox()
        Me.txt税分類1_1_売価 = New System.Windows.Forms.TextBox()
        Me.lbl税分類1_原価 = New System.Windows.Forms.Label()
        Me.lbl税率1_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称1_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類1_売価 = New System.Windows.Forms.Label()
        Me.lbl税抜売単価 = New System.Windows.Forms.Label()
        Me.lbl税込売単価 = New System.Windows.Forms.Label()
        Me.txt税抜特売価 = New NnsTextBox.NnsTextBox()
        Me.txt税込特売価 = New NnsTextBox.NnsTextBox()
        Me.lbl特売価格 = New System.Windows.Forms.Label()
        Me.txt税抜売単価1 = New NnsTextBox.NnsTextBox()
        Me.txt税込売単価1 = New NnsTextBox.NnsTextBox()
        Me.txt仕入単品CD1 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先名1 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先1 = New NnsTextBox.NnsTextBox()
        Me.txt税抜売単価1_2 = New NnsTextBox.NnsTextBox()
        Me.txt税抜特原価 = New NnsTextBox.NnsTextBox()
        Me.txt税込売単価1_2 = New NnsTextBox.NnsTextBox()
        Me.txt税込原単価1 = New NnsTextBox.NnsTextBox()
        Me.lbl税率1_2_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称1_2_売価 = New System.Windows.Forms.Label()
        Me.lbl税率1_1_原価 = New System.Windows.Forms.Label()
        Me.txt税分類1_2_売価 = New System.Windows.Forms.TextBox()
        Me.txt税抜原単価1 = New NnsTextBox.NnsTextBox()
        Me.lbl税分類名称1_1_原価 = New System.Windows.Forms.Label()
        Me.txt税込特原価 = New NnsTextBox.NnsTextBox()
        Me.lbl税込原単価 = New System.Windows.Forms.Label()
        Me.lbl税抜原単価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称1_原価 = New System.Windows.Forms.Label()
        Me.lbl税率1_原価 = New System.Windows.Forms.Label()
        Me.lbl仕入単品CD = New System.Windows.Forms.Label()
        Me.lbl仕入先 = New System.Windows.Forms.Label()
        Me.lbl仕入先名 = New System.Windows.Forms.Label()
        Me.lbl免税区分名 = New System.Windows.Forms.Label()
        Me.txt免税区分 = New NnsTextBox.NnsTextBox()
        Me.lbl免税区分 = New System.Windows.Forms.Label()
        Me.txtメーカー名 = New NnsTextBox.NnsTextBox()
        Me.lbl緊急登録ｺﾒﾝﾄ = New System.Windows.Forms.Label()
        Me.txt緊急登録 = New NnsTextBox.NnsTextBox()
        Me.lbl緊急登録 = New System.Windows.Forms.Label()
        Me.txtOpen1 = New NnsTextBox.NnsTextBox()
        Me.lblOpen1 = New System.Windows.Forms.Label()
        Me.txtレポート = New NnsTextBox.NnsTextBox()
        Me.txt規格 = New NnsTextBox.NnsTextBox()
        Me.lbl規格 = New System.Windows.Forms.Label()
        Me.lbl担当者名 = New System.Windows.Forms.Label()
        Me.txt担当者 = New NnsTextBox.NnsTextBox()
        Me.lbl担当者 = New System.Windows.Forms.Label()
        Me.lblセット物区分コメント = New System.Windows.Forms.Label()
        Me.lbl委託区分コメント = New System.Windows.Forms.Label()
        Me.lbl税区分仕入コメント = New System.Windows.Forms.Label()
        Me.lbl税区分売上コメント = New System.Windows.Forms.Label()
        Me.lblミックスマッチ名 = New System.Windows.Forms.Label()
        Me.txt棚番号 = New NnsTextBox.NnsTextBox()
        Me.txtミックスマッチ = New NnsTextBox.NnsTextBox()
        Me.txtセット物区分 = New NnsTextBox.NnsTextBox()
        Me.txt委託区分 = New NnsTextBox.NnsTextBox()
        Me.txt税区分仕入 = New NnsTextBox.NnsTextBox()
        Me.txt税区分売上 = New NnsTextBox.NnsTextBox()
        Me.lbl部門名 = New System.Windows.Forms.Label()
        Me.lblクラス名 = New System.Windows.Forms.Label()
        Me.txt移動平均原価 = New NnsTextBox.NnsTextBox()
        Me.txt定価 = New NnsTextBox.NnsTextBox()
        Me.txtメーカー = New NnsTextBox.NnsTextBox()
        Me.txt部門 = New NnsTextBox.NnsTextBox()
        Me.txtクラス = New NnsTextBox.NnsTextBox()
        Me.txtカナ = New NnsTextBox.NnsTextBox()
        Me.txt商品名 = New NnsTextBox.NnsTextBox()
        Me.txtサブ商品 = New NnsTextBox.NnsTextBox()
        Me.lbl移動平均原価 = New System.Windows.Forms.Label()
        Me.lbl棚番号 = New System.Windows.Forms.Label()
        Me.lblミックスマッチ = New System.Windows.Forms.Label()
        Me.lblセット物区分 = New System.Windows.Forms.Label()
        Me.lbl委託区分 = New System.Windows.Forms.Label()
        Me.lbl税区分仕入 = New System.Windows.Forms.Label()
        Me.lbl税区分売上 = New System.Windows.Forms.Label()
        Me.lbl定価 = New System.Windows.Forms.Label()
        Me.lblメーカー = New System.Windows.Forms.Label()
        Me.lbl部門 = New System.Windows.Forms.Label()
        Me.lblクラス = New System.Windows.Forms.Label()
        Me.lblカナ = New System.Windows.Forms.Label()
        Me.lbl商品名 = New System.Windows.Forms.Label()
        Me.lblサブ商品CD = New System.Windows.Forms.Label()
        Me.lblレポート = New System.Windows.Forms.Label()
        Me.lblRecipt = New System.Windows.Forms.Label()
        Me.tab価格設定 = New System.Windows.Forms.TabPage()
        Me.txt税抜売単価3_2 = New NnsTextBox.NnsTextBox()
        Me.txt税込売単価3_2 = New NnsTextBox.NnsTextBox()
        Me.txt税抜売単価2_2 = New NnsTextBox.NnsTextBox()
        Me.txt税込売単価2_2 = New NnsTextBox.NnsTextBox()
        Me.lbl税率3_1_原価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称3_1_原価 = New System.Windows.Forms.Label()
        Me.lbl税率3_2_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称3_2_売価 = New System.Windows.Forms.Label()
        Me.lbl税率3_1_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称3_1_売価 = New System.Windows.Forms.Label()
        Me.txt税分類3_1_原価 = New System.Windows.Forms.TextBox()
        Me.txt税分類3_2_売価 = New System.Windows.Forms.TextBox()
        Me.txt税分類3_1_売価 = New System.Windows.Forms.TextBox()
        Me.lbl税率2_1_原価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称2_1_原価 = New System.Windows.Forms.Label()
        Me.lbl税率2_2_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称2_2_売価 = New System.Windows.Forms.Label()
        Me.lbl税率2_1_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称2_1_売価 = New System.Windows.Forms.Label()
        Me.txt税分類2_1_原価 = New System.Windows.Forms.TextBox()
        Me.txt税分類2_2_売価 = New System.Windows.Forms.TextBox()
        Me.txt税分類2_1_売価 = New System.Windows.Forms.TextBox()
        Me.lbl税抜原単価3 = New System.Windows.Forms.Label()
        Me.lbl税抜売単価3 = New System.Windows.Forms.Label()
        Me.lbl税込原単価3 = New System.Windows.Forms.Label()
        Me.lbl税込売単価3 = New System.Windows.Forms.Label()
        Me.lbl税率3_原価 = New System.Windows.Forms.Label()
        Me.lbl税率3_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称3_原価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称3_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類3_原価 = New System.Windows.Forms.Label()
        Me.lbl税分類3_売価 = New System.Windows.Forms.Label()
        Me.lbl仕入単品CD3 = New System.Windows.Forms.Label()
        Me.lbl仕入先名3 = New System.Windows.Forms.Label()
        Me.lbl仕入先3 = New System.Windows.Forms.Label()
        Me.lbl税抜原単価2 = New System.Windows.Forms.Label()
        Me.lbl税抜売単価2 = New System.Windows.Forms.Label()
        Me.lbl税込原単価2 = New System.Windows.Forms.Label()
        Me.lbl税込売単価2 = New System.Windows.Forms.Label()
        Me.lbl税率2_原価 = New System.Windows.Forms.Label()
        Me.lbl税率2_売価 = New System.Windows.Forms.Label()
        Me.lbl仕入単品CD2 = New System.Windows.Forms.Label()
        Me.lbl仕入先名2 = New System.Windows.Forms.Label()
        Me.lbl税分類名称2_原価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称2_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類2_原価 = New System.Windows.Forms.Label()
        Me.lbl税分類2_売価 = New System.Windows.Forms.Label()
        Me.lbl仕入先2 = New System.Windows.Forms.Label()
        Me.txt税抜原単価3 = New NnsTextBox.NnsTextBox()
        Me.txt税抜原単価2 = New NnsTextBox.NnsTextBox()
        Me.txt税込原単価3 = New NnsTextBox.NnsTextBox()
        Me.txt税込原単価2 = New NnsTextBox.NnsTextBox()
        Me.txt税抜売単価3 = New NnsTextBox.NnsTextBox()
        Me.txt税抜売単価2 = New NnsTextBox.NnsTextBox()
        Me.txt税込売単価3 = New NnsTextBox.NnsTextBox()
        Me.txt税込売単価2 = New NnsTextBox.NnsTextBox()
        Me.txt仕入単品CD3 = New NnsTextBox.NnsTextBox()
        Me.txt仕入単品CD2 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先名3 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先3 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先名2 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先2 = New NnsTextBox.NnsTextBox()
        Me.tab発注 = New System.Windows.Forms.TabPage()
        Me.txt部門名発注 = New NnsTextBox.NnsTextBox()
        Me.txt商品名発注 = New NnsTextBox.NnsTextBox()
        Me.txt前回発注日 = New NnsTextBox.NnsTextBox()
        Me.lbl発注区分コメント = New System.Windows.Forms.Label()
        Me.txt発注停止日 = New NnsTextBox.NnsTextBox()
        Me.txt適正在庫 = New NnsTextBox.NnsTextBox()
        Me.txt発注単位数 = New NnsTextBox.NnsTextBox()
        Me.txt発注点 = New NnsTextBox.NnsTextBox()
        Me.txt発注区分 = New NnsTextBox.NnsTextBox()
        Me.lbl前回発注日 = New System.Windows.Forms.Label()
        Me.lbl発注停止日 = New System.Windows.Forms.Label()
        Me.lbl適正在庫 = New System.Windows.Forms.Label()
        Me.lbl発注単位数 = New System.Windows.Forms.Label()
        Me.lbl発注点 = New System.Windows.Forms.Label()
        Me.lbl発注区分 = New System.Windows.Forms.Label()
        Me.lbl部門名発注 = New System.Windows.Forms.Label()
        Me.lbl商品名発注 = New System.Windows.Forms.Label()
        Me.tabセット物 = New System.Windows.Forms.TabPage()
        Me.mrsセット物一覧 = New GrapeCity.Win.ElTabelle.MultiRowSheet()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl商品売価 = New System.Windows.Forms.Label()
        Me.lblMemo1 = New System.Windows.Forms.Label()
        Me.lbl商品原価 = New System.Windows.Forms.Label()
        Me.txt部門名セット物 = New NnsTextBox.NnsTextBox()
        Me.txt商品名セット物 = New NnsTextBox.NnsTextBox()
        Me.lbl部門名セット物 = New System.Windows.Forms.Label()
        Me.lbl商品名セット物 = New System.Windows.Forms.Label()
        Me.Frm合計 = New System.Windows.Forms.GroupBox()
        Me.lbl売価差 = New System.Windows.Forms.Label()
        Me.lbl原価差 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt売価計 = New NnsTextBox.NnsTextBox()
        Me.txt原価計 = New NnsTextBox.NnsTextBox()
        Me.lbl売価計 = New System.Windows.Forms.Label()
        Me.lbl原価計 = New System.Windows.Forms.Label()
        Me.lbl数量計 = New System.Windows.Forms.Label()
        Me.txt数量計 = New NnsTextBox.NnsTextBox()
        Me.tabその他 = New System.Windows.Forms.TabPage()
        Me.lbl季節名 = New System.Windows.Forms.Label()
        Me.lblサイズ名 = New System.Windows.Forms.Label()
        Me.lblカラー名 = New System.Windows.Forms.Label()
        Me.txt季節番号 = New NnsTextBox.NnsTextBox()
        Me.txtサイズ番号 = New NnsTextBox.NnsTextBox()
        Me.txtカラー番号 = New NnsTextBox.NnsTextBox()
        Me.lbl季節番号 = New System.Windows.Forms.Label()
        Me.lblサイズ番号 = New System.Windows.Forms.Label()
        Me.lblカラー番号 = New System.Windows.Forms.Label()
        Me.txtサイズ = New NnsTextBox.NnsTextBox()
        Me.txtカラー = New NnsTextBox.NnsTextBox()
        Me.txt品番 = New NnsTextBox.NnsTextBox()
        Me.lblサイズ = New System.Windows.Forms.Label()
        Me.lblカラー = New System.Windows.Forms.Label()
        Me.lbl品番 = New System.Windows.Forms.Label()
        Me.txt付与ポイント = New NnsTextBox.NnsTextBox()
        Me.lbl付与ポイント = New System.Windows.Forms.Label()
        Me.lbl企画コード名6 = New System.Windows.Forms.Label()
        Me.lbl企画コード名5 = New System.Windows.Forms.Label()
        Me.lbl企画コード名4 = New System.Windows.Forms.Label()
        Me.lbl企画コード名3 = New System.Windows.Forms.Label()
        Me.lbl企画コード名2 = New System.Windows.Forms.Label()
        Me.lbl企画コード名1 = New System.Windows.Forms.Label()
        Me.lbl単位名 = New System.Windows.Forms.Label()
        Me.lbl酒級名 = New System.Windows.Forms.Label()
        Me.txt単位 = New NnsTextBox.NnsTextBox()
        Me.txt入り数 = New NnsTextBox.NnsTextBox()
        Me.txt容量 = New NnsTextBox.NnsTextBox()
        Me.txt度数 = New NnsTextBox.NnsTextBox()
        Me.txt酒級 = New NnsTextBox.NnsTextBox()
        Me.lbl単位 = New System.Windows.Forms.Label()
        Me.lbl入り数 = New System.Windows.Forms.Label()
        Me.lbl容量 = New System.Windows.Forms.Label()
        Me.lbl度数 = New System.Windows.Forms.Label()
        Me.lbl酒級 = New System.Windows.Forms.Label()
        Me.txt決済日付 = New NnsTextBox.NnsTextBox()
        Me.lbl決済日付 = New System.Windows.Forms.Label()
        Me.lbl値引対象１コメント = New System.Windows.Forms.Label()
        Me.txt最終仕入 = New NnsTextBox.NnsTextBox()
        Me.lbl最終仕入 = New System.Windows.Forms.Label()
        Me.txt最初仕入 = New NnsTextBox.NnsTextBox()
        Me.lbl最初仕入 = New System.Windows.Forms.Label()
        Me.txt原価 = New NnsTextBox.NnsTextBox()
        Me.lbl原価 = New System.Windows.Forms.Label()
        Me.lbl品番区分名２ = New System.Windows.Forms.Label()
        Me.lbl品番区分名1 = New System.Windows.Forms.Label()
        Me.txt品番区分2 = New NnsTextBox.NnsTextBox()
        Me.txt品番区分1 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード6 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード5 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード4 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード3 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード2 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード1 = New NnsTextBox.NnsTextBox()
        Me.lbl品番区分2 = New System.Windows.Forms.Label()
        Me.lbl品番区分1 = New System.Windows.Forms.Label()
        Me.lbl企画コード6 = New System.Windows.Forms.Label()
        Me.lbl企画コード5 = New System.Windows.Forms.Label()
        Me.lbl企画コード4 = New System.Windows.Forms.Label()
        Me.lbl企画コード3 = New System.Windows.Forms.Label()
        Me.lbl企画コード2 = New System.Windows.Forms.Label()
        Me.lbl企画コード1 = New System.Windows.Forms.Label()
        Me.txtプレス検品金額 = New NnsTextBox.NnsTextBox()
        Me.lblプレス検品金額 = New System.Windows.Forms.Label()
        Me.txt部門名その他 = New NnsTextBox.NnsTextBox()
        Me.txt商品名その他 = New NnsTextBox.NnsTextBox()
        Me.lbl値引対象２コメント = New System.Windows.Forms.Label()
        Me.txt顧客販売単価3 = New NnsTextBox.NnsTextBox()
        Me.txt顧客販売単価2 = New NnsTextBox.NnsTextBox()
        Me.txt顧客販売単価1 = New NnsTextBox.NnsTextBox()
        Me.txtポイント倍数 = New NnsTextBox.NnsTextBox()
        Me.txt値引対象２ = New NnsTextBox.NnsTextBox()
        Me.txt値引対象１ = New NnsTextBox.NnsTextBox()
        Me.lbl顧客販売単価３ = New System.Windows.Forms.Label()
        Me.lbl顧客販売単価２ = New System.Windows.Forms.Label()
        Me.lbl顧客販売単価１ = New System.Windows.Forms.Label()
        Me.lblポイント倍数 = New System.Windows.Forms.Label()
        Me.lbl値引対象２ = New System.Windows.Forms.Label()
        Me.lbl値引対象１ = New System.Windows.Forms.Label()
        Me.lbl部門名その他 = New System.Windows.Forms.Label()
        Me.lbl商品名その他 = New System.Windows.Forms.Label()
        Me.FrmKey = New System.Windows.Forms.GroupBox()
        Me.chkUseLabel = New System.Windows.Forms.CheckBox()
        Me.lbl在庫数 = New System.Windows.Forms.Label()
        Me.txt在庫数 = New NnsTextBox.NnsTextBox()
        Me.lblCopyTenpo = New System.Windows.Forms.Label()
        Me.lbl削除日 = New System.Windows.Forms.Label()
        Me.lbl最終買上日 = New System.Windows.Forms.Label()
        Me.lbl登録日 = New System.Windows.Forms.Label()
        Me.txt削除日 = New NnsTextBox.NnsTextBox()
        Me.txt最終買上日 = New NnsTextBox.NnsTextBox()
        Me.txt登録日 = New NnsTextBox.NnsTextBox()
        Me.lbl商品コメント = New System.Windows.Forms.Label()
        Me.txt商品 = New NnsTextBox.NnsTextBox()
        Me.lbl商品 = New System.Windows.Forms.Label()
        Me.lbl店舗名 = New System.Windows.Forms.Label()
        Me.txt店舗 = New NnsTextBox.NnsTextBox()
        Me.lbl店舗 = New System.Windows.Forms.Label()
        Me.lbl処理区分 = New System.Windows.Forms.Label()
        Me.CntHP = New cntHaedPanel.cntHeadPanel()
        Me.CntFP = New cntFkeyPanel.cntFkeyPanel()
        Me.Tab商品.SuspendLayout()
        Me.tabメイン.SuspendLayout()
        Me.PnlMulti_0.SuspendLayout()
        Me.PnlMulti_1.SuspendLayout()
        Me.tab価格設定.SuspendLayout()
        Me.tab発注.SuspendLayout()
        Me.tabセット物.SuspendLayout()
        CType(Me.mrsセット物一覧, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm合計.SuspendLayout()
        Me.tabその他.SuspendLayout()
        Me.FrmKey.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab商品
        '
        Me.Tab商品.Controls.Add(Me.tabメイン)
        Me.Tab商品.Controls.Add(Me.tab発注)
        Me.Tab商品.Controls.Add(Me.tabセット物)
        Me.Tab商品.Controls.Add(Me.tabその他)
        Me.Tab商品.Controls.Add(Me.tab価格設定)
        Me.Tab商品.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab商品.ItemSize = New System.Drawing.Size(254, 22)
        Me.Tab商品.Location = New System.Drawing.Point(-4, 180)
        Me.Tab商品.Name = "Tab商品"
        Me.Tab商品.SelectedIndex = 0
        Me.Tab商品.Size = New System.Drawing.Size(1020, 442)
        Me.Tab商品.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab商品.TabIndex = 0
        Me.Tab商品.TabStop = False
        '
        'tabメイン
        '
        Me.tabメイン.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabメイン.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabメイン.Controls.Add(Me.PnlMulti_0)
        Me.tabメイン.Controls.Add(Me.PnlMulti_1)
        Me.tabメイン.Controls.Add(Me.lbl免税区分名)
        Me.tabメイン.Controls.Add(Me.txt免税区分)
        Me.tabメイン.Controls.Add(Me.lbl免税区分)
        Me.tabメイン.Controls.Add(Me.txtメーカー名)
        Me.tabメイン.Controls.Add(Me.lbl緊急登録ｺﾒﾝﾄ)
        Me.tabメイン.Controls.Add(Me.txt緊急登録)
        Me.tabメイン.Controls.Add(Me.lbl緊急登録)
        Me.tabメイン.Controls.Add(Me.txtOpen1)
        Me.tabメイン.Controls.Add(Me.lblOpen1)
        Me.tabメイン.Controls.Add(Me.txtレポート)
        Me.tabメイン.Controls.Add(Me.txt規格)
        Me.tabメイン.Controls.Add(Me.lbl規格)
        Me.tabメイン.Controls.Add(Me.lbl担当者名)
        Me.tabメイン.Controls.Add(Me.txt担当者)
        Me.tabメイン.Controls.Add(Me.lbl担当者)
        Me.tabメイン.Controls.Add(Me.lblセット物区分コメント)
        Me.tabメイン.Controls.Add(Me.lbl委託区分コメント)
        Me.tabメイン.Controls.Add(Me.lbl税区分仕入コメント)
        Me.tabメイン.Controls.Add(Me.lbl税区分売上コメント)
        Me.tabメイン.Controls.Add(Me.lblミックスマッチ名)
        Me.tabメイン.Controls.Add(Me.txt棚番号)
        Me.tabメイン.Controls.Add(Me.txtミックスマッチ)
        Me.tabメイン.Controls.Add(Me.txtセット物区分)
        Me.tabメイン.Controls.Add(Me.txt委託区分)
        Me.tabメイン.Controls.Add(Me.txt税区分仕入)
        Me.tabメイン.Controls.Add(Me.txt税区分売上)
        Me.tabメイン.Controls.Add(Me.lbl部門名)
        Me.tabメイン.Controls.Add(Me.lblクラス名)
        Me.tabメイン.Controls.Add(Me.txt移動平均原価)
        Me.tabメイン.Controls.Add(Me.txt定価)
        Me.tabメイン.Controls.Add(Me.txtメーカー)
        Me.tabメイン.Controls.Add(Me.txt部門)
        Me.tabメイン.Controls.Add(Me.txtクラス)
        Me.tabメイン.Controls.Add(Me.txtカナ)
        Me.tabメイン.Controls.Add(Me.txt商品名)
        Me.tabメイン.Controls.Add(Me.txtサブ商品)
        Me.tabメイン.Controls.Add(Me.lbl移動平均原価)
        Me.tabメイン.Controls.Add(Me.lbl棚番号)
        Me.tabメイン.Controls.Add(Me.lblミックスマッチ)
        Me.tabメイン.Controls.Add(Me.lblセット物区分)
        Me.tabメイン.Controls.Add(Me.lbl委託区分)
        Me.tabメイン.Controls.Add(Me.lbl税区分仕入)
        Me.tabメイン.Controls.Add(Me.lbl税区分売上)
        Me.tabメイン.Controls.Add(Me.lbl定価)
        Me.tabメイン.Controls.Add(Me.lblメーカー)
        Me.tabメイン.Controls.Add(Me.lbl部門)
        Me.tabメイン.Controls.Add(Me.lblクラス)
        Me.tabメイン.Controls.Add(Me.lblカナ)
        Me.tabメイン.Controls.Add(Me.lbl商品名)
        Me.tabメイン.Controls.Add(Me.lblサブ商品CD)
        Me.tabメイン.Controls.Add(Me.lblレポート)
        Me.tabメイン.Controls.Add(Me.lblRecipt)
        Me.tabメイン.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tabメイン.Location = New System.Drawing.Point(4, 26)
        Me.tabメイン.Name = "tabメイン"
        Me.tabメイン.Padding = New System.Windows.Forms.Padding(3)
        Me.tabメイン.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabメイン.Size = New System.Drawing.Size(1012, 412)
        Me.tabメイン.TabIndex = 0
        Me.tabメイン.Tag = ""
        Me.tabメイン.Text = "メイン"
        Me.tabメイン.UseVisualStyleBackColor = True
        '
        'PnlMulti_0
        '
        Me.PnlMulti_0.BackColor = System.Drawing.Color.Transparent
        Me.PnlMulti_0.Controls.Add(Me.txt税抜特原価_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税込特原価_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税抜特売価_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税込特売価_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税抜原単価3_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税込原単価3_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税抜売単価3_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税込売単価3_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入単品CD3_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入先名3_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入先3_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税抜原単価2_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税込原単価2_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税抜売単価2_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税込売単価2_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入単品CD2_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入先名2_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入先2_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税抜原単価1_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税込原単価1_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税抜売単価1_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税込売単価1_0)
        Me.PnlMulti_0.Controls.Add(Me.lbl税抜原単価_0)
        Me.PnlMulti_0.Controls.Add(Me.lbl税込原単価_0)
        Me.PnlMulti_0.Controls.Add(Me.lbl税抜売単価_0)
        Me.PnlMulti_0.Controls.Add(Me.lbl税込売単価_0)
        Me.PnlMulti_0.Controls.Add(Me.Label7)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入単品CD1_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入先名1_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入先1_0)
        Me.PnlMulti_0.Controls.Add(Me.lbl仕入単品CD_0)
        Me.PnlMulti_0.Controls.Add(Me.lbl仕入先名_0)
        Me.PnlMulti_0.Controls.Add(Me.Label6)
        Me.PnlMulti_0.Location = New System.Drawing.Point(96, 18)
        Me.PnlMulti_0.Name = "PnlMulti_0"
        Me.PnlMulti_0.Size = New System.Drawing.Size(985, 121)
        Me.PnlMulti_0.TabIndex = 147
        Me.PnlMulti_0.Visible = False
        '
        'txt税抜特原価_0
        '
        Me.txt税抜特原価_0.AcceptsReturn = True
        Me.txt税抜特原価_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜特原価_0.HideSelection = False
        Me.txt税抜特原価_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜特原価_0.Location = New System.Drawing.Point(821, 49)
        Me.txt税抜特原価_0.MaxLength = 16
        Me.txt税抜特原価_0.Name = "txt税抜特原価_0"
        Me.txt税抜特原価_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHARA
        Me.txt税抜特原価_0.NnsDecimal = 2
        Me.txt税抜特原価_0.NnsDefault = "0"
        Me.txt税抜特原価_0.NnsErrValue = False
        Me.txt税抜特原価_0.NnsExitCheck = True
        Me.txt税抜特原価_0.NnsFormat = "#,##0.00"
        Me.txt税抜特原価_0.NnsMaxByte = 11
        Me.txt税抜特原価_0.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt税抜特原価_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜特原価_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.HANSUU
        Me.txt税抜特原価_0.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税抜特原価_0.NnsNextFocus = True
        Me.txt税抜特原価_0.NnsOnlyChar = ""
        Me.txt税抜特原価_0.NnsSelAll = True
        Me.txt税抜特原価_0.Nnsﾏｲﾅｽ = False
        Me.txt税抜特原価_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税抜特原価_0.TabIndex = 63
        Me.txt税抜特原価_0.Tag = "37"
        Me.txt税抜特原価_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込特原価_0
        '
        Me.txt税込特原価_0.AcceptsReturn = True
        Me.txt税込特原価_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込特原価_0.HideSelection = False
        Me.txt税込特原価_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込特原価_0.Location = New System.Drawing.Point(694, 49)
        Me.txt税込特原価_0.MaxLength = 16
        Me.txt税込特原価_0.Name = "txt税込特原価_0"
        Me.txt税込特原価_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHARA
        Me.txt税込特原価_0.NnsDecimal = 2
        Me.txt税込特原価_0.NnsDefault = "0"
        Me.txt税込特原価_0.NnsErrValue = False
        Me.txt税込特原価_0.NnsExitCheck = True
        Me.txt税込特原価_0.NnsFormat = "#,##0.00"
        Me.txt税込特原価_0.NnsMaxByte = 11
        Me.txt税込特原価_0.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt税込特原価_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込特原価_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.HANSUU
        Me.txt税込特原価_0.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税込特原価_0.NnsNextFocus = True
        Me.txt税込特原価_0.NnsOnlyChar = ""
        Me.txt税込特原価_0.NnsSelAll = True
        Me.txt税込特原価_0.Nnsﾏｲﾅｽ = False
        Me.txt税込特原価_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税込特原価_0.TabIndex = 62
        Me.txt税込特原価_0.Tag = "36"
        Me.txt税込特原価_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜特売価_0
        '
        Me.txt税抜特売価_0.AcceptsReturn = True
        Me.txt税抜特売価_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜特売価_0.HideSelection = False
        Me.txt税抜特売価_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜特売価_0.Location = New System.Drawing.Point(567, 49)
        Me.txt税抜特売価_0.MaxLength = 16
        Me.txt税抜特売価_0.Name = "txt税抜特売価_0"
        Me.txt税抜特売価_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHARA
        Me.txt税抜特売価_0.NnsDecimal = 0
        Me.txt税抜特売価_0.NnsDefault = "0"
        Me.txt税抜特売価_0.NnsErrValue = False
        Me.txt税抜特売価_0.NnsExitCheck = True
        Me.txt税抜特売価_0.NnsFormat = "#,##0"
        Me.txt税抜特売価_0.NnsMaxByte = 9
        Me.txt税抜特売価_0.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税抜特売価_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜特売価_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.HANSUU
        Me.txt税抜特売価_0.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜特売価_0.NnsNextFocus = True
        Me.txt税抜特売価_0.NnsOnlyChar = ""
        Me.txt税抜特売価_0.NnsSelAll = True
        Me.txt税抜特売価_0.Nnsﾏｲﾅｽ = False
        Me.txt税抜特売価_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税抜特売価_0.TabIndex = 61
        Me.txt税抜特売価_0.Tag = "35"
        Me.txt税抜特売価_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込特売価_0
        '
        Me.txt税込特売価_0.AcceptsReturn = True
        Me.txt税込特売価_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込特売価_0.HideSelection = False
        Me.txt税込特売価_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込特売価_0.Location = New System.Drawing.Point(440, 49)
        Me.txt税込特売価_0.MaxLength = 16
        Me.txt税込特売価_0.Name = "txt税込特売価_0"
        Me.txt税込特売価_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHARA
        Me.txt税込特売価_0.NnsDecimal = 0
        Me.txt税込特売価_0.NnsDefault = "0"
        Me.txt税込特売価_0.NnsErrValue = False
        Me.txt税込特売価_0.NnsExitCheck = True
        Me.txt税込特売価_0.NnsFormat = "#,##0"
        Me.txt税込特売価_0.NnsMaxByte = 9
        Me.txt税込特売価_0.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税込特売価_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込特売価_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.HANSUU
        Me.txt税込特売価_0.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税込特売価_0.NnsNextFocus = True
        Me.txt税込特売価_0.NnsOnlyChar = ""
        Me.txt税込特売価_0.NnsSelAll = True
        Me.txt税込特売価_0.Nnsﾏｲﾅｽ = False
        Me.txt税込特売価_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税込特売価_0.TabIndex = 60
        Me.txt税込特売価_0.Tag = "34"
        Me.txt税込特売価_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜原単価3_0
        '
        Me.txt税抜原単価3_0.AcceptsReturn = True
        Me.txt税抜原単価3_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜原単価3_0.HideSelection = False
        Me.txt税抜原単価3_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜原単価3_0.Location = New System.Drawing.Point(821, 94)
        Me.txt税抜原単価3_0.MaxLength = 16
        Me.txt税抜原単価3_0.Name = "txt税抜原単価3_0"
        Me.txt税抜原単価3_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHARA
        Me.txt税抜原単価3_0.NnsDecimal = 2
        Me.txt税抜原単価3_0.NnsDefault = "0"
        Me.txt税抜原単価3_0.NnsErrValue = False
        Me.txt税抜原単価3_0.NnsExitCheck = True
        Me.txt税抜原単価3_0.NnsFormat = "#,##0.00"
        Me.txt税抜原単価3_0.NnsMaxByte = 11
        Me.txt税抜原単価3_0.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt税抜原単価3_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜原単価3_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.HANSUU
        Me.txt税抜原単価3_0.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税抜原単価3_0.NnsNextFocus = True
        Me.txt税抜原単価3_0.NnsOnlyChar = ""
        Me.txt税抜原単価3_0.NnsSelAll = True
        Me.txt税抜原単価3_0.Nnsﾏｲﾅｽ = False
        Me.txt税抜原単価3_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税抜原単価3_0.TabIndex = 59
        Me.txt税抜原単価3_0.Tag = "37"
        Me.txt税抜原単価3_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込原単価3_0
        '
        Me.txt税込原単価3_0.AcceptsReturn = True
        Me.txt税込原単価3_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込原単価3_0.HideSelection = False
        Me.txt税込原単価3_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込原単価3_0.Location = New System.Drawing.Point(694, 94)
        Me.txt税込原単価3_0.MaxLength = 16
        Me.txt税込原単価3_0.Name = "txt税込原単価3_0"
        Me.txt税込原単価3_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHARA
        Me.txt税込原単価3_0.NnsDecimal = 2
        Me.txt税込原単価3_0.NnsDefault = "0"
        Me.txt税込原単価3_0.NnsErrValue = False
        Me.txt税込原単価3_0.NnsExitCheck = True
        Me.txt税込原単価3_0.NnsFormat = "#,##0.00"
        Me.txt税込原単価3_0.NnsMaxByte = 11
        Me.txt税込原単価3_0.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt税込原単価3_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込原単価3_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.HANSUU
        Me.txt税込原単価3_0.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税込原単価3_0.NnsNextFocus = True
        Me.txt税込原単価3_0.NnsOnlyChar = ""
        Me.txt税込原単価3_0.NnsSelAll = True
        Me.txt税込原単価3_0.Nnsﾏｲﾅｽ = False
        Me.txt税込原単価3_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税込原単価3_0.TabIndex = 58
        Me.txt税込原単価3_0.Tag = "36"
        Me.txt税込原単価3_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜売単価3_0
        '
        Me.txt税抜売単価3_0.AcceptsReturn = True
        Me.txt税抜売単価3_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜売単価3_0.HideSelection = False
        Me.txt税抜売単価3_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜売単価3_0.Location = New System.Drawing.Point(567, 94)
        Me.txt税抜売単価3_0.MaxLength = 16
        Me.txt税抜売単価3_0.Name = "txt税抜売単価3_0"
        Me.txt税抜売単価3_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHARA
        Me.txt税抜売単価3_0.NnsDecimal = 0
        Me.txt税抜売単価3_0.NnsDefault = "0"
        Me.txt税抜売単価3_0.NnsErrValue = False
        Me.txt税抜売単価3_0.NnsExitCheck = True
        Me.txt税抜売単価3_0.NnsFormat = "#,##0"
        Me.txt税抜売単価3_0.NnsMaxByte = 9
        Me.txt税抜売単価3_0.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税抜売単価3_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜売単価3_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.HANSUU
        Me.txt税抜売単価3_0.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜売単価3_0.NnsNextFocus = True
        Me.txt税抜売単価3_0.NnsOnlyChar = ""
        Me.txt税抜売単価3_0.NnsSelAll = True
        Me.txt税抜売単価3_0.Nnsﾏｲﾅｽ = False
        Me.txt税抜売単価3_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税抜売単価3_0.TabIndex = 57
        Me.txt税抜売単価3_0.Tag = "35"
        Me.txt税抜売単価3_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込売単価3_0
        '
        Me.txt税込売単価3_0.AcceptsReturn = True
        Me.txt税込売単価3_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込売単価3_0.HideSelection = False
        Me.txt税込売単価3_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込売単価3_0.Location = New System.Drawing.Point(440, 94)
        Me.txt税込売単価3_0.MaxLength = 16
        Me.txt税込売単価3_0.Name = "txt税込売単価3_0"
        Me.txt税込売単価3_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHARA
        Me.txt税込売単価3_0.NnsDecimal = 0
        Me.txt税込売単価3_0.NnsDefault = "0"
        Me.txt税込売単価3_0.NnsErrValue = False
        Me.txt税込売単価3_0.NnsExitCheck = True
        Me.txt税込売単価3_0.NnsFormat = "#,##0"
        Me.txt税込売単価3_0.NnsMaxByte = 9
        Me.txt税込売単価3_0.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税込売単価3_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込売単価3_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.HANSUU
        Me.txt税込売単価3_0.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税込売単価3_0.NnsNextFocus = True
        Me.txt税込売単価3_0.NnsOnlyChar = ""
        Me.txt税込売単価3_0.NnsSelAll = True
        Me.txt税込売単価3_0.Nnsﾏｲﾅｽ = False
        Me.txt税込売単価3_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税込売単価3_0.TabIndex = 56
        Me.txt税込売単価3_0.Tag = "34"
        Me.txt税込売単価3_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt仕入単品CD3_0
        '
        Me.txt仕入単品CD3_0.AcceptsReturn = True
        Me.txt仕入単品CD3_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入単品CD3_0.HideSelection = False
        Me.txt仕入単品CD3_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入単品CD3_0.Location = New System.Drawing.Point(323, 94)
        Me.txt仕入単品CD3_0.MaxLength = 14
        Me.txt仕入単品CD3_0.Name = "txt仕入単品CD3_0"
        Me.txt仕入単品CD3_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHARA
        Me.txt仕入単品CD3_0.NnsDecimal = 0
        Me.txt仕入単品CD3_0.NnsDefault = "0"
        Me.txt仕入単品CD3_0.NnsErrValue = False
        Me.txt仕入単品CD3_0.NnsExitCheck = True
        Me.txt仕入単品CD3_0.NnsFormat = ""
        Me.txt仕入単品CD3_0.NnsMaxByte = 14
        Me.txt仕入単品CD3_0.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt仕入単品CD3_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入単品CD3_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.HANSUU
        Me.txt仕入単品CD3_0.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt仕入単品CD3_0.NnsNextFocus = True
        Me.txt仕入単品CD3_0.NnsOnlyChar = ""
        Me.txt仕入単品CD3_0.NnsSelAll = True
        Me.txt仕入単品CD3_0.Nnsﾏｲﾅｽ = False
        Me.txt仕入単品CD3_0.Size = New System.Drawing.Size(116, 22)
        Me.txt仕入単品CD3_0.TabIndex = 55
        Me.txt仕入単品CD3_0.Tag = "29"
        Me.txt仕入単品CD3_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt仕入先名3_0
        '
        Me.txt仕入先名3_0.AcceptsReturn = True
        Me.txt仕入先名3_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先名3_0.HideSelection = False
        Me.txt仕入先名3_0.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt仕入先名3_0.Location = New System.Drawing.Point(101, 94)
        Me.txt仕入先名3_0.MaxLength = 40
        Me.txt仕入先名3_0.Name = "txt仕入先名3_0"
        Me.txt仕入先名3_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHARA
        Me.txt仕入先名3_0.NnsDecimal = 0
        Me.txt仕入先名3_0.NnsDefault = ""
        Me.txt仕入先名3_0.NnsErrValue = False
        Me.txt仕入先名3_0.NnsExitCheck = True
        Me.txt仕入先名3_0.NnsFormat = ""
        Me.txt仕入先名3_0.NnsMaxByte = 40
        Me.txt仕入先名3_0.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先名3_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先名3_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.ZENKAKU
        Me.txt仕入先名3_0.NnsMsg = "入力は全角20文字以内です。"
        Me.txt仕入先名3_0.NnsNextFocus = True
        Me.txt仕入先名3_0.NnsOnlyChar = ""
        Me.txt仕入先名3_0.NnsSelAll = True
        Me.txt仕入先名3_0.Nnsﾏｲﾅｽ = False
        Me.txt仕入先名3_0.Size = New System.Drawing.Size(221, 22)
        Me.txt仕入先名3_0.TabIndex = 54
        Me.txt仕入先名3_0.TabStop = False
        Me.txt仕入先名3_0.Tag = "28"
        '
        'txt仕入先3_0
        '
        Me.txt仕入先3_0.AcceptsReturn = True
        Me.txt仕入先3_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先3_0.HideSelection = False
        Me.txt仕入先3_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入先3_0.Location = New System.Drawing.Point(37, 94)
        Me.txt仕入先3_0.MaxLength = 6
        Me.txt仕入先3_0.Name = "txt仕入先3_0"
        Me.txt仕入先3_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHARA
        Me.txt仕入先3_0.NnsDecimal = 0
        Me.txt仕入先3_0.NnsDefault = "0"
        Me.txt仕入先3_0.NnsErrValue = False
        Me.txt仕入先3_0.NnsExitCheck = True
        Me.txt仕入先3_0.NnsFormat = ""
        Me.txt仕入先3_0.NnsMaxByte = 6
        Me.txt仕入先3_0.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt仕入先3_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先3_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.HANSUU
        Me.txt仕入先3_0.NnsMsg = "入力は 0-999999 です。"
        Me.txt仕入先3_0.NnsNextFocus = True
        Me.txt仕入先3_0.NnsOnlyChar = ""
        Me.txt仕入先3_0.NnsSelAll = True
        Me.txt仕入先3_0.Nnsﾏｲﾅｽ = False
        Me.txt仕入先3_0.Size = New System.Drawing.Size(63, 22)
        Me.txt仕入先3_0.TabIndex = 53
        Me.txt仕入先3_0.Tag = "27"
        Me.txt仕入先3_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜原単価2_0
        '
        Me.txt税抜原単価2_0.AcceptsReturn = True
        Me.txt税抜原単価2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜原単価2_0.HideSelection = False
        Me.txt税抜原単価2_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜原単価2_0.Location = New System.Drawing.Point(821, 71)
        Me.txt税抜原単価2_0.MaxLength = 16
        Me.txt税抜原単価2_0.Name = "txt税抜原単価2_0"
        Me.txt税抜原単価2_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHARA
        Me.txt税抜原単価2_0.NnsDecimal = 2
        Me.txt税抜原単価2_0.NnsDefault = "0"
        Me.txt税抜原単価2_0.NnsErrValue = False
        Me.txt税抜原単価2_0.NnsExitCheck = True
        Me.txt税抜原単価2_0.NnsFormat = "#,##0.00"
        Me.txt税抜原単価2_0.NnsMaxByte = 11
        Me.txt税抜原単価2_0.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt税抜原単価2_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜原単価2_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.HANSUU
        Me.txt税抜原単価2_0.NnsMsg = "入力は 0-999999999.99 です。"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
    End Sub

End Class
