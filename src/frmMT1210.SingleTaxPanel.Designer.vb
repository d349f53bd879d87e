Partial Class frmMT1210
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        '
        'txt税抜原単価2_0
        '
        Me.txt税抜原単価2_0.NnsNextFocus = True
        Me.txt税抜原単価2_0.NnsOnlyChar = ""
        Me.txt税抜原単価2_0.NnsSelAll = True
        Me.txt税抜原単価2_0.Nnsﾏｲﾅｽ = False
        Me.txt税抜原単価2_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税抜原単価2_0.TabIndex = 52
        Me.txt税抜原単価2_0.Tag = "37"
        Me.txt税抜原単価2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込原単価2_0
        '
        Me.txt税込原単価2_0.AcceptsReturn = True
        Me.txt税込原単価2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込原単価2_0.HideSelection = False
        Me.txt税込原単価2_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込原単価2_0.Location = New System.Drawing.Point(694, 71)
        Me.txt税込原単価2_0.MaxLength = 16
        Me.txt税込原単価2_0.Name = "txt税込原単価2_0"
        Me.txt税込原単価2_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DefaultChar
        Me.txt税込原単価2_0.NnsDecimal = 2
        Me.txt税込原単価2_0.NnsDefault = "0"
        Me.txt税込原単価2_0.NnsErrValue = False
        Me.txt税込原単価2_0.NnsExitCheck = True
        Me.txt税込原単価2_0.NnsFormat = "#,##0.00"
        Me.txt税込原単価2_0.NnsMaxByte = 11
        Me.txt税込原単価2_0.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt税込原単価2_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込原単価2_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumAndMaru
        Me.txt税込原単価2_0.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税込原単価2_0.NnsNextFocus = True
        Me.txt税込原単価2_0.NnsOnlyChar = ""
        Me.txt税込原単価2_0.NnsSelAll = True
        Me.txt税込原単価2_0.Nnsﾏｲﾅｽ = False
        Me.txt税込原単価2_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税込原単価2_0.TabIndex = 51
        Me.txt税込原単価2_0.Tag = "36"
        Me.txt税込原単価2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜売単価2_0
        '
        Me.txt税抜売単価2_0.AcceptsReturn = True
        Me.txt税抜売単価2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜売単価2_0.HideSelection = False
        Me.txt税抜売単価2_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜売単価2_0.Location = New System.Drawing.Point(567, 71)
        Me.txt税抜売単価2_0.MaxLength = 16
        Me.txt税抜売単価2_0.Name = "txt税抜売単価2_0"
        Me.txt税抜売単価2_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DefaultChar
        Me.txt税抜売単価2_0.NnsDecimal = 0
        Me.txt税抜売単価2_0.NnsDefault = "0"
        Me.txt税抜売単価2_0.NnsErrValue = False
        Me.txt税抜売単価2_0.NnsExitCheck = True
        Me.txt税抜売単価2_0.NnsFormat = "#,##0"
        Me.txt税抜売単価2_0.NnsMaxByte = 9
        Me.txt税抜売単価2_0.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税抜売単価2_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜売単価2_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumAndMaru
        Me.txt税抜売単価2_0.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜売単価2_0.NnsNextFocus = True
        Me.txt税抜売単価2_0.NnsOnlyChar = ""
        Me.txt税抜売単価2_0.NnsSelAll = True
        Me.txt税抜売単価2_0.Nnsﾏｲﾅｽ = False
        Me.txt税抜売単価2_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税抜売単価2_0.TabIndex = 50
        Me.txt税抜売単価2_0.Tag = "35"
        Me.txt税抜売単価2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込売単価2_0
        '
        Me.txt税込売単価2_0.AcceptsReturn = True
        Me.txt税込売単価2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込売単価2_0.HideSelection = False
        Me.txt税込売単価2_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込売単価2_0.Location = New System.Drawing.Point(440, 71)
        Me.txt税込売単価2_0.MaxLength = 16
        Me.txt税込売単価2_0.Name = "txt税込売単価2_0"
        Me.txt税込売単価2_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DefaultChar
        Me.txt税込売単価2_0.NnsDecimal = 0
        Me.txt税込売単価2_0.NnsDefault = "0"
        Me.txt税込売単価2_0.NnsErrValue = False
        Me.txt税込売単価2_0.NnsExitCheck = True
        Me.txt税込売単価2_0.NnsFormat = "#,##0"
        Me.txt税込売単価2_0.NnsMaxByte = 9
        Me.txt税込売単価2_0.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税込売単価2_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込売単価2_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumAndMaru
        Me.txt税込売単価2_0.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税込売単価2_0.NnsNextFocus = True
        Me.txt税込売単価2_0.NnsOnlyChar = ""
        Me.txt税込売単価2_0.NnsSelAll = True
        Me.txt税込売単価2_0.Nnsﾏｲﾅｽ = False
        Me.txt税込売単価2_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税込売単価2_0.TabIndex = 49
        Me.txt税込売単価2_0.Tag = "34"
        Me.txt税込売単価2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt仕入単品CD2_0
        '
        Me.txt仕入単品CD2_0.AcceptsReturn = True
        Me.txt仕入単品CD2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入単品CD2_0.HideSelection = False
        Me.txt仕入単品CD2_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入単品CD2_0.Location = New System.Drawing.Point(323, 71)
        Me.txt仕入単品CD2_0.MaxLength = 14
        Me.txt仕入単品CD2_0.Name = "txt仕入単品CD2_0"
        Me.txt仕入単品CD2_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DefaultChar
        Me.txt仕入単品CD2_0.NnsDecimal = 0
        Me.txt仕入単品CD2_0.NnsDefault = "0"
        Me.txt仕入単品CD2_0.NnsErrValue = False
        Me.txt仕入単品CD2_0.NnsExitCheck = True
        Me.txt仕入単品CD2_0.NnsFormat = ""
        Me.txt仕入単品CD2_0.NnsMaxByte = 14
        Me.txt仕入単品CD2_0.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt仕入単品CD2_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入単品CD2_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumAndMaru
        Me.txt仕入単品CD2_0.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt仕入単品CD2_0.NnsNextFocus = True
        Me.txt仕入単品CD2_0.NnsOnlyChar = ""
        Me.txt仕入単品CD2_0.NnsSelAll = True
        Me.txt仕入単品CD2_0.Nnsﾏｲﾅｽ = False
        Me.txt仕入単品CD2_0.Size = New System.Drawing.Size(116, 22)
        Me.txt仕入単品CD2_0.TabIndex = 48
        Me.txt仕入単品CD2_0.Tag = "29"
        Me.txt仕入単品CD2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt仕入先名2_0
        '
        Me.txt仕入先名2_0.AcceptsReturn = True
        Me.txt仕入先名2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先名2_0.HideSelection = False
        Me.txt仕入先名2_0.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt仕入先名2_0.Location = New System.Drawing.Point(101, 71)
        Me.txt仕入先名2_0.MaxLength = 40
        Me.txt仕入先名2_0.Name = "txt仕入先名2_0"
        Me.txt仕入先名2_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DefaultChar
        Me.txt仕入先名2_0.NnsDecimal = 0
        Me.txt仕入先名2_0.NnsDefault = ""
        Me.txt仕入先名2_0.NnsErrValue = False
        Me.txt仕入先名2_0.NnsExitCheck = True
        Me.txt仕入先名2_0.NnsFormat = ""
        Me.txt仕入先名2_0.NnsMaxByte = 40
        Me.txt仕入先名2_0.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先名2_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先名2_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.numandchar
        Me.txt仕入先名2_0.NnsMsg = "入力は全角20文字以内です。"
        Me.txt仕入先名2_0.NnsNextFocus = True
        Me.txt仕入先名2_0.NnsOnlyChar = ""
        Me.txt仕入先名2_0.NnsSelAll = True
        Me.txt仕入先名2_0.Nnsﾏｲﾅｽ = False
        Me.txt仕入先名2_0.Size = New System.Drawing.Size(221, 22)
        Me.txt仕入先名2_0.TabIndex = 47
        Me.txt仕入先名2_0.TabStop = False
        Me.txt仕入先名2_0.Tag = "28"
        '
        'txt仕入先2_0
        '
        Me.txt仕入先2_0.AcceptsReturn = True
        Me.txt仕入先2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先2_0.HideSelection = False
        Me.txt仕入先2_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入先2_0.Location = New System.Drawing.Point(37, 71)
        Me.txt仕入先2_0.MaxLength = 6
        Me.txt仕入先2_0.Name = "txt仕入先2_0"
        Me.txt仕入先2_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DefaultChar
        Me.txt仕入先2_0.NnsDecimal = 0
        Me.txt仕入先2_0.NnsDefault = "0"
        Me.txt仕入先2_0.NnsErrValue = False
        Me.txt仕入先2_0.NnsExitCheck = True
        Me.txt仕入先2_0.NnsFormat = ""
        Me.txt仕入先2_0.NnsMaxByte = 6
        Me.txt仕入先2_0.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt仕入先2_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先2_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumAndMaru
        Me.txt仕入先2_0.NnsMsg = "入力は 0-999999 です。"
        Me.txt仕入先2_0.NnsNextFocus = True
        Me.txt仕入先2_0.NnsOnlyChar = ""
        Me.txt仕入先2_0.NnsSelAll = True
        Me.txt仕入先2_0.Nnsﾏｲﾅｽ = False
        Me.txt仕入先2_0.Size = New System.Drawing.Size(63, 22)
        Me.txt仕入先2_0.TabIndex = 46
        Me.txt仕入先2_0.Tag = "27"
        Me.txt仕入先2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜原単価1_0
        '
        Me.txt税抜原単価1_0.AcceptsReturn = True
        Me.txt税抜原単価1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜原単価1_0.HideSelection = False
        Me.txt税抜原単価1_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜原単価1_0.Location = New System.Drawing.Point(821, 27)
        Me.txt税抜原単価1_0.MaxLength = 16
        Me.txt税抜原単価1_0.Name = "txt税抜原単価1_0"
        Me.txt税抜原単価1_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DefaultChar
        Me.txt税抜原単価1_0.NnsDecimal = 2
        Me.txt税抜原単価1_0.NnsDefault = "0"
        Me.txt税抜原単価1_0.NnsErrValue = False
        Me.txt税抜原単価1_0.NnsExitCheck = True
        Me.txt税抜原単価1_0.NnsFormat = "#,##0.00"
        Me.txt税抜原単価1_0.NnsMaxByte = 11
        Me.txt税抜原単価1_0.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt税抜原単価1_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜原単価1_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumAndMaru
        Me.txt税抜原単価1_0.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税抜原単価1_0.NnsNextFocus = True
        Me.txt税抜原単価1_0.NnsOnlyChar = ""
        Me.txt税抜原単価1_0.NnsSelAll = True
        Me.txt税抜原単価1_0.Nnsﾏｲﾅｽ = False
        Me.txt税抜原単価1_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税抜原単価1_0.TabIndex = 6
        Me.txt税抜原単価1_0.Tag = "6"
        Me.txt税抜原単価1_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込原単価1_0
        '
        Me.txt税込原単価1_0.AcceptsReturn = True
        Me.txt税込原単価1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込原単価1_0.HideSelection = False
        Me.txt税込原単価1_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込原単価1_0.Location = New System.Drawing.Point(694, 27)
        Me.txt税込原単価1_0.MaxLength = 16
        Me.txt税込原単価1_0.Name = "txt税込原単価1_0"
        Me.txt税込原単価1_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DefaultChar
        Me.txt税込原単価1_0.NnsDecimal = 2
        Me.txt税込原単価1_0.NnsDefault = "0"
        Me.txt税込原単価1_0.NnsErrValue = False
        Me.txt税込原単価1_0.NnsExitCheck = True
        Me.txt税込原単価1_0.NnsFormat = "#,##0.00"
        Me.txt税込原単価1_0.NnsMaxByte = 11
        Me.txt税込原単価1_0.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt税込原単価1_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込原単価1_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumAndMaru
        Me.txt税込原単価1_0.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税込原単価1_0.NnsNextFocus = True
        Me.txt税込原単価1_0.NnsOnlyChar = ""
        Me.txt税込原単価1_0.NnsSelAll = True
        Me.txt税込原単価1_0.Nnsﾏｲﾅｽ = False
        Me.txt税込原単価1_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税込原単価1_0.TabIndex = 5
        Me.txt税込原単価1_0.Tag = "5"
        Me.txt税込原単価1_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜売単価1_0
        '
        Me.txt税抜売単価1_0.AcceptsReturn = True
        Me.txt税抜売単価1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜売単価1_0.HideSelection = False
        Me.txt税抜売単価1_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜売単価1_0.Location = New System.Drawing.Point(567, 27)
        Me.txt税抜売単価1_0.MaxLength = 16
        Me.txt税抜売単価1_0.Name = "txt税抜売単価1_0"
        Me.txt税抜売単価1_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DefaultChar
        Me.txt税抜売単価1_0.NnsDecimal = 0
        Me.txt税抜売単価1_0.NnsDefault = "0"
        Me.txt税抜売単価1_0.NnsErrValue = False
        Me.txt税抜売単価1_0.NnsExitCheck = True
        Me.txt税抜売単価1_0.NnsFormat = "#,##0"
        Me.txt税抜売単価1_0.NnsMaxByte = 9
        Me.txt税抜売単価1_0.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税抜売単価1_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜売単価1_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumAndMaru
        Me.txt税抜売単価1_0.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜売単価1_0.NnsNextFocus = True
        Me.txt税抜売単価1_0.NnsOnlyChar = ""
        Me.txt税抜売単価1_0.NnsSelAll = True
        Me.txt税抜売単価1_0.Nnsﾏｲﾅｽ = False
        Me.txt税抜売単価1_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税抜売単価1_0.TabIndex = 4
        Me.txt税抜売単価1_0.Tag = "4"
        Me.txt税抜売単価1_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込売単価1_0
        '
        Me.txt税込売単価1_0.AcceptsReturn = True
        Me.txt税込売単価1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込売単価1_0.HideSelection = False
        Me.txt税込売単価1_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込売単価1_0.Location = New System.Drawing.Point(440, 27)
        Me.txt税込売単価1_0.MaxLength = 16
        Me.txt税込売単価1_0.Name = "txt税込売単価1_0"
        Me.txt税込売単価1_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DefaultChar
        Me.txt税込売単価1_0.NnsDecimal = 0
        Me.txt税込売単価1_0.NnsDefault = "0"
        Me.txt税込売単価1_0.NnsErrValue = False
        Me.txt税込売単価1_0.NnsExitCheck = True
        Me.txt税込売単価1_0.NnsFormat = "#,##0"
        Me.txt税込売単価1_0.NnsMaxByte = 9
        Me.txt税込売単価1_0.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税込売単価1_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込売単価1_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumAndMaru
        Me.txt税込売単価1_0.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税込売単価1_0.NnsNextFocus = True
        Me.txt税込売単価1_0.NnsOnlyChar = ""
        Me.txt税込売単価1_0.NnsSelAll = True
        Me.txt税込売単価1_0.Nnsﾏｲﾅｽ = False
        Me.txt税込売単価1_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税込売単価1_0.TabIndex = 3
        Me.txt税込売単価1_0.Tag = "3"
        Me.txt税込売単価1_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl税抜原単価_0
        '
        Me.lbl税抜原単価_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税抜原単価_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税抜原単価_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税抜原単価_0.Location = New System.Drawing.Point(822, 5)
        Me.lbl税抜原単価_0.Name = "lbl税抜原単価_0"
        Me.lbl税抜原単価_0.Size = New System.Drawing.Size(125, 22)
        Me.lbl税抜原単価_0.TabIndex = 41
        Me.lbl税抜原単価_0.Text = "原単価（税抜）"
        Me.lbl税抜原単価_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税込原単価_0
        '
        Me.lbl税込原単価_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税込原単価_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税込原単価_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税込原単価_0.Location = New System.Drawing.Point(695, 5)
        Me.lbl税込原単価_0.Name = "lbl税込原単価_0"
        Me.lbl税込原単価_0.Size = New System.Drawing.Size(125, 22)
        Me.lbl税込原単価_0.TabIndex = 40
        Me.lbl税込原単価_0.Text = "原単価（税込）"
        Me.lbl税込原単価_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税抜売単価_0
        '
        Me.lbl税抜売単価_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税抜売単価_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税抜売単価_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税抜売単価_0.Location = New System.Drawing.Point(568, 5)
        Me.lbl税抜売単価_0.Name = "lbl税抜売単価_0"
        Me.lbl税抜売単価_0.Size = New System.Drawing.Size(125, 22)
        Me.lbl税抜売単価_0.TabIndex = 39
        Me.lbl税抜売単価_0.Text = "売単価（税抜）"
        Me.lbl税抜売単価_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税込売単価_0
        '
        Me.lbl税込売単価_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税込売単価_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税込売単価_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税込売単価_0.Location = New System.Drawing.Point(441, 5)
        Me.lbl税込売単価_0.Name = "lbl税込売単価_0"
        Me.lbl税込売単価_0.Size = New System.Drawing.Size(126, 22)
        Me.lbl税込売単価_0.TabIndex = 38
        Me.lbl税込売単価_0.Text = "売単価（税込）"
        Me.lbl税込売単価_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(323, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 22)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "特売価格"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt仕入単品CD1_0
        '
        Me.txt仕入単品CD1_0.AcceptsReturn = True
        Me.txt仕入単品CD1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入単品CD1_0.HideSelection = False
        Me.txt仕入単品CD1_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入単品CD1_0.Location = New System.Drawing.Point(323, 27)
        Me.txt仕入単品CD1_0.MaxLength = 14
        Me.txt仕入単品CD1_0.Name = "txt仕入単品CD1_0"
        Me.txt仕入単品CD1_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DefaultChar
        Me.txt仕入単品CD1_0.NnsDecimal = 0
        Me.txt仕入単品CD1_0.NnsDefault = "0"
        Me.txt仕入単品CD1_0.NnsErrValue = False
        Me.txt仕入単品CD1_0.NnsExitCheck = True
        Me.txt仕入単品CD1_0.NnsFormat = ""
        Me.txt仕入単品CD1_0.NnsMaxByte = 14
        Me.txt仕入単品CD1_0.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt仕入単品CD1_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入単品CD1_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumAndMaru
        Me.txt仕入単品CD1_0.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt仕入単品CD1_0.NnsNextFocus = True
        Me.txt仕入単品CD1_0.NnsOnlyChar = ""
        Me.txt仕入単品CD1_0.NnsSelAll = True
        Me.txt仕入単品CD1_0.Nnsﾏｲﾅｽ = False
        Me.txt仕入単品CD1_0.Size = New System.Drawing.Size(116, 22)
        Me.txt仕入単品CD1_0.TabIndex = 2
        Me.txt仕入単品CD1_0.Tag = "2"
        Me.txt仕入単品CD1_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt仕入先名1_0
        '
        Me.txt仕入先名1_0.AcceptsReturn = True
        Me.txt仕入先名1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先名1_0.HideSelection = False
        Me.txt仕入先名1_0.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt仕入先名1_0.Location = New System.Drawing.Point(101, 27)
        Me.txt仕入先名1_0.MaxLength = 40
        Me.txt仕入先名1_0.Name = "txt仕入先名1_0"
        Me.txt仕入先名1_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DefaultChar
        Me.txt仕入先名1_0.NnsDecimal = 0
        Me.txt仕入先名1_0.NnsDefault = ""
        Me.txt仕入先名1_0.NnsErrValue = False
        Me.txt仕入先名1_0.NnsExitCheck = True
        Me.txt仕入先名1_0.NnsFormat = ""
        Me.txt仕入先名1_0.NnsMaxByte = 40
        Me.txt仕入先名1_0.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先名1_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先名1_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.numandchar
        Me.txt仕入先名1_0.NnsMsg = "入力は全角20文字以内です。"
        Me.txt仕入先名1_0.NnsNextFocus = True
        Me.txt仕入先名1_0.NnsOnlyChar = ""
        Me.txt仕入先名1_0.NnsSelAll = True
        Me.txt仕入先名1_0.Nnsﾏｲﾅｽ = False
        Me.txt仕入先名1_0.Size = New System.Drawing.Size(221, 22)
        Me.txt仕入先名1_0.TabIndex = 29
        Me.txt仕入先名1_0.TabStop = False
        Me.txt仕入先名1_0.Tag = "28"
        '
        'txt仕入先1_0
        '
        Me.txt仕入先1_0.AcceptsReturn = True
        Me.txt仕入先1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先1_0.HideSelection = False
        Me.txt仕入先1_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入先1_0.Location = New System.Drawing.Point(37, 27)
        Me.txt仕入先1_0.MaxLength = 6
        Me.txt仕入先1_0.Name = "txt仕入先1_0"
        Me.txt仕入先1_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DefaultChar
        Me.txt仕入先1_0.NnsDecimal = 0
        Me.txt仕入先1_0.NnsDefault = "0"
        Me.txt仕入先1_0.NnsErrValue = False
        Me.txt仕入先1_0.NnsExitCheck = True
        Me.txt仕入先1_0.NnsFormat = ""
        Me.txt仕入先1_0.NnsMaxByte = 6
        Me.txt仕入先1_0.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt仕入先1_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先1_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumAndMaru
        Me.txt仕入先1_0.NnsMsg = "入力は 0-999999 です。"
        Me.txt仕入先1_0.NnsNextFocus = True
        Me.txt仕入先1_0.NnsOnlyChar = ""
        Me.txt仕入先1_0.NnsSelAll = True
        Me.txt仕入先1_0.Nnsﾏｲﾅｽ = False
        Me.txt仕入先1_0.Size = New System.Drawing.Size(63, 22)
        Me.txt仕入先1_0.TabIndex = 1
        Me.txt仕入先1_0.Tag = "1"
        Me.txt仕入先1_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl仕入単品CD_0
        '
        Me.lbl仕入単品CD_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl仕入単品CD_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入単品CD_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入単品CD_0.Location = New System.Drawing.Point(324, 5)
        Me.lbl仕入単品CD_0.Name = "lbl仕入単品CD_0"
        Me.lbl仕入単品CD_0.Size = New System.Drawing.Size(116, 22)
        Me.lbl仕入単品CD_0.TabIndex = 27
        Me.lbl仕入単品CD_0.Text = "仕入単品ｺｰﾄﾞ"
        Me.lbl仕入単品CD_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl仕入先名_0
        '
        Me.lbl仕入先名_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl仕入先名_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入先名_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入先名_0.Location = New System.Drawing.Point(102, 5)
        Me.lbl仕入先名_0.Name = "lbl仕入先名_0"
        Me.lbl仕入先名_0.Size = New System.Drawing.Size(221, 22)
        Me.lbl仕入先名_0.TabIndex = 26
        Me.lbl仕入先名_0.Text = "仕入先名称"
        Me.lbl仕入先名_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(38, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 22)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "仕入先*"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlMulti_1
        '
        Me.PnlMulti_1.BackColor = System.Drawing.Color.Transparent
        Me.PnlMulti_1.Controls.Add(Me.lbl税率1_1_売価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税分類名称1_1_売価)
        Me.PnlMulti_1.Controls.Add(Me.txt税分類1_1_原価)
        Me.PnlMulti_1.Controls.Add(Me.txt税分類1_1_売価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税分類1_原価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税率1_売価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税分類名称1_売価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税分類1_売価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税抜売単価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税込売単価)
        Me.PnlMulti_1.Controls.Add(Me.txt税抜特売価)
        Me.PnlMulti_1.Controls.Add(Me.txt税込特売価)
        Me.PnlMulti_1.Controls.Add(Me.lbl特売価格)
        Me.PnlMulti_1.Controls.Add(Me.txt税抜売単価1)
        Me.PnlMulti_1.Controls.Add(Me.txt税込売単価1)
        Me.PnlMulti_1.Controls.Add(Me.txt仕入単品CD1)
        Me.PnlMulti_1.Controls.Add(Me.txt仕入先名1)
        Me.PnlMulti_1.Controls.Add(Me.txt仕入先1)
        Me.PnlMulti_1.Controls.Add(Me.txt税抜売単価1_2)
        Me.PnlMulti_1.Controls.Add(Me.txt税抜特原価)
        Me.PnlMulti_1.Controls.Add(Me.txt税込売単価1_2)
        Me.PnlMulti_1.Controls.Add(Me.txt税込原単価1)
        Me.PnlMulti_1.Controls.Add(Me.lbl税率1_2_売価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税分類名称1_2_売価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税率1_1_原価)
        Me.PnlMulti_1.Controls.Add(Me.txt税分類1_2_売価)
        Me.PnlMulti_1.Controls.Add(Me.txt税抜原単価1)
        Me.PnlMulti_1.Controls.Add(Me.lbl税分類名称1_1_原価)
        Me.PnlMulti_1.Controls.Add(Me.txt税込特原価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税込原単価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税抜原単価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税分類名称1_原価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税率1_原価)
        Me.PnlMulti_1.Controls.Add(Me.lbl仕入単品CD)
        Me.PnlMulti_1.Controls.Add(Me.lbl仕入先)
        Me.PnlMulti_1.Controls.Add(Me.lbl仕入先名)
        Me.PnlMulti_1.Location = New System.Drawing.Point(20, 254)
        Me.PnlMulti_1.Name = "PnlMulti_1"
        Me.PnlMulti_1.Size = New System.Drawing.Size(984, 154)
        Me.PnlMulti_1.TabIndex = 129
        Me.PnlMulti_1.Visible = False
        '
        'lbl税率1_1_売価
        '
        Me.lbl税率1_1_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率1_1_売価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率1_1_売価.Location = New System.Drawing.Point(270, 105)
        Me.lbl税率1_1_売価.Name = "lbl税率1_1_売価"
        Me.lbl税率1_1_売価.Size = New System.Drawing.Size(59, 22)
        Me.lbl税率1_1_売価.TabIndex = 107
        Me.lbl税率1_1_売価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税分類名称1_1_売価
        '
        Me.lbl税分類名称1_1_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称1_1_売価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称1_1_売価.Location = New System.Drawing.Point(158, 105)
        Me.lbl税分類名称1_1_売価.Name = "lbl税分類名称1_1_売価"
        Me.lbl税分類名称1_1_売価.Size = New System.Drawing.Size(112, 22)
        Me.lbl税分類名称1_1_売価.TabIndex = 107
        Me.lbl税分類名称1_1_売価.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt税分類1_1_原価
        '
        Me.txt税分類1_1_原価.AcceptsReturn = True
        Me.txt税分類1_1_原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税分類1_1_原価.Location = New System.Drawing.Point(540, 105)
        Me.txt税分類1_1_原価.Name = "txt税分類1_1_原価"
        Me.txt税分類1_1_原価.Size = New System.Drawing.Size(68, 22)
        Me.txt税分類1_1_原価.TabIndex = 35
        Me.txt税分類1_1_原価.Tag = "35"
        Me.txt税分類1_1_原価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税分類1_1_売価
        '
        Me.txt税分類1_1_売価.AcceptsReturn = True
        Me.txt税分類1_1_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税分類1_1_売価.Location = New System.Drawing.Point(90, 105)
        Me.txt税分類1_1_売価.Name = "txt税分類1_1_売価"
        Me.txt税分類1_1_売価.Size = New System.Drawing.Size(68, 22)
        Me.txt税分類1_1_売価.TabIndex = 105
        Me.txt税分類1_1_売価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl税分類1_原価
        '
        Me.lbl税分類1_原価.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lbl税分類1_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類1_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類1_原価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類1_原価.Location = New System.Drawing.Point(540, 54)
        Me.lbl税分類1_原価.Name = "lbl税分類1_原価"
        Me.lbl税分類1_原価.Size = New System.Drawing.Size(68, 50)
        Me.lbl税分類1_原価.TabIndex = 103
        Me.lbl税分類1_原価.Text = "  税分類     コ ード "
        Me.lbl税分類1_原価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税率1_売価
        '
        Me.lbl税率1_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率1_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税率1_売価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率1_売価.Location = New System.Drawing.Point(270, 54)
        Me.lbl税率1_売価.Name = "lbl税率1_売価"
        Me.lbl税率1_売価.Size = New System.Drawing.Size(59, 50)
        Me.lbl税率1_売価.TabIndex = 101
        Me.lbl税率1_売価.Text = "税率"
        Me.lbl税率1_売価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類名称1_売価
        '
        Me.lbl税分類名称1_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称1_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類名称1_売価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称1_売価.Location = New System.Drawing.Point(158, 54)
        Me.lbl税分類名称1_売価.Name = "lbl税分類名称1_売価"
        Me.lbl税分類名称1_売価.Size = New System.Drawing.Size(112, 50)
        Me.lbl税分類名称1_売価.TabIndex = 99
        Me.lbl税分類名称1_売価.Text = "税分類名称"
        Me.lbl税分類名称1_売価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類1_売価
        '
        Me.lbl税分類1_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類1_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類1_売価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類1_売価.Location = New System.Drawing.Point(90, 54)
        Me.lbl税分類1_売価.Name = "lbl税分類1_売価"
        Me.lbl税分類1_売価.Size = New System.Drawing.Size(68, 50)
        Me.lbl税分類1_売価.TabIndex = 100
        Me.lbl税分類1_売価.Text = "  税分類     コ ード "
        Me.lbl税分類1_売価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税抜売単価
        '
        Me.lbl税抜売単価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税抜売単価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税抜売単価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税抜売単価.Location = New System.Drawing.Point(415, 54)
        Me.lbl税抜売単価.Name = "lbl税抜売単価"
        Me.lbl税抜売単価.Size = New System.Drawing.Size(86, 50)
        Me.lbl税抜売単価.TabIndex = 98
        Me.lbl税抜売単価.Text = "  売単価　（税抜）"
        Me.lbl税抜売単価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税込売単価
        '
        Me.lbl税込売単価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税込売単価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税込売単価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税込売単価.Location = New System.Drawing.Point(329, 54)
        Me.lbl税込売単価.Name = "lbl税込売単価"
        Me.lbl税込売単価.Size = New System.Drawing.Size(86, 50)
        Me.lbl税込売単価.TabIndex = 96
        Me.lbl税込売単価.Text = "  売単価　（税込）"
        Me.lbl税込売単価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt税抜特売価
        '
        Me.txt税抜特売価.AcceptsReturn = True
        Me.txt税抜特売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜特売価.HideSelection = False
        Me.txt税抜特売価.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜特売価.Location = New System.Drawing.Point(878, 131)
        Me.txt税抜特売価.MaxLength = 16
        Me.txt税抜特売価.Name = "txt税抜特売価"
        Me.txt税抜特売価.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DefaultChar
        Me.txt税抜特売価.NnsDecimal = 0
        Me.txt税抜特売価.NnsDefault = "0"
        Me.txt税抜特売価.NnsErrValue = False
        Me.txt税抜特売価.NnsExitCheck = True
        Me.txt税抜特売価.NnsFormat = "#,##0"
        Me.txt税抜特売価.NnsMaxByte = 9
        Me.txt税抜特売価.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税抜特売価.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜特売価.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumAndMaru
        Me.txt税抜特売価.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜特売価.NnsNextFocus = True
        Me.txt税抜特売価.NnsOnlyChar = ""
        Me.txt税抜特売価.NnsSelAll = True
        Me.txt税抜特売価.Nnsﾏｲﾅｽ = False
        Me.txt税抜特売価.Size = New System.Drawing.Size(126, 22)
        Me.txt税抜特売価.TabIndex = 30
        Me.txt税抜特売価.Tag = "35"
        Me.txt税抜特売価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt税抜特売価.Visible = False
        '
        'txt税込特売価
        '
        Me.txt税込特売価.AcceptsReturn = True
        Me.txt税込特売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込特売価.HideSelection = False
        Me.txt税込特売価.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込特売価.Location = New System.Drawing.Point(751, 131)
        Me.txt税込特売価.MaxLength = 16
        Me.txt税込特売価.Name = "txt税込特売価"
        Me.txt税込特売価.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DefaultChar
        Me.txt税込特売価.NnsDecimal = 0
        Me.txt税込特売価.NnsDefault = "0"
        Me.txt税込特売価.NnsErrValue = False
        Me.txt税込特売価.NnsExitCheck = True
        Me.txt税込特売価.NnsFormat = "#,##0"
        Me.txt税込特売価.NnsMaxByte = 9
        Me.txt税込特売価.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税込特売価.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込特売価.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumAndMaru
        Me.txt税込特売価.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税込特売価.NnsNextFocus = True
        Me.txt税込特売価.NnsOnlyChar = ""
        Me.txt税込特売価.NnsSelAll = True
        Me.txt税込特売価.Nnsﾏｲﾅｽ = False
        Me.txt税込特売価.Size = New System.Drawing.Size(126, 22)
        Me.txt税込特売価.TabIndex = 29
        Me.txt税込特売価.Tag = "34"
        Me.txt税込特売価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt税込特売価.Visible = False
        '
        'lbl特売価格
        '
        Me.lbl特売価格.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl特売価格.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl特売価格.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl特売価格.Location = New System.Drawing.Point(634, 131)
        Me.lbl特売価格.Name = "lbl特売価格"
        Me.lbl特売価格.Size = New System.Drawing.Size(116, 22)
        Me.lbl特売価格.TabIndex = 0
        Me.lbl特売価格.Text = "特売価格"
        Me.lbl特売価格.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl特売価格.Visible = False
        '
        'txt税抜売単価1
        '
        Me.txt税抜売単価1.AcceptsReturn = True
        Me.txt税抜売単価1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜売単価1.HideSelection = False
        Me.txt税抜売単価1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜売単価1.Location = New System.Drawing.Point(415, 105)
        Me.txt税抜売単価1.MaxLength = 16
        Me.txt税抜売単価1.Name = "txt税抜売単価1"
        Me.txt税抜売単価1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DefaultChar
        Me.txt税抜売単価1.NnsDecimal = 0
        Me.txt税抜売単価1.NnsDefault = "0"
        Me.txt税抜売単価1.NnsErrValue = False
        Me.txt税抜売単価1.NnsExitCheck = True
        Me.txt税抜売単価1.NnsFormat = "#,##0"
        Me.txt税抜売単価1.NnsMaxByte = 9
        Me.txt税抜売単価1.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税抜売単価1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜売単価1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NumAndMaru
        Me.txt税抜売単価1.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜売単価1.NnsNextFocus = True
        Me.txt税抜売単価1.NnsOnlyChar = ""
        Me.txt税抜売単価1.NnsSelAll = True
        Me.txt税抜売単価1.Nnsﾏｲﾅｽ = False

    End Sub

End Class
