Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------
    'InitializeComponentオリジナル(DESIGNER読込み対策)
    '-----------------------------------------------------
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'txt税抜売単価1
        '
        txt税抜売単価1.Size = New System.Drawing.Size(86, 22)
        txt税抜売単価1.TabIndex = 26
        txt税抜売単価1.Tag = "31"
        txt税抜売単価1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込売単価1
        '
        Me.txt税込売単価1.AcceptsReturn = True
        Me.txt税込売単価1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込売単価1.HideSelection = False
        Me.txt税込売単価1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込売単価1.Location = New System.Drawing.Point(329, 105)
        Me.txt税込売単価1.MaxLength = 16
        Me.txt税込売単価1.Name = "txt税込売単価1"
        Me.txt税込売単価1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txt税込売単価1.NnsDecimal = 0
        Me.txt税込売単価1.NnsDefault = "0"
        Me.txt税込売単価1.NnsErrValue = False
        Me.txt税込売単価1.NnsExitCheck = True
        Me.txt税込売単価1.NnsFormat = "#,##0"
        Me.txt税込売単価1.NnsMaxByte = 9
        Me.txt税込売単価1.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税込売単価1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込売単価1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角文字禁止
        Me.txt税込売単価1.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税込売単価1.NnsNextFocus = True
        Me.txt税込売単価1.NnsOnlyChar = ""
        Me.txt税込売単価1.NnsSelAll = True
        Me.txt税込売単価1.Nnsﾏｲﾅｽ = False
        Me.txt税込売単価1.Size = New System.Drawing.Size(86, 22)
        Me.txt税込売単価1.TabIndex = 25
        Me.txt税込売単価1.Tag = "30"
        Me.txt税込売単価1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt仕入単品CD1
        '
        Me.txt仕入単品CD1.AcceptsReturn = True
        Me.txt仕入単品CD1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入単品CD1.HideSelection = False
        Me.txt仕入単品CD1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入単品CD1.Location = New System.Drawing.Point(367, 25)
        Me.txt仕入単品CD1.MaxLength = 14
        Me.txt仕入単品CD1.Name = "txt仕入単品CD1"
        Me.txt仕入単品CD1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txt仕入単品CD1.NnsDecimal = 0
        Me.txt仕入単品CD1.NnsDefault = "0"
        Me.txt仕入単品CD1.NnsErrValue = False
        Me.txt仕入単品CD1.NnsExitCheck = True
        Me.txt仕入単品CD1.NnsFormat = ""
        Me.txt仕入単品CD1.NnsMaxByte = 14
        Me.txt仕入単品CD1.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt仕入単品CD1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入単品CD1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角文字禁止
        Me.txt仕入単品CD1.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt仕入単品CD1.NnsNextFocus = True
        Me.txt仕入単品CD1.NnsOnlyChar = ""
        Me.txt仕入単品CD1.NnsSelAll = True
        Me.txt仕入単品CD1.Nnsﾏｲﾅｽ = False
        Me.txt仕入単品CD1.Size = New System.Drawing.Size(116, 22)
        Me.txt仕入単品CD1.TabIndex = 24
        Me.txt仕入単品CD1.Tag = "29"
        Me.txt仕入単品CD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt仕入先名1
        '
        Me.txt仕入先名1.AcceptsReturn = True
        Me.txt仕入先名1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先名1.HideSelection = False
        Me.txt仕入先名1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt仕入先名1.Location = New System.Drawing.Point(146, 25)
        Me.txt仕入先名1.MaxLength = 40
        Me.txt仕入先名1.Name = "txt仕入先名1"
        Me.txt仕入先名1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txt仕入先名1.NnsDecimal = 0
        Me.txt仕入先名1.NnsDefault = ""
        Me.txt仕入先名1.NnsErrValue = False
        Me.txt仕入先名1.NnsExitCheck = True
        Me.txt仕入先名1.NnsFormat = ""
        Me.txt仕入先名1.NnsMaxByte = 40
        Me.txt仕入先名1.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先名1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先名1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.制限無し
        Me.txt仕入先名1.NnsMsg = "入力は全角20文字以内です。"
        Me.txt仕入先名1.NnsNextFocus = True
        Me.txt仕入先名1.NnsOnlyChar = ""
        Me.txt仕入先名1.NnsSelAll = True
        Me.txt仕入先名1.Nnsﾏｲﾅｽ = False
        Me.txt仕入先名1.Size = New System.Drawing.Size(221, 22)
        Me.txt仕入先名1.TabIndex = 23
        Me.txt仕入先名1.TabStop = False
        Me.txt仕入先名1.Tag = "28"
        '
        'txt仕入先1
        '
        Me.txt仕入先1.AcceptsReturn = True
        Me.txt仕入先1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先1.HideSelection = False
        Me.txt仕入先1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入先1.Location = New System.Drawing.Point(42, 25)
        Me.txt仕入先1.MaxLength = 6
        Me.txt仕入先1.Name = "txt仕入先1"
        Me.txt仕入先1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txt仕入先1.NnsDecimal = 0
        Me.txt仕入先1.NnsDefault = "0"
        Me.txt仕入先1.NnsErrValue = False
        Me.txt仕入先1.NnsExitCheck = True
        Me.txt仕入先1.NnsFormat = ""
        Me.txt仕入先1.NnsMaxByte = 6
        Me.txt仕入先1.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt仕入先1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角文字禁止
        Me.txt仕入先1.NnsMsg = "入力は 0-999999 です。"
        Me.txt仕入先1.NnsNextFocus = True
        Me.txt仕入先1.NnsOnlyChar = ""
        Me.txt仕入先1.NnsSelAll = True
        Me.txt仕入先1.Nnsﾏｲﾅｽ = False
        Me.txt仕入先1.Size = New System.Drawing.Size(102, 22)
        Me.txt仕入先1.TabIndex = 22
        Me.txt仕入先1.Tag = "27"
        Me.txt仕入先1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜売単価1_2
        '
        Me.txt税抜売単価1_2.AcceptsReturn = True
        Me.txt税抜売単価1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜売単価1_2.HideSelection = False
        Me.txt税抜売単価1_2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜売単価1_2.Location = New System.Drawing.Point(415, 127)
        Me.txt税抜売単価1_2.MaxLength = 16
        Me.txt税抜売単価1_2.Name = "txt税抜売単価1_2"
        Me.txt税抜売単価1_2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txt税抜売単価1_2.NnsDecimal = 0
        Me.txt税抜売単価1_2.NnsDefault = "0"
        Me.txt税抜売単価1_2.NnsErrValue = False
        Me.txt税抜売単価1_2.NnsExitCheck = True
        Me.txt税抜売単価1_2.NnsFormat = "#,##0"
        Me.txt税抜売単価1_2.NnsMaxByte = 9
        Me.txt税抜売単価1_2.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税抜売単価1_2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜売単価1_2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角文字禁止
        Me.txt税抜売単価1_2.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜売単価1_2.NnsNextFocus = True
        Me.txt税抜売単価1_2.NnsOnlyChar = ""
        Me.txt税抜売単価1_2.NnsSelAll = True
        Me.txt税抜売単価1_2.Nnsﾏｲﾅｽ = False
        Me.txt税抜売単価1_2.Size = New System.Drawing.Size(86, 22)
        Me.txt税抜売単価1_2.TabIndex = 112
        Me.txt税抜売単価1_2.Tag = "31"
        Me.txt税抜売単価1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜特原価
        '
        Me.txt税抜特原価.AcceptsReturn = True
        Me.txt税抜特原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜特原価.HideSelection = False
        Me.txt税抜特原価.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜特原価.Location = New System.Drawing.Point(736, 13)
        Me.txt税抜特原価.MaxLength = 16
        Me.txt税抜特原価.Name = "txt税抜特原価"
        Me.txt税抜特原価.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txt税抜特原価.NnsDecimal = 2
        Me.txt税抜特原価.NnsDefault = "0"
        Me.txt税抜特原価.NnsErrValue = False
        Me.txt税抜特原価.NnsExitCheck = True
        Me.txt税抜特原価.NnsFormat = "#,##0.00"
        Me.txt税抜特原価.NnsMaxByte = 11
        Me.txt税抜特原価.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt税抜特原価.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜特原価.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角文字禁止
        Me.txt税抜特原価.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税抜特原価.NnsNextFocus = True
        Me.txt税抜特原価.NnsOnlyChar = ""
        Me.txt税抜特原価.NnsSelAll = True
        Me.txt税抜特原価.Nnsﾏｲﾅｽ = False
        Me.txt税抜特原価.Size = New System.Drawing.Size(126, 22)
        Me.txt税抜特原価.TabIndex = 32
        Me.txt税抜特原価.Tag = "37"
        Me.txt税抜特原価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt税抜特原価.Visible = False
        '
        'txt税込売単価1_2
        '
        Me.txt税込売単価1_2.AcceptsReturn = True
        Me.txt税込売単価1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込売単価1_2.HideSelection = False
        Me.txt税込売単価1_2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込売単価1_2.Location = New System.Drawing.Point(329, 127)
        Me.txt税込売単価1_2.MaxLength = 16
        Me.txt税込売単価1_2.Name = "txt税込売単価1_2"
        Me.txt税込売単価1_2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txt税込売単価1_2.NnsDecimal = 0
        Me.txt税込売単価1_2.NnsDefault = "0"
        Me.txt税込売単価1_2.NnsErrValue = False
        Me.txt税込売単価1_2.NnsExitCheck = True
        Me.txt税込売単価1_2.NnsFormat = "#,##0"
        Me.txt税込売単価1_2.NnsMaxByte = 9
        Me.txt税込売単価1_2.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税込売単価1_2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込売単価1_2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角文字禁止
        Me.txt税込売単価1_2.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税込売単価1_2.NnsNextFocus = True
        Me.txt税込売単価1_2.NnsOnlyChar = ""
        Me.txt税込売単価1_2.NnsSelAll = True
        Me.txt税込売単価1_2.Nnsﾏｲﾅｽ = False
        Me.txt税込売単価1_2.Size = New System.Drawing.Size(86, 22)
        Me.txt税込売単価1_2.TabIndex = 111
        Me.txt税込売単価1_2.Tag = "30"
        Me.txt税込売単価1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込原単価1
        '
        Me.txt税込原単価1.AcceptsReturn = True
        Me.txt税込原単価1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込原単価1.HideSelection = False
        Me.txt税込原単価1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込原単価1.Location = New System.Drawing.Point(779, 105)
        Me.txt税込原単価1.MaxLength = 16
        Me.txt税込原単価1.Name = "txt税込原単価1"
        Me.txt税込原単価1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txt税込原単価1.NnsDecimal = 2
        Me.txt税込原単価1.NnsDefault = "0"
        Me.txt税込原単価1.NnsErrValue = False
        Me.txt税込原単価1.NnsExitCheck = True
        Me.txt税込原単価1.NnsFormat = "#,##0.00"
        Me.txt税込原単価1.NnsMaxByte = 11
        Me.txt税込原単価1.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt税込原単価1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込原単価1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角文字禁止
        Me.txt税込原単価1.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税込原単価1.NnsNextFocus = True
        Me.txt税込原単価1.NnsOnlyChar = ""
        Me.txt税込原単価1.NnsSelAll = True
        Me.txt税込原単価1.Nnsﾏｲﾅｽ = False
        Me.txt税込原単価1.Size = New System.Drawing.Size(86, 22)
        Me.txt税込原単価1.TabIndex = 27
        Me.txt税込原単価1.Tag = "32"
        Me.txt税込原単価1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl税率1_2_売価
        '
        Me.lbl税率1_2_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率1_2_売価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率1_2_売価.Location = New System.Drawing.Point(270, 127)
        Me.lbl税率1_2_売価.Name = "lbl税率1_2_売価"
        Me.lbl税率1_2_売価.Size = New System.Drawing.Size(59, 22)
        Me.lbl税率1_2_売価.TabIndex = 108
        Me.lbl税率1_2_売価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税分類名称1_2_売価
        '
        Me.lbl税分類名称1_2_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称1_2_売価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称1_2_売価.Location = New System.Drawing.Point(158, 127)
        Me.lbl税分類名称1_2_売価.Name = "lbl税分類名称1_2_売価"
        Me.lbl税分類名称1_2_売価.Size = New System.Drawing.Size(112, 22)
        Me.lbl税分類名称1_2_売価.TabIndex = 107
        Me.lbl税分類名称1_2_売価.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl税率1_1_原価
        '
        Me.lbl税率1_1_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率1_1_原価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率1_1_原価.Location = New System.Drawing.Point(720, 105)
        Me.lbl税率1_1_原価.Name = "lbl税率1_1_原価"
        Me.lbl税率1_1_原価.Size = New System.Drawing.Size(59, 22)
        Me.lbl税率1_1_原価.TabIndex = 110
        Me.lbl税率1_1_原価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt税分類1_2_売価
        '
        Me.txt税分類1_2_売価.AcceptsReturn = True
        Me.txt税分類1_2_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税分類1_2_売価.Location = New System.Drawing.Point(90, 127)
        Me.txt税分類1_2_売価.Name = "txt税分類1_2_売価"
        Me.txt税分類1_2_売価.Size = New System.Drawing.Size(68, 22)
        Me.txt税分類1_2_売価.TabIndex = 105
        Me.txt税分類1_2_売価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜原単価1
        '
        Me.txt税抜原単価1.AcceptsReturn = True
        Me.txt税抜原単価1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜原単価1.HideSelection = False
        Me.txt税抜原単価1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜原単価1.Location = New System.Drawing.Point(865, 105)
        Me.txt税抜原単価1.MaxLength = 16
        Me.txt税抜原単価1.Name = "txt税抜原単価1"
        Me.txt税抜原単価1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txt税抜原単価1.NnsDecimal = 2
        Me.txt税抜原単価1.NnsDefault = "0"
        Me.txt税抜原単価1.NnsErrValue = False
        Me.txt税抜原単価1.NnsExitCheck = True
        Me.txt税抜原単価1.NnsFormat = "#,##0.00"
        Me.txt税抜原単価1.NnsMaxByte = 11
        Me.txt税抜原単価1.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt税抜原単価1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜原単価1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角文字禁止
        Me.txt税抜原単価1.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税抜原単価1.NnsNextFocus = True
        Me.txt税抜原単価1.NnsOnlyChar = ""
        Me.txt税抜原単価1.NnsSelAll = True
        Me.txt税抜原単価1.Nnsﾏｲﾅｽ = False
        Me.txt税抜原単価1.Size = New System.Drawing.Size(86, 22)
        Me.txt税抜原単価1.TabIndex = 28
        Me.txt税抜原単価1.Tag = "33"
        Me.txt税抜原単価1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl税分類名称1_1_原価
        '
        Me.lbl税分類名称1_1_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称1_1_原価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称1_1_原価.Location = New System.Drawing.Point(608, 105)
        Me.lbl税分類名称1_1_原価.Name = "lbl税分類名称1_1_原価"
        Me.lbl税分類名称1_1_原価.Size = New System.Drawing.Size(112, 22)
        Me.lbl税分類名称1_1_原価.TabIndex = 109
        Me.lbl税分類名称1_1_原価.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt税込特原価
        '
        Me.txt税込特原価.AcceptsReturn = True
        Me.txt税込特原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込特原価.HideSelection = False
        Me.txt税込特原価.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込特原価.Location = New System.Drawing.Point(609, 13)
        Me.txt税込特原価.MaxLength = 16
        Me.txt税込特原価.Name = "txt税込特原価"
        Me.txt税込特原価.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txt税込特原価.NnsDecimal = 2
        Me.txt税込特原価.NnsDefault = "0"
        Me.txt税込特原価.NnsErrValue = False
        Me.txt税込特原価.NnsExitCheck = True
        Me.txt税込特原価.NnsFormat = "#,##0.00"
        Me.txt税込特原価.NnsMaxByte = 11
        Me.txt税込特原価.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt税込特原価.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込特原価.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角文字禁止
        Me.txt税込特原価.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税込特原価.NnsNextFocus = True
        Me.txt税込特原価.NnsOnlyChar = ""
        Me.txt税込特原価.NnsSelAll = True
        Me.txt税込特原価.Nnsﾏｲﾅｽ = False
        Me.txt税込特原価.Size = New System.Drawing.Size(126, 22)
        Me.txt税込特原価.TabIndex = 31
        Me.txt税込特原価.Tag = "36"
        Me.txt税込特原価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt税込特原価.Visible = False
        '
        'lbl税込原単価
        '
        Me.lbl税込原単価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税込原単価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税込原単価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税込原単価.Location = New System.Drawing.Point(779, 54)
        Me.lbl税込原単価.Name = "lbl税込原単価"
        Me.lbl税込原単価.Size = New System.Drawing.Size(86, 50)
        Me.lbl税込原単価.TabIndex = 95
        Me.lbl税込原単価.Text = "  原単価　（税込）"
        Me.lbl税込原単価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税抜原単価
        '
        Me.lbl税抜原単価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税抜原単価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税抜原単価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税抜原単価.Location = New System.Drawing.Point(865, 54)
        Me.lbl税抜原単価.Name = "lbl税抜原単価"
        Me.lbl税抜原単価.Size = New System.Drawing.Size(86, 50)
        Me.lbl税抜原単価.TabIndex = 97
        Me.lbl税抜原単価.Text = "  原単価　（税抜）"
        Me.lbl税抜原単価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類名称1_原価
        '
        Me.lbl税分類名称1_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称1_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類名称1_原価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称1_原価.Location = New System.Drawing.Point(608, 54)
        Me.lbl税分類名称1_原価.Name = "lbl税分類名称1_原価"
        Me.lbl税分類名称1_原価.Size = New System.Drawing.Size(112, 50)
        Me.lbl税分類名称1_原価.TabIndex = 102
        Me.lbl税分類名称1_原価.Text = "税分類名称"
        Me.lbl税分類名称1_原価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税率1_原価
        '
        Me.lbl税率1_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率1_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税率1_原価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率1_原価.Location = New System.Drawing.Point(720, 54)
        Me.lbl税率1_原価.Name = "lbl税率1_原価"
        Me.lbl税率1_原価.Size = New System.Drawing.Size(59, 50)
        Me.lbl税率1_原価.TabIndex = 104
        Me.lbl税率1_原価.Text = "税率"
        Me.lbl税率1_原価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl仕入単品CD
        '
        Me.lbl仕入単品CD.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl仕入単品CD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入単品CD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入単品CD.Location = New System.Drawing.Point(367, 5)
        Me.lbl仕入単品CD.Name = "lbl仕入単品CD"
        Me.lbl仕入単品CD.Size = New System.Drawing.Size(116, 22)
        Me.lbl仕入単品CD.TabIndex = 22
        Me.lbl仕入単品CD.Text = "仕入単品ｺｰﾄﾞ"
        Me.lbl仕入単品CD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl仕入先
        '
        Me.lbl仕入先.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl仕入先.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入先.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入先.Location = New System.Drawing.Point(42, 5)
        Me.lbl仕入先.Name = "lbl仕入先"
        Me.lbl仕入先.Size = New System.Drawing.Size(102, 22)
        Me.lbl仕入先.TabIndex = 20
        Me.lbl仕入先.Text = "仕入先*"
        Me.lbl仕入先.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl仕入先名
        '
        Me.lbl仕入先名.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl仕入先名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入先名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入先名.Location = New System.Drawing.Point(146, 5)
        Me.lbl仕入先名.Name = "lbl仕入先名"
        Me.lbl仕入先名.Size = New System.Drawing.Size(221, 22)
        Me.lbl仕入先名.TabIndex = 21
        Me.lbl仕入先名.Text = "仕入先名称"
        Me.lbl仕入先名.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl免税区分名
        '
        Me.lbl免税区分名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl免税区分名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl免税区分名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl免税区分名.Location = New System.Drawing.Point(613, 178)
        Me.lbl免税区分名.Name = "lbl免税区分名"
        Me.lbl免税区分名.Size = New System.Drawing.Size(125, 22)
        Me.lbl免税区分名.TabIndex = 94
        Me.lbl免税区分名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt免税区分
        '
        Me.txt免税区分.AcceptsReturn = True
        Me.txt免税区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt免税区分.HideSelection = False
        Me.txt免税区分.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt免税区分.Location = New System.Drawing.Point(587, 179)
        Me.txt免税区分.MaxLength = 1
        Me.txt免税区分.Name = "txt免税区分"
        Me.txt免税区分.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txt免税区分.NnsDecimal = 0
        Me.txt免税区分.NnsDefault = "0"
        Me.txt免税区分.NnsErrValue = False
        Me.txt免税区分.NnsExitCheck = True
        Me.txt免税区分.NnsFormat = ""
        Me.txt免税区分.NnsMaxByte = 1
        Me.txt免税区分.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txt免税区分.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt免税区分.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角文字禁止
        Me.txt免税区分.NnsMsg = "入力は 0-9 です。"
        Me.txt免税区分.NnsNextFocus = True
        Me.txt免税区分.NnsOnlyChar = ""
        Me.txt免税区分.NnsSelAll = True
        Me.txt免税区分.Nnsﾏｲﾅｽ = False
        Me.txt免税区分.Size = New System.Drawing.Size(44, 22)
        Me.txt免税区分.TabIndex = 92
        Me.txt免税区分.Tag = "21"
        Me.txt免税区分.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl免税区分
        '
        Me.lbl免税区分.BackColor = System.Drawing.Color.Transparent
        Me.lbl免税区分.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl免税区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl免税区分.Location = New System.Drawing.Point(482, 179)
        Me.lbl免税区分.Name = "lbl免税区分"
        Me.lbl免税区分.Size = New System.Drawing.Size(100, 22)
        Me.lbl免税区分.TabIndex = 93
        Me.lbl免税区分.Text = "免税区分:"
        Me.lbl免税区分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtメーカー名
        '
        Me.txtメーカー名.AcceptsReturn = True
        Me.txtメーカー名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメーカー名.HideSelection = False
        Me.txtメーカー名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtメーカー名.Location = New System.Drawing.Point(252, 172)
        Me.txtメーカー名.MaxLength = 30
        Me.txtメーカー名.Name = "txtメーカー名"
        Me.txtメーカー名.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txtメーカー名.NnsDecimal = 0
        Me.txtメーカー名.NnsDefault = ""
        Me.txtメーカー名.NnsErrValue = False
        Me.txtメーカー名.NnsExitCheck = True
        Me.txtメーカー名.NnsFormat = ""
        Me.txtメーカー名.NnsMaxByte = 30
        Me.txtメーカー名.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメーカー名.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメーカー名.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.制限無し
        Me.txtメーカー名.NnsMsg = "入力は全角20文字以内です。"
        Me.txtメーカー名.NnsNextFocus = True
        Me.txtメーカー名.NnsOnlyChar = ""
        Me.txtメーカー名.NnsSelAll = True
        Me.txtメーカー名.Nnsﾏｲﾅｽ = False
        Me.txtメーカー名.Size = New System.Drawing.Size(176, 22)
        Me.txtメーカー名.TabIndex = 9
        Me.txtメーカー名.Tag = "0"
        '
        'lbl緊急登録ｺﾒﾝﾄ
        '
        Me.lbl緊急登録ｺﾒﾝﾄ.BackColor = System.Drawing.Color.Transparent
        Me.lbl緊急登録ｺﾒﾝﾄ.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl緊急登録ｺﾒﾝﾄ.ForeColor = System.Drawing.Color.Gray
        Me.lbl緊急登録ｺﾒﾝﾄ.Location = New System.Drawing.Point(227, 174)
        Me.lbl緊急登録ｺﾒﾝﾄ.Name = "lbl緊急登録ｺﾒﾝﾄ"
        Me.lbl緊急登録ｺﾒﾝﾄ.Size = New System.Drawing.Size(218, 22)
        Me.lbl緊急登録ｺﾒﾝﾄ.TabIndex = 89
        Me.lbl緊急登録ｺﾒﾝﾄ.Text = "0=通常 1=発注 2=仕入 3=移動 4=売上"
        Me.lbl緊急登録ｺﾒﾝﾄ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl緊急登録ｺﾒﾝﾄ.Visible = False
        '
        'txt緊急登録
        '
        Me.txt緊急登録.AcceptsReturn = True
        Me.txt緊急登録.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt緊急登録.HideSelection = False
        Me.txt緊急登録.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt緊急登録.Location = New System.Drawing.Point(207, 174)
        Me.txt緊急登録.MaxLength = 1
        Me.txt緊急登録.Name = "txt緊急登録"
        Me.txt緊急登録.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txt緊急登録.NnsDecimal = 0
        Me.txt緊急登録.NnsDefault = ""
        Me.txt緊急登録.NnsErrValue = False
        Me.txt緊急登録.NnsExitCheck = True
        Me.txt緊急登録.NnsFormat = ""
        Me.txt緊急登録.NnsMaxByte = 1
        Me.txt緊急登録.NnsMaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.txt緊急登録.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt緊急登録.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角文字禁止
        Me.txt緊急登録.NnsMsg = "入力は 0,1,2.3.4 です。"
        Me.txt緊急登録.NnsNextFocus = True
        Me.txt緊急登録.NnsOnlyChar = ""
        Me.txt緊急登録.NnsSelAll = True
        Me.txt緊急登録.Nnsﾏｲﾅｽ = False
        Me.txt緊急登録.Size = New System.Drawing.Size(14, 22)
        Me.txt緊急登録.TabIndex = 14
        Me.txt緊急登録.Tag = "74"
        Me.txt緊急登録.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt緊急登録.Visible = False
        '
        'lbl緊急登録
        '
        Me.lbl緊急登録.BackColor = System.Drawing.Color.Transparent
        Me.lbl緊急登録.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl緊急登録.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl緊急登録.Location = New System.Drawing.Point(34, 170)
        Me.lbl緊急登録.Name = "lbl緊急登録"
        Me.lbl緊急登録.Size = New System.Drawing.Size(130, 22)
        Me.lbl緊急登録.TabIndex = 90
        Me.lbl緊急登録.Text = "緊急登録:"
        Me.lbl緊急登録.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl緊急登録.Visible = False
        '
        'txtOpen1
        '
        Me.txtOpen1.AcceptsReturn = True
        Me.txtOpen1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtOpen1.HideSelection = False
        Me.txtOpen1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtOpen1.Location = New System.Drawing.Point(173, 221)
        Me.txtOpen1.Name = "txtOpen1"
        Me.txtOpen1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txtOpen1.NnsDecimal = 0
        Me.txtOpen1.NnsDefault = "0"
        Me.txtOpen1.NnsErrValue = False
        Me.txtOpen1.NnsExitCheck = True
        Me.txtOpen1.NnsFormat = ""
        Me.txtOpen1.NnsMaxByte = 10
        Me.txtOpen1.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtOpen1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOpen1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.制限無し
        Me.txtOpen1.NnsMsg = "入力は 10文字 です。"
        Me.txtOpen1.NnsNextFocus = True
        Me.txtOpen1.NnsOnlyChar = ""
        Me.txtOpen1.NnsSelAll = True
        Me.txtOpen1.Nnsﾏｲﾅｽ = False
        Me.txtOpen1.Size = New System.Drawing.Size(116, 22)
        Me.txtOpen1.TabIndex = 88
        Me.txtOpen1.Tag = "13"
        '
        'lblOpen1
        '
        Me.lblOpen1.BackColor = System.Drawing.Color.Transparent
        Me.lblOpen1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOpen1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOpen1.Location = New System.Drawing.Point(40, 220)
        Me.lblOpen1.Name = "lblOpen1"
        Me.lblOpen1.Size = New System.Drawing.Size(130, 22)
        Me.lblOpen1.TabIndex = 87
        Me.lblOpen1.Text = "オープン:"
        Me.lblOpen1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtレポート
        '
        Me.txtレポート.AcceptsReturn = True
        Me.txtレポート.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtレポート.HideSelection = False
        Me.txtレポート.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtレポート.Location = New System.Drawing.Point(744, 223)
        Me.txtレポート.MaxLength = 4
        Me.txtレポート.Name = "txtレポート"
        Me.txtレポート.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txtレポート.NnsDecimal = 0
        Me.txtレポート.NnsDefault = "0"
        Me.txtレポート.NnsErrValue = False
        Me.txtレポート.NnsExitCheck = True
        Me.txtレポート.NnsFormat = ""
        Me.txtレポート.NnsMaxByte = 4
        Me.txtレポート.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtレポート.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtレポート.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角文字禁止
        Me.txtレポート.NnsMsg = "入力は 0-9999 です。"
        Me.txtレポート.NnsNextFocus = True
        Me.txtレポート.NnsOnlyChar = ""
        Me.txtレポート.NnsSelAll = True
        Me.txtレポート.Nnsﾏｲﾅｽ = False
        Me.txtレポート.Size = New System.Drawing.Size(40, 22)
        Me.txtレポート.TabIndex = 86
        Me.txtレポート.Tag = "11"
        Me.txtレポート.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt規格
        '
        Me.txt規格.AcceptsReturn = True
        Me.txt規格.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt規格.HideSelection = False
        Me.txt規格.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt規格.Location = New System.Drawing.Point(744, 197)
        Me.txt規格.MaxLength = 40
        Me.txt規格.Name = "txt規格"
        Me.txt規格.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txt規格.NnsDecimal = 0
        Me.txt規格.NnsDefault = ""
        Me.txt規格.NnsErrValue = False
        Me.txt規格.NnsExitCheck = True
        Me.txt規格.NnsFormat = ""
        Me.txt規格.NnsMaxByte = 16
        Me.txt規格.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt規格.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt規格.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.ひらがな入力
        Me.txt規格.NnsMsg = "入力は半角16文字以内です。"
        Me.txt規格.NnsNextFocus = True
        Me.txt規格.NnsOnlyChar = ""
        Me.txt規格.NnsSelAll = True
        Me.txt規格.Nnsﾏｲﾅｽ = False
        Me.txt規格.Size = New System.Drawing.Size(260, 22)
        Me.txt規格.TabIndex = 84
        Me.txt規格.Tag = "8"
        '
        'lbl規格
        '
        Me.lbl規格.BackColor = System.Drawing.Color.Transparent
        Me.lbl規格.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl規格.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl規格.Location = New System.Drawing.Point(582, 197)
        Me.lbl規格.Name = "lbl規格"
        Me.lbl規格.Size = New System.Drawing.Size(130, 22)
        Me.lbl規格.TabIndex = 83
        Me.lbl規格.Text = "規格:"
        Me.lbl規格.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl担当者名
        '
        Me.lbl担当者名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl担当者名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl担当者名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl担当者名.Location = New System.Drawing.Point(905, 169)
        Me.lbl担当者名.Name = "lbl担当者名"
        Me.lbl担当者名.Size = New System.Drawing.Size(117, 22)
        Me.lbl担当者名.TabIndex = 0
        Me.lbl担当者名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt担当者
        '
        Me.txt担当者.AcceptsReturn = True
        Me.txt担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt担当者.HideSelection = False
        Me.txt担当者.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt担当者.Location = New System.Drawing.Point(853, 169)
        Me.txt担当者.MaxLength = 5
        Me.txt担当者.Name = "txt担当者"
        Me.txt担当者.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.数字
        Me.txt担当者.NnsDecimal = 0
        Me.txt担当者.NnsDefault = "0"
        Me.txt担当者.NnsErrValue = False
        Me.txt担当者.NnsExitCheck = True
        Me.txt担当者.NnsFormat = ""
        Me.txt担当者.NnsMaxByte = 5
        Me.txt担当者.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt担当者.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt担当者.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角文字禁止
        Me.txt担当者.NnsMsg = "入力は 0-99999 です。"
        Me.txt担当者.NnsNextFocus = True
        Me.txt担当者.NnsOnlyChar = ""
        Me.txt担当者.NnsSelAll = True
        Me.txt担当者.Nnsﾏｲﾅｽ = False
        Me.txt担当者.Size = New System.Drawing.Size(46, 22)
        Me.txt担当者.TabIndex = 16
        Me.txt担当者.Tag = "26"
        Me.txt担当者.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl担当者
        '
        Me.lbl担当者.BackColor = System.Drawing.Color.Transparent
        Me.lbl担当者.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl担当者.Location = New System.Drawing.Point(720, 168)
        Me.lbl担当者.Name = "lbl担当者"
        Me.lbl担当者.Size = New System.Drawing.Size(130, 22)
        Me.lbl担当者.TabIndex = 82
        Me.lbl担当者.Text = "担当者:"
        Me.lbl担当者.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblセット物区分コメント
        '
        Me.lblセット物区分コメント.BackColor = System.Drawing.Color.Transparent
        Me.lblセット物区分コメント.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblセット物区分コメント.ForeColor = System.Drawing.Color.Gray
        Me.lblセット物区分コメント.Location = New System.Drawing.Point(584, 134)
        Me.lblセット物区分コメント.Name = "lblセット物区分コメント"
        Me.lblセット物区分コメント.Size = New System.Drawing.Size(117, 22)
        Me.lblセット物区分コメント.TabIndex = 0
        Me.lblセット物区分コメント.Text = "0-通常　1-ｾｯﾄ物"
        Me.lblセット物区分コメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl委託区分コメント
        '
        Me.lbl委託区分コメント.BackColor = System.Drawing.Color.Transparent
        Me.lbl委託区分コメント.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl委託区分コメント.ForeColor = System.Drawing.Color.Gray
        Me.lbl委託区分コメント.Location = New System.Drawing.Point(584, 100)
        Me.lbl委託区分コメント.Name = "lbl委託区分コメント"
        Me.lbl委託区分コメント.Size = New System.Drawing.Size(159, 22)
        Me.lbl委託区分コメント.TabIndex = 0
        Me.lbl委託区分コメント.Text = "0-委託以外　1-委託"
        Me.lbl委託区分コメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl税区分仕入コメント
        '
        Me.lbl税区分仕入コメント.BackColor = System.Drawing.Color.Transparent
        Me.lbl税区分仕入コメント.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税区分仕入コメント.ForeColor = System.Drawing.Color.Gray
    End Sub
    '-----------------------------------------------------

End Class
