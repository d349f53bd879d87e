Partial Class frmMT1210
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMT1210))
        '
        'txt税込売単価2
        '
        Me.txt税込売単価2.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税込売単価2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込売単価2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_NUMBER_COM
        Me.txt税込売単価2.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税込売単価2.NnsNextFocus = True
        Me.txt税込売単価2.NnsOnlyChar = ""
        Me.txt税込売単価2.NnsSelAll = True
        Me.txt税込売単価2.Nnsﾏｲﾅｽ = False
        Me.txt税込売単価2.Size = New System.Drawing.Size(86, 22)
        Me.txt税込売単価2.TabIndex = 50
        Me.txt税込売単価2.Tag = "41"
        Me.txt税込売単価2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt仕入単品CD3
        '
        Me.txt仕入単品CD3.AcceptsReturn = True
        Me.txt仕入単品CD3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入単品CD3.HideSelection = False
        Me.txt仕入単品CD3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入単品CD3.Location = New System.Drawing.Point(328, 220)
        Me.txt仕入単品CD3.MaxLength = 14
        Me.txt仕入単品CD3.Name = "txt仕入単品CD3"
        Me.txt仕入単品CD3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MODE_ALL
        Me.txt仕入単品CD3.NnsDecimal = 0
        Me.txt仕入単品CD3.NnsDefault = "0"
        Me.txt仕入単品CD3.NnsErrValue = False
        Me.txt仕入単品CD3.NnsExitCheck = True
        Me.txt仕入単品CD3.NnsFormat = ""
        Me.txt仕入単品CD3.NnsMaxByte = 13
        Me.txt仕入単品CD3.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt仕入単品CD3.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入単品CD3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_NUMBER_COM
        Me.txt仕入単品CD3.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt仕入単品CD3.NnsNextFocus = True
        Me.txt仕入単品CD3.NnsOnlyChar = ""
        Me.txt仕入単品CD3.NnsSelAll = True
        Me.txt仕入単品CD3.Nnsﾏｲﾅｽ = False
        Me.txt仕入単品CD3.Size = New System.Drawing.Size(116, 22)
        Me.txt仕入単品CD3.TabIndex = 56
        Me.txt仕入単品CD3.Tag = "47"
        Me.txt仕入単品CD3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt仕入単品CD2
        '
        Me.txt仕入単品CD2.AcceptsReturn = True
        Me.txt仕入単品CD2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入単品CD2.HideSelection = False
        Me.txt仕入単品CD2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入単品CD2.Location = New System.Drawing.Point(328, 65)
        Me.txt仕入単品CD2.MaxLength = 14
        Me.txt仕入単品CD2.Name = "txt仕入単品CD2"
        Me.txt仕入単品CD2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MODE_ALL
        Me.txt仕入単品CD2.NnsDecimal = 0
        Me.txt仕入単品CD2.NnsDefault = "0"
        Me.txt仕入単品CD2.NnsErrValue = False
        Me.txt仕入単品CD2.NnsExitCheck = True
        Me.txt仕入単品CD2.NnsFormat = ""
        Me.txt仕入単品CD2.NnsMaxByte = 13
        Me.txt仕入単品CD2.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt仕入単品CD2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入単品CD2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_NUMBER_COM
        Me.txt仕入単品CD2.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt仕入単品CD2.NnsNextFocus = True
        Me.txt仕入単品CD2.NnsOnlyChar = ""
        Me.txt仕入単品CD2.NnsSelAll = True
        Me.txt仕入単品CD2.Nnsﾏｲﾅｽ = False
        Me.txt仕入単品CD2.Size = New System.Drawing.Size(116, 22)
        Me.txt仕入単品CD2.TabIndex = 49
        Me.txt仕入単品CD2.Tag = "40"
        Me.txt仕入単品CD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt仕入先名3
        '
        Me.txt仕入先名3.AcceptsReturn = True
        Me.txt仕入先名3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先名3.HideSelection = False
        Me.txt仕入先名3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt仕入先名3.Location = New System.Drawing.Point(146, 220)
        Me.txt仕入先名3.MaxLength = 40
        Me.txt仕入先名3.Name = "txt仕入先名3"
        Me.txt仕入先名3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MODE_ALL
        Me.txt仕入先名3.NnsDecimal = 0
        Me.txt仕入先名3.NnsDefault = ""
        Me.txt仕入先名3.NnsErrValue = False
        Me.txt仕入先名3.NnsExitCheck = True
        Me.txt仕入先名3.NnsFormat = ""
        Me.txt仕入先名3.NnsMaxByte = 40
        Me.txt仕入先名3.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先名3.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先名3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_STRING
        Me.txt仕入先名3.NnsMsg = "入力は全角20文字以内です。"
        Me.txt仕入先名3.NnsNextFocus = True
        Me.txt仕入先名3.NnsOnlyChar = ""
        Me.txt仕入先名3.NnsSelAll = True
        Me.txt仕入先名3.Nnsﾏｲﾅｽ = False
        Me.txt仕入先名3.Size = New System.Drawing.Size(221, 22)
        Me.txt仕入先名3.TabIndex = 55
        Me.txt仕入先名3.TabStop = False
        Me.txt仕入先名3.Tag = "46"
        '
        'txt仕入先3
        '
        Me.txt仕入先3.AcceptsReturn = True
        Me.txt仕入先3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先3.HideSelection = False
        Me.txt仕入先3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入先3.Location = New System.Drawing.Point(42, 220)
        Me.txt仕入先3.MaxLength = 6
        Me.txt仕入先3.Name = "txt仕入先3"
        Me.txt仕入先3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MODE_ALL
        Me.txt仕入先3.NnsDecimal = 0
        Me.txt仕入先3.NnsDefault = "0"
        Me.txt仕入先3.NnsErrValue = False
        Me.txt仕入先3.NnsExitCheck = True
        Me.txt仕入先3.NnsFormat = ""
        Me.txt仕入先3.NnsMaxByte = 6
        Me.txt仕入先3.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt仕入先3.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_NUMBER_COM
        Me.txt仕入先3.NnsMsg = "入力は 0-999999 です。"
        Me.txt仕入先3.NnsNextFocus = True
        Me.txt仕入先3.NnsOnlyChar = ""
        Me.txt仕入先3.NnsSelAll = True
        Me.txt仕入先3.Nnsﾏｲﾅｽ = False
        Me.txt仕入先3.Size = New System.Drawing.Size(102, 22)
        Me.txt仕入先3.TabIndex = 54
        Me.txt仕入先3.Tag = "45"
        Me.txt仕入先3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt仕入先名2
        '
        Me.txt仕入先名2.AcceptsReturn = True
        Me.txt仕入先名2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先名2.HideSelection = False
        Me.txt仕入先名2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt仕入先名2.Location = New System.Drawing.Point(146, 65)
        Me.txt仕入先名2.MaxLength = 40
        Me.txt仕入先名2.Name = "txt仕入先名2"
        Me.txt仕入先名2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MODE_ALL
        Me.txt仕入先名2.NnsDecimal = 0
        Me.txt仕入先名2.NnsDefault = ""
        Me.txt仕入先名2.NnsErrValue = False
        Me.txt仕入先名2.NnsExitCheck = True
        Me.txt仕入先名2.NnsFormat = ""
        Me.txt仕入先名2.NnsMaxByte = 40
        Me.txt仕入先名2.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先名2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先名2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_STRING
        Me.txt仕入先名2.NnsMsg = "入力は全角20文字以内です。"
        Me.txt仕入先名2.NnsNextFocus = True
        Me.txt仕入先名2.NnsOnlyChar = ""
        Me.txt仕入先名2.NnsSelAll = True
        Me.txt仕入先名2.Nnsﾏｲﾅｽ = False
        Me.txt仕入先名2.Size = New System.Drawing.Size(221, 22)
        Me.txt仕入先名2.TabIndex = 48
        Me.txt仕入先名2.TabStop = False
        Me.txt仕入先名2.Tag = "39"
        '
        'txt仕入先2
        '
        Me.txt仕入先2.AcceptsReturn = True
        Me.txt仕入先2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先2.HideSelection = False
        Me.txt仕入先2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入先2.Location = New System.Drawing.Point(42, 65)
        Me.txt仕入先2.MaxLength = 6
        Me.txt仕入先2.Name = "txt仕入先2"
        Me.txt仕入先2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MODE_ALL
        Me.txt仕入先2.NnsDecimal = 0
        Me.txt仕入先2.NnsDefault = "0"
        Me.txt仕入先2.NnsErrValue = False
        Me.txt仕入先2.NnsExitCheck = True
        Me.txt仕入先2.NnsFormat = ""
        Me.txt仕入先2.NnsMaxByte = 6
        Me.txt仕入先2.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt仕入先2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_NUMBER_COM
        Me.txt仕入先2.NnsMsg = "入力は 0-999999 です。"
        Me.txt仕入先2.NnsNextFocus = True
        Me.txt仕入先2.NnsOnlyChar = ""
        Me.txt仕入先2.NnsSelAll = True
        Me.txt仕入先2.Nnsﾏｲﾅｽ = False
        Me.txt仕入先2.Size = New System.Drawing.Size(102, 22)
        Me.txt仕入先2.TabIndex = 47
        Me.txt仕入先2.Tag = "38"
        Me.txt仕入先2.Text = "0"
        Me.txt仕入先2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tab発注
        '
        Me.tab発注.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tab発注.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tab発注.Controls.Add(Me.txt部門名発注)
        Me.tab発注.Controls.Add(Me.txt商品名発注)
        Me.tab発注.Controls.Add(Me.txt前回発注日)
        Me.tab発注.Controls.Add(Me.lbl発注区分コメント)
        Me.tab発注.Controls.Add(Me.txt発注停止日)
        Me.tab発注.Controls.Add(Me.txt適正在庫)
        Me.tab発注.Controls.Add(Me.txt発注単位数)
        Me.tab発注.Controls.Add(Me.txt発注点)
        Me.tab発注.Controls.Add(Me.txt発注区分)
        Me.tab発注.Controls.Add(Me.lbl前回発注日)
        Me.tab発注.Controls.Add(Me.lbl発注停止日)
        Me.tab発注.Controls.Add(Me.lbl適正在庫)
        Me.tab発注.Controls.Add(Me.lbl発注単位数)
        Me.tab発注.Controls.Add(Me.lbl発注点)
        Me.tab発注.Controls.Add(Me.lbl発注区分)
        Me.tab発注.Controls.Add(Me.lbl部門名発注)
        Me.tab発注.Controls.Add(Me.lbl商品名発注)
        Me.tab発注.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tab発注.Location = New System.Drawing.Point(4, 26)
        Me.tab発注.Name = "tab発注"
        Me.tab発注.Padding = New System.Windows.Forms.Padding(3)
        Me.tab発注.Size = New System.Drawing.Size(1012, 412)
        Me.tab発注.TabIndex = 1
        Me.tab発注.Text = "発注"
        Me.tab発注.UseVisualStyleBackColor = True
        '
        'txt部門名発注
        '
        Me.txt部門名発注.AcceptsReturn = True
        Me.txt部門名発注.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt部門名発注.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt部門名発注.HideSelection = False
        Me.txt部門名発注.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt部門名発注.Location = New System.Drawing.Point(641, 17)
        Me.txt部門名発注.MaxLength = 40
        Me.txt部門名発注.Name = "txt部門名発注"
        Me.txt部門名発注.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MODE_ALL
        Me.txt部門名発注.NnsDecimal = 0
        Me.txt部門名発注.NnsDefault = ""
        Me.txt部門名発注.NnsErrValue = False
        Me.txt部門名発注.NnsExitCheck = True
        Me.txt部門名発注.NnsFormat = ""
        Me.txt部門名発注.NnsMaxByte = 40
        Me.txt部門名発注.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門名発注.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門名発注.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_STRING
        Me.txt部門名発注.NnsMsg = "入力は全角20文字以内です。"
        Me.txt部門名発注.NnsNextFocus = True
        Me.txt部門名発注.NnsOnlyChar = ""
        Me.txt部門名発注.NnsSelAll = True
        Me.txt部門名発注.Nnsﾏｲﾅｽ = False
        Me.txt部門名発注.Size = New System.Drawing.Size(216, 22)
        Me.txt部門名発注.TabIndex = 0
        Me.txt部門名発注.TabStop = False
        Me.txt部門名発注.Tag = "53"
        '
        'txt商品名発注
        '
        Me.txt商品名発注.AcceptsReturn = True
        Me.txt商品名発注.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt商品名発注.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品名発注.HideSelection = False
        Me.txt商品名発注.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt商品名発注.Location = New System.Drawing.Point(205, 16)
        Me.txt商品名発注.MaxLength = 40
        Me.txt商品名発注.Name = "txt商品名発注"
        Me.txt商品名発注.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MODE_ALL
        Me.txt商品名発注.NnsDecimal = 0
        Me.txt商品名発注.NnsDefault = ""
        Me.txt商品名発注.NnsErrValue = False
        Me.txt商品名発注.NnsExitCheck = True
        Me.txt商品名発注.NnsFormat = ""
        Me.txt商品名発注.NnsMaxByte = 40
        Me.txt商品名発注.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品名発注.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品名発注.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_STRING
        Me.txt商品名発注.NnsMsg = "入力は全角20文字以内です。"
        Me.txt商品名発注.NnsNextFocus = True
        Me.txt商品名発注.NnsOnlyChar = ""
        Me.txt商品名発注.NnsSelAll = True
        Me.txt商品名発注.Nnsﾏｲﾅｽ = False
        Me.txt商品名発注.Size = New System.Drawing.Size(260, 22)
        Me.txt商品名発注.TabIndex = 0
        Me.txt商品名発注.TabStop = False
        Me.txt商品名発注.Tag = "52"
        '
        'txt前回発注日
        '
        Me.txt前回発注日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt前回発注日.HideSelection = False
        Me.txt前回発注日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt前回発注日.Location = New System.Drawing.Point(234, 292)
        Me.txt前回発注日.MaxLength = 10
        Me.txt前回発注日.Name = "txt前回発注日"
        Me.txt前回発注日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MODE_ALL
        Me.txt前回発注日.NnsDecimal = 0
        Me.txt前回発注日.NnsDefault = "0"
        Me.txt前回発注日.NnsErrValue = False
        Me.txt前回発注日.NnsExitCheck = True
        Me.txt前回発注日.NnsFormat = "0000/00/00"
        Me.txt前回発注日.NnsMaxByte = 8
        Me.txt前回発注日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt前回発注日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt前回発注日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_DATE
        Me.txt前回発注日.NnsMsg = "入力は　日付 です。"
        Me.txt前回発注日.NnsNextFocus = True
        Me.txt前回発注日.NnsOnlyChar = ""
        Me.txt前回発注日.NnsSelAll = True
        Me.txt前回発注日.Nnsﾏｲﾅｽ = False
        Me.txt前回発注日.Size = New System.Drawing.Size(90, 22)
        Me.txt前回発注日.TabIndex = 52
        Me.txt前回発注日.Tag = "59"
        Me.txt前回発注日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl発注区分コメント
        '
        Me.lbl発注区分コメント.BackColor = System.Drawing.Color.Transparent
        Me.lbl発注区分コメント.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発注区分コメント.ForeColor = System.Drawing.Color.Gray
        Me.lbl発注区分コメント.Location = New System.Drawing.Point(330, 71)
        Me.lbl発注区分コメント.Name = "lbl発注区分コメント"
        Me.lbl発注区分コメント.Size = New System.Drawing.Size(159, 22)
        Me.lbl発注区分コメント.TabIndex = 81
        Me.lbl発注区分コメント.Text = "0-自動発注する　1-しない"
        Me.lbl発注区分コメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt発注停止日
        '
        Me.txt発注停止日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt発注停止日.HideSelection = False
        Me.txt発注停止日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt発注停止日.Location = New System.Drawing.Point(234, 260)
        Me.txt発注停止日.MaxLength = 10
        Me.txt発注停止日.Name = "txt発注停止日"
        Me.txt発注停止日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MODE_ALL
        Me.txt発注停止日.NnsDecimal = 0
        Me.txt発注停止日.NnsDefault = "0"
        Me.txt発注停止日.NnsErrValue = False
        Me.txt発注停止日.NnsExitCheck = True
        Me.txt発注停止日.NnsFormat = "0000/00/00"
        Me.txt発注停止日.NnsMaxByte = 8
        Me.txt発注停止日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt発注停止日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt発注停止日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_DATE
        Me.txt発注停止日.NnsMsg = "入力は　日付 です。"
        Me.txt発注停止日.NnsNextFocus = True
        Me.txt発注停止日.NnsOnlyChar = ""
        Me.txt発注停止日.NnsSelAll = True
        Me.txt発注停止日.Nnsﾏｲﾅｽ = False
        Me.txt発注停止日.Size = New System.Drawing.Size(90, 22)
        Me.txt発注停止日.TabIndex = 51
        Me.txt発注停止日.Tag = "58"
        Me.txt発注停止日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt適正在庫
        '
        Me.txt適正在庫.AcceptsReturn = True
        Me.txt適正在庫.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt適正在庫.HideSelection = False
        Me.txt適正在庫.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt適正在庫.Location = New System.Drawing.Point(234, 166)
        Me.txt適正在庫.MaxLength = 10
        Me.txt適正在庫.Name = "txt適正在庫"
        Me.txt適正在庫.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MODE_ALL
        Me.txt適正在庫.NnsDecimal = 2
        Me.txt適正在庫.NnsDefault = "0"
        Me.txt適正在庫.NnsErrValue = False
        Me.txt適正在庫.NnsExitCheck = True
        Me.txt適正在庫.NnsFormat = "###,##0.00"
        Me.txt適正在庫.NnsMaxByte = 8
        Me.txt適正在庫.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.txt適正在庫.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt適正在庫.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_NUMBER_COM
        Me.txt適正在庫.NnsMsg = "入力は 0-999999.99 です。"
        Me.txt適正在庫.NnsNextFocus = True
        Me.txt適正在庫.NnsOnlyChar = ""
        Me.txt適正在庫.NnsSelAll = True
        Me.txt適正在庫.Nnsﾏｲﾅｽ = False
        Me.txt適正在庫.Size = New System.Drawing.Size(90, 22)
        Me.txt適正在庫.TabIndex = 50
        Me.txt適正在庫.Tag = "57"
        Me.txt適正在庫.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt発注単位数
        '
        Me.txt発注単位数.AcceptsReturn = True
        Me.txt発注単位数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt発注単位数.HideSelection = False
        Me.txt発注単位数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt発注単位数.Location = New System.Drawing.Point(234, 135)
        Me.txt発注単位数.MaxLength = 10
        Me.txt発注単位数.Name = "txt発注単位数"
        Me.txt発注単位数.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MODE_ALL
        Me.txt発注単位数.NnsDecimal = 2
        Me.txt発注単位数.NnsDefault = "0"
        Me.txt発注単位数.NnsErrValue = False
        Me.txt発注単位数.NnsExitCheck = True
        Me.txt発注単位数.NnsFormat = "###,##0.00"
        Me.txt発注単位数.NnsMaxByte = 8
        Me.txt発注単位数.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.txt発注単位数.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt発注単位数.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_NUMBER_COM
        Me.txt発注単位数.NnsMsg = "入力は 0-999999.99 です。"
        Me.txt発注単位数.NnsNextFocus = True
        Me.txt発注単位数.NnsOnlyChar = ""
        Me.txt発注単位数.NnsSelAll = True
        Me.txt発注単位数.Nnsﾏｲﾅｽ = False
        Me.txt発注単位数.Size = New System.Drawing.Size(90, 22)
        Me.txt発注単位数.TabIndex = 49
        Me.txt発注単位数.Tag = "56"
        Me.txt発注単位数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt発注点
        '
        Me.txt発注点.AcceptsReturn = True
        Me.txt発注点.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt発注点.HideSelection = False
        Me.txt発注点.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt発注点.Location = New System.Drawing.Point(234, 103)
        Me.txt発注点.MaxLength = 7
        Me.txt発注点.Name = "txt発注点"
        Me.txt発注点.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MODE_ALL
        Me.txt発注点.NnsDecimal = 0
        Me.txt発注点.NnsDefault = "0"
        Me.txt発注点.NnsErrValue = False
        Me.txt発注点.NnsExitCheck = True
        Me.txt発注点.NnsFormat = "###,##0"
        Me.txt発注点.NnsMaxByte = 6
        Me.txt発注点.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt発注点.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt発注点.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_NUMBER_COM
        Me.txt発注点.NnsMsg = "入力は 0-999999 です。"
        Me.txt発注点.NnsNextFocus = True
        Me.txt発注点.NnsOnlyChar = ""
        Me.txt発注点.NnsSelAll = True
        Me.txt発注点.Nnsﾏｲﾅｽ = False
        Me.txt発注点.Size = New System.Drawing.Size(90, 22)
        Me.txt発注点.TabIndex = 48
        Me.txt発注点.Tag = "55"
        Me.txt発注点.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt発注区分
        '
        Me.txt発注区分.AcceptsReturn = True
        Me.txt発注区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt発注区分.HideSelection = False
        Me.txt発注区分.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt発注区分.Location = New System.Drawing.Point(234, 71)
        Me.txt発注区分.MaxLength = 1
        Me.txt発注区分.Name = "txt発注区分"
        Me.txt発注区分.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MODE_ALL
        Me.txt発注区分.NnsDecimal = 0
        Me.txt発注区分.NnsDefault = "0"
        Me.txt発注区分.NnsErrValue = False
        Me.txt発注区分.NnsExitCheck = True
        Me.txt発注区分.NnsFormat = ""
        Me.txt発注区分.NnsMaxByte = 1
        Me.txt発注区分.NnsMaxValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt発注区分.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt発注区分.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_NUMBER_COM
        Me.txt発注区分.NnsMsg = "入力は 0,1 です。"
        Me.txt発注区分.NnsNextFocus = True
        Me.txt発注区分.NnsOnlyChar = ""
        Me.txt発注区分.NnsSelAll = True
        Me.txt発注区分.Nnsﾏｲﾅｽ = False
        Me.txt発注区分.Size = New System.Drawing.Size(90, 22)
        Me.txt発注区分.TabIndex = 47
        Me.txt発注区分.Tag = "54"
        Me.txt発注区分.Text = "0"
        Me.txt発注区分.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl前回発注日
        '
        Me.lbl前回発注日.BackColor = System.Drawing.Color.Transparent
        Me.lbl前回発注日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前回発注日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前回発注日.Location = New System.Drawing.Point(76, 292)
        Me.lbl前回発注日.Name = "lbl前回発注日"
        Me.lbl前回発注日.Size = New System.Drawing.Size(152, 22)
        Me.lbl前回発注日.TabIndex = 63
        Me.lbl前回発注日.Text = "前回発注日:"
        Me.lbl前回発注日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl発注停止日
        '
        Me.lbl発注停止日.BackColor = System.Drawing.Color.Transparent
        Me.lbl発注停止日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl発注停止日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発注停止日.Location = New System.Drawing.Point(76, 260)
        Me.lbl発注停止日.Name = "lbl発注停止日"
        Me.lbl発注停止日.Size = New System.Drawing.Size(152, 22)
        Me.lbl発注停止日.TabIndex = 62
        Me.lbl発注停止日.Text = "発注停止日:"
        Me.lbl発注停止日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl適正在庫
        '
        Me.lbl適正在庫.BackColor = System.Drawing.Color.Transparent
        Me.lbl適正在庫.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl適正在庫.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl適正在庫.Location = New System.Drawing.Point(76, 166)
        Me.lbl適正在庫.Name = "lbl適正在庫"
        Me.lbl適正在庫.Size = New System.Drawing.Size(152, 22)
        Me.lbl適正在庫.TabIndex = 61
        Me.lbl適正在庫.Text = "適正在庫:"
        Me.lbl適正在庫.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl発注単位数
        '
        Me.lbl発注単位数.BackColor = System.Drawing.Color.Transparent
        Me.lbl発注単位数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl発注単位数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発注単位数.Location = New System.Drawing.Point(76, 135)
        Me.lbl発注単位数.Name = "lbl発注単位数"
        Me.lbl発注単位数.Size = New System.Drawing.Size(152, 22)
        Me.lbl発注単位数.TabIndex = 60
        Me.lbl発注単位数.Text = "発注単位数:"
        Me.lbl発注単位数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl発注点
        '
        Me.lbl発注点.BackColor = System.Drawing.Color.Transparent
        Me.lbl発注点.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl発注点.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発注点.Location = New System.Drawing.Point(76, 103)
        Me.lbl発注点.Name = "lbl発注点"
        Me.lbl発注点.Size = New System.Drawing.Size(152, 22)
        Me.lbl発注点.TabIndex = 59
        Me.lbl発注点.Text = "発注点:"
        Me.lbl発注点.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl発注区分
        '
        Me.lbl発注区分.BackColor = System.Drawing.Color.Transparent
        Me.lbl発注区分.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl発注区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発注区分.Location = New System.Drawing.Point(76, 71)
        Me.lbl発注区分.Name = "lbl発注区分"
        Me.lbl発注区分.Size = New System.Drawing.Size(152, 22)
        Me.lbl発注区分.TabIndex = 58
        Me.lbl発注区分.Text = "発注区分:"
        Me.lbl発注区分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl部門名発注
        '
        Me.lbl部門名発注.BackColor = System.Drawing.Color.Transparent
        Me.lbl部門名発注.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門名発注.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門名発注.Location = New System.Drawing.Point(477, 17)
        Me.lbl部門名発注.Name = "lbl部門名発注"
        Me.lbl部門名発注.Size = New System.Drawing.Size(152, 22)
        Me.lbl部門名発注.TabIndex = 56
        Me.lbl部門名発注.Text = "部門名:"
        Me.lbl部門名発注.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl商品名発注
        '
        Me.lbl商品名発注.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品名発注.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品名発注.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品名発注.Location = New System.Drawing.Point(41, 17)
        Me.lbl商品名発注.Name = "lbl商品名発注"
        Me.lbl商品名発注.Size = New System.Drawing.Size(152, 22)
        Me.lbl商品名発注.TabIndex = 0
        Me.lbl商品名発注.Text = "商品名:"
        Me.lbl商品名発注.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabセット物
        '
        Me.tabセット物.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabセット物.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabセット物.Controls.Add(Me.mrsセット物一覧)
        Me.tabセット物.Controls.Add(Me.Label3)
        Me.tabセット物.Controls.Add(Me.lbl商品売価)
        Me.tabセット物.Controls.Add(Me.lblMemo1)
        Me.tabセット物.Controls.Add(Me.lbl商品原価)
        Me.tabセット物.Controls.Add(Me.txt部門名セット物)
        Me.tabセット物.Controls.Add(Me.txt商品名セット物)
        Me.tabセット物.Controls.Add(Me.lbl部門名セット物)
        Me.tabセット物.Controls.Add(Me.lbl商品名セット物)
        Me.tabセット物.Controls.Add(Me.Frm合計)
        Me.tabセット物.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tabセット物.Location = New System.Drawing.Point(4, 26)
        Me.tabセット物.Name = "tabセット物"
        Me.tabセット物.Padding = New System.Windows.Forms.Padding(3)
        Me.tabセット物.Size = New System.Drawing.Size(1012, 412)
        Me.tabセット物.TabIndex = 2
        Me.tabセット物.Text = "セット物"
        Me.tabセット物.UseVisualStyleBackColor = True
        '
        'mrsセット物一覧
        '
        Me.mrsセット物一覧.Data = CType(resources.GetObject("mrsセット物一覧.Data"), GrapeCity.Win.ElTabelle.TemplateData)
        Me.mrsセット物一覧.Enabled = False
        Me.mrsセット物一覧.HighlightEditText = True
        Me.mrsセット物一覧.Location = New System.Drawing.Point(12, 56)
        Me.mrsセット物一覧.MaxMRows = 1
        Me.mrsセット物一覧.Name = "mrsセット物一覧"
        Me.mrsセット物一覧.RowFooters.MaxMFooters = 1
        Me.mrsセット物一覧.RowHeaders.MaxMHeaders = 1
        Me.mrsセット物一覧.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.mrsセット物一覧.SingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(9, Byte), Integer))
        Me.mrsセット物一覧.Size = New System.Drawing.Size(989, 268)
        Me.mrsセット物一覧.TabIndex = 53
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(616, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(268, 20)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "セット後の商品の原価・売価"
        '
        'lbl商品売価
        '
        Me.lbl商品売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl商品売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品売価.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl商品売価.Location = New System.Drawing.Point(752, 28)
        Me.lbl商品売価.Name = "lbl商品売価"
        Me.lbl商品売価.Size = New System.Drawing.Size(136, 20)
        Me.lbl商品売価.TabIndex = 79
        Me.lbl商品売価.Text = "0"
        Me.lbl商品売価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMemo1
        '
        Me.lblMemo1.BackColor = System.Drawing.Color.Transparent
        Me.lblMemo1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMemo1.ForeColor = System.Drawing.Color.Blue
        Me.lblMemo1.Location = New System.Drawing.Point(8, 384)
        Me.lblMemo1.Name = "lblMemo1"
        Me.lblMemo1.Size = New System.Drawing.Size(989, 24)
        Me.lblMemo1.TabIndex = 5
        Me.lblMemo1.Text = "店舗コードを入力してください　１－９９９"
        Me.lblMemo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMemo1.Visible = False
        '
        'lbl商品原価
        '
        Me.lbl商品原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl商品原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品原価.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl商品原価.Location = New System.Drawing.Point(616, 28)
        Me.lbl商品原価.Name = "lbl商品原価"
        Me.lbl商品原価.Size = New System.Drawing.Size(136, 20)
        Me.lbl商品原価.TabIndex = 78
        Me.lbl商品原価.Text = "0"
        Me.lbl商品原価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt部門名セット物
        '
        Me.txt部門名セット物.AcceptsReturn = True
        Me.txt部門名セット物.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt部門名セット物.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt部門名セット物.HideSelection = False
        Me.txt部門名セット物.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt部門名セット物.Location = New System.Drawing.Point(184, 28)
        Me.txt部門名セット物.MaxLength = 40
        Me.txt部門名セット物.Name = "txt部門名セット物"
        Me.txt部門名セット物.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MODE_ALL
        Me.txt部門名セット物.NnsDecimal = 0
        Me.txt部門名セット物.NnsDefault = ""
        Me.txt部門名セット物.NnsErrValue = False
        Me.txt部門名セット物.NnsExitCheck = True
        Me.txt部門名セット物.NnsFormat = ""
        Me.txt部門名セット物.NnsMaxByte = 40
        Me.txt部門名セット物.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門名セット物.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門名セット物.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_STRING
        Me.txt部門名セット物.NnsMsg = "入力は全角20文字以内です。"
        Me.txt部門名セット物.NnsNextFocus = True
        Me.txt部門名セット物.NnsOnlyChar = ""
        Me.txt部門名セット物.NnsSelAll = True
        Me.txt部門名セット物.Nnsﾏｲﾅｽ = False
        Me.txt部門名セット物.Size = New System.Drawing.Size(260, 22)
        Me.txt部門名セット物.TabIndex = 0
        Me.txt部門名セット物.TabStop = False
        Me.txt部門名セット物.Tag = "61"
        '
        'txt商品名セット物
        '
        Me.txt商品名セット物.AcceptsReturn = True
        Me.txt商品名セット物.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt商品名セット物.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品名セット物.HideSelection = False
        Me.txt商品名セット物.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt商品名セット物.Location = New System.Drawing.Point(184, 4)
        Me.txt商品名セット物.MaxLength = 40
        Me.txt商品名セット物.Name = "txt商品名セット物"
        Me.txt商品名セット物.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MODE_ALL
        Me.txt商品名セット物.NnsDecimal = 0
        Me.txt商品名セット物.NnsDefault = ""
        Me.txt商品名セット物.NnsErrValue = False
        Me.txt商品名セット物.NnsExitCheck = True
        Me.txt商品名セット物.NnsFormat = ""
        Me.txt商品名セット物.NnsMaxByte = 40
        Me.txt商品名セット物.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品名セット物.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品名セット物.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.MODE_STRING
        Me.txt商品名セット物.NnsMsg = "入力は全角20文字以内です。"
        Me.txt商品名セット物.NnsNextFocus = True
        Me.txt商品名セット物.NnsOnlyChar = ""
        Me.txt商品名セット物.NnsSelAll = True
        Me.txt商品名セット物.Nnsﾏｲﾅｽ = False
        Me.txt商品名セット物.Size = New System.Drawing.Size(260, 22)
        Me.txt商品名セット物.TabIndex = 0
        Me.txt商品名セット物.TabStop = False
        Me.txt商品名セット物.Tag = "60"
        '
        'lbl部門名セット物
        '
        Me.lbl部門名セット物.BackColor = System.Drawing.Color.Transparent
        Me.lbl部門名セット物.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門名セット物.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門名セット物.Location = New System.Drawing.Point(68, 29)
        Me.lbl部門名セット物.Name = "lbl部門名セット物"
        Me.lbl部門名セット物.Size = New System.Drawing.Size(112, 22)
        Me.lbl部門名セット物.TabIndex = 0
        Me.lbl部門名セット物.Text = "部門名:"
        Me.lbl部門名セット物.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl商品名セット物
        '
        Me.lbl商品名セット物.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品名セット物.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品名セット物.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品名セット物.Location = New System.Drawing.Point(68, 5)
        Me.lbl商品名セット物.Name = "lbl商品名セット物"
        Me.lbl商品名セット物.Size = New System.Drawing.Size(112, 22)
        Me.lbl商品名セット物.TabIndex = 0
        Me.lbl商品名セット物.Text = "商品名:"
        Me.lbl商品名セット物.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Frm合計
        '
        Me.Frm合計.Controls.Add(Me.lbl売価差)
        Me.Frm合計.Controls.Add(Me.lbl原価差)
        Me.Frm合計.Controls.Add(Me.Label2)
        Me.Frm合計.Controls.Add(Me.Label1)
        Me.Frm合計.Controls.Add(Me.txt売価計)
        Me.Frm合計.Controls.Add(Me.txt原価計)
        Me.Frm合計.Controls.Add(Me.lbl売価計)
        Me.Frm合計.Controls.Add(Me.lbl原価計)
        Me.Frm合計.Controls.Add(Me.lbl数量計)
        Me.Frm合計.Controls.Add(Me.txt数量計)
        Me.Frm合計.Location = New System.Drawing.Point(8, 320)
        Me.Frm合計.Name = "Frm合計"
        Me.Frm合計.Size = New System.Drawing.Size(989, 59)
        Me.Frm合計.TabIndex = 0
        Me.Frm合計.TabStop = False
        '
        'lbl売価差
        '
        Me.lbl売価差.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl売価差.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売価差.Enabled = False
        Me.lbl売価差.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売価差.ForeColor = System.Drawing.Color.Red
        Me.lbl売価差.Location = New System.Drawing.Point(744, 32)
        Me.lbl売価差.Name = "lbl売価差"
        Me.lbl売価差.Size = New System.Drawing.Size(138, 20)
        Me.lbl売価差.TabIndex = 81
        Me.lbl売価差.Text = "12345"
        Me.lbl売価差.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
    End Sub

End Class
