Imports System.Data.OracleClient
Imports MT1299
Partial Public Class frmMT1210
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

''' <summary>
''' [InitializeComponent]へ移送
''' </summary>
''' <remarks></remarks>
<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        'txt税込売単価3_2
        '
        Me.txt税込売単価3_2.NnsOnlyChar = ""
        Me.txt税込売単価3_2.NnsSelAll = True
        Me.txt税込売単価3_2.Nnsﾏｲﾅｽ = False
        Me.txt税込売単価3_2.Size = New System.Drawing.Size(86, 22)
        Me.txt税込売単価3_2.TabIndex = 131
        Me.txt税込売単価3_2.Tag = "41"
        Me.txt税込売単価3_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜売単価2_2
        '
        Me.txt税抜売単価2_2.AcceptsReturn = True
        Me.txt税抜売単価2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜売単価2_2.HideSelection = False
        Me.txt税抜売単価2_2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜売単価2_2.Location = New System.Drawing.Point(415, 165)
        Me.txt税抜売単価2_2.MaxLength = 16
        Me.txt税抜売単価2_2.Name = "txt税抜売単価2_2"
        Me.txt税抜売単価2_2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_MODE_NUMBER_ONLY
        Me.txt税抜売単価2_2.NnsDecimal = 0
        Me.txt税抜売単価2_2.NnsDefault = "0"
        Me.txt税抜売単価2_2.NnsErrValue = False
        Me.txt税抜売単価2_2.NnsExitCheck = True
        Me.txt税抜売単価2_2.NnsFormat = "#,##0"
        Me.txt税抜売単価2_2.NnsMaxByte = 9
        Me.txt税抜売単価2_2.NnsMaxValue = CType(999999999, Decimal)
        Me.txt税抜売単価2_2.NnsMinValue = CType(0, Decimal)
        Me.txt税抜売単価2_2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.USE_NUM
        Me.txt税抜売単価2_2.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜売単価2_2.NnsNextFocus = True
        Me.txt税抜売単価2_2.NnsOnlyChar = ""
        Me.txt税抜売単価2_2.NnsSelAll = True
        Me.txt税抜売単価2_2.Nnsﾏｲﾅｽ = False
        Me.txt税抜売単価2_2.Size = New System.Drawing.Size(86, 22)
        Me.txt税抜売単価2_2.TabIndex = 53
        Me.txt税抜売単価2_2.Tag = "53"
        Me.txt税抜売単価2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込売単価2_2
        '
        Me.txt税込売単価2_2.AcceptsReturn = True
        Me.txt税込売単価2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込売単価2_2.HideSelection = False
        Me.txt税込売単価2_2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込売単価2_2.Location = New System.Drawing.Point(329, 165)
        Me.txt税込売単価2_2.MaxLength = 16
        Me.txt税込売単価2_2.Name = "txt税込売単価2_2"
        Me.txt税込売単価2_2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_MODE_NUMBER_ONLY
        Me.txt税込売単価2_2.NnsDecimal = 0
        Me.txt税込売単価2_2.NnsDefault = "0"
        Me.txt税込売単価2_2.NnsErrValue = False
        Me.txt税込売単価2_2.NnsExitCheck = True
        Me.txt税込売単価2_2.NnsFormat = "#,##0"
        Me.txt税込売単価2_2.NnsMaxByte = 9
        Me.txt税込売単価2_2.NnsMaxValue = CType(999999999, Decimal)
        Me.txt税込売単価2_2.NnsMinValue = CType(0, Decimal)
        Me.txt税込売単価2_2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.USE_NUM
        Me.txt税込売単価2_2.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税込売単価2_2.NnsNextFocus = True
        Me.txt税込売単価2_2.NnsOnlyChar = ""
        Me.txt税込売単価2_2.NnsSelAll = True
        Me.txt税込売単価2_2.Nnsﾏｲﾅｽ = False
        Me.txt税込売単価2_2.Size = New System.Drawing.Size(86, 22)
        Me.txt税込売単価2_2.TabIndex = 52
        Me.txt税込売単価2_2.Tag = "52"
        Me.txt税込売単価2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl税率3_1_原価
        '
        Me.lbl税率3_1_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率3_1_原価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率3_1_原価.Location = New System.Drawing.Point(720, 300)
        Me.lbl税率3_1_原価.Name = "lbl税率3_1_原価"
        Me.lbl税率3_1_原価.Size = New System.Drawing.Size(59, 22)
        Me.lbl税率3_1_原価.TabIndex = 128
        Me.lbl税率3_1_原価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税分類名称3_1_原価
        '
        Me.lbl税分類名称3_1_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称3_1_原価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称3_1_原価.Location = New System.Drawing.Point(608, 300)
        Me.lbl税分類名称3_1_原価.Name = "lbl税分類名称3_1_原価"
        Me.lbl税分類名称3_1_原価.Size = New System.Drawing.Size(112, 22)
        Me.lbl税分類名称3_1_原価.TabIndex = 127
        '
        'lbl税率3_2_売価
        '
        Me.lbl税率3_2_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率3_2_売価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率3_2_売価.Location = New System.Drawing.Point(270, 320)
        Me.lbl税率3_2_売価.Name = "lbl税率3_2_売価"
        Me.lbl税率3_2_売価.Size = New System.Drawing.Size(59, 22)
        Me.lbl税率3_2_売価.TabIndex = 126
        Me.lbl税率3_2_売価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税分類名称3_2_売価
        '
        Me.lbl税分類名称3_2_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称3_2_売価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称3_2_売価.Location = New System.Drawing.Point(158, 320)
        Me.lbl税分類名称3_2_売価.Name = "lbl税分類名称3_2_売価"
        Me.lbl税分類名称3_2_売価.Size = New System.Drawing.Size(112, 22)
        Me.lbl税分類名称3_2_売価.TabIndex = 125
        '
        'lbl税率3_1_売価
        '
        Me.lbl税率3_1_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率3_1_売価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率3_1_売価.Location = New System.Drawing.Point(270, 300)
        Me.lbl税率3_1_売価.Name = "lbl税率3_1_売価"
        Me.lbl税率3_1_売価.Size = New System.Drawing.Size(59, 22)
        Me.lbl税率3_1_売価.TabIndex = 124
        Me.lbl税率3_1_売価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税分類名称3_1_売価
        '
        Me.lbl税分類名称3_1_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称3_1_売価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称3_1_売価.Location = New System.Drawing.Point(158, 300)
        Me.lbl税分類名称3_1_売価.Name = "lbl税分類名称3_1_売価"
        Me.lbl税分類名称3_1_売価.Size = New System.Drawing.Size(112, 22)
        Me.lbl税分類名称3_1_売価.TabIndex = 123
        '
        'txt税分類3_1_原価
        '
        Me.txt税分類3_1_原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税分類3_1_原価.Location = New System.Drawing.Point(540, 300)
        Me.txt税分類3_1_原価.Name = "txt税分類3_1_原価"
        Me.txt税分類3_1_原価.ReadOnly = True
        Me.txt税分類3_1_原価.Size = New System.Drawing.Size(68, 22)
        Me.txt税分類3_1_原価.TabIndex = 122
        Me.txt税分類3_1_原価.TabStop = False
        Me.txt税分類3_1_原価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税分類3_2_売価
        '
        Me.txt税分類3_2_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税分類3_2_売価.Location = New System.Drawing.Point(90, 320)
        Me.txt税分類3_2_売価.Name = "txt税分類3_2_売価"
        Me.txt税分類3_2_売価.ReadOnly = True
        Me.txt税分類3_2_売価.Size = New System.Drawing.Size(68, 22)
        Me.txt税分類3_2_売価.TabIndex = 120
        Me.txt税分類3_2_売価.TabStop = False
        Me.txt税分類3_2_売価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税分類3_1_売価
        '
        Me.txt税分類3_1_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税分類3_1_売価.Location = New System.Drawing.Point(90, 300)
        Me.txt税分類3_1_売価.Name = "txt税分類3_1_売価"
        Me.txt税分類3_1_売価.ReadOnly = True
        Me.txt税分類3_1_売価.Size = New System.Drawing.Size(68, 22)
        Me.txt税分類3_1_売価.TabIndex = 121
        Me.txt税分類3_1_売価.TabStop = False
        Me.txt税分類3_1_売価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl税率2_1_原価
        '
        Me.lbl税率2_1_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率2_1_原価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率2_1_原価.Location = New System.Drawing.Point(720, 145)
        Me.lbl税率2_1_原価.Name = "lbl税率2_1_原価"
        Me.lbl税率2_1_原価.Size = New System.Drawing.Size(59, 22)
        Me.lbl税率2_1_原価.TabIndex = 119
        Me.lbl税率2_1_原価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税分類名称2_1_原価
        '
        Me.lbl税分類名称2_1_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称2_1_原価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称2_1_原価.Location = New System.Drawing.Point(608, 145)
        Me.lbl税分類名称2_1_原価.Name = "lbl税分類名称2_1_原価"
        Me.lbl税分類名称2_1_原価.Size = New System.Drawing.Size(112, 22)
        Me.lbl税分類名称2_1_原価.TabIndex = 118
        '
        'lbl税率2_2_売価
        '
        Me.lbl税率2_2_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率2_2_売価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率2_2_売価.Location = New System.Drawing.Point(270, 165)
        Me.lbl税率2_2_売価.Name = "lbl税率2_2_売価"
        Me.lbl税率2_2_売価.Size = New System.Drawing.Size(59, 22)
        Me.lbl税率2_2_売価.TabIndex = 117
        Me.lbl税率2_2_売価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税分類名称2_2_売価
        '
        Me.lbl税分類名称2_2_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称2_2_売価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称2_2_売価.Location = New System.Drawing.Point(158, 165)
        Me.lbl税分類名称2_2_売価.Name = "lbl税分類名称2_2_売価"
        Me.lbl税分類名称2_2_売価.Size = New System.Drawing.Size(112, 22)
        Me.lbl税分類名称2_2_売価.TabIndex = 116
        '
        'lbl税率2_1_売価
        '
        Me.lbl税率2_1_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率2_1_売価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率2_1_売価.Location = New System.Drawing.Point(270, 145)
        Me.lbl税率2_1_売価.Name = "lbl税率2_1_売価"
        Me.lbl税率2_1_売価.Size = New System.Drawing.Size(59, 22)
        Me.lbl税率2_1_売価.TabIndex = 115
        Me.lbl税率2_1_売価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税分類名称2_1_売価
        '
        Me.lbl税分類名称2_1_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称2_1_売価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称2_1_売価.Location = New System.Drawing.Point(158, 145)
        Me.lbl税分類名称2_1_売価.Name = "lbl税分類名称2_1_売価"
        Me.lbl税分類名称2_1_売価.Size = New System.Drawing.Size(112, 22)
        Me.lbl税分類名称2_1_売価.TabIndex = 114
        '
        'txt税分類2_1_原価
        '
        Me.txt税分類2_1_原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税分類2_1_原価.Location = New System.Drawing.Point(540, 145)
        Me.txt税分類2_1_原価.Name = "txt税分類2_1_原価"
        Me.txt税分類2_1_原価.ReadOnly = True
        Me.txt税分類2_1_原価.Size = New System.Drawing.Size(68, 22)
        Me.txt税分類2_1_原価.TabIndex = 113
        Me.txt税分類2_1_原価.TabStop = False
        Me.txt税分類2_1_原価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税分類2_2_売価
        '
        Me.txt税分類2_2_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税分類2_2_売価.Location = New System.Drawing.Point(90, 165)
        Me.txt税分類2_2_売価.Name = "txt税分類2_2_売価"
        Me.txt税分類2_2_売価.ReadOnly = True
        Me.txt税分類2_2_売価.Size = New System.Drawing.Size(68, 22)
        Me.txt税分類2_2_売価.TabIndex = 111
        Me.txt税分類2_2_売価.TabStop = False
        Me.txt税分類2_2_売価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税分類2_1_売価
        '
        Me.txt税分類2_1_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税分類2_1_売価.Location = New System.Drawing.Point(90, 145)
        Me.txt税分類2_1_売価.Name = "txt税分類2_1_売価"
        Me.txt税分類2_1_売価.ReadOnly = True
        Me.txt税分類2_1_売価.Size = New System.Drawing.Size(68, 22)
        Me.txt税分類2_1_売価.TabIndex = 112
        Me.txt税分類2_1_売価.TabStop = False
        Me.txt税分類2_1_売価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl税抜原単価3
        '
        Me.lbl税抜原単価3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税抜原単価3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税抜原単価3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税抜原単価3.Location = New System.Drawing.Point(865, 249)
        Me.lbl税抜原単価3.Name = "lbl税抜原単価3"
        Me.lbl税抜原単価3.Size = New System.Drawing.Size(89, 50)
        Me.lbl税抜原単価3.TabIndex = 76
        Me.lbl税抜原単価3.Text = "  原単価　（税抜）"
        Me.lbl税抜原単価3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税抜売単価3
        '
        Me.lbl税抜売単価3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税抜売単価3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税抜売単価3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税抜売単価3.Location = New System.Drawing.Point(415, 249)
        Me.lbl税抜売単価3.Name = "lbl税抜売単価3"
        Me.lbl税抜売単価3.Size = New System.Drawing.Size(89, 50)
        Me.lbl税抜売単価3.TabIndex = 75
        Me.lbl税抜売単価3.Text = "  売単価　（税抜）"
        Me.lbl税抜売単価3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税込原単価3
        '
        Me.lbl税込原単価3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税込原単価3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税込原単価3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税込原単価3.Location = New System.Drawing.Point(779, 249)
        Me.lbl税込原単価3.Name = "lbl税込原単価3"
        Me.lbl税込原単価3.Size = New System.Drawing.Size(89, 50)
        Me.lbl税込原単価3.TabIndex = 78
        Me.lbl税込原単価3.Text = "  原単価　（税込）"
        Me.lbl税込原単価3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税込売単価3
        '
        Me.lbl税込売単価3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税込売単価3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税込売単価3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税込売単価3.Location = New System.Drawing.Point(328, 249)
        Me.lbl税込売単価3.Name = "lbl税込売単価3"
        Me.lbl税込売単価3.Size = New System.Drawing.Size(89, 50)
        Me.lbl税込売単価3.TabIndex = 77
        Me.lbl税込売単価3.Text = "  売単価　（税込）"
        Me.lbl税込売単価3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税率3_原価
        '
        Me.lbl税率3_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率3_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税率3_原価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率3_原価.Location = New System.Drawing.Point(720, 249)
        Me.lbl税率3_原価.Name = "lbl税率3_原価"
        Me.lbl税率3_原価.Size = New System.Drawing.Size(59, 50)
        Me.lbl税率3_原価.TabIndex = 74
        Me.lbl税率3_原価.Text = "税率"
        Me.lbl税率3_原価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税率3_売価
        '
        Me.lbl税率3_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率3_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税率3_売価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率3_売価.Location = New System.Drawing.Point(270, 249)
        Me.lbl税率3_売価.Name = "lbl税率3_売価"
        Me.lbl税率3_売価.Size = New System.Drawing.Size(59, 50)
        Me.lbl税率3_売価.TabIndex = 73
        Me.lbl税率3_売価.Text = "税率"
        Me.lbl税率3_売価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類名称3_原価
        '
        Me.lbl税分類名称3_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称3_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類名称3_原価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称3_原価.Location = New System.Drawing.Point(608, 249)
        Me.lbl税分類名称3_原価.Name = "lbl税分類名称3_原価"
        Me.lbl税分類名称3_原価.Size = New System.Drawing.Size(112, 50)
        Me.lbl税分類名称3_原価.TabIndex = 70
        Me.lbl税分類名称3_原価.Text = "税分類名称"
        Me.lbl税分類名称3_原価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類名称3_売価
        '
        Me.lbl税分類名称3_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称3_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類名称3_売価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称3_売価.Location = New System.Drawing.Point(158, 249)
        Me.lbl税分類名称3_売価.Name = "lbl税分類名称3_売価"
        Me.lbl税分類名称3_売価.Size = New System.Drawing.Size(112, 50)
        Me.lbl税分類名称3_売価.TabIndex = 69
        Me.lbl税分類名称3_売価.Text = "税分類名称"
        Me.lbl税分類名称3_売価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類3_原価
        '
        Me.lbl税分類3_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類3_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類3_原価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類3_原価.Location = New System.Drawing.Point(540, 249)
        Me.lbl税分類3_原価.Name = "lbl税分類3_原価"
        Me.lbl税分類3_原価.Size = New System.Drawing.Size(68, 50)
        Me.lbl税分類3_原価.TabIndex = 72
        Me.lbl税分類3_原価.Text = "  税分類     コ ード "
        Me.lbl税分類3_原価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類3_売価
        '
        Me.lbl税分類3_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類3_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類3_売価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類3_売価.Location = New System.Drawing.Point(90, 249)
        Me.lbl税分類3_売価.Name = "lbl税分類3_売価"
        Me.lbl税分類3_売価.Size = New System.Drawing.Size(68, 50)
        Me.lbl税分類3_売価.TabIndex = 71
        Me.lbl税分類3_売価.Text = "  税分類     コ ード "
        Me.lbl税分類3_売価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl仕入単品CD3
        '
        Me.lbl仕入単品CD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl仕入単品CD3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入単品CD3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入単品CD3.Location = New System.Drawing.Point(328, 200)
        Me.lbl仕入単品CD3.Name = "lbl仕入単品CD3"
        Me.lbl仕入単品CD3.Size = New System.Drawing.Size(116, 22)
        Me.lbl仕入単品CD3.TabIndex = 68
        Me.lbl仕入単品CD3.Text = "仕入単品ｺｰﾄﾞ"
        Me.lbl仕入単品CD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl仕入先名3
        '
        Me.lbl仕入先名3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl仕入先名3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入先名3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入先名3.Location = New System.Drawing.Point(146, 200)
        Me.lbl仕入先名3.Name = "lbl仕入先名3"
        Me.lbl仕入先名3.Size = New System.Drawing.Size(221, 22)
        Me.lbl仕入先名3.TabIndex = 67
        Me.lbl仕入先名3.Text = "仕入先名称"
        Me.lbl仕入先名3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl仕入先3
        '
        Me.lbl仕入先3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl仕入先3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入先3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入先3.Location = New System.Drawing.Point(42, 200)
        Me.lbl仕入先3.Name = "lbl仕入先3"
        Me.lbl仕入先3.Size = New System.Drawing.Size(102, 22)
        Me.lbl仕入先3.TabIndex = 66
        Me.lbl仕入先3.Text = "仕入先3*"
        Me.lbl仕入先3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税抜原単価2
        '
        Me.lbl税抜原単価2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税抜原単価2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税抜原単価2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税抜原単価2.Location = New System.Drawing.Point(865, 94)
        Me.lbl税抜原単価2.Name = "lbl税抜原単価2"
        Me.lbl税抜原単価2.Size = New System.Drawing.Size(89, 50)
        Me.lbl税抜原単価2.TabIndex = 65
        Me.lbl税抜原単価2.Text = "  原単価　（税抜）"
        Me.lbl税抜原単価2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税抜売単価2
        '
        Me.lbl税抜売単価2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税抜売単価2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税抜売単価2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税抜売単価2.Location = New System.Drawing.Point(415, 94)
        Me.lbl税抜売単価2.Name = "lbl税抜売単価2"
        Me.lbl税抜売単価2.Size = New System.Drawing.Size(89, 50)
        Me.lbl税抜売単価2.TabIndex = 65
        Me.lbl税抜売単価2.Text = "  売単価　（税抜）"
        Me.lbl税抜売単価2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税込原単価2
        '
        Me.lbl税込原単価2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税込原単価2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税込原単価2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税込原単価2.Location = New System.Drawing.Point(779, 94)
        Me.lbl税込原単価2.Name = "lbl税込原単価2"
        Me.lbl税込原単価2.Size = New System.Drawing.Size(89, 50)
        Me.lbl税込原単価2.TabIndex = 65
        Me.lbl税込原単価2.Text = "  原単価　（税込）"
        Me.lbl税込原単価2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税込売単価2
        '
        Me.lbl税込売単価2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税込売単価2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税込売単価2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税込売単価2.Location = New System.Drawing.Point(328, 94)
        Me.lbl税込売単価2.Name = "lbl税込売単価2"
        Me.lbl税込売単価2.Size = New System.Drawing.Size(89, 50)
        Me.lbl税込売単価2.TabIndex = 65
        Me.lbl税込売単価2.Text = "  売単価　（税込）"
        Me.lbl税込売単価2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税率2_原価
        '
        Me.lbl税率2_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率2_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税率2_原価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率2_原価.Location = New System.Drawing.Point(720, 94)
        Me.lbl税率2_原価.Name = "lbl税率2_原価"
        Me.lbl税率2_原価.Size = New System.Drawing.Size(59, 50)
        Me.lbl税率2_原価.TabIndex = 64
        Me.lbl税率2_原価.Text = "税率"
        Me.lbl税率2_原価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税率2_売価
        '
        Me.lbl税率2_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率2_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税率2_売価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率2_売価.Location = New System.Drawing.Point(270, 94)
        Me.lbl税率2_売価.Name = "lbl税率2_売価"
        Me.lbl税率2_売価.Size = New System.Drawing.Size(59, 50)
        Me.lbl税率2_売価.TabIndex = 64
        Me.lbl税率2_売価.Text = "税率"
        Me.lbl税率2_売価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl仕入単品CD2
        '
        Me.lbl仕入単品CD2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl仕入単品CD2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入単品CD2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入単品CD2.Location = New System.Drawing.Point(328, 45)
        Me.lbl仕入単品CD2.Name = "lbl仕入単品CD2"
        Me.lbl仕入単品CD2.Size = New System.Drawing.Size(116, 22)
        Me.lbl仕入単品CD2.TabIndex = 63
        Me.lbl仕入単品CD2.Text = "仕入単品ｺｰﾄﾞ"
        Me.lbl仕入単品CD2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl仕入先名2
        '
        Me.lbl仕入先名2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl仕入先名2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入先名2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入先名2.Location = New System.Drawing.Point(146, 45)
        Me.lbl仕入先名2.Name = "lbl仕入先名2"
        Me.lbl仕入先名2.Size = New System.Drawing.Size(221, 22)
        Me.lbl仕入先名2.TabIndex = 62
        Me.lbl仕入先名2.Text = "仕入先名称"
        Me.lbl仕入先名2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類名称2_原価
        '
        Me.lbl税分類名称2_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称2_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類名称2_原価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称2_原価.Location = New System.Drawing.Point(608, 94)
        Me.lbl税分類名称2_原価.Name = "lbl税分類名称2_原価"
        Me.lbl税分類名称2_原価.Size = New System.Drawing.Size(112, 50)
        Me.lbl税分類名称2_原価.TabIndex = 61
        Me.lbl税分類名称2_原価.Text = "税分類名称"
        Me.lbl税分類名称2_原価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類名称2_売価
        '
        Me.lbl税分類名称2_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称2_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類名称2_売価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称2_売価.Location = New System.Drawing.Point(158, 94)
        Me.lbl税分類名称2_売価.Name = "lbl税分類名称2_売価"
        Me.lbl税分類名称2_売価.Size = New System.Drawing.Size(112, 50)
        Me.lbl税分類名称2_売価.TabIndex = 61
        Me.lbl税分類名称2_売価.Text = "税分類名称"
        Me.lbl税分類名称2_売価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類2_原価
        '
        Me.lbl税分類2_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類2_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類2_原価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類2_原価.Location = New System.Drawing.Point(540, 94)
        Me.lbl税分類2_原価.Name = "lbl税分類2_原価"
        Me.lbl税分類2_原価.Size = New System.Drawing.Size(68, 50)
        Me.lbl税分類2_原価.TabIndex = 61
        Me.lbl税分類2_原価.Text = "  税分類     コ ード "
        Me.lbl税分類2_原価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類2_売価
        '
        Me.lbl税分類2_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類2_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類2_売価.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類2_売価.Location = New System.Drawing.Point(90, 94)
        Me.lbl税分類2_売価.Name = "lbl税分類2_売価"
        Me.lbl税分類2_売価.Size = New System.Drawing.Size(68, 50)
        Me.lbl税分類2_売価.TabIndex = 61
        Me.lbl税分類2_売価.Text = "  税分類     コ ード "
        Me.lbl税分類2_売価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl仕入先2
        '
        Me.lbl仕入先2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl仕入先2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入先2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入先2.Location = New System.Drawing.Point(42, 45)
        Me.lbl仕入先2.Name = "lbl仕入先2"
        Me.lbl仕入先2.Size = New System.Drawing.Size(102, 22)
        Me.lbl仕入先2.TabIndex = 61
        Me.lbl仕入先2.Text = "仕入先2*"
        Me.lbl仕入先2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt税抜原単価3
        '
        Me.txt税抜原単価3.AcceptsReturn = True
        Me.txt税抜原単価3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜原単価3.HideSelection = False
        Me.txt税抜原単価3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜原単価3.Location = New System.Drawing.Point(865, 300)
        Me.txt税抜原単価3.MaxLength = 16
        Me.txt税抜原単価3.Name = "txt税抜原単価3"
        Me.txt税抜原単価3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_MODE_NUMBER_ONLY
        Me.txt税抜原単価3.NnsDecimal = 2
        Me.txt税抜原単価3.NnsDefault = "0"
        Me.txt税抜原単価3.NnsErrValue = False
        Me.txt税抜原単価3.NnsExitCheck = True
        Me.txt税抜原単価3.NnsFormat = "#,##0.00"
        Me.txt税抜原単価3.NnsMaxByte = 11
        Me.txt税抜原単価3.NnsMaxValue = CType(999999999.99D, Decimal)
        Me.txt税抜原単価3.NnsMinValue = CType(0, Decimal)
        Me.txt税抜原単価3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.USE_NUM
        Me.txt税抜原単価3.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税抜原単価3.NnsNextFocus = True
        Me.txt税抜原単価3.NnsOnlyChar = ""
        Me.txt税抜原単価3.NnsSelAll = True
        Me.txt税抜原単価3.Nnsﾏｲﾅｽ = False
        Me.txt税抜原単価3.Size = New System.Drawing.Size(86, 22)
        Me.txt税抜原単価3.TabIndex = 60
        Me.txt税抜原単価3.Tag = "51"
        Me.txt税抜原単価3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜原単価2
        '
        Me.txt税抜原単価2.AcceptsReturn = True
        Me.txt税抜原単価2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜原単価2.HideSelection = False
        Me.txt税抜原単価2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜原単価2.Location = New System.Drawing.Point(865, 145)
        Me.txt税抜原単価2.MaxLength = 16
        Me.txt税抜原単価2.Name = "txt税抜原単価2"
        Me.txt税抜原単価2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_MODE_NUMBER_ONLY
        Me.txt税抜原単価2.NnsDecimal = 2
        Me.txt税抜原単価2.NnsDefault = "0"
        Me.txt税抜原単価2.NnsErrValue = False
        Me.txt税抜原単価2.NnsExitCheck = True
        Me.txt税抜原単価2.NnsFormat = "#,##0.00"
        Me.txt税抜原単価2.NnsMaxByte = 11
        Me.txt税抜原単価2.NnsMaxValue = CType(999999999.99D, Decimal)
        Me.txt税抜原単価2.NnsMinValue = CType(0, Decimal)
        Me.txt税抜原単価2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.USE_NUM
        Me.txt税抜原単価2.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税抜原単価2.NnsNextFocus = True
        Me.txt税抜原単価2.NnsOnlyChar = ""
        Me.txt税抜原単価2.NnsSelAll = True
        Me.txt税抜原単価2.Nnsﾏｲﾅｽ = False
        Me.txt税抜原単価2.Size = New System.Drawing.Size(86, 22)
        Me.txt税抜原単価2.TabIndex = 53
        Me.txt税抜原単価2.Tag = "44"
        Me.txt税抜原単価2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込原単価3
        '
        Me.txt税込原単価3.AcceptsReturn = True
        Me.txt税込原単価3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込原単価3.HideSelection = False
        Me.txt税込原単価3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込原単価3.Location = New System.Drawing.Point(779, 300)
        Me.txt税込原単価3.MaxLength = 16
        Me.txt税込原単価3.Name = "txt税込原単価3"
        Me.txt税込原単価3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_MODE_NUMBER_ONLY
        Me.txt税込原単価3.NnsDecimal = 2
        Me.txt税込原単価3.NnsDefault = "0"
        Me.txt税込原単価3.NnsErrValue = False
        Me.txt税込原単価3.NnsExitCheck = True
        Me.txt税込原単価3.NnsFormat = "#,##0.00"
        Me.txt税込原単価3.NnsMaxByte = 11
        Me.txt税込原単価3.NnsMaxValue = CType(999999999.99D, Decimal)
        Me.txt税込原単価3.NnsMinValue = CType(0, Decimal)
        Me.txt税込原単価3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.USE_NUM
        Me.txt税込原単価3.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税込原単価3.NnsNextFocus = True
        Me.txt税込原単価3.NnsOnlyChar = ""
        Me.txt税込原単価3.NnsSelAll = True
        Me.txt税込原単価3.Nnsﾏｲﾅｽ = False
        Me.txt税込原単価3.Size = New System.Drawing.Size(86, 22)
        Me.txt税込原単価3.TabIndex = 59
        Me.txt税込原単価3.Tag = "50"
        Me.txt税込原単価3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込原単価2
        '
        Me.txt税込原単価2.AcceptsReturn = True
        Me.txt税込原単価2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込原単価2.HideSelection = False
        Me.txt税込原単価2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込原単価2.Location = New System.Drawing.Point(779, 145)
        Me.txt税込原単価2.MaxLength = 16
        Me.txt税込原単価2.Name = "txt税込原単価2"
        Me.txt税込原単価2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_MODE_NUMBER_ONLY
        Me.txt税込原単価2.NnsDecimal = 2
        Me.txt税込原単価2.NnsDefault = "0"
        Me.txt税込原単価2.NnsErrValue = False
        Me.txt税込原単価2.NnsExitCheck = True
        Me.txt税込原単価2.NnsFormat = "#,##0.00"
        Me.txt税込原単価2.NnsMaxByte = 11
        Me.txt税込原単価2.NnsMaxValue = CType(999999999.99D, Decimal)
        Me.txt税込原単価2.NnsMinValue = CType(0, Decimal)
        Me.txt税込原単価2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.USE_NUM
        Me.txt税込原単価2.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税込原単価2.NnsNextFocus = True
        Me.txt税込原単価2.NnsOnlyChar = ""
        Me.txt税込原単価2.NnsSelAll = True
        Me.txt税込原単価2.Nnsﾏｲﾅｽ = False
        Me.txt税込原単価2.Size = New System.Drawing.Size(86, 22)
        Me.txt税込原単価2.TabIndex = 52
        Me.txt税込原単価2.Tag = "43"
        Me.txt税込原単価2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜売単価3
        '
        Me.txt税抜売単価3.AcceptsReturn = True
        Me.txt税抜売単価3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜売単価3.HideSelection = False
        Me.txt税抜売単価3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜売単価3.Location = New System.Drawing.Point(415, 300)
        Me.txt税抜売単価3.MaxLength = 16
        Me.txt税抜売単価3.Name = "txt税抜売単価3"
        Me.txt税抜売単価3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_MODE_NUMBER_ONLY
        Me.txt税抜売単価3.NnsDecimal = 0
        Me.txt税抜売単価3.NnsDefault = "0"
        Me.txt税抜売単価3.NnsErrValue = False
        Me.txt税抜売単価3.NnsExitCheck = True
        Me.txt税抜売単価3.NnsFormat = "#,##0"
        Me.txt税抜売単価3.NnsMaxByte = 9
        Me.txt税抜売単価3.NnsMaxValue = CType(999999999, Decimal)
        Me.txt税抜売単価3.NnsMinValue = CType(0, Decimal)
        Me.txt税抜売単価3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.USE_NUM
        Me.txt税抜売単価3.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜売単価3.NnsNextFocus = True
        Me.txt税抜売単価3.NnsOnlyChar = ""
        Me.txt税抜売単価3.NnsSelAll = True
        Me.txt税抜売単価3.Nnsﾏｲﾅｽ = False
        Me.txt税抜売単価3.Size = New System.Drawing.Size(86, 22)
        Me.txt税抜売単価3.TabIndex = 58
        Me.txt税抜売単価3.Tag = "49"
        Me.txt税抜売単価3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜売単価2
        '
        Me.txt税抜売単価2.AcceptsReturn = True
        Me.txt税抜売単価2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜売単価2.HideSelection = False
        Me.txt税抜売単価2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜売単価2.Location = New System.Drawing.Point(415, 145)
        Me.txt税抜売単価2.MaxLength = 16
        Me.txt税抜売単価2.Name = "txt税抜売単価2"
        Me.txt税抜売単価2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_MODE_NUMBER_ONLY
        Me.txt税抜売単価2.NnsDecimal = 0
        Me.txt税抜売単価2.NnsDefault = "0"
        Me.txt税抜売単価2.NnsErrValue = False
        Me.txt税抜売単価2.NnsExitCheck = True
        Me.txt税抜売単価2.NnsFormat = "#,##0"
        Me.txt税抜売単価2.NnsMaxByte = 9
        Me.txt税抜売単価2.NnsMaxValue = CType(999999999, Decimal)
        Me.txt税抜売単価2.NnsMinValue = CType(0, Decimal)
        Me.txt税抜売単価2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.USE_NUM
        Me.txt税抜売単価2.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜売単価2.NnsNextFocus = True
        Me.txt税抜売単価2.NnsOnlyChar = ""
        Me.txt税抜売単価2.NnsSelAll = True
        Me.txt税抜売単価2.Nnsﾏｲﾅｽ = False
        Me.txt税抜売単価2.Size = New System.Drawing.Size(86, 22)
        Me.txt税抜売単価2.TabIndex = 51
        Me.txt税抜売単価2.Tag = "42"
        Me.txt税抜売単価2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込売単価3
        '
        Me.txt税込売単価3.AcceptsReturn = True
        Me.txt税込売単価3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込売単価3.HideSelection = False
        Me.txt税込売単価3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込売単価3.Location = New System.Drawing.Point(328, 300)
        Me.txt税込売単価3.MaxLength = 16
        Me.txt税込売単価3.Name = "txt税込売単価3"
        Me.txt税込売単価3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_MODE_NUMBER_ONLY
        Me.txt税込売単価3.NnsDecimal = 0
        Me.txt税込売単価3.NnsDefault = "0"
        Me.txt税込売単価3.NnsErrValue = False
        Me.txt税込売単価3.NnsExitCheck = True
        Me.txt税込売単価3.NnsFormat = "#,##0"
        Me.txt税込売単価3.NnsMaxByte = 9
        Me.txt税込売単価3.NnsMaxValue = CType(999999999, Decimal)
        Me.txt税込売単価3.NnsMinValue = CType(0, Decimal)
        Me.txt税込売単価3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.USE_NUM
        Me.txt税込売単価3.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税込売単価3.NnsNextFocus = True
        Me.txt税込売単価3.NnsOnlyChar = ""
        Me.txt税込売単価3.NnsSelAll = True
        Me.txt税込売単価3.Nnsﾏｲﾅｽ = False
        Me.txt税込売単価3.Size = New System.Drawing.Size(86, 22)
        Me.txt税込売単価3.TabIndex = 57
        Me.txt税込売単価3.Tag = "48"
        Me.txt税込売単価3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込売単価2
        '
        Me.txt税込売単価2.AcceptsReturn = True
        Me.txt税込売単価2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込売単価2.HideSelection = False
        Me.txt税込売単価2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込売単価2.Location = New System.Drawing.Point(329, 145)
        Me.txt税込売単価2.MaxLength = 16
        Me.txt税込売単価2.Name = "txt税込売単価2"
        Me.txt税込売単価2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_MODE_NUMBER_ONLY
        Me.txt税込売単価2.NnsDecimal = 0
        Me.txt税込売単価2.NnsDefault = "0"
        Me.txt税込売単価2.NnsErrValue = False
        Me.txt税込売単価2.NnsExitCheck = True
        Me.txt税込売単価2.NnsFormat = "#,##0"
        Me.txt税込売単価2.NnsMaxByte = 9

    End Sub

#End Region

End Class
