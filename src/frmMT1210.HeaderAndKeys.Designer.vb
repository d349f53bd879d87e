Partial Class frmMT1210
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Me.txt顧客販売単価3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客販売単価2.AcceptsReturn = True
        Me.txt顧客販売単価2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客販売単価2.HideSelection = False
        Me.txt顧客販売単価2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客販売単価2.Location = New System.Drawing.Point(838, 102)
        Me.txt顧客販売単価2.MaxLength = 16
        Me.txt顧客販売単価2.Name = "txt顧客販売単価2"
        Me.txt顧客販売単価2.NnsCharMode = CType(0, Short)
        Me.txt顧客販売単価2.NnsDecimal = CType(2, Short)
        Me.txt顧客販売単価2.NnsDefault = "0"
        Me.txt顧客販売単価2.NnsErrValue = False
        Me.txt顧客販売単価2.NnsExitCheck = True
        Me.txt顧客販売単価2.NnsFormat = "#,##0.00"
        Me.txt顧客販売単価2.NnsMaxByte = CType(11, Short)
        Me.txt顧客販売単価2.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt顧客販売単価2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客販売単価2.NnsMode = CType(1, Short)
        Me.txt顧客販売単価2.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt顧客販売単価2.NnsNextFocus = True
        Me.txt顧客販売単価2.NnsOnlyChar = ""
        Me.txt顧客販売単価2.NnsSelAll = True
        Me.txt顧客販売単価2.Nnsﾏｲﾅｽ = False
        Me.txt顧客販売単価2.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客販売単価2.TabIndex = 61
        Me.txt顧客販売単価2.Tag = "74"
        Me.txt顧客販売単価2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客販売単価1.AcceptsReturn = True
        Me.txt顧客販売単価1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客販売単価1.HideSelection = False
        Me.txt顧客販売単価1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客販売単価1.Location = New System.Drawing.Point(838, 72)
        Me.txt顧客販売単価1.MaxLength = 16
        Me.txt顧客販売単価1.Name = "txt顧客販売単価1"
        Me.txt顧客販売単価1.NnsCharMode = CType(0, Short)
        Me.txt顧客販売単価1.NnsDecimal = CType(2, Short)
        Me.txt顧客販売単価1.NnsDefault = "0"
        Me.txt顧客販売単価1.NnsErrValue = False
        Me.txt顧客販売単価1.NnsExitCheck = True
        Me.txt顧客販売単価1.NnsFormat = "#,##0.00"
        Me.txt顧客販売単価1.NnsMaxByte = CType(11, Short)
        Me.txt顧客販売単価1.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt顧客販売単価1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客販売単価1.NnsMode = CType(1, Short)
        Me.txt顧客販売単価1.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt顧客販売単価1.NnsNextFocus = True
        Me.txt顧客販売単価1.NnsOnlyChar = ""
        Me.txt顧客販売単価1.NnsSelAll = True
        Me.txt顧客販売単価1.Nnsﾏｲﾅｽ = False
        Me.txt顧客販売単価1.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客販売単価1.TabIndex = 60
        Me.txt顧客販売単価1.Tag = "73"
        Me.txt顧客販売単価1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtポイント倍数.AcceptsReturn = True
        Me.txtポイント倍数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtポイント倍数.HideSelection = False
        Me.txtポイント倍数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtポイント倍数.Location = New System.Drawing.Point(497, 216)
        Me.txtポイント倍数.MaxLength = 2
        Me.txtポイント倍数.Name = "txtポイント倍数"
        Me.txtポイント倍数.NnsCharMode = CType(0, Short)
        Me.txtポイント倍数.NnsDecimal = CType(0, Short)
        Me.txtポイント倍数.NnsDefault = "0"
        Me.txtポイント倍数.NnsErrValue = False
        Me.txtポイント倍数.NnsExitCheck = True
        Me.txtポイント倍数.NnsFormat = ""
        Me.txtポイント倍数.NnsMaxByte = CType(2, Short)
        Me.txtポイント倍数.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtポイント倍数.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtポイント倍数.NnsMode = CType(1, Short)
        Me.txtポイント倍数.NnsMsg = "入力は 0-99 です。"
        Me.txtポイント倍数.NnsNextFocus = True
        Me.txtポイント倍数.NnsOnlyChar = ""
        Me.txtポイント倍数.NnsSelAll = True
        Me.txtポイント倍数.Nnsﾏｲﾅｽ = False
        Me.txtポイント倍数.Size = New System.Drawing.Size(34, 22)
        Me.txtポイント倍数.TabIndex = 59
        Me.txtポイント倍数.Tag = "72"
        Me.txtポイント倍数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt値引対象２.AcceptsReturn = True
        Me.txt値引対象２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt値引対象２.HideSelection = False
        Me.txt値引対象２.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt値引対象２.Location = New System.Drawing.Point(497, 197)
        Me.txt値引対象２.MaxLength = 1
        Me.txt値引対象２.Name = "txt値引対象２"
        Me.txt値引対象２.NnsCharMode = CType(0, Short)
        Me.txt値引対象２.NnsDecimal = CType(0, Short)
        Me.txt値引対象２.NnsDefault = "0"
        Me.txt値引対象２.NnsErrValue = False
        Me.txt値引対象２.NnsExitCheck = True
        Me.txt値引対象２.NnsFormat = ""
        Me.txt値引対象２.NnsMaxByte = CType(1, Short)
        Me.txt値引対象２.NnsMaxValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt値引対象２.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt値引対象２.NnsMode = CType(1, Short)
        Me.txt値引対象２.NnsMsg = "入力は 0-1 です。"
        Me.txt値引対象２.NnsNextFocus = True
        Me.txt値引対象２.NnsOnlyChar = ""
        Me.txt値引対象２.NnsSelAll = True
        Me.txt値引対象２.Nnsﾏｲﾅｽ = False
        Me.txt値引対象２.Size = New System.Drawing.Size(14, 22)
        Me.txt値引対象２.TabIndex = 58
        Me.txt値引対象２.Tag = "71"
        Me.txt値引対象２.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt値引対象１.AcceptsReturn = True
        Me.txt値引対象１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt値引対象１.HideSelection = False
        Me.txt値引対象１.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt値引対象１.Location = New System.Drawing.Point(497, 166)
        Me.txt値引対象１.MaxLength = 1
        Me.txt値引対象１.Name = "txt値引対象１"
        Me.txt値引対象１.NnsCharMode = CType(0, Short)
        Me.txt値引対象１.NnsDecimal = CType(0, Short)
        Me.txt値引対象１.NnsDefault = "0"
        Me.txt値引対象１.NnsErrValue = False
        Me.txt値引対象１.NnsExitCheck = True
        Me.txt値引対象１.NnsFormat = ""
        Me.txt値引対象１.NnsMaxByte = CType(1, Short)
        Me.txt値引対象１.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txt値引対象１.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt値引対象１.NnsMode = CType(1, Short)
        Me.txt値引対象１.NnsMsg = "入力は 0-9 です。"
        Me.txt値引対象１.NnsNextFocus = True
        Me.txt値引対象１.NnsOnlyChar = ""
        Me.txt値引対象１.NnsSelAll = True
        Me.txt値引対象１.Nnsﾏｲﾅｽ = False
        Me.txt値引対象１.Size = New System.Drawing.Size(14, 22)
        Me.txt値引対象１.TabIndex = 57
        Me.txt値引対象１.Tag = "70"
        Me.txt値引対象１.Text = "0"
        Me.txt値引対象１.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl顧客販売単価３
        '
        Me.lbl顧客販売単価３.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客販売単価３.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客販売単価３.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客販売単価３.Location = New System.Drawing.Point(680, 134)
        Me.lbl顧客販売単価３.Name = "lbl顧客販売単価３"
        Me.lbl顧客販売単価３.Size = New System.Drawing.Size(152, 22)
        Me.lbl顧客販売単価３.TabIndex = 0
        Me.lbl顧客販売単価３.Text = "顧客販売単価③:"
        Me.lbl顧客販売単価３.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl顧客販売単価２
        '
        Me.lbl顧客販売単価２.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客販売単価２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客販売単価２.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客販売単価２.Location = New System.Drawing.Point(680, 103)
        Me.lbl顧客販売単価２.Name = "lbl顧客販売単価２"
        Me.lbl顧客販売単価２.Size = New System.Drawing.Size(152, 22)
        Me.lbl顧客販売単価２.TabIndex = 0
        Me.lbl顧客販売単価２.Text = "顧客販売単価②:"
        Me.lbl顧客販売単価２.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl顧客販売単価１
        '
        Me.lbl顧客販売単価１.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客販売単価１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客販売単価１.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客販売単価１.Location = New System.Drawing.Point(680, 72)
        Me.lbl顧客販売単価１.Name = "lbl顧客販売単価１"
        Me.lbl顧客販売単価１.Size = New System.Drawing.Size(152, 22)
        Me.lbl顧客販売単価１.TabIndex = 0
        Me.lbl顧客販売単価１.Text = "顧客販売単価①:"
        Me.lbl顧客販売単価１.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblポイント倍数
        '
        Me.lblポイント倍数.BackColor = System.Drawing.Color.Transparent
        Me.lblポイント倍数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblポイント倍数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblポイント倍数.Location = New System.Drawing.Point(339, 217)
        Me.lblポイント倍数.Name = "lblポイント倍数"
        Me.lblポイント倍数.Size = New System.Drawing.Size(152, 22)
        Me.lblポイント倍数.TabIndex = 0
        Me.lblポイント倍数.Text = "ポイント倍数:"
        Me.lblポイント倍数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl値引対象２
        '
        Me.lbl値引対象２.BackColor = System.Drawing.Color.Transparent
        Me.lbl値引対象２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl値引対象２.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl値引対象２.Location = New System.Drawing.Point(339, 198)
        Me.lbl値引対象２.Name = "lbl値引対象２"
        Me.lbl値引対象２.Size = New System.Drawing.Size(152, 22)
        Me.lbl値引対象２.TabIndex = 0
        Me.lbl値引対象２.Text = "値引対象②:"
        Me.lbl値引対象２.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl値引対象１
        '
        Me.lbl値引対象１.BackColor = System.Drawing.Color.Transparent
        Me.lbl値引対象１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl値引対象１.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl値引対象１.Location = New System.Drawing.Point(339, 167)
        Me.lbl値引対象１.Name = "lbl値引対象１"
        Me.lbl値引対象１.Size = New System.Drawing.Size(152, 22)
        Me.lbl値引対象１.TabIndex = 0
        Me.lbl値引対象１.Text = "値引対象①:"
        Me.lbl値引対象１.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl部門名その他
        '
        Me.lbl部門名その他.BackColor = System.Drawing.Color.Transparent
        Me.lbl部門名その他.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門名その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門名その他.Location = New System.Drawing.Point(477, 17)
        Me.lbl部門名その他.Name = "lbl部門名その他"
        Me.lbl部門名その他.Size = New System.Drawing.Size(152, 22)
        Me.lbl部門名その他.TabIndex = 0
        Me.lbl部門名その他.Text = "部門名:"
        Me.lbl部門名その他.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl商品名その他
        '
        Me.lbl商品名その他.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品名その他.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品名その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品名その他.Location = New System.Drawing.Point(41, 17)
        Me.lbl商品名その他.Name = "lbl商品名その他"
        Me.lbl商品名その他.Size = New System.Drawing.Size(152, 22)
        Me.lbl商品名その他.TabIndex = 0
        Me.lbl商品名その他.Text = "商品名:"
        Me.lbl商品名その他.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmKey
        '
        Me.FrmKey.Controls.Add(Me.chkUseLabel)
        Me.FrmKey.Controls.Add(Me.lbl在庫数)
        Me.FrmKey.Controls.Add(Me.txt在庫数)
        Me.FrmKey.Controls.Add(Me.lblCopyTenpo)
        Me.FrmKey.Controls.Add(Me.lbl削除日)
        Me.FrmKey.Controls.Add(Me.lbl最終買上日)
        Me.FrmKey.Controls.Add(Me.lbl登録日)
        Me.FrmKey.Controls.Add(Me.txt削除日)
        Me.FrmKey.Controls.Add(Me.txt最終買上日)
        Me.FrmKey.Controls.Add(Me.txt登録日)
        Me.FrmKey.Controls.Add(Me.lbl商品コメント)
        Me.FrmKey.Controls.Add(Me.txt商品)
        Me.FrmKey.Controls.Add(Me.lbl商品)
        Me.FrmKey.Controls.Add(Me.lbl店舗名)
        Me.FrmKey.Controls.Add(Me.txt店舗)
        Me.FrmKey.Controls.Add(Me.lbl店舗)
        Me.FrmKey.Enabled = False
        Me.FrmKey.Location = New System.Drawing.Point(4, 88)
        Me.FrmKey.Name = "FrmKey"
        Me.FrmKey.Size = New System.Drawing.Size(1008, 92)
        Me.FrmKey.TabIndex = 1
        Me.FrmKey.TabStop = False
        '
        'chkUseLabel
        '
        Me.chkUseLabel.AutoSize = True
        Me.chkUseLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkUseLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkUseLabel.Location = New System.Drawing.Point(504, 9)
        Me.chkUseLabel.Name = "chkUseLabel"
        Me.chkUseLabel.Size = New System.Drawing.Size(194, 19)
        Me.chkUseLabel.TabIndex = 59
        Me.chkUseLabel.TabStop = False
        Me.chkUseLabel.Text = "実行後にラベルを印刷する"
        Me.chkUseLabel.UseVisualStyleBackColor = False
        Me.chkUseLabel.Visible = False
        '
        'lbl在庫数
        '
        Me.lbl在庫数.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl在庫数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl在庫数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl在庫数.Location = New System.Drawing.Point(577, 43)
        Me.lbl在庫数.Name = "lbl在庫数"
        Me.lbl在庫数.Size = New System.Drawing.Size(93, 22)
        Me.lbl在庫数.TabIndex = 48
        Me.lbl在庫数.Text = "在庫数"
        Me.lbl在庫数.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl在庫数.Visible = False
        '
        'txt在庫数
        '
        Me.txt在庫数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt在庫数.HideSelection = False
        Me.txt在庫数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt在庫数.Location = New System.Drawing.Point(577, 66)
        Me.txt在庫数.Name = "txt在庫数"
        Me.txt在庫数.NnsCharMode = CType(0, Short)
        Me.txt在庫数.NnsDecimal = CType(0, Short)
        Me.txt在庫数.NnsDefault = ""
        Me.txt在庫数.NnsErrValue = False
        Me.txt在庫数.NnsExitCheck = True
        Me.txt在庫数.NnsFormat = ""
        Me.txt在庫数.NnsMaxByte = CType(8, Short)
        Me.txt在庫数.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt在庫数.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt在庫数.NnsMode = CType(0, Short)
        Me.txt在庫数.NnsMsg = ""
        Me.txt在庫数.NnsNextFocus = True
        Me.txt在庫数.NnsOnlyChar = ""
        Me.txt在庫数.NnsSelAll = True
        Me.txt在庫数.Nnsﾏｲﾅｽ = False
        Me.txt在庫数.ReadOnly = True
        Me.txt在庫数.Size = New System.Drawing.Size(93, 22)
        Me.txt在庫数.TabIndex = 47
        Me.txt在庫数.TabStop = False
        Me.txt在庫数.Tag = "4"
        Me.txt在庫数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt在庫数.Visible = False
        '
        'lblCopyTenpo
        '
        Me.lblCopyTenpo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCopyTenpo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCopyTenpo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCopyTenpo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCopyTenpo.Location = New System.Drawing.Point(712, 8)
        Me.lblCopyTenpo.Name = "lblCopyTenpo"
        Me.lblCopyTenpo.Size = New System.Drawing.Size(284, 22)
        Me.lblCopyTenpo.TabIndex = 58
        Me.lblCopyTenpo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl削除日
        '
        Me.lbl削除日.BackColor = System.Drawing.Color.Red
        Me.lbl削除日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl削除日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl削除日.ForeColor = System.Drawing.Color.White
        Me.lbl削除日.Location = New System.Drawing.Point(909, 44)
        Me.lbl削除日.Name = "lbl削除日"
        Me.lbl削除日.Size = New System.Drawing.Size(93, 22)
        Me.lbl削除日.TabIndex = 57
        Me.lbl削除日.Text = "削除日"
        Me.lbl削除日.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl最終買上日.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl最終買上日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終買上日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終買上日.Location = New System.Drawing.Point(816, 44)
        Me.lbl最終買上日.Name = "lbl最終買上日"
        Me.lbl最終買上日.Size = New System.Drawing.Size(93, 22)
        Me.lbl最終買上日.TabIndex = 56
        Me.lbl最終買上日.Text = "最終買上日"
        Me.lbl最終買上日.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl登録日.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl登録日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl登録日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録日.Location = New System.Drawing.Point(723, 44)
        Me.lbl登録日.Name = "lbl登録日"
        Me.lbl登録日.Size = New System.Drawing.Size(93, 22)
        Me.lbl登録日.TabIndex = 46
        Me.lbl登録日.Text = "登録日"
        Me.lbl登録日.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt削除日
        '
        Me.txt削除日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt削除日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt削除日.Location = New System.Drawing.Point(909, 67)
        Me.txt削除日.Name = "txt削除日"
        Me.txt削除日.NnsCharMode = CType(0, Short)
        Me.txt削除日.NnsDecimal = CType(0, Short)
        Me.txt削除日.NnsDefault = ""
        Me.txt削除日.NnsErrValue = False
        Me.txt削除日.NnsExitCheck = True
        Me.txt削除日.NnsFormat = "0000/00/00"
        Me.txt削除日.NnsMaxByte = CType(8, Short)
        Me.txt削除日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt削除日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt削除日.NnsMode = CType(2, Short)
        Me.txt削除日.NnsMsg = "入力は　日付 です。"
        Me.txt削除日.NnsNextFocus = True
        Me.txt削除日.NnsOnlyChar = ""
        Me.txt削除日.NnsSelAll = True
        Me.txt削除日.Nnsﾏｲﾅｽ = False
        Me.txt削除日.Size = New System.Drawing.Size(93, 22)
        Me.txt削除日.TabIndex = 0
        Me.txt削除日.Tag = "666"
        Me.txt削除日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt最終買上日
        '
        Me.txt最終買上日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt最終買上日.HideSelection = False
        Me.txt最終買上日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt最終買上日.Location = New System.Drawing.Point(816, 67)
        Me.txt最終買上日.Name = "txt最終買上日"
        Me.txt最終買上日.NnsCharMode = CType(0, Short)
        Me.txt最終買上日.NnsDecimal = CType(0, Short)
        Me.txt最終買上日.NnsDefault = ""
        Me.txt最終買上日.NnsErrValue = False
        Me.txt最終買上日.NnsExitCheck = True
        Me.txt最終買上日.NnsFormat = "0000/00/00"
        Me.txt最終買上日.NnsMaxByte = CType(8, Short)
        Me.txt最終買上日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt最終買上日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt最終買上日.NnsMode = CType(2, Short)
        Me.txt最終買上日.NnsMsg = "入力は　日付 です。"
        Me.txt最終買上日.NnsNextFocus = True
        Me.txt最終買上日.NnsOnlyChar = ""
        Me.txt最終買上日.NnsSelAll = True
        Me.txt最終買上日.Nnsﾏｲﾅｽ = False
        Me.txt最終買上日.ReadOnly = True
        Me.txt最終買上日.Size = New System.Drawing.Size(93, 22)
        Me.txt最終買上日.TabIndex = 0
        Me.txt最終買上日.TabStop = False
        Me.txt最終買上日.Tag = "5"
        Me.txt最終買上日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt登録日
        '
        Me.txt登録日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt登録日.HideSelection = False
        Me.txt登録日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt登録日.Location = New System.Drawing.Point(723, 67)
        Me.txt登録日.Name = "txt登録日"
        Me.txt登録日.NnsCharMode = CType(0, Short)
        Me.txt登録日.NnsDecimal = CType(0, Short)
        Me.txt登録日.NnsDefault = ""
        Me.txt登録日.NnsErrValue = False
        Me.txt登録日.NnsExitCheck = True
        Me.txt登録日.NnsFormat = "0000/00/00"
        Me.txt登録日.NnsMaxByte = CType(8, Short)
        Me.txt登録日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt登録日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt登録日.NnsMode = CType(2, Short)
        Me.txt登録日.NnsMsg = "入力は　日付 です。"
        Me.txt登録日.NnsNextFocus = True
        Me.txt登録日.NnsOnlyChar = ""
        Me.txt登録日.NnsSelAll = True
        Me.txt登録日.Nnsﾏｲﾅｽ = False
        Me.txt登録日.ReadOnly = True
        Me.txt登録日.Size = New System.Drawing.Size(93, 22)
        Me.txt登録日.TabIndex = 0
        Me.txt登録日.TabStop = False
        Me.txt登録日.Tag = "4"
        Me.txt登録日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl商品コメント
        '
        Me.lbl商品コメント.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品コメント.ForeColor = System.Drawing.Color.Gray
        Me.lbl商品コメント.Location = New System.Drawing.Point(291, 56)
        Me.lbl商品コメント.Name = "lbl商品コメント"
        Me.lbl商品コメント.Size = New System.Drawing.Size(200, 22)
        Me.lbl商品コメント.TabIndex = 55
        Me.lbl商品コメント.Text = "※Endキー：チェックディジット自動計算"
        Me.lbl商品コメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txt商品.AcceptsReturn = True
        Me.txt商品.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品.HideSelection = False
        Me.txt商品.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt商品.Location = New System.Drawing.Point(169, 53)
        Me.txt商品.MaxLength = 14
        Me.txt商品.Name = "txt商品"
        Me.txt商品.NnsCharMode = CType(0, Short)
        Me.txt商品.NnsDecimal = CType(0, Short)
        Me.txt商品.NnsDefault = ""
        Me.txt商品.NnsErrValue = False
        Me.txt商品.NnsExitCheck = True
        Me.txt商品.NnsFormat = ""
        Me.txt商品.NnsMaxByte = CType(14, Short)
        Me.txt商品.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt商品.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品.NnsMode = CType(1, Short)
        Me.txt商品.NnsMsg = "入力は 1-99999999999999 です。"
        Me.txt商品.NnsNextFocus = True
        Me.txt商品.NnsOnlyChar = ""
        Me.txt商品.NnsSelAll = True
        Me.txt商品.Nnsﾏｲﾅｽ = False
        Me.txt商品.Size = New System.Drawing.Size(116, 22)
        Me.txt商品.TabIndex = 2
        Me.txt商品.Tag = "3"
        Me.txt商品.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl商品
        '
        Me.lbl商品.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品.Location = New System.Drawing.Point(12, 56)
        Me.lbl商品.Name = "lbl商品"
        Me.lbl商品.Size = New System.Drawing.Size(160, 22)
        Me.lbl商品.TabIndex = 47
        Me.lbl商品.Text = "商品コード:"
        Me.lbl商品.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl店舗名
        '
        Me.lbl店舗名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl店舗名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗名.Location = New System.Drawing.Point(214, 25)
        Me.lbl店舗名.Name = "lbl店舗名"
        Me.lbl店舗名.Size = New System.Drawing.Size(272, 22)
        Me.lbl店舗名.TabIndex = 54
        Me.lbl店舗名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txt店舗.AcceptsReturn = True
        Me.txt店舗.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt店舗.HideSelection = False
        Me.txt店舗.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt店舗.Location = New System.Drawing.Point(169, 25)
        Me.txt店舗.Name = "txt店舗"
        Me.txt店舗.NnsCharMode = CType(0, Short)
        Me.txt店舗.NnsDecimal = CType(0, Short)
        Me.txt店舗.NnsDefault = ""
        Me.txt店舗.NnsErrValue = False
        Me.txt店舗.NnsExitCheck = True
        Me.txt店舗.NnsFormat = ""
        Me.txt店舗.NnsMaxByte = CType(5, Short)
        Me.txt店舗.NnsMaxValue = New Decimal(New Integer() {99998, 0, 0, 0})
        Me.txt店舗.NnsMinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt店舗.NnsMode = CType(1, Short)
        Me.txt店舗.NnsMsg = "入力は 1-99998 です。"
        Me.txt店舗.NnsNextFocus = True
        Me.txt店舗.NnsOnlyChar = ""
        Me.txt店舗.NnsSelAll = True
        Me.txt店舗.Nnsﾏｲﾅｽ = False
        Me.txt店舗.Size = New System.Drawing.Size(44, 22)
        Me.txt店舗.TabIndex = 1
        Me.txt店舗.Tag = "2"
        Me.txt店舗.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl店舗
        '
        Me.lbl店舗.BackColor = System.Drawing.Color.Transparent
        Me.lbl店舗.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗.Location = New System.Drawing.Point(12, 25)
        Me.lbl店舗.Name = "lbl店舗"
        Me.lbl店舗.Size = New System.Drawing.Size(160, 22)
        Me.lbl店舗.TabIndex = 51
        Me.lbl店舗.Text = "店舗コード:"
        Me.lbl店舗.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl処理区分
        '
        Me.lbl処理区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl処理区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl処理区分.Location = New System.Drawing.Point(1, 56)
        Me.lbl処理区分.Name = "lbl処理区分"
        Me.lbl処理区分.Size = New System.Drawing.Size(230, 32)
        Me.lbl処理区分.TabIndex = 2
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(0, -4)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(1012, 96)
        Me.CntHP.TabIndex = 6
        Me.CntHP.TabStop = False
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 628)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(1012, 88)
        Me.CntFP.TabIndex = 7
        Me.CntFP.TabStop = False
        '
        'frmMT1210
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1013, 713)
        Me.ControlBox = False
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.lbl処理区分)
        Me.Controls.Add(Me.Tab商品)
        Me.Controls.Add(Me.CntHP)
        Me.Controls.Add(Me.FrmKey)
        Me.KeyPreview = True
        Me.Name = "frmMT1210"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MT1210 商品マスターメンテナンス"
        Me.Tab商品.ResumeLayout(False)
        Me.tabメイン.ResumeLayout(False)
        Me.tabメイン.PerformLayout()
        Me.PnlMulti_0.ResumeLayout(False)
        Me.PnlMulti_0.PerformLayout()
        Me.PnlMulti_1.ResumeLayout(False)
        Me.PnlMulti_1.PerformLayout()
        Me.tab価格設定.ResumeLayout(False)
        Me.tab価格設定.PerformLayout()
        Me.tab発注.ResumeLayout(False)
        Me.tab発注.PerformLayout()
        Me.tabセット物.ResumeLayout(False)
        Me.tabセット物.PerformLayout()
        CType(Me.mrsセット物一覧, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm合計.ResumeLayout(False)
        Me.Frm合計.PerformLayout()
        Me.tabその他.ResumeLayout(False)
        Me.tabその他.PerformLayout()
        Me.FrmKey.ResumeLayout(False)
        Me.FrmKey.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
