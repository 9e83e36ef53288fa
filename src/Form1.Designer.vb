<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.ButtonF1 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBoxSENSCD = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.ButtonF2 = New System.Windows.Forms.Button()
        Me.ButtonF3 = New System.Windows.Forms.Button()
        Me.ButtonF4 = New System.Windows.Forms.Button()
        Me.ButtonF5 = New System.Windows.Forms.Button()
        Me.ButtonF6 = New System.Windows.Forms.Button()
        Me.ButtonF7 = New System.Windows.Forms.Button()
        Me.ButtonF8 = New System.Windows.Forms.Button()
        Me.ButtonF91 = New System.Windows.Forms.Button()
        Me.ButtonF92 = New System.Windows.Forms.Button()
        Me.ButtonF93 = New System.Windows.Forms.Button()
        Me.ButtonF101 = New System.Windows.Forms.Button()
        Me.ButtonF102 = New System.Windows.Forms.Button()
        Me.ButtonF103 = New System.Windows.Forms.Button()
        Me.ButtonF111 = New System.Windows.Forms.Button()
        Me.ButtonF112 = New System.Windows.Forms.Button()
        Me.ButtonF113 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxDISEXCD = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxANACD = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxSYMNAME = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxBunruiNo = New System.Windows.Forms.TextBox()
        Me.ButtonF191 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBoxCmpWay = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxCmpGrd = New System.Windows.Forms.TextBox()
        Me.TextBoxANANAME = New System.Windows.Forms.TextBox()
        Me.ButtonF13 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ButtonF14 = New System.Windows.Forms.Button()
        Me.TextBoxANAHQ = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBoxSYMCLAS = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxATRNAME = New System.Windows.Forms.TextBox()
        Me.ButtonF15 = New System.Windows.Forms.Button()
        Me.TextBoxATRCD = New System.Windows.Forms.TextBox()
        Me.ButtonF16 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxDISNAME = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ButtonF17 = New System.Windows.Forms.Button()
        Me.ButtonF18 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuMain = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMainExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(803, 465)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(47, 29)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "終了"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(182, 81)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(102, 19)
        Me.TextBox1.TabIndex = 4
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(337, 33)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(509, 19)
        Me.TextBox2.TabIndex = 39
        '
        'ButtonF1
        '
        Me.ButtonF1.Location = New System.Drawing.Point(297, 81)
        Me.ButtonF1.Name = "ButtonF1"
        Me.ButtonF1.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF1.TabIndex = 10
        Me.ButtonF1.Text = "F1"
        Me.ButtonF1.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(182, 106)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(102, 19)
        Me.TextBox3.TabIndex = 5
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(182, 391)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(489, 19)
        Me.TextBox4.TabIndex = 28
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(182, 131)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(102, 19)
        Me.TextBox5.TabIndex = 6
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(182, 416)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(489, 19)
        Me.TextBox6.TabIndex = 29
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(182, 156)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(102, 19)
        Me.TextBox7.TabIndex = 7
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(182, 441)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(489, 19)
        Me.TextBox8.TabIndex = 30
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(182, 181)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(102, 19)
        Me.TextBox9.TabIndex = 8
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(182, 466)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(489, 19)
        Me.TextBox10.TabIndex = 31
        '
        'TextBoxSENSCD
        '
        Me.TextBoxSENSCD.Location = New System.Drawing.Point(182, 226)
        Me.TextBoxSENSCD.Name = "TextBoxSENSCD"
        Me.TextBoxSENSCD.Size = New System.Drawing.Size(102, 19)
        Me.TextBoxSENSCD.TabIndex = 9
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(182, 491)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(489, 19)
        Me.TextBox12.TabIndex = 32
        '
        'ButtonF2
        '
        Me.ButtonF2.Location = New System.Drawing.Point(122, 258)
        Me.ButtonF2.Name = "ButtonF2"
        Me.ButtonF2.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF2.TabIndex = 2
        Me.ButtonF2.Text = "F2"
        Me.ButtonF2.UseVisualStyleBackColor = True
        '
        'ButtonF3
        '
        Me.ButtonF3.Location = New System.Drawing.Point(337, 285)
        Me.ButtonF3.Name = "ButtonF3"
        Me.ButtonF3.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF3.TabIndex = 3
        Me.ButtonF3.Text = "F3"
        Me.ButtonF3.UseVisualStyleBackColor = True
        '
        'ButtonF4
        '
        Me.ButtonF4.Location = New System.Drawing.Point(575, 79)
        Me.ButtonF4.Name = "ButtonF4"
        Me.ButtonF4.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF4.TabIndex = 19
        Me.ButtonF4.Text = "F4"
        Me.ButtonF4.UseVisualStyleBackColor = True
        '
        'ButtonF5
        '
        Me.ButtonF5.Location = New System.Drawing.Point(297, 126)
        Me.ButtonF5.Name = "ButtonF5"
        Me.ButtonF5.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF5.TabIndex = 11
        Me.ButtonF5.Text = "F5"
        Me.ButtonF5.UseVisualStyleBackColor = True
        '
        'ButtonF6
        '
        Me.ButtonF6.Location = New System.Drawing.Point(399, 81)
        Me.ButtonF6.Name = "ButtonF6"
        Me.ButtonF6.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF6.TabIndex = 16
        Me.ButtonF6.Text = "F6"
        Me.ButtonF6.UseVisualStyleBackColor = True
        '
        'ButtonF7
        '
        Me.ButtonF7.Location = New System.Drawing.Point(399, 126)
        Me.ButtonF7.Name = "ButtonF7"
        Me.ButtonF7.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF7.TabIndex = 17
        Me.ButtonF7.Text = "F7"
        Me.ButtonF7.UseVisualStyleBackColor = True
        '
        'ButtonF8
        '
        Me.ButtonF8.Location = New System.Drawing.Point(297, 210)
        Me.ButtonF8.Name = "ButtonF8"
        Me.ButtonF8.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF8.TabIndex = 12
        Me.ButtonF8.Text = "F8"
        Me.ButtonF8.UseVisualStyleBackColor = True
        '
        'ButtonF91
        '
        Me.ButtonF91.Location = New System.Drawing.Point(348, 81)
        Me.ButtonF91.Name = "ButtonF91"
        Me.ButtonF91.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF91.TabIndex = 13
        Me.ButtonF91.Text = "F9-1"
        Me.ButtonF91.UseVisualStyleBackColor = True
        '
        'ButtonF92
        '
        Me.ButtonF92.Location = New System.Drawing.Point(803, 79)
        Me.ButtonF92.Name = "ButtonF92"
        Me.ButtonF92.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF92.TabIndex = 24
        Me.ButtonF92.Text = "F9-2"
        Me.ButtonF92.UseVisualStyleBackColor = True
        '
        'ButtonF93
        '
        Me.ButtonF93.Location = New System.Drawing.Point(626, 79)
        Me.ButtonF93.Name = "ButtonF93"
        Me.ButtonF93.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF93.TabIndex = 20
        Me.ButtonF93.Text = "F9-3"
        Me.ButtonF93.UseVisualStyleBackColor = True
        '
        'ButtonF101
        '
        Me.ButtonF101.Location = New System.Drawing.Point(348, 126)
        Me.ButtonF101.Name = "ButtonF101"
        Me.ButtonF101.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF101.TabIndex = 14
        Me.ButtonF101.Text = "F10-1"
        Me.ButtonF101.UseVisualStyleBackColor = True
        '
        'ButtonF102
        '
        Me.ButtonF102.Location = New System.Drawing.Point(803, 124)
        Me.ButtonF102.Name = "ButtonF102"
        Me.ButtonF102.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF102.TabIndex = 25
        Me.ButtonF102.Text = "F10-2"
        Me.ButtonF102.UseVisualStyleBackColor = True
        '
        'ButtonF103
        '
        Me.ButtonF103.Location = New System.Drawing.Point(626, 124)
        Me.ButtonF103.Name = "ButtonF103"
        Me.ButtonF103.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF103.TabIndex = 21
        Me.ButtonF103.Text = "F10-3"
        Me.ButtonF103.UseVisualStyleBackColor = True
        '
        'ButtonF111
        '
        Me.ButtonF111.Location = New System.Drawing.Point(348, 171)
        Me.ButtonF111.Name = "ButtonF111"
        Me.ButtonF111.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF111.TabIndex = 15
        Me.ButtonF111.Text = "F11-1"
        Me.ButtonF111.UseVisualStyleBackColor = True
        '
        'ButtonF112
        '
        Me.ButtonF112.Location = New System.Drawing.Point(803, 169)
        Me.ButtonF112.Name = "ButtonF112"
        Me.ButtonF112.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF112.TabIndex = 26
        Me.ButtonF112.Text = "F11-2"
        Me.ButtonF112.UseVisualStyleBackColor = True
        '
        'ButtonF113
        '
        Me.ButtonF113.Location = New System.Drawing.Point(626, 169)
        Me.ButtonF113.Name = "ButtonF113"
        Me.ButtonF113.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF113.TabIndex = 22
        Me.ButtonF113.Text = "F11-3"
        Me.ButtonF113.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(180, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 12)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "症状所見管理コード"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(323, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 12)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "１入力"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(397, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "複数入力"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(462, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 12)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "病名交換用コード"
        '
        'TextBoxDISEXCD
        '
        Me.TextBoxDISEXCD.Location = New System.Drawing.Point(464, 81)
        Me.TextBoxDISEXCD.Name = "TextBoxDISEXCD"
        Me.TextBoxDISEXCD.Size = New System.Drawing.Size(102, 19)
        Me.TextBoxDISEXCD.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(686, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 12)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "人体部位管理コード"
        '
        'TextBoxANACD
        '
        Me.TextBoxANACD.Location = New System.Drawing.Point(688, 81)
        Me.TextBoxANACD.Name = "TextBoxANACD"
        Me.TextBoxANACD.Size = New System.Drawing.Size(102, 19)
        Me.TextBoxANACD.TabIndex = 23
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 12)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "症状所見名称"
        '
        'TextBoxSYMNAME
        '
        Me.TextBoxSYMNAME.Location = New System.Drawing.Point(12, 278)
        Me.TextBoxSYMNAME.Name = "TextBoxSYMNAME"
        Me.TextBoxSYMNAME.Size = New System.Drawing.Size(102, 19)
        Me.TextBoxSYMNAME.TabIndex = 1
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"候補１", "候補２", "候補３", "候補４", "候補５", "候補６", "候補７", "候補８", "候補９", "候補１０"})
        Me.ComboBox1.Location = New System.Drawing.Point(12, 81)
        Me.ComboBox1.MaxDropDownItems = 10
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(141, 20)
        Me.ComboBox1.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(462, 173)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 12)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "分類番目(F9,10,11供用)"
        '
        'TextBoxBunruiNo
        '
        Me.TextBoxBunruiNo.Location = New System.Drawing.Point(464, 188)
        Me.TextBoxBunruiNo.Name = "TextBoxBunruiNo"
        Me.TextBoxBunruiNo.Size = New System.Drawing.Size(102, 19)
        Me.TextBoxBunruiNo.TabIndex = 18
        '
        'ButtonF191
        '
        Me.ButtonF191.Location = New System.Drawing.Point(803, 391)
        Me.ButtonF191.Name = "ButtonF191"
        Me.ButtonF191.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF191.TabIndex = 26
        Me.ButtonF191.Text = "F19-1"
        Me.ButtonF191.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 262)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 12)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "症状所見用語(F2用)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 154)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 12)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "比較方法(F2,F13,F15用)"
        '
        'ComboBoxCmpWay
        '
        Me.ComboBoxCmpWay.FormattingEnabled = True
        Me.ComboBoxCmpWay.Items.AddRange(New Object() {"前後方指定一致度以下", "前後方指定一致度のみ", "部分一致", "編集距離"})
        Me.ComboBoxCmpWay.Location = New System.Drawing.Point(12, 167)
        Me.ComboBoxCmpWay.MaxDropDownItems = 10
        Me.ComboBoxCmpWay.Name = "ComboBoxCmpWay"
        Me.ComboBoxCmpWay.Size = New System.Drawing.Size(141, 20)
        Me.ComboBoxCmpWay.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 197)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(116, 12)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "一致度(F2,F13,F15用)"
        '
        'TextBoxCmpGrd
        '
        Me.TextBoxCmpGrd.Location = New System.Drawing.Point(12, 209)
        Me.TextBoxCmpGrd.Name = "TextBoxCmpGrd"
        Me.TextBoxCmpGrd.Size = New System.Drawing.Size(102, 19)
        Me.TextBoxCmpGrd.TabIndex = 1
        '
        'TextBoxANANAME
        '
        Me.TextBoxANANAME.Location = New System.Drawing.Point(12, 329)
        Me.TextBoxANANAME.Name = "TextBoxANANAME"
        Me.TextBoxANANAME.Size = New System.Drawing.Size(102, 19)
        Me.TextBoxANANAME.TabIndex = 1
        '
        'ButtonF13
        '
        Me.ButtonF13.Location = New System.Drawing.Point(122, 309)
        Me.ButtonF13.Name = "ButtonF13"
        Me.ButtonF13.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF13.TabIndex = 2
        Me.ButtonF13.Text = "F13"
        Me.ButtonF13.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 312)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(116, 12)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "人体部位用語(F13用)"
        '
        'ButtonF14
        '
        Me.ButtonF14.Location = New System.Drawing.Point(746, 169)
        Me.ButtonF14.Name = "ButtonF14"
        Me.ButtonF14.Size = New System.Drawing.Size(44, 40)
        Me.ButtonF14.TabIndex = 41
        Me.ButtonF14.Text = "F14"
        Me.ButtonF14.UseVisualStyleBackColor = True
        '
        'TextBoxANAHQ
        '
        Me.TextBoxANAHQ.Location = New System.Drawing.Point(182, 332)
        Me.TextBoxANAHQ.Name = "TextBoxANAHQ"
        Me.TextBoxANAHQ.Size = New System.Drawing.Size(489, 19)
        Me.TextBoxANAHQ.TabIndex = 32
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(180, 317)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(137, 12)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "人体部位分類コード(F3用)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(182, 275)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(98, 12)
        Me.Label15.TabIndex = 38
        Me.Label15.Text = "自覚／他覚(F3用)"
        '
        'ComboBoxSYMCLAS
        '
        Me.ComboBoxSYMCLAS.FormattingEnabled = True
        Me.ComboBoxSYMCLAS.Items.AddRange(New Object() {"自覚(含両方)", "他覚(含両方)", "両方"})
        Me.ComboBoxSYMCLAS.Location = New System.Drawing.Point(182, 290)
        Me.ComboBoxSYMCLAS.MaxDropDownItems = 10
        Me.ComboBoxSYMCLAS.Name = "ComboBoxSYMCLAS"
        Me.ComboBoxSYMCLAS.Size = New System.Drawing.Size(141, 20)
        Me.ComboBoxSYMCLAS.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 365)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(92, 12)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "性状用語(F15用)"
        '
        'TextBoxATRNAME
        '
        Me.TextBoxATRNAME.Location = New System.Drawing.Point(12, 380)
        Me.TextBoxATRNAME.Name = "TextBoxATRNAME"
        Me.TextBoxATRNAME.Size = New System.Drawing.Size(102, 19)
        Me.TextBoxATRNAME.TabIndex = 1
        '
        'ButtonF15
        '
        Me.ButtonF15.Location = New System.Drawing.Point(122, 360)
        Me.ButtonF15.Name = "ButtonF15"
        Me.ButtonF15.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF15.TabIndex = 43
        Me.ButtonF15.Text = "F15"
        Me.ButtonF15.UseVisualStyleBackColor = True
        '
        'TextBoxATRCD
        '
        Me.TextBoxATRCD.Location = New System.Drawing.Point(688, 263)
        Me.TextBoxATRCD.Name = "TextBoxATRCD"
        Me.TextBoxATRCD.Size = New System.Drawing.Size(98, 19)
        Me.TextBoxATRCD.TabIndex = 44
        '
        'ButtonF16
        '
        Me.ButtonF16.Location = New System.Drawing.Point(803, 249)
        Me.ButtonF16.Name = "ButtonF16"
        Me.ButtonF16.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF16.TabIndex = 45
        Me.ButtonF16.Text = "F16"
        Me.ButtonF16.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(182, 211)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 12)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "頻度区分(F8用)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(686, 248)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 12)
        Me.Label13.TabIndex = 46
        Me.Label13.Text = "性状管理コード"
        '
        'TextBoxDISNAME
        '
        Me.TextBoxDISNAME.Location = New System.Drawing.Point(12, 431)
        Me.TextBoxDISNAME.Name = "TextBoxDISNAME"
        Me.TextBoxDISNAME.Size = New System.Drawing.Size(102, 19)
        Me.TextBoxDISNAME.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 416)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(92, 12)
        Me.Label17.TabIndex = 42
        Me.Label17.Text = "病名用語(F17用)"
        '
        'ButtonF17
        '
        Me.ButtonF17.Location = New System.Drawing.Point(122, 411)
        Me.ButtonF17.Name = "ButtonF17"
        Me.ButtonF17.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF17.TabIndex = 47
        Me.ButtonF17.Text = "F17"
        Me.ButtonF17.UseVisualStyleBackColor = True
        '
        'ButtonF18
        '
        Me.ButtonF18.Location = New System.Drawing.Point(575, 124)
        Me.ButtonF18.Name = "ButtonF18"
        Me.ButtonF18.Size = New System.Drawing.Size(45, 39)
        Me.ButtonF18.TabIndex = 48
        Me.ButtonF18.Text = "F18"
        Me.ButtonF18.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(180, 377)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 12)
        Me.Label18.TabIndex = 38
        Me.Label18.Text = "検索結果表示"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuMain})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(865, 24)
        Me.MenuStrip1.TabIndex = 49
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuMain
        '
        Me.MenuMain.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuMainExit})
        Me.MenuMain.Name = "MenuMain"
        Me.MenuMain.Size = New System.Drawing.Size(43, 20)
        Me.MenuMain.Text = "メイン"
        '
        'MenuMainExit
        '
        Me.MenuMainExit.Name = "MenuMainExit"
        Me.MenuMainExit.Size = New System.Drawing.Size(152, 22)
        Me.MenuMainExit.Text = "終了"
        '
        'Form1
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(865, 519)
        Me.Controls.Add(Me.ButtonF18)
        Me.Controls.Add(Me.ButtonF17)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ButtonF16)
        Me.Controls.Add(Me.TextBoxATRCD)
        Me.Controls.Add(Me.ButtonF15)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ButtonF14)
        Me.Controls.Add(Me.ComboBoxSYMCLAS)
        Me.Controls.Add(Me.ComboBoxCmpWay)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonF113)
        Me.Controls.Add(Me.ButtonF103)
        Me.Controls.Add(Me.ButtonF191)
        Me.Controls.Add(Me.ButtonF112)
        Me.Controls.Add(Me.ButtonF102)
        Me.Controls.Add(Me.ButtonF93)
        Me.Controls.Add(Me.ButtonF111)
        Me.Controls.Add(Me.ButtonF101)
        Me.Controls.Add(Me.ButtonF92)
        Me.Controls.Add(Me.ButtonF91)
        Me.Controls.Add(Me.ButtonF8)
        Me.Controls.Add(Me.ButtonF7)
        Me.Controls.Add(Me.ButtonF6)
        Me.Controls.Add(Me.ButtonF5)
        Me.Controls.Add(Me.ButtonF4)
        Me.Controls.Add(Me.ButtonF3)
        Me.Controls.Add(Me.ButtonF13)
        Me.Controls.Add(Me.ButtonF2)
        Me.Controls.Add(Me.ButtonF1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBoxANAHQ)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.TextBoxANANAME)
        Me.Controls.Add(Me.TextBoxDISNAME)
        Me.Controls.Add(Me.TextBoxCmpGrd)
        Me.Controls.Add(Me.TextBoxATRNAME)
        Me.Controls.Add(Me.TextBoxSYMNAME)
        Me.Controls.Add(Me.TextBoxANACD)
        Me.Controls.Add(Me.TextBoxBunruiNo)
        Me.Controls.Add(Me.TextBoxDISEXCD)
        Me.Controls.Add(Me.TextBoxSENSCD)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonF1 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSENSCD As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonF2 As System.Windows.Forms.Button
    Friend WithEvents ButtonF3 As System.Windows.Forms.Button
    Friend WithEvents ButtonF4 As System.Windows.Forms.Button
    Friend WithEvents ButtonF5 As System.Windows.Forms.Button
    Friend WithEvents ButtonF6 As System.Windows.Forms.Button
    Friend WithEvents ButtonF7 As System.Windows.Forms.Button
    Friend WithEvents ButtonF8 As System.Windows.Forms.Button
    Friend WithEvents ButtonF91 As System.Windows.Forms.Button
    Friend WithEvents ButtonF92 As System.Windows.Forms.Button
    Friend WithEvents ButtonF93 As System.Windows.Forms.Button
    Friend WithEvents ButtonF101 As System.Windows.Forms.Button
    Friend WithEvents ButtonF102 As System.Windows.Forms.Button
    Friend WithEvents ButtonF103 As System.Windows.Forms.Button
    Friend WithEvents ButtonF111 As System.Windows.Forms.Button
    Friend WithEvents ButtonF112 As System.Windows.Forms.Button
    Friend WithEvents ButtonF113 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDISEXCD As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxANACD As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSYMNAME As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBunruiNo As System.Windows.Forms.TextBox
    Friend WithEvents ButtonF191 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCmpWay As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCmpGrd As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxANANAME As System.Windows.Forms.TextBox
    Friend WithEvents ButtonF13 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ButtonF14 As System.Windows.Forms.Button
    Friend WithEvents TextBoxANAHQ As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSYMCLAS As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBoxATRNAME As System.Windows.Forms.TextBox
    Friend WithEvents ButtonF15 As System.Windows.Forms.Button
    Friend WithEvents TextBoxATRCD As System.Windows.Forms.TextBox
    Friend WithEvents ButtonF16 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDISNAME As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ButtonF17 As System.Windows.Forms.Button
    Friend WithEvents ButtonF18 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuMain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuMainExit As System.Windows.Forms.ToolStripMenuItem

End Class
