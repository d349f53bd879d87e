Partial Class frmMT1210
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'lbl税区分仕入コメント
        '
        Me.lbl税区分仕入コメント.Location = New System.Drawing.Point(584, 69)
        Me.lbl税区分仕入コメント.Name = "lbl税区分仕入コメント"
        Me.lbl税区分仕入コメント.Size = New System.Drawing.Size(159, 22)
        Me.lbl税区分仕入コメント.TabIndex = 0
        Me.lbl税区分仕入コメント.Text = "0-外税　1-内税　2-非課税"
        Me.lbl税区分仕入コメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl税区分売上コメント
        '
        Me.lbl税区分売上コメント.BackColor = System.Drawing.Color.Transparent
        Me.lbl税区分売上コメント.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税区分売上コメント.ForeColor = System.Drawing.Color.Gray
        Me.lbl税区分売上コメント.Location = New System.Drawing.Point(583, 10)
        Me.lbl税区分売上コメント.Name = "lbl税区分売上コメント"
        Me.lbl税区分売上コメント.Size = New System.Drawing.Size(159, 22)
        Me.lbl税区分売上コメント.TabIndex = 0
        Me.lbl税区分売上コメント.Text = "0-外税　1-内税　2-非課税"
        Me.lbl税区分売上コメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblミックスマッチ名
        '
        Me.lblミックスマッチ名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblミックスマッチ名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblミックスマッチ名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblミックスマッチ名.Location = New System.Drawing.Point(600, 164)
        Me.lblミックスマッチ名.Name = "lblミックスマッチ名"
        Me.lblミックスマッチ名.Size = New System.Drawing.Size(165, 22)
        Me.lblミックスマッチ名.TabIndex = 71
        Me.lblミックスマッチ名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt棚番号
        '
        Me.txt棚番号.AcceptsReturn = True
        Me.txt棚番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt棚番号.HideSelection = False
        Me.txt棚番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt棚番号.Location = New System.Drawing.Point(564, 196)
        Me.txt棚番号.MaxLength = 8
        Me.txt棚番号.Name = "txt棚番号"
        Me.txt棚番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Num
        Me.txt棚番号.NnsDecimal = 0
        Me.txt棚番号.NnsDefault = "0"
        Me.txt棚番号.NnsErrValue = False
        Me.txt棚番号.NnsExitCheck = True
        Me.txt棚番号.NnsFormat = ""
        Me.txt棚番号.NnsMaxByte = 8
        Me.txt棚番号.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt棚番号.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt棚番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt棚番号.NnsMsg = "入力は 0-99999999 です。"
        Me.txt棚番号.NnsNextFocus = True
        Me.txt棚番号.NnsOnlyChar = ""
        Me.txt棚番号.NnsSelAll = True
        Me.txt棚番号.Nnsﾏｲﾅｽ = False
        Me.txt棚番号.ShortcutsEnabled = False
        Me.txt棚番号.Size = New System.Drawing.Size(70, 22)
        Me.txt棚番号.TabIndex = 14
        Me.txt棚番号.Tag = "19"
        Me.txt棚番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtミックスマッチ
        '
        Me.txtミックスマッチ.AcceptsReturn = True
        Me.txtミックスマッチ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtミックスマッチ.HideSelection = False
        Me.txtミックスマッチ.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtミックスマッチ.Location = New System.Drawing.Point(564, 165)
        Me.txtミックスマッチ.MaxLength = 3
        Me.txtミックスマッチ.Name = "txtミックスマッチ"
        Me.txtミックスマッチ.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Num
        Me.txtミックスマッチ.NnsDecimal = 0
        Me.txtミックスマッチ.NnsDefault = "0"
        Me.txtミックスマッチ.NnsErrValue = False
        Me.txtミックスマッチ.NnsExitCheck = True
        Me.txtミックスマッチ.NnsFormat = ""
        Me.txtミックスマッチ.NnsMaxByte = 3
        Me.txtミックスマッチ.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtミックスマッチ.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtミックスマッチ.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txtミックスマッチ.NnsMsg = "入力は 0-999 です。"
        Me.txtミックスマッチ.NnsNextFocus = True
        Me.txtミックスマッチ.NnsOnlyChar = ""
        Me.txtミックスマッチ.NnsSelAll = True
        Me.txtミックスマッチ.Nnsﾏｲﾅｽ = False
        Me.txtミックスマッチ.Size = New System.Drawing.Size(30, 22)
        Me.txtミックスマッチ.TabIndex = 15
        Me.txtミックスマッチ.Tag = "20"
        Me.txtミックスマッチ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtセット物区分
        '
        Me.txtセット物区分.AcceptsReturn = True
        Me.txtセット物区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtセット物区分.HideSelection = False
        Me.txtセット物区分.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtセット物区分.Location = New System.Drawing.Point(564, 134)
        Me.txtセット物区分.MaxLength = 1
        Me.txtセット物区分.Name = "txtセット物区分"
        Me.txtセット物区分.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Num
        Me.txtセット物区分.NnsDecimal = 0
        Me.txtセット物区分.NnsDefault = "0"
        Me.txtセット物区分.NnsErrValue = False
        Me.txtセット物区分.NnsExitCheck = True
        Me.txtセット物区分.NnsFormat = ""
        Me.txtセット物区分.NnsMaxByte = 1
        Me.txtセット物区分.NnsMaxValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtセット物区分.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtセット物区分.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txtセット物区分.NnsMsg = "入力は 0,1 です。"
        Me.txtセット物区分.NnsNextFocus = True
        Me.txtセット物区分.NnsOnlyChar = ""
        Me.txtセット物区分.NnsSelAll = True
        Me.txtセット物区分.Nnsﾏｲﾅｽ = False
        Me.txtセット物区分.Size = New System.Drawing.Size(14, 22)
        Me.txtセット物区分.TabIndex = 13
        Me.txtセット物区分.Tag = "18"
        Me.txtセット物区分.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt委託区分
        '
        Me.txt委託区分.AcceptsReturn = True
        Me.txt委託区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt委託区分.HideSelection = False
        Me.txt委託区分.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt委託区分.Location = New System.Drawing.Point(564, 100)
        Me.txt委託区分.MaxLength = 1
        Me.txt委託区分.Name = "txt委託区分"
        Me.txt委託区分.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Num
        Me.txt委託区分.NnsDecimal = 0
        Me.txt委託区分.NnsDefault = "0"
        Me.txt委託区分.NnsErrValue = False
        Me.txt委託区分.NnsExitCheck = True
        Me.txt委託区分.NnsFormat = ""
        Me.txt委託区分.NnsMaxByte = 1
        Me.txt委託区分.NnsMaxValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt委託区分.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt委託区分.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt委託区分.NnsMsg = "入力は 0,1 です。"
        Me.txt委託区分.NnsNextFocus = True
        Me.txt委託区分.NnsOnlyChar = ""
        Me.txt委託区分.NnsSelAll = True
        Me.txt委託区分.Nnsﾏｲﾅｽ = False
        Me.txt委託区分.Size = New System.Drawing.Size(14, 22)
        Me.txt委託区分.TabIndex = 12
        Me.txt委託区分.Tag = "17"
        Me.txt委託区分.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税区分仕入
        '
        Me.txt税区分仕入.AcceptsReturn = True
        Me.txt税区分仕入.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税区分仕入.HideSelection = False
        Me.txt税区分仕入.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税区分仕入.Location = New System.Drawing.Point(564, 69)
        Me.txt税区分仕入.MaxLength = 1
        Me.txt税区分仕入.Name = "txt税区分仕入"
        Me.txt税区分仕入.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Num
        Me.txt税区分仕入.NnsDecimal = 0
        Me.txt税区分仕入.NnsDefault = "0"
        Me.txt税区分仕入.NnsErrValue = False
        Me.txt税区分仕入.NnsExitCheck = True
        Me.txt税区分仕入.NnsFormat = ""
        Me.txt税区分仕入.NnsMaxByte = 1
        Me.txt税区分仕入.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txt税区分仕入.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税区分仕入.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税区分仕入.NnsMsg = "入力は 0,1,2 です。"
        Me.txt税区分仕入.NnsNextFocus = True
        Me.txt税区分仕入.NnsOnlyChar = "0129"
        Me.txt税区分仕入.NnsSelAll = True
        Me.txt税区分仕入.Nnsﾏｲﾅｽ = False
        Me.txt税区分仕入.Size = New System.Drawing.Size(14, 22)
        Me.txt税区分仕入.TabIndex = 11
        Me.txt税区分仕入.Tag = "16"
        Me.txt税区分仕入.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税区分売上
        '
        Me.txt税区分売上.AcceptsReturn = True
        Me.txt税区分売上.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税区分売上.HideSelection = False
        Me.txt税区分売上.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税区分売上.Location = New System.Drawing.Point(563, 10)
        Me.txt税区分売上.MaxLength = 1
        Me.txt税区分売上.Name = "txt税区分売上"
        Me.txt税区分売上.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Num
        Me.txt税区分売上.NnsDecimal = 0
        Me.txt税区分売上.NnsDefault = "0"
        Me.txt税区分売上.NnsErrValue = False
        Me.txt税区分売上.NnsExitCheck = True
        Me.txt税区分売上.NnsFormat = ""
        Me.txt税区分売上.NnsMaxByte = 1
        Me.txt税区分売上.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txt税区分売上.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税区分売上.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税区分売上.NnsMsg = "入力は 0,1,2 です。"
        Me.txt税区分売上.NnsNextFocus = True
        Me.txt税区分売上.NnsOnlyChar = "0129"
        Me.txt税区分売上.NnsSelAll = True
        Me.txt税区分売上.Nnsﾏｲﾅｽ = False
        Me.txt税区分売上.Size = New System.Drawing.Size(14, 22)
        Me.txt税区分売上.TabIndex = 10
        Me.txt税区分売上.Tag = "15"
        Me.txt税区分売上.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl部門名
        '
        Me.lbl部門名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl部門名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門名.Location = New System.Drawing.Point(214, 142)
        Me.lbl部門名.Name = "lbl部門名"
        Me.lbl部門名.Size = New System.Drawing.Size(216, 22)
        Me.lbl部門名.TabIndex = 63
        Me.lbl部門名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblクラス名
        '
        Me.lblクラス名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblクラス名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblクラス名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblクラス名.Location = New System.Drawing.Point(214, 110)
        Me.lblクラス名.Name = "lblクラス名"
        Me.lblクラス名.Size = New System.Drawing.Size(216, 22)
        Me.lblクラス名.TabIndex = 62
        Me.lblクラス名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt移動平均原価
        '
        Me.txt移動平均原価.AcceptsReturn = True
        Me.txt移動平均原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt移動平均原価.HideSelection = False
        Me.txt移動平均原価.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt移動平均原価.Location = New System.Drawing.Point(452, 216)
        Me.txt移動平均原価.Name = "txt移動平均原価"
        Me.txt移動平均原価.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Num
        Me.txt移動平均原価.NnsDecimal = 0
        Me.txt移動平均原価.NnsDefault = ""
        Me.txt移動平均原価.NnsErrValue = False
        Me.txt移動平均原価.NnsExitCheck = True
        Me.txt移動平均原価.NnsFormat = "#,##0.00"
        Me.txt移動平均原価.NnsMaxByte = 11
        Me.txt移動平均原価.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt移動平均原価.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt移動平均原価.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt移動平均原価.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt移動平均原価.NnsNextFocus = True
        Me.txt移動平均原価.NnsOnlyChar = ""
        Me.txt移動平均原価.NnsSelAll = True
        Me.txt移動平均原価.Nnsﾏｲﾅｽ = False
        Me.txt移動平均原価.Size = New System.Drawing.Size(116, 22)
        Me.txt移動平均原価.TabIndex = 0
        Me.txt移動平均原価.TabStop = False
        Me.txt移動平均原価.Tag = "14"
        Me.txt移動平均原価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt定価
        '
        Me.txt定価.AcceptsReturn = True
        Me.txt定価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt定価.HideSelection = False
        Me.txt定価.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt定価.Location = New System.Drawing.Point(172, 196)
        Me.txt定価.Name = "txt定価"
        Me.txt定価.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Num
        Me.txt定価.NnsDecimal = 0
        Me.txt定価.NnsDefault = "0"
        Me.txt定価.NnsErrValue = False
        Me.txt定価.NnsExitCheck = True
        Me.txt定価.NnsFormat = "#,##0"
        Me.txt定価.NnsMaxByte = 9
        Me.txt定価.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt定価.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt定価.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt定価.NnsMsg = "入力は 0-999999999 です。"
        Me.txt定価.NnsNextFocus = True
        Me.txt定価.NnsOnlyChar = ""
        Me.txt定価.NnsSelAll = True
        Me.txt定価.Nnsﾏｲﾅｽ = False
        Me.txt定価.Size = New System.Drawing.Size(116, 22)
        Me.txt定価.TabIndex = 9
        Me.txt定価.Tag = "13"
        Me.txt定価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtメーカー
        '
        Me.txtメーカー.AcceptsReturn = True
        Me.txtメーカー.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメーカー.HideSelection = False
        Me.txtメーカー.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtメーカー.Location = New System.Drawing.Point(172, 172)
        Me.txtメーカー.MaxLength = 9
        Me.txtメーカー.Name = "txtメーカー"
        Me.txtメーカー.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Num
        Me.txtメーカー.NnsDecimal = 0
        Me.txtメーカー.NnsDefault = "0"
        Me.txtメーカー.NnsErrValue = False
        Me.txtメーカー.NnsExitCheck = True
        Me.txtメーカー.NnsFormat = ""
        Me.txtメーカー.NnsMaxByte = 9
        Me.txtメーカー.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtメーカー.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメーカー.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txtメーカー.NnsMsg = "入力は 0-9999 です。"
        Me.txtメーカー.NnsNextFocus = True
        Me.txtメーカー.NnsOnlyChar = ""
        Me.txtメーカー.NnsSelAll = True
        Me.txtメーカー.Nnsﾏｲﾅｽ = False
        Me.txtメーカー.Size = New System.Drawing.Size(79, 22)
        Me.txtメーカー.TabIndex = 8
        Me.txtメーカー.Tag = "12"
        Me.txtメーカー.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt部門
        '
        Me.txt部門.AcceptsReturn = True
        Me.txt部門.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt部門.HideSelection = False
        Me.txt部門.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt部門.Location = New System.Drawing.Point(172, 142)
        Me.txt部門.MaxLength = 4
        Me.txt部門.Name = "txt部門"
        Me.txt部門.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Num
        Me.txt部門.NnsDecimal = 0
        Me.txt部門.NnsDefault = "0"
        Me.txt部門.NnsErrValue = False
        Me.txt部門.NnsExitCheck = True
        Me.txt部門.NnsFormat = ""
        Me.txt部門.NnsMaxByte = 4
        Me.txt部門.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txt部門.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt部門.NnsMsg = "入力は 0-9999 です。"
        Me.txt部門.NnsNextFocus = True
        Me.txt部門.NnsOnlyChar = ""
        Me.txt部門.NnsSelAll = True
        Me.txt部門.Nnsﾏｲﾅｽ = False
        Me.txt部門.Size = New System.Drawing.Size(40, 22)
        Me.txt部門.TabIndex = 7
        Me.txt部門.Tag = "11"
        Me.txt部門.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtクラス
        '
        Me.txtクラス.AcceptsReturn = True
        Me.txtクラス.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtクラス.HideSelection = False
        Me.txtクラス.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtクラス.Location = New System.Drawing.Point(172, 110)
        Me.txtクラス.MaxLength = 4
        Me.txtクラス.Name = "txtクラス"
        Me.txtクラス.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Num
        Me.txtクラス.NnsDecimal = 0
        Me.txtクラス.NnsDefault = "0"
        Me.txtクラス.NnsErrValue = False
        Me.txtクラス.NnsExitCheck = True
        Me.txtクラス.NnsFormat = ""
        Me.txtクラス.NnsMaxByte = 4
        Me.txtクラス.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtクラス.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtクラス.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txtクラス.NnsMsg = "入力は 0-9999 です。"
        Me.txtクラス.NnsNextFocus = True
        Me.txtクラス.NnsOnlyChar = ""
        Me.txtクラス.NnsSelAll = True
        Me.txtクラス.Nnsﾏｲﾅｽ = False
        Me.txtクラス.Size = New System.Drawing.Size(40, 22)
        Me.txtクラス.TabIndex = 6
        Me.txtクラス.Tag = "10"
        Me.txtクラス.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtカナ
        '
        Me.txtカナ.AcceptsReturn = True
        Me.txtカナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtカナ.HideSelection = False
        Me.txtカナ.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtカナ.Location = New System.Drawing.Point(172, 76)
        Me.txtカナ.MaxLength = 32
        Me.txtカナ.Name = "txtカナ"
        Me.txtカナ.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Num
        Me.txtカナ.NnsDecimal = 0
        Me.txtカナ.NnsDefault = ""
        Me.txtカナ.NnsErrValue = False
        Me.txtカナ.NnsExitCheck = True
        Me.txtカナ.NnsFormat = ""
        Me.txtカナ.NnsMaxByte = 32
        Me.txtカナ.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtカナ.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtカナ.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.ANK
        Me.txtカナ.NnsMsg = "入力は半角32文字以内です。"
        Me.txtカナ.NnsNextFocus = True
        Me.txtカナ.NnsOnlyChar = ""
        Me.txtカナ.NnsSelAll = True
        Me.txtカナ.Nnsﾏｲﾅｽ = False
        Me.txtカナ.Size = New System.Drawing.Size(260, 22)
        Me.txtカナ.TabIndex = 5
        Me.txtカナ.Tag = "9"
        '
        'txt商品名
        '
        Me.txt商品名.AcceptsReturn = True
        Me.txt商品名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品名.HideSelection = False
        Me.txt商品名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt商品名.Location = New System.Drawing.Point(172, 44)
        Me.txt商品名.MaxLength = 50
        Me.txt商品名.Name = "txt商品名"
        Me.txt商品名.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Num
        Me.txt商品名.NnsDecimal = 0
        Me.txt商品名.NnsDefault = ""
        Me.txt商品名.NnsErrValue = False
        Me.txt商品名.NnsExitCheck = True
        Me.txt商品名.NnsFormat = ""
        Me.txt商品名.NnsMaxByte = 50
        Me.txt商品名.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品名.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品名.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Japanese
        Me.txt商品名.NnsMsg = "入力は半角50文字以内です。"
        Me.txt商品名.NnsNextFocus = True
        Me.txt商品名.NnsOnlyChar = ""
        Me.txt商品名.NnsSelAll = True
        Me.txt商品名.Nnsﾏｲﾅｽ = False
        Me.txt商品名.Size = New System.Drawing.Size(408, 22)
        Me.txt商品名.TabIndex = 4
        Me.txt商品名.Tag = "8"
        '
        'txtサブ商品
        '
        Me.txtサブ商品.AcceptsReturn = True
        Me.txtサブ商品.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサブ商品.HideSelection = False
        Me.txtサブ商品.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtサブ商品.Location = New System.Drawing.Point(172, 13)
        Me.txtサブ商品.MaxLength = 14
        Me.txtサブ商品.Name = "txtサブ商品"
        Me.txtサブ商品.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Num
        Me.txtサブ商品.NnsDecimal = 0
        Me.txtサブ商品.NnsDefault = ""
        Me.txtサブ商品.NnsErrValue = False
        Me.txtサブ商品.NnsExitCheck = True
        Me.txtサブ商品.NnsFormat = ""
        Me.txtサブ商品.NnsMaxByte = 14
        Me.txtサブ商品.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txtサブ商品.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtサブ商品.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txtサブ商品.NnsMsg = "入力は 0-99999999999999 です。"
        Me.txtサブ商品.NnsNextFocus = True
        Me.txtサブ商品.NnsOnlyChar = ""
        Me.txtサブ商品.NnsSelAll = True
        Me.txtサブ商品.Nnsﾏｲﾅｽ = False
        Me.txtサブ商品.Size = New System.Drawing.Size(116, 22)
        Me.txtサブ商品.TabIndex = 3
        Me.txtサブ商品.Tag = "7"
        Me.txtサブ商品.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl移動平均原価
        '
        Me.lbl移動平均原価.BackColor = System.Drawing.Color.Transparent
        Me.lbl移動平均原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl移動平均原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl移動平均原価.Location = New System.Drawing.Point(292, 216)
        Me.lbl移動平均原価.Name = "lbl移動平均原価"
        Me.lbl移動平均原価.Size = New System.Drawing.Size(130, 22)
        Me.lbl移動平均原価.TabIndex = 12
        Me.lbl移動平均原価.Text = "移動平均原価:"
        Me.lbl移動平均原価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl棚番号
        '
        Me.lbl棚番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl棚番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl棚番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl棚番号.Location = New System.Drawing.Point(390, 196)
        Me.lbl棚番号.Name = "lbl棚番号"
        Me.lbl棚番号.Size = New System.Drawing.Size(130, 22)
        Me.lbl棚番号.TabIndex = 13
        Me.lbl棚番号.Text = "棚番号:"
        Me.lbl棚番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblミックスマッチ
        '
        Me.lblミックスマッチ.BackColor = System.Drawing.Color.Transparent
        Me.lblミックスマッチ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblミックスマッチ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblミックスマッチ.Location = New System.Drawing.Point(390, 165)
        Me.lblミックスマッチ.Name = "lblミックスマッチ"
        Me.lblミックスマッチ.Size = New System.Drawing.Size(130, 22)
        Me.lblミックスマッチ.TabIndex = 0
        Me.lblミックスマッチ.Text = "ﾐｯｸｽﾏｯﾁ:"
        Me.lblミックスマッチ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblセット物区分
        '
        Me.lblセット物区分.BackColor = System.Drawing.Color.Transparent
        Me.lblセット物区分.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblセット物区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblセット物区分.Location = New System.Drawing.Point(390, 133)
        Me.lblセット物区分.Name = "lblセット物区分"
        Me.lblセット物区分.Size = New System.Drawing.Size(130, 22)
        Me.lblセット物区分.TabIndex = 11
        Me.lblセット物区分.Text = "ｾｯﾄ区分:"
        Me.lblセット物区分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl委託区分
        '
        Me.lbl委託区分.BackColor = System.Drawing.Color.Transparent
        Me.lbl委託区分.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl委託区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl委託区分.Location = New System.Drawing.Point(390, 100)
        Me.lbl委託区分.Name = "lbl委託区分"
        Me.lbl委託区分.Size = New System.Drawing.Size(130, 22)
        Me.lbl委託区分.TabIndex = 8
        Me.lbl委託区分.Text = "委託区分:"
        Me.lbl委託区分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税区分仕入
        '
        Me.lbl税区分仕入.BackColor = System.Drawing.Color.Transparent
        Me.lbl税区分仕入.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税区分仕入.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税区分仕入.Location = New System.Drawing.Point(390, 69)
        Me.lbl税区分仕入.Name = "lbl税区分仕入"
        Me.lbl税区分仕入.Size = New System.Drawing.Size(130, 22)
        Me.lbl税区分仕入.TabIndex = 9
        Me.lbl税区分仕入.Text = "（仕入）:"
        Me.lbl税区分仕入.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税区分売上
        '
        Me.lbl税区分売上.BackColor = System.Drawing.Color.Transparent
        Me.lbl税区分売上.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税区分売上.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税区分売上.Location = New System.Drawing.Point(432, 12)
        Me.lbl税区分売上.Name = "lbl税区分売上"
        Me.lbl税区分売上.Size = New System.Drawing.Size(130, 22)
        Me.lbl税区分売上.TabIndex = 10
        Me.lbl税区分売上.Text = "税区分（売上）:"
        Me.lbl税区分売上.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl定価
        '
        Me.lbl定価.BackColor = System.Drawing.Color.Transparent
        Me.lbl定価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl定価.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl定価.Location = New System.Drawing.Point(36, 195)
        Me.lbl定価.Name = "lbl定価"
        Me.lbl定価.Size = New System.Drawing.Size(130, 22)
        Me.lbl定価.TabIndex = 5
        Me.lbl定価.Text = "定価:"
        Me.lbl定価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblメーカー
        '
        Me.lblメーカー.BackColor = System.Drawing.Color.Transparent
        Me.lblメーカー.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメーカー.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメーカー.Location = New System.Drawing.Point(36, 171)
        Me.lblメーカー.Name = "lblメーカー"
        Me.lblメーカー.Size = New System.Drawing.Size(130, 22)
        Me.lblメーカー.TabIndex = 6
        Me.lblメーカー.Text = "メーカーコード:"
        Me.lblメーカー.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl部門
        '
        Me.lbl部門.BackColor = System.Drawing.Color.Transparent
        Me.lbl部門.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門.Location = New System.Drawing.Point(36, 141)
        Me.lbl部門.Name = "lbl部門"
        Me.lbl部門.Size = New System.Drawing.Size(130, 22)
        Me.lbl部門.TabIndex = 7
        Me.lbl部門.Text = "部門コード:"
        Me.lbl部門.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblクラス
        '
        Me.lblクラス.BackColor = System.Drawing.Color.Transparent
        Me.lblクラス.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblクラス.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblクラス.Location = New System.Drawing.Point(36, 109)
        Me.lblクラス.Name = "lblクラス"
        Me.lblクラス.Size = New System.Drawing.Size(130, 22)
        Me.lblクラス.TabIndex = 4
        Me.lblクラス.Text = "クラスコード:"
        Me.lblクラス.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblカナ
        '
        Me.lblカナ.BackColor = System.Drawing.Color.Transparent
        Me.lblカナ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblカナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblカナ.Location = New System.Drawing.Point(36, 76)
        Me.lblカナ.Name = "lblカナ"
        Me.lblカナ.Size = New System.Drawing.Size(130, 22)
        Me.lblカナ.TabIndex = 0
        Me.lblカナ.Text = "カナ:"
        Me.lblカナ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl商品名
        '
        Me.lbl商品名.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品名.Location = New System.Drawing.Point(36, 44)
        Me.lbl商品名.Name = "lbl商品名"
        Me.lbl商品名.Size = New System.Drawing.Size(130, 22)
        Me.lbl商品名.TabIndex = 2
        Me.lbl商品名.Text = "商品名:"
        Me.lbl商品名.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblサブ商品CD
        '
        Me.lblサブ商品CD.BackColor = System.Drawing.Color.Transparent
        Me.lblサブ商品CD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblサブ商品CD.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサブ商品CD.Location = New System.Drawing.Point(36, 12)
        Me.lblサブ商品CD.Name = "lblサブ商品CD"
        Me.lblサブ商品CD.Size = New System.Drawing.Size(130, 22)
        Me.lblサブ商品CD.TabIndex = 3
        Me.lblサブ商品CD.Text = "サブ商品コード:"
        Me.lblサブ商品CD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblレポート
        '
        Me.lblレポート.BackColor = System.Drawing.Color.Transparent
        Me.lblレポート.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblレポート.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblレポート.Location = New System.Drawing.Point(582, 222)
        Me.lblレポート.Name = "lblレポート"
        Me.lblレポート.Size = New System.Drawing.Size(100, 22)
        Me.lblレポート.TabIndex = 85
        Me.lblレポート.Text = "レポート:"
        Me.lblレポート.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRecipt
        '
        Me.lblRecipt.AutoSize = True
        Me.lblRecipt.BackColor = System.Drawing.Color.Transparent
        Me.lblRecipt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRecipt.Location = New System.Drawing.Point(356, 32)
        Me.lblRecipt.Name = "lblRecipt"
        Me.lblRecipt.Size = New System.Drawing.Size(23, 15)
        Me.lblRecipt.TabIndex = 91
        Me.lblRecipt.Text = "▼"
        Me.lblRecipt.Visible = False
        '
        'tab価格設定
        '
        Me.tab価格設定.Controls.Add(Me.txt税抜売単価3_2)
        Me.tab価格設定.Controls.Add(Me.txt税込売単価3_2)
        Me.tab価格設定.Controls.Add(Me.txt税抜売単価2_2)
        Me.tab価格設定.Controls.Add(Me.txt税込売単価2_2)
        Me.tab価格設定.Controls.Add(Me.lbl税率3_1_原価)
        Me.tab価格設定.Controls.Add(Me.lbl税分類名称3_1_原価)
        Me.tab価格設定.Controls.Add(Me.lbl税率3_2_売価)
        Me.tab価格設定.Controls.Add(Me.lbl税分類名称3_2_売価)
        Me.tab価格設定.Controls.Add(Me.lbl税率3_1_売価)
        Me.tab価格設定.Controls.Add(Me.lbl税分類名称3_1_売価)
        Me.tab価格設定.Controls.Add(Me.txt税分類3_1_原価)
        Me.tab価格設定.Controls.Add(Me.txt税分類3_2_売価)
        Me.tab価格設定.Controls.Add(Me.txt税分類3_1_売価)
        Me.tab価格設定.Controls.Add(Me.lbl税率2_1_原価)
        Me.tab価格設定.Controls.Add(Me.lbl税分類名称2_1_原価)
        Me.tab価格設定.Controls.Add(Me.lbl税率2_2_売価)
        Me.tab価格設定.Controls.Add(Me.lbl税分類名称2_2_売価)
        Me.tab価格設定.Controls.Add(Me.lbl税率2_1_売価)
        Me.tab価格設定.Controls.Add(Me.lbl税分類名称2_1_売価)
        Me.tab価格設定.Controls.Add(Me.txt税分類2_1_原価)
        Me.tab価格設定.Controls.Add(Me.txt税分類2_2_売価)
        Me.tab価格設定.Controls.Add(Me.txt税分類2_1_売価)
        Me.tab価格設定.Controls.Add(Me.lbl税抜原単価3)
        Me.tab価格設定.Controls.Add(Me.lbl税抜売単価3)
        Me.tab価格設定.Controls.Add(Me.lbl税込原単価3)
        Me.tab価格設定.Controls.Add(Me.lbl税込売単価3)
        Me.tab価格設定.Controls.Add(Me.lbl税率3_原価)
        Me.tab価格設定.Controls.Add(Me.lbl税率3_売価)
        Me.tab価格設定.Controls.Add(Me.lbl税分類名称3_原価)
        Me.tab価格設定.Controls.Add(Me.lbl税分類名称3_売価)
        Me.tab価格設定.Controls.Add(Me.lbl税分類3_原価)
        Me.tab価格設定.Controls.Add(Me.lbl税分類3_売価)
        Me.tab価格設定.Controls.Add(Me.lbl仕入単品CD3)
        Me.tab価格設定.Controls.Add(Me.lbl仕入先名3)
        Me.tab価格設定.Controls.Add(Me.lbl仕入先3)
        Me.tab価格設定.Controls.Add(Me.lbl税抜原単価2)
        Me.tab価格設定.Controls.Add(Me.lbl税抜売単価2)
        Me.tab価格設定.Controls.Add(Me.lbl税込原単価2)
        Me.tab価格設定.Controls.Add(Me.lbl税込売単価2)
        Me.tab価格設定.Controls.Add(Me.lbl税率2_原価)
        Me.tab価格設定.Controls.Add(Me.lbl税率2_売価)
        Me.tab価格設定.Controls.Add(Me.lbl仕入単品CD2)
        Me.tab価格設定.Controls.Add(Me.lbl仕入先名2)
        Me.tab価格設定.Controls.Add(Me.lbl税分類名称2_原価)
        Me.tab価格設定.Controls.Add(Me.lbl税分類名称2_売価)
        Me.tab価格設定.Controls.Add(Me.lbl税分類2_原価)
        Me.tab価格設定.Controls.Add(Me.lbl税分類2_売価)
        Me.tab価格設定.Controls.Add(Me.lbl仕入先2)
        Me.tab価格設定.Controls.Add(Me.txt税抜原単価3)
        Me.tab価格設定.Controls.Add(Me.txt税抜原単価2)
        Me.tab価格設定.Controls.Add(Me.txt税込原単価3)
        Me.tab価格設定.Controls.Add(Me.txt税込原単価2)
        Me.tab価格設定.Controls.Add(Me.txt税抜売単価3)
        Me.tab価格設定.Controls.Add(Me.txt税抜売単価2)
        Me.tab価格設定.Controls.Add(Me.txt税込売単価3)
        Me.tab価格設定.Controls.Add(Me.txt税込売単価2)
        Me.tab価格設定.Controls.Add(Me.txt仕入単品CD3)
        Me.tab価格設定.Controls.Add(Me.txt仕入単品CD2)
        Me.tab価格設定.Controls.Add(Me.txt仕入先名3)
        Me.tab価格設定.Controls.Add(Me.txt仕入先3)
        Me.tab価格設定.Controls.Add(Me.txt仕入先名2)
        Me.tab価格設定.Controls.Add(Me.txt仕入先2)
        Me.tab価格設定.Location = New System.Drawing.Point(4, 26)
        Me.tab価格設定.Name = "tab価格設定"
        Me.tab価格設定.Padding = New System.Windows.Forms.Padding(3)
        Me.tab価格設定.Size = New System.Drawing.Size(1012, 412)
        Me.tab価格設定.TabIndex = 4
        Me.tab価格設定.Text = "価格設定"
        Me.tab価格設定.UseVisualStyleBackColor = True
        '
        'txt税抜売単価3_2
        '
        Me.txt税抜売単価3_2.AcceptsReturn = True
        Me.txt税抜売単価3_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜売単価3_2.HideSelection = False
        Me.txt税抜売単価3_2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜売単価3_2.Location = New System.Drawing.Point(415, 320)
        Me.txt税抜売単価3_2.MaxLength = 16
        Me.txt税抜売単価3_2.Name = "txt税抜売単価3_2"
        Me.txt税抜売単価3_2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Num
        Me.txt税抜売単価3_2.NnsDecimal = 0
        Me.txt税抜売単価3_2.NnsDefault = "0"
        Me.txt税抜売単価3_2.NnsErrValue = False
        Me.txt税抜売単価3_2.NnsExitCheck = True
        Me.txt税抜売単価3_2.NnsFormat = "#,##0"
        Me.txt税抜売単価3_2.NnsMaxByte = 9
        Me.txt税抜売単価3_2.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税抜売単価3_2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜売単価3_2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税抜売単価3_2.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜売単価3_2.NnsNextFocus = True
        Me.txt税抜売単価3_2.NnsOnlyChar = ""
        Me.txt税抜売単価3_2.NnsSelAll = True
        Me.txt税抜売単価3_2.Nnsﾏｲﾅｽ = False
        Me.txt税抜売単価3_2.Size = New System.Drawing.Size(86, 22)
        Me.txt税抜売単価3_2.TabIndex = 132
        Me.txt税抜売単価3_2.Tag = "42"
        Me.txt税抜売単価3_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込売単価3_2
        '
        Me.txt税込売単価3_2.AcceptsReturn = True
        Me.txt税込売単価3_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込売単価3_2.HideSelection = False
        Me.txt税込売単価3_2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込売単価3_2.Location = New System.Drawing.Point(328, 320)
        Me.txt税込売単価3_2.MaxLength = 16
        Me.txt税込売単価3_2.Name = "txt税込売単価3_2"
        Me.txt税込売単価3_2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Num
        Me.txt税込売単価3_2.NnsDecimal = 0
        Me.txt税込売単価3_2.NnsDefault = "0"
        Me.txt税込売単価3_2.NnsErrValue = False
        Me.txt税込売単価3_2.NnsExitCheck = True
        Me.txt税込売単価3_2.NnsFormat = "#,##0"
        Me.txt税込売単価3_2.NnsMaxByte = 9
        Me.txt税込売単価3_2.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税込売単価3_2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込売単価3_2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税込売単価3_2.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税込売単価3_2.NnsNextFocus = True
    End Sub
End Class
