Partial Class frmMT1210
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'lbl原価差
        '
        Me.lbl原価差.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl原価差.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl原価差.Enabled = False
        Me.lbl原価差.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl原価差.ForeColor = System.Drawing.Color.Red
        Me.lbl原価差.Location = New System.Drawing.Point(608, 32)
        Me.lbl原価差.Name = "lbl原価差"
        Me.lbl原価差.Size = New System.Drawing.Size(138, 20)
        Me.lbl原価差.TabIndex = 80
        Me.lbl原価差.Text = "12345"
        Me.lbl原価差.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(512, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 16)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "セット差:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(384, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 22)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "合計:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt売価計
        '
        Me.txt売価計.AcceptsReturn = True
        Me.txt売価計.Enabled = False
        Me.txt売価計.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt売価計.HideSelection = False
        Me.txt売価計.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt売価計.Location = New System.Drawing.Point(744, 8)
        Me.txt売価計.MaxLength = 17
        Me.txt売価計.Name = "txt売価計"
        Me.txt売価計.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt売価計.NnsDecimal = 0
        Me.txt売価計.NnsDefault = ""
        Me.txt売価計.NnsErrValue = False
        Me.txt売価計.NnsExitCheck = True
        Me.txt売価計.NnsFormat = "#,###,###,##0"
        Me.txt売価計.NnsMaxByte = 10
        Me.txt売価計.NnsMaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txt売価計.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt売価計.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NNS
        Me.txt売価計.NnsMsg = "入力は 0-9999999999 です。"
        Me.txt売価計.NnsNextFocus = True
        Me.txt売価計.NnsOnlyChar = ""
        Me.txt売価計.NnsSelAll = True
        Me.txt売価計.Nnsﾏｲﾅｽ = False
        Me.txt売価計.ReadOnly = True
        Me.txt売価計.Size = New System.Drawing.Size(136, 22)
        Me.txt売価計.TabIndex = 0
        Me.txt売価計.TabStop = False
        Me.txt売価計.Tag = "0"
        Me.txt売価計.Text = "123"
        Me.txt売価計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt原価計
        '
        Me.txt原価計.AcceptsReturn = True
        Me.txt原価計.Enabled = False
        Me.txt原価計.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt原価計.HideSelection = False
        Me.txt原価計.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt原価計.Location = New System.Drawing.Point(608, 8)
        Me.txt原価計.MaxLength = 17
        Me.txt原価計.Name = "txt原価計"
        Me.txt原価計.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt原価計.NnsDecimal = 0
        Me.txt原価計.NnsDefault = ""
        Me.txt原価計.NnsErrValue = False
        Me.txt原価計.NnsExitCheck = True
        Me.txt原価計.NnsFormat = "\\#,###,###,##0.00"
        Me.txt原価計.NnsMaxByte = 12
        Me.txt原価計.NnsMaxValue = New Decimal(New Integer() {-727379969, 232, 0, 131072})
        Me.txt原価計.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt原価計.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NNS
        Me.txt原価計.NnsMsg = "入力は 0-9999999999.99 です。"
        Me.txt原価計.NnsNextFocus = True
        Me.txt原価計.NnsOnlyChar = ""
        Me.txt原価計.NnsSelAll = True
        Me.txt原価計.Nnsﾏｲﾅｽ = False
        Me.txt原価計.ReadOnly = True
        Me.txt原価計.Size = New System.Drawing.Size(136, 22)
        Me.txt原価計.TabIndex = 0
        Me.txt原価計.TabStop = False
        Me.txt原価計.Tag = "0"
        Me.txt原価計.Text = "12345"
        Me.txt原価計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl売価計
        '
        Me.lbl売価計.BackColor = System.Drawing.Color.Transparent
        Me.lbl売価計.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売価計.Location = New System.Drawing.Point(212, 32)
        Me.lbl売価計.Name = "lbl売価計"
        Me.lbl売価計.Size = New System.Drawing.Size(152, 22)
        Me.lbl売価計.TabIndex = 71
        Me.lbl売価計.Text = "売価計:"
        Me.lbl売価計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl原価計
        '
        Me.lbl原価計.BackColor = System.Drawing.Color.Transparent
        Me.lbl原価計.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl原価計.Location = New System.Drawing.Point(156, 10)
        Me.lbl原価計.Name = "lbl原価計"
        Me.lbl原価計.Size = New System.Drawing.Size(152, 22)
        Me.lbl原価計.TabIndex = 70
        Me.lbl原価計.Text = "原価計:"
        Me.lbl原価計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl数量計
        '
        Me.lbl数量計.BackColor = System.Drawing.Color.Transparent
        Me.lbl数量計.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl数量計.Location = New System.Drawing.Point(60, 9)
        Me.lbl数量計.Name = "lbl数量計"
        Me.lbl数量計.Size = New System.Drawing.Size(152, 22)
        Me.lbl数量計.TabIndex = 69
        Me.lbl数量計.Text = "数量計:"
        Me.lbl数量計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt数量計
        '
        Me.txt数量計.AcceptsReturn = True
        Me.txt数量計.Enabled = False
        Me.txt数量計.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt数量計.HideSelection = False
        Me.txt数量計.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt数量計.Location = New System.Drawing.Point(508, 8)
        Me.txt数量計.MaxLength = 17
        Me.txt数量計.Name = "txt数量計"
        Me.txt数量計.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt数量計.NnsDecimal = 0
        Me.txt数量計.NnsDefault = ""
        Me.txt数量計.NnsErrValue = False
        Me.txt数量計.NnsExitCheck = True
        Me.txt数量計.NnsFormat = "\\#,##0"
        Me.txt数量計.NnsMaxByte = 12
        Me.txt数量計.NnsMaxValue = New Decimal(New Integer() {-727379969, 232, 0, 131072})
        Me.txt数量計.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt数量計.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NNS
        Me.txt数量計.NnsMsg = "入力は 0-9999999999.99 です。"
        Me.txt数量計.NnsNextFocus = True
        Me.txt数量計.NnsOnlyChar = ""
        Me.txt数量計.NnsSelAll = True
        Me.txt数量計.Nnsﾏｲﾅｽ = False
        Me.txt数量計.ReadOnly = True
        Me.txt数量計.Size = New System.Drawing.Size(100, 22)
        Me.txt数量計.TabIndex = 0
        Me.txt数量計.TabStop = False
        Me.txt数量計.Tag = "0"
        Me.txt数量計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tabその他
        '
        Me.tabその他.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabその他.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabその他.Controls.Add(Me.lbl季節名)
        Me.tabその他.Controls.Add(Me.lblサイズ名)
        Me.tabその他.Controls.Add(Me.lblカラー名)
        Me.tabその他.Controls.Add(Me.txt季節番号)
        Me.tabその他.Controls.Add(Me.txtサイズ番号)
        Me.tabその他.Controls.Add(Me.txtカラー番号)
        Me.tabその他.Controls.Add(Me.lbl季節番号)
        Me.tabその他.Controls.Add(Me.lblサイズ番号)
        Me.tabその他.Controls.Add(Me.lblカラー番号)
        Me.tabその他.Controls.Add(Me.txtサイズ)
        Me.tabその他.Controls.Add(Me.txtカラー)
        Me.tabその他.Controls.Add(Me.txt品番)
        Me.tabその他.Controls.Add(Me.lblサイズ)
        Me.tabその他.Controls.Add(Me.lblカラー)
        Me.tabその他.Controls.Add(Me.lbl品番)
        Me.tabその他.Controls.Add(Me.txt付与ポイント)
        Me.tabその他.Controls.Add(Me.lbl付与ポイント)
        Me.tabその他.Controls.Add(Me.lbl企画コード名6)
        Me.tabその他.Controls.Add(Me.lbl企画コード名5)
        Me.tabその他.Controls.Add(Me.lbl企画コード名4)
        Me.tabその他.Controls.Add(Me.lbl企画コード名3)
        Me.tabその他.Controls.Add(Me.lbl企画コード名2)
        Me.tabその他.Controls.Add(Me.lbl企画コード名1)
        Me.tabその他.Controls.Add(Me.lbl単位名)
        Me.tabその他.Controls.Add(Me.lbl酒級名)
        Me.tabその他.Controls.Add(Me.txt単位)
        Me.tabその他.Controls.Add(Me.txt入り数)
        Me.tabその他.Controls.Add(Me.txt容量)
        Me.tabその他.Controls.Add(Me.txt度数)
        Me.tabその他.Controls.Add(Me.txt酒級)
        Me.tabその他.Controls.Add(Me.lbl単位)
        Me.tabその他.Controls.Add(Me.lbl入り数)
        Me.tabその他.Controls.Add(Me.lbl容量)
        Me.tabその他.Controls.Add(Me.lbl度数)
        Me.tabその他.Controls.Add(Me.lbl酒級)
        Me.tabその他.Controls.Add(Me.txt決済日付)
        Me.tabその他.Controls.Add(Me.lbl決済日付)
        Me.tabその他.Controls.Add(Me.lbl値引対象１コメント)
        Me.tabその他.Controls.Add(Me.txt最終仕入)
        Me.tabその他.Controls.Add(Me.lbl最終仕入)
        Me.tabその他.Controls.Add(Me.txt最初仕入)
        Me.tabその他.Controls.Add(Me.lbl最初仕入)
        Me.tabその他.Controls.Add(Me.txt原価)
        Me.tabその他.Controls.Add(Me.lbl原価)
        Me.tabその他.Controls.Add(Me.lbl品番区分名２)
        Me.tabその他.Controls.Add(Me.lbl品番区分名1)
        Me.tabその他.Controls.Add(Me.txt品番区分2)
        Me.tabその他.Controls.Add(Me.txt品番区分1)
        Me.tabその他.Controls.Add(Me.txt企画コード6)
        Me.tabその他.Controls.Add(Me.txt企画コード5)
        Me.tabその他.Controls.Add(Me.txt企画コード4)
        Me.tabその他.Controls.Add(Me.txt企画コード3)
        Me.tabその他.Controls.Add(Me.txt企画コード2)
        Me.tabその他.Controls.Add(Me.txt企画コード1)
        Me.tabその他.Controls.Add(Me.lbl品番区分2)
        Me.tabその他.Controls.Add(Me.lbl品番区分1)
        Me.tabその他.Controls.Add(Me.lbl企画コード6)
        Me.tabその他.Controls.Add(Me.lbl企画コード5)
        Me.tabその他.Controls.Add(Me.lbl企画コード4)
        Me.tabその他.Controls.Add(Me.lbl企画コード3)
        Me.tabその他.Controls.Add(Me.lbl企画コード2)
        Me.tabその他.Controls.Add(Me.lbl企画コード1)
        Me.tabその他.Controls.Add(Me.txtプレス検品金額)
        Me.tabその他.Controls.Add(Me.lblプレス検品金額)
        Me.tabその他.Controls.Add(Me.txt部門名その他)
        Me.tabその他.Controls.Add(Me.txt商品名その他)
        Me.tabその他.Controls.Add(Me.lbl値引対象２コメント)
        Me.tabその他.Controls.Add(Me.txt顧客販売単価3)
        Me.tabその他.Controls.Add(Me.txt顧客販売単価2)
        Me.tabその他.Controls.Add(Me.txt顧客販売単価1)
        Me.tabその他.Controls.Add(Me.txtポイント倍数)
        Me.tabその他.Controls.Add(Me.txt値引対象２)
        Me.tabその他.Controls.Add(Me.txt値引対象１)
        Me.tabその他.Controls.Add(Me.lbl顧客販売単価３)
        Me.tabその他.Controls.Add(Me.lbl顧客販売単価２)
        Me.tabその他.Controls.Add(Me.lbl顧客販売単価１)
        Me.tabその他.Controls.Add(Me.lblポイント倍数)
        Me.tabその他.Controls.Add(Me.lbl値引対象２)
        Me.tabその他.Controls.Add(Me.lbl値引対象１)
        Me.tabその他.Controls.Add(Me.lbl部門名その他)
        Me.tabその他.Controls.Add(Me.lbl商品名その他)
        Me.tabその他.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tabその他.Location = New System.Drawing.Point(4, 26)
        Me.tabその他.Name = "tabその他"
        Me.tabその他.Padding = New System.Windows.Forms.Padding(3)
        Me.tabその他.Size = New System.Drawing.Size(1012, 412)
        Me.tabその他.TabIndex = 3
        Me.tabその他.Text = "その他"
        Me.tabその他.UseVisualStyleBackColor = True
        '
        'lbl季節名
        '
        Me.lbl季節名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl季節名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl季節名.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl季節名.Location = New System.Drawing.Point(842, 198)
        Me.lbl季節名.Name = "lbl季節名"
        Me.lbl季節名.Size = New System.Drawing.Size(125, 22)
        Me.lbl季節名.TabIndex = 161
        Me.lbl季節名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblサイズ名
        '
        Me.lblサイズ名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblサイズ名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblサイズ名.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサイズ名.Location = New System.Drawing.Point(842, 165)
        Me.lblサイズ名.Name = "lblサイズ名"
        Me.lblサイズ名.Size = New System.Drawing.Size(125, 22)
        Me.lblサイズ名.TabIndex = 160
        Me.lblサイズ名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblカラー名
        '
        Me.lblカラー名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblカラー名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblカラー名.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblカラー名.Location = New System.Drawing.Point(842, 134)
        Me.lblカラー名.Name = "lblカラー名"
        Me.lblカラー名.Size = New System.Drawing.Size(125, 22)
        Me.lblカラー名.TabIndex = 159
        Me.lblカラー名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt季節番号
        '
        Me.txt季節番号.AcceptsReturn = True
        Me.txt季節番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt季節番号.HideSelection = False
        Me.txt季節番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt季節番号.Location = New System.Drawing.Point(795, 198)
        Me.txt季節番号.MaxLength = 4
        Me.txt季節番号.Name = "txt季節番号"
        Me.txt季節番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt季節番号.NnsDecimal = 0
        Me.txt季節番号.NnsDefault = "0"
        Me.txt季節番号.NnsErrValue = False
        Me.txt季節番号.NnsExitCheck = True
        Me.txt季節番号.NnsFormat = ""
        Me.txt季節番号.NnsMaxByte = 4
        Me.txt季節番号.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txt季節番号.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt季節番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NNS
        Me.txt季節番号.NnsMsg = "入力は 0-9999 です。"
        Me.txt季節番号.NnsNextFocus = True
        Me.txt季節番号.NnsOnlyChar = ""
        Me.txt季節番号.NnsSelAll = True
        Me.txt季節番号.Nnsﾏｲﾅｽ = False
        Me.txt季節番号.Size = New System.Drawing.Size(44, 22)
        Me.txt季節番号.TabIndex = 158
        Me.txt季節番号.Tag = "2"
        Me.txt季節番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtサイズ番号
        '
        Me.txtサイズ番号.AcceptsReturn = True
        Me.txtサイズ番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサイズ番号.HideSelection = False
        Me.txtサイズ番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtサイズ番号.Location = New System.Drawing.Point(795, 166)
        Me.txtサイズ番号.MaxLength = 4
        Me.txtサイズ番号.Name = "txtサイズ番号"
        Me.txtサイズ番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txtサイズ番号.NnsDecimal = 0
        Me.txtサイズ番号.NnsDefault = "0"
        Me.txtサイズ番号.NnsErrValue = False
        Me.txtサイズ番号.NnsExitCheck = True
        Me.txtサイズ番号.NnsFormat = ""
        Me.txtサイズ番号.NnsMaxByte = 4
        Me.txtサイズ番号.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtサイズ番号.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtサイズ番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NNS
        Me.txtサイズ番号.NnsMsg = "入力は 0-9999 です。"
        Me.txtサイズ番号.NnsNextFocus = True
        Me.txtサイズ番号.NnsOnlyChar = ""
        Me.txtサイズ番号.NnsSelAll = True
        Me.txtサイズ番号.Nnsﾏｲﾅｽ = False
        Me.txtサイズ番号.Size = New System.Drawing.Size(44, 22)
        Me.txtサイズ番号.TabIndex = 157
        Me.txtサイズ番号.Tag = "2"
        Me.txtサイズ番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtカラー番号
        '
        Me.txtカラー番号.AcceptsReturn = True
        Me.txtカラー番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtカラー番号.HideSelection = False
        Me.txtカラー番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtカラー番号.Location = New System.Drawing.Point(795, 133)
        Me.txtカラー番号.MaxLength = 4
        Me.txtカラー番号.Name = "txtカラー番号"
        Me.txtカラー番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txtカラー番号.NnsDecimal = 0
        Me.txtカラー番号.NnsDefault = "0"
        Me.txtカラー番号.NnsErrValue = False
        Me.txtカラー番号.NnsExitCheck = True
        Me.txtカラー番号.NnsFormat = ""
        Me.txtカラー番号.NnsMaxByte = 4
        Me.txtカラー番号.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtカラー番号.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtカラー番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NNS
        Me.txtカラー番号.NnsMsg = "入力は 0-9999 です。"
        Me.txtカラー番号.NnsNextFocus = True
        Me.txtカラー番号.NnsOnlyChar = ""
        Me.txtカラー番号.NnsSelAll = True
        Me.txtカラー番号.Nnsﾏｲﾅｽ = False
        Me.txtカラー番号.Size = New System.Drawing.Size(44, 22)
        Me.txtカラー番号.TabIndex = 156
        Me.txtカラー番号.Tag = "2"
        Me.txtカラー番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl季節番号
        '
        Me.lbl季節番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl季節番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl季節番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl季節番号.Location = New System.Drawing.Point(690, 198)
        Me.lbl季節番号.Name = "lbl季節番号"
        Me.lbl季節番号.Size = New System.Drawing.Size(150, 22)
        Me.lbl季節番号.TabIndex = 155
        Me.lbl季節番号.Text = "季節番号*: "
        Me.lbl季節番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblサイズ番号
        '
        Me.lblサイズ番号.BackColor = System.Drawing.Color.Transparent
        Me.lblサイズ番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblサイズ番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサイズ番号.Location = New System.Drawing.Point(690, 165)
        Me.lblサイズ番号.Name = "lblサイズ番号"
        Me.lblサイズ番号.Size = New System.Drawing.Size(150, 22)
        Me.lblサイズ番号.TabIndex = 154
        Me.lblサイズ番号.Text = "サイズ番号*: "
        Me.lblサイズ番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblカラー番号
        '
        Me.lblカラー番号.BackColor = System.Drawing.Color.Transparent
        Me.lblカラー番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblカラー番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblカラー番号.Location = New System.Drawing.Point(677, 133)
        Me.lblカラー番号.Name = "lblカラー番号"
        Me.lblカラー番号.Size = New System.Drawing.Size(150, 22)
        Me.lblカラー番号.TabIndex = 153
        Me.lblカラー番号.Text = "カラー番号*: "
        Me.lblカラー番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtサイズ
        '
        Me.txtサイズ.AcceptsReturn = True
        Me.txtサイズ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサイズ.HideSelection = False
        Me.txtサイズ.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtサイズ.Location = New System.Drawing.Point(795, 100)
        Me.txtサイズ.MaxLength = 10
        Me.txtサイズ.Name = "txtサイズ"
        Me.txtサイズ.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txtサイズ.NnsDecimal = 0
        Me.txtサイズ.NnsDefault = "0"
        Me.txtサイズ.NnsErrValue = False
        Me.txtサイズ.NnsExitCheck = True
        Me.txtサイズ.NnsFormat = ""
        Me.txtサイズ.NnsMaxByte = 10
        Me.txtサイズ.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtサイズ.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtサイズ.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NONE
        Me.txtサイズ.NnsMsg = "入力は半角10文字以内です。"
        Me.txtサイズ.NnsNextFocus = True
        Me.txtサイズ.NnsOnlyChar = ""
        Me.txtサイズ.NnsSelAll = True
        Me.txtサイズ.Nnsﾏｲﾅｽ = False
        Me.txtサイズ.Size = New System.Drawing.Size(87, 22)
        Me.txtサイズ.TabIndex = 152
        Me.txtサイズ.Tag = "69"
        '
        'txtカラー
        '
        Me.txtカラー.AcceptsReturn = True
        Me.txtカラー.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtカラー.HideSelection = False
        Me.txtカラー.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtカラー.Location = New System.Drawing.Point(795, 71)
        Me.txtカラー.MaxLength = 10
        Me.txtカラー.Name = "txtカラー"
        Me.txtカラー.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txtカラー.NnsDecimal = 0
        Me.txtカラー.NnsDefault = "0"
        Me.txtカラー.NnsErrValue = False
        Me.txtカラー.NnsExitCheck = True
        Me.txtカラー.NnsFormat = ""
        Me.txtカラー.NnsMaxByte = 10
        Me.txtカラー.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtカラー.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtカラー.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NONE
        Me.txtカラー.NnsMsg = "入力は半角10文字以内です。"
        Me.txtカラー.NnsNextFocus = True
        Me.txtカラー.NnsOnlyChar = ""
        Me.txtカラー.NnsSelAll = True
        Me.txtカラー.Nnsﾏｲﾅｽ = False
        Me.txtカラー.Size = New System.Drawing.Size(87, 22)
        Me.txtカラー.TabIndex = 151
        Me.txtカラー.Tag = "68"
        '
        'txt品番
        '
        Me.txt品番.AcceptsReturn = True
        Me.txt品番.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt品番.HideSelection = False
        Me.txt品番.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt品番.Location = New System.Drawing.Point(795, 38)
        Me.txt品番.MaxLength = 15
        Me.txt品番.Name = "txt品番"
        Me.txt品番.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt品番.NnsDecimal = 0
        Me.txt品番.NnsDefault = "0"
        Me.txt品番.NnsErrValue = False
        Me.txt品番.NnsExitCheck = True
        Me.txt品番.NnsFormat = ""
        Me.txt品番.NnsMaxByte = 15
        Me.txt品番.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt品番.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt品番.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NONE
        Me.txt品番.NnsMsg = ""
        Me.txt品番.NnsNextFocus = True
        Me.txt品番.NnsOnlyChar = ""
        Me.txt品番.NnsSelAll = True
        Me.txt品番.Nnsﾏｲﾅｽ = False
        Me.txt品番.Size = New System.Drawing.Size(138, 22)
        Me.txt品番.TabIndex = 150
        Me.txt品番.Tag = "67"
        '
        'lblサイズ
        '
        Me.lblサイズ.BackColor = System.Drawing.Color.Transparent
        Me.lblサイズ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblサイズ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサイズ.Location = New System.Drawing.Point(690, 101)
        Me.lblサイズ.Name = "lblサイズ"
        Me.lblサイズ.Size = New System.Drawing.Size(170, 22)
        Me.lblサイズ.TabIndex = 147
        Me.lblサイズ.Text = "サイズ:"
        Me.lblサイズ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblカラー
        '
        Me.lblカラー.BackColor = System.Drawing.Color.Transparent
        Me.lblカラー.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblカラー.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblカラー.Location = New System.Drawing.Point(690, 70)
        Me.lblカラー.Name = "lblカラー"
        Me.lblカラー.Size = New System.Drawing.Size(150, 22)
        Me.lblカラー.TabIndex = 148
        Me.lblカラー.Text = "カラー:"
        Me.lblカラー.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl品番
        '
        Me.lbl品番.BackColor = System.Drawing.Color.Transparent
        Me.lbl品番.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl品番.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl品番.Location = New System.Drawing.Point(690, 39)
        Me.lbl品番.Name = "lbl品番"
        Me.lbl品番.Size = New System.Drawing.Size(150, 22)
        Me.lbl品番.TabIndex = 149
        Me.lbl品番.Text = "品番:"
        Me.lbl品番.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt付与ポイント
        '
        Me.txt付与ポイント.AcceptsReturn = True
        Me.txt付与ポイント.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt付与ポイント.HideSelection = False
        Me.txt付与ポイント.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt付与ポイント.Location = New System.Drawing.Point(838, 290)
        Me.txt付与ポイント.MaxLength = 16
        Me.txt付与ポイント.Name = "txt付与ポイント"
        Me.txt付与ポイント.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt付与ポイント.NnsDecimal = 0
        Me.txt付与ポイント.NnsDefault = "0"
        Me.txt付与ポイント.NnsErrValue = False
        Me.txt付与ポイント.NnsExitCheck = True
        Me.txt付与ポイント.NnsFormat = "0000/00/00"
        Me.txt付与ポイント.NnsMaxByte = 10
        Me.txt付与ポイント.NnsMaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.txt付与ポイント.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt付与ポイント.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NENGAPPI
        Me.txt付与ポイント.NnsMsg = "入力は 日付 です。"
        Me.txt付与ポイント.NnsNextFocus = True
        Me.txt付与ポイント.NnsOnlyChar = ""
        Me.txt付与ポイント.NnsSelAll = True
        Me.txt付与ポイント.Nnsﾏｲﾅｽ = False
        Me.txt付与ポイント.Size = New System.Drawing.Size(34, 22)
        Me.txt付与ポイント.TabIndex = 120
        Me.txt付与ポイント.Tag = "73"
        Me.txt付与ポイント.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt付与ポイント.Visible = False
        '
        'lbl付与ポイント
        '
        Me.lbl付与ポイント.BackColor = System.Drawing.Color.Transparent
        Me.lbl付与ポイント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl付与ポイント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl付与ポイント.Location = New System.Drawing.Point(676, 290)
        Me.lbl付与ポイント.Name = "lbl付与ポイント"
        Me.lbl付与ポイント.Size = New System.Drawing.Size(152, 22)
        Me.lbl付与ポイント.TabIndex = 141
        Me.lbl付与ポイント.Text = "付与ポイント"
        Me.lbl付与ポイント.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl付与ポイント.Visible = False
        '
        'lbl企画コード名6
        '
        Me.lbl企画コード名6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl企画コード名6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード名6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード名6.Location = New System.Drawing.Point(537, 362)
        Me.lbl企画コード名6.Name = "lbl企画コード名6"
        Me.lbl企画コード名6.Size = New System.Drawing.Size(120, 22)
        Me.lbl企画コード名6.TabIndex = 134
        Me.lbl企画コード名6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl企画コード名6.Visible = False
        '
        'lbl企画コード名5
        '
        Me.lbl企画コード名5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl企画コード名5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード名5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード名5.Location = New System.Drawing.Point(537, 335)
        Me.lbl企画コード名5.Name = "lbl企画コード名5"
        Me.lbl企画コード名5.Size = New System.Drawing.Size(120, 22)
        Me.lbl企画コード名5.TabIndex = 133
        Me.lbl企画コード名5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl企画コード名5.Visible = False
        '
        'lbl企画コード名4
        '
        Me.lbl企画コード名4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl企画コード名4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード名4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード名4.Location = New System.Drawing.Point(537, 313)
        Me.lbl企画コード名4.Name = "lbl企画コード名4"
        Me.lbl企画コード名4.Size = New System.Drawing.Size(120, 22)
        Me.lbl企画コード名4.TabIndex = 132
        Me.lbl企画コード名4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl企画コード名4.Visible = False
        '
        'lbl企画コード名3
        '
        Me.lbl企画コード名3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl企画コード名3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード名3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード名3.Location = New System.Drawing.Point(537, 289)
        Me.lbl企画コード名3.Name = "lbl企画コード名3"
        Me.lbl企画コード名3.Size = New System.Drawing.Size(120, 22)
        Me.lbl企画コード名3.TabIndex = 131
        Me.lbl企画コード名3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl企画コード名3.Visible = False
        '
        'lbl企画コード名2
        '
        Me.lbl企画コード名2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl企画コード名2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード名2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード名2.Location = New System.Drawing.Point(537, 260)
        Me.lbl企画コード名2.Name = "lbl企画コード名2"
        Me.lbl企画コード名2.Size = New System.Drawing.Size(120, 22)
        Me.lbl企画コード名2.TabIndex = 130
        Me.lbl企画コード名2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl企画コード名2.Visible = False
        '
        'lbl企画コード名1
        '
        Me.lbl企画コード名1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl企画コード名1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード名1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード名1.Location = New System.Drawing.Point(535, 238)
        Me.lbl企画コード名1.Name = "lbl企画コード名1"
        Me.lbl企画コード名1.Size = New System.Drawing.Size(120, 22)
        Me.lbl企画コード名1.TabIndex = 129
        Me.lbl企画コード名1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl企画コード名1.Visible = False
        '
        'lbl単位名
        '
        Me.lbl単位名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl単位名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl単位名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl単位名.Location = New System.Drawing.Point(142, 301)
        Me.lbl単位名.Name = "lbl単位名"
        Me.lbl単位名.Size = New System.Drawing.Size(117, 22)
        Me.lbl単位名.TabIndex = 117
        Me.lbl単位名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl酒級名
        '
        Me.lbl酒級名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl酒級名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl酒級名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl酒級名.Location = New System.Drawing.Point(142, 193)
        Me.lbl酒級名.Name = "lbl酒級名"
        Me.lbl酒級名.Size = New System.Drawing.Size(117, 22)
        Me.lbl酒級名.TabIndex = 128
        Me.lbl酒級名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt単位
        '
        Me.txt単位.AcceptsReturn = True
        Me.txt単位.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt単位.HideSelection = False
        Me.txt単位.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt単位.Location = New System.Drawing.Point(116, 302)
        Me.txt単位.MaxLength = 2
        Me.txt単位.Name = "txt単位"
        Me.txt単位.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt単位.NnsDecimal = 0
        Me.txt単位.NnsDefault = "0"
        Me.txt単位.NnsErrValue = False
        Me.txt単位.NnsExitCheck = True
        Me.txt単位.NnsFormat = ""
        Me.txt単位.NnsMaxByte = 2
        Me.txt単位.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt単位.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt単位.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NNS
        Me.txt単位.NnsMsg = "入力は 0-99 です。"
        Me.txt単位.NnsNextFocus = True
        Me.txt単位.NnsOnlyChar = ""
        Me.txt単位.NnsSelAll = True
        Me.txt単位.Nnsﾏｲﾅｽ = False
        Me.txt単位.Size = New System.Drawing.Size(21, 22)
        Me.txt単位.TabIndex = 127
        Me.txt単位.Tag = "25"
        Me.txt単位.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt入り数
        '
        Me.txt入り数.AcceptsReturn = True
        Me.txt入り数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt入り数.HideSelection = False
        Me.txt入り数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt入り数.Location = New System.Drawing.Point(116, 274)
        Me.txt入り数.MaxLength = 14
        Me.txt入り数.Name = "txt入り数"
        Me.txt入り数.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt入り数.NnsDecimal = 2
        Me.txt入り数.NnsDefault = "0"
        Me.txt入り数.NnsErrValue = False
        Me.txt入り数.NnsExitCheck = True
        Me.txt入り数.NnsFormat = "#,##0.00"
        Me.txt入り数.NnsMaxByte = 11
        Me.txt入り数.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt入り数.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt入り数.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NNS
        Me.txt入り数.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt入り数.NnsNextFocus = True
        Me.txt入り数.NnsOnlyChar = ""
        Me.txt入り数.NnsSelAll = True
        Me.txt入り数.Nnsﾏｲﾅｽ = False
        Me.txt入り数.Size = New System.Drawing.Size(103, 22)
        Me.txt入り数.TabIndex = 125
        Me.txt入り数.Tag = "24"
        Me.txt入り数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt容量
        '
        Me.txt容量.AcceptsReturn = True
        Me.txt容量.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt容量.HideSelection = False
        Me.txt容量.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt容量.Location = New System.Drawing.Point(114, 246)
        Me.txt容量.MaxLength = 8
        Me.txt容量.Name = "txt容量"
        Me.txt容量.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt容量.NnsDecimal = 2
        Me.txt容量.NnsDefault = "0"
        Me.txt容量.NnsErrValue = False
        Me.txt容量.NnsExitCheck = True
        Me.txt容量.NnsFormat = "#####0.00"
        Me.txt容量.NnsMaxByte = 8
        Me.txt容量.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.txt容量.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt容量.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NNS
        Me.txt容量.NnsMsg = "入力は 0-999999.99 です。"
        Me.txt容量.NnsNextFocus = True
        Me.txt容量.NnsOnlyChar = ""
        Me.txt容量.NnsSelAll = True
        Me.txt容量.Nnsﾏｲﾅｽ = False
        Me.txt容量.Size = New System.Drawing.Size(79, 22)
        Me.txt容量.TabIndex = 124
        Me.txt容量.Tag = "23"
        Me.txt容量.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt度数
        '
        Me.txt度数.AcceptsReturn = True
        Me.txt度数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt度数.HideSelection = False
        Me.txt度数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt度数.Location = New System.Drawing.Point(110, 218)
        Me.txt度数.MaxLength = 5
        Me.txt度数.Name = "txt度数"
        Me.txt度数.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt度数.NnsDecimal = 2
        Me.txt度数.NnsDefault = "0"
        Me.txt度数.NnsErrValue = False
        Me.txt度数.NnsExitCheck = True
        Me.txt度数.NnsFormat = "#0.00"
        Me.txt度数.NnsMaxByte = 4
        Me.txt度数.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 131072})
        Me.txt度数.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt度数.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NNS
        Me.txt度数.NnsMsg = "入力は 0-99.99 です。"
        Me.txt度数.NnsNextFocus = True
    End Sub

End Class
