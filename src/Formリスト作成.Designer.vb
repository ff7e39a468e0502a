<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Formリスト作成
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button数値適用 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox数値step = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox数字範囲最後 = New System.Windows.Forms.TextBox()
        Me.TextBox数字範囲先頭 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox数値表現 = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ComboBox文字指示 = New System.Windows.Forms.ComboBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button語群フォルダ開く = New System.Windows.Forms.Button()
        Me.ComboBox語群 = New System.Windows.Forms.ComboBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Buttonファイル名から作成 = New System.Windows.Forms.Button()
        Me.CheckBox全角化 = New System.Windows.Forms.CheckBox()
        Me.Labelファイル名方式 = New System.Windows.Forms.Label()
        Me.ComboBoxファイル名方式 = New System.Windows.Forms.ComboBox()
        Me.TextBox表示後付加 = New System.Windows.Forms.TextBox()
        Me.TextBox表示前付加 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.D処理リストBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New LettersImage.DataSet1()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox書式 = New System.Windows.Forms.ComboBox()
        Me.ComboBox大小文字化 = New System.Windows.Forms.ComboBox()
        Me.Combobox全半角化 = New System.Windows.Forms.ComboBox()
        Me.TextBoxファイル名付加前 = New System.Windows.Forms.TextBox()
        Me.TextBoxファイル名付加後 = New System.Windows.Forms.TextBox()
        Me.NumericUpDown連番初期値 = New System.Windows.Forms.NumericUpDown()
        Me.Label連番書式 = New System.Windows.Forms.Label()
        Me.Label大小文字化 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label連番開始数 = New System.Windows.Forms.Label()
        Me.Button閉 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.D処理リストBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.NumericUpDown連番初期値, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.TabControl1.HotTrack = True
        Me.TabControl1.ItemSize = New System.Drawing.Size(80, 30)
        Me.TabControl1.Location = New System.Drawing.Point(432, 77)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(703, 309)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TabPage1.Controls.Add(Me.Button数値適用)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.ComboBox数値step)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.TextBox数字範囲最後)
        Me.TabPage1.Controls.Add(Me.TextBox数字範囲先頭)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.ComboBox数値表現)
        Me.TabPage1.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TabPage1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage1.Location = New System.Drawing.Point(8, 38)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage1.Size = New System.Drawing.Size(687, 263)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "数字"
        '
        'Button数値適用
        '
        Me.Button数値適用.Location = New System.Drawing.Point(499, 157)
        Me.Button数値適用.Name = "Button数値適用"
        Me.Button数値適用.Size = New System.Drawing.Size(146, 63)
        Me.Button数値適用.TabIndex = 88
        Me.Button数値適用.Text = "適用(&S)"
        Me.Button数値適用.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(93, 91)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(87, 36)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "増加値"
        '
        'ComboBox数値step
        '
        Me.ComboBox数値step.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox数値step.FormattingEnabled = True
        Me.ComboBox数値step.Items.AddRange(New Object() {"0.1", "1", "5", "10", "100", "1000"})
        Me.ComboBox数値step.Location = New System.Drawing.Point(212, 88)
        Me.ComboBox数値step.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox数値step.Name = "ComboBox数値step"
        Me.ComboBox数値step.Size = New System.Drawing.Size(96, 44)
        Me.ComboBox数値step.TabIndex = 5
        Me.ComboBox数値step.Text = "1"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(40, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(149, 36)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "数値表現(&V)"
        '
        'TextBox数字範囲最後
        '
        Me.TextBox数字範囲最後.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox数字範囲最後.Location = New System.Drawing.Point(354, 27)
        Me.TextBox数字範囲最後.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox数字範囲最後.Name = "TextBox数字範囲最後"
        Me.TextBox数字範囲最後.Size = New System.Drawing.Size(115, 43)
        Me.TextBox数字範囲最後.TabIndex = 3
        Me.TextBox数字範囲最後.Text = "31"
        Me.TextBox数字範囲最後.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox数字範囲先頭
        '
        Me.TextBox数字範囲先頭.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox数字範囲先頭.Location = New System.Drawing.Point(212, 27)
        Me.TextBox数字範囲先頭.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox数字範囲先頭.Name = "TextBox数字範囲先頭"
        Me.TextBox数字範囲先頭.Size = New System.Drawing.Size(91, 43)
        Me.TextBox数字範囲先頭.TabIndex = 2
        Me.TextBox数字範囲先頭.Text = "1"
        Me.TextBox数字範囲先頭.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(29, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(151, 36)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "数値範囲(&N)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(309, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 36)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "～"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox数値表現
        '
        Me.ComboBox数値表現.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox数値表現.FormattingEnabled = True
        Me.ComboBox数値表現.Items.AddRange(New Object() {"", "00", "000", "0000", "#,##0", "0.0", "0.00"})
        Me.ComboBox数値表現.Location = New System.Drawing.Point(213, 157)
        Me.ComboBox数値表現.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox数値表現.Name = "ComboBox数値表現"
        Me.ComboBox数値表現.Size = New System.Drawing.Size(153, 44)
        Me.ComboBox数値表現.TabIndex = 7
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TabPage2.Controls.Add(Me.ComboBox文字指示)
        Me.TabPage2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage2.Location = New System.Drawing.Point(8, 58)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage2.Size = New System.Drawing.Size(687, 243)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "文字"
        '
        'ComboBox文字指示
        '
        Me.ComboBox文字指示.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox文字指示.FormattingEnabled = True
        Me.ComboBox文字指示.Items.AddRange(New Object() {"A～Z", "a～z", "Ⓐ～ⓩ", "⒜～⒵", "ASCII", "半角記号", "半角文字", "ひらがな", "カタカナ", "㋐～㋾", "ギリシャ文字", "ロシア文字", "単位記号", "文字様記号", "矢印", "数学記号", "数字の形", "幾何学模様", "その他の記号", "装飾記号", "罫線素片", "①～⑳", "⑴～⒇", "⒈～⒛", "㊀～㊉", "㈠～㈩", "Ⅰ～Ⅹ", "ⅰ～ⅹ", "㏠～㏾", "㊊～㊐", "㈪～㈰", "㍻～㍾", "㌀～㍗", "㊑～㊰"})
        Me.ComboBox文字指示.Location = New System.Drawing.Point(169, 90)
        Me.ComboBox文字指示.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox文字指示.MaxDropDownItems = 25
        Me.ComboBox文字指示.Name = "ComboBox文字指示"
        Me.ComboBox文字指示.Size = New System.Drawing.Size(244, 44)
        Me.ComboBox文字指示.TabIndex = 0
        Me.ComboBox文字指示.Text = "A～Z"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TabPage3.Controls.Add(Me.Button語群フォルダ開く)
        Me.TabPage3.Controls.Add(Me.ComboBox語群)
        Me.TabPage3.ForeColor = System.Drawing.Color.Black
        Me.TabPage3.Location = New System.Drawing.Point(8, 58)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage3.Size = New System.Drawing.Size(687, 243)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "単語"
        '
        'Button語群フォルダ開く
        '
        Me.Button語群フォルダ開く.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button語群フォルダ開く.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button語群フォルダ開く.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button語群フォルダ開く.Location = New System.Drawing.Point(24, 93)
        Me.Button語群フォルダ開く.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button語群フォルダ開く.Name = "Button語群フォルダ開く"
        Me.Button語群フォルダ開く.Size = New System.Drawing.Size(207, 47)
        Me.Button語群フォルダ開く.TabIndex = 43
        Me.Button語群フォルダ開く.Text = "単語ファイル"
        Me.Button語群フォルダ開く.UseVisualStyleBackColor = True
        '
        'ComboBox語群
        '
        Me.ComboBox語群.AllowDrop = True
        Me.ComboBox語群.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox語群.FormattingEnabled = True
        Me.ComboBox語群.Location = New System.Drawing.Point(237, 92)
        Me.ComboBox語群.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox語群.MaxDropDownItems = 20
        Me.ComboBox語群.Name = "ComboBox語群"
        Me.ComboBox語群.Size = New System.Drawing.Size(375, 47)
        Me.ComboBox語群.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TabPage4.Controls.Add(Me.Buttonファイル名から作成)
        Me.TabPage4.ForeColor = System.Drawing.Color.Black
        Me.TabPage4.Location = New System.Drawing.Point(8, 58)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage4.Size = New System.Drawing.Size(687, 243)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "file名"
        '
        'Buttonファイル名から作成
        '
        Me.Buttonファイル名から作成.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonファイル名から作成.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Buttonファイル名から作成.Location = New System.Drawing.Point(163, 89)
        Me.Buttonファイル名から作成.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Buttonファイル名から作成.Name = "Buttonファイル名から作成"
        Me.Buttonファイル名から作成.Size = New System.Drawing.Size(355, 56)
        Me.Buttonファイル名から作成.TabIndex = 3
        Me.Buttonファイル名から作成.Text = "ファイル名から作成(&F)"
        Me.Buttonファイル名から作成.UseVisualStyleBackColor = True
        '
        'CheckBox全角化
        '
        Me.CheckBox全角化.AutoSize = True
        Me.CheckBox全角化.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox全角化.Location = New System.Drawing.Point(783, 403)
        Me.CheckBox全角化.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox全角化.Name = "CheckBox全角化"
        Me.CheckBox全角化.Size = New System.Drawing.Size(119, 40)
        Me.CheckBox全角化.TabIndex = 30
        Me.CheckBox全角化.Text = "全角化"
        Me.CheckBox全角化.UseVisualStyleBackColor = True
        '
        'Labelファイル名方式
        '
        Me.Labelファイル名方式.AutoSize = True
        Me.Labelファイル名方式.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.Labelファイル名方式.Location = New System.Drawing.Point(13, 83)
        Me.Labelファイル名方式.Name = "Labelファイル名方式"
        Me.Labelファイル名方式.Size = New System.Drawing.Size(152, 30)
        Me.Labelファイル名方式.TabIndex = 58
        Me.Labelファイル名方式.Text = "ファイル名方式"
        '
        'ComboBoxファイル名方式
        '
        Me.ComboBoxファイル名方式.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBoxファイル名方式.FormattingEnabled = True
        Me.ComboBoxファイル名方式.Items.AddRange(New Object() {"連番", "文字", "連番＋文字", "unicode", "fileName"})
        Me.ComboBoxファイル名方式.Location = New System.Drawing.Point(201, 80)
        Me.ComboBoxファイル名方式.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBoxファイル名方式.Name = "ComboBoxファイル名方式"
        Me.ComboBoxファイル名方式.Size = New System.Drawing.Size(160, 44)
        Me.ComboBoxファイル名方式.TabIndex = 59
        Me.ComboBoxファイル名方式.Text = "文字"
        '
        'TextBox表示後付加
        '
        Me.TextBox表示後付加.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox表示後付加.Location = New System.Drawing.Point(609, 458)
        Me.TextBox表示後付加.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox表示後付加.Name = "TextBox表示後付加"
        Me.TextBox表示後付加.Size = New System.Drawing.Size(104, 46)
        Me.TextBox表示後付加.TabIndex = 62
        '
        'TextBox表示前付加
        '
        Me.TextBox表示前付加.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox表示前付加.Location = New System.Drawing.Point(609, 400)
        Me.TextBox表示前付加.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox表示前付加.Name = "TextBox表示前付加"
        Me.TextBox表示前付加.Size = New System.Drawing.Size(104, 46)
        Me.TextBox表示前付加.TabIndex = 61
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(441, 403)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 36)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "前付加文字列"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(441, 464)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(159, 36)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "後付加文字列"
        '
        'D処理リストBindingSource
        '
        Me.D処理リストBindingSource.DataMember = "D処理リスト"
        Me.D処理リストBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Azure
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.ComboBox書式)
        Me.Panel1.Controls.Add(Me.ComboBox大小文字化)
        Me.Panel1.Controls.Add(Me.Combobox全半角化)
        Me.Panel1.Controls.Add(Me.TextBoxファイル名付加前)
        Me.Panel1.Controls.Add(Me.TextBoxファイル名付加後)
        Me.Panel1.Controls.Add(Me.ComboBoxファイル名方式)
        Me.Panel1.Controls.Add(Me.NumericUpDown連番初期値)
        Me.Panel1.Controls.Add(Me.Label連番書式)
        Me.Panel1.Controls.Add(Me.Label大小文字化)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label連番開始数)
        Me.Panel1.Controls.Add(Me.Labelファイル名方式)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(408, 549)
        Me.Panel1.TabIndex = 70
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Teal
        Me.Label8.Location = New System.Drawing.Point(16, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(362, 48)
        Me.Label8.TabIndex = 86
        Me.Label8.Text = " 作成ファイル名の設定 "
        '
        'ComboBox書式
        '
        Me.ComboBox書式.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox書式.FormattingEnabled = True
        Me.ComboBox書式.Items.AddRange(New Object() {"", "00", "000", "0000", "#,##0"})
        Me.ComboBox書式.Location = New System.Drawing.Point(201, 216)
        Me.ComboBox書式.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox書式.Name = "ComboBox書式"
        Me.ComboBox書式.Size = New System.Drawing.Size(159, 44)
        Me.ComboBox書式.TabIndex = 84
        '
        'ComboBox大小文字化
        '
        Me.ComboBox大小文字化.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox大小文字化.FormattingEnabled = True
        Me.ComboBox大小文字化.Items.AddRange(New Object() {"", "大文字化", "小文字化"})
        Me.ComboBox大小文字化.Location = New System.Drawing.Point(201, 283)
        Me.ComboBox大小文字化.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox大小文字化.Name = "ComboBox大小文字化"
        Me.ComboBox大小文字化.Size = New System.Drawing.Size(159, 44)
        Me.ComboBox大小文字化.TabIndex = 76
        '
        'Combobox全半角化
        '
        Me.Combobox全半角化.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Combobox全半角化.FormattingEnabled = True
        Me.Combobox全半角化.Items.AddRange(New Object() {"", "半角化", "全角化"})
        Me.Combobox全半角化.Location = New System.Drawing.Point(201, 347)
        Me.Combobox全半角化.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Combobox全半角化.Name = "Combobox全半角化"
        Me.Combobox全半角化.Size = New System.Drawing.Size(159, 44)
        Me.Combobox全半角化.TabIndex = 74
        '
        'TextBoxファイル名付加前
        '
        Me.TextBoxファイル名付加前.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxファイル名付加前.Location = New System.Drawing.Point(201, 408)
        Me.TextBoxファイル名付加前.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxファイル名付加前.Name = "TextBoxファイル名付加前"
        Me.TextBoxファイル名付加前.Size = New System.Drawing.Size(160, 43)
        Me.TextBoxファイル名付加前.TabIndex = 72
        '
        'TextBoxファイル名付加後
        '
        Me.TextBoxファイル名付加後.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxファイル名付加後.Location = New System.Drawing.Point(201, 468)
        Me.TextBoxファイル名付加後.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxファイル名付加後.Name = "TextBoxファイル名付加後"
        Me.TextBoxファイル名付加後.Size = New System.Drawing.Size(160, 43)
        Me.TextBoxファイル名付加後.TabIndex = 73
        '
        'NumericUpDown連番初期値
        '
        Me.NumericUpDown連番初期値.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDown連番初期値.Location = New System.Drawing.Point(201, 153)
        Me.NumericUpDown連番初期値.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown連番初期値.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown連番初期値.Name = "NumericUpDown連番初期値"
        Me.NumericUpDown連番初期値.Size = New System.Drawing.Size(159, 43)
        Me.NumericUpDown連番初期値.TabIndex = 75
        Me.NumericUpDown連番初期値.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown連番初期値.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown連番初期値.Visible = False
        '
        'Label連番書式
        '
        Me.Label連番書式.AutoSize = True
        Me.Label連番書式.BackColor = System.Drawing.Color.Transparent
        Me.Label連番書式.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label連番書式.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label連番書式.Location = New System.Drawing.Point(36, 226)
        Me.Label連番書式.Name = "Label連番書式"
        Me.Label連番書式.Size = New System.Drawing.Size(111, 36)
        Me.Label連番書式.TabIndex = 85
        Me.Label連番書式.Text = "連番書式"
        '
        'Label大小文字化
        '
        Me.Label大小文字化.AutoSize = True
        Me.Label大小文字化.BackColor = System.Drawing.Color.Transparent
        Me.Label大小文字化.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label大小文字化.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label大小文字化.Location = New System.Drawing.Point(12, 286)
        Me.Label大小文字化.Name = "Label大小文字化"
        Me.Label大小文字化.Size = New System.Drawing.Size(159, 36)
        Me.Label大小文字化.TabIndex = 83
        Me.Label大小文字化.Text = "大／小文字化"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(12, 350)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(135, 36)
        Me.Label5.TabIndex = 82
        Me.Label5.Text = "半／全角化"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(12, 468)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(159, 36)
        Me.Label4.TabIndex = 81
        Me.Label4.Text = "後付加文字列"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(12, 408)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(159, 36)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "前付加文字列"
        '
        'Label連番開始数
        '
        Me.Label連番開始数.AutoSize = True
        Me.Label連番開始数.BackColor = System.Drawing.Color.Transparent
        Me.Label連番開始数.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label連番開始数.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label連番開始数.Location = New System.Drawing.Point(18, 155)
        Me.Label連番開始数.Name = "Label連番開始数"
        Me.Label連番開始数.Size = New System.Drawing.Size(135, 36)
        Me.Label連番開始数.TabIndex = 79
        Me.Label連番開始数.Text = "連番開始数"
        '
        'Button閉
        '
        Me.Button閉.BackColor = System.Drawing.SystemColors.Control
        Me.Button閉.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button閉.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button閉.Location = New System.Drawing.Point(952, 445)
        Me.Button閉.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button閉.Name = "Button閉"
        Me.Button閉.Size = New System.Drawing.Size(160, 61)
        Me.Button閉.TabIndex = 87
        Me.Button閉.Text = "閉じる(&C)"
        Me.Button閉.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Teal
        Me.Label12.Location = New System.Drawing.Point(621, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(298, 48)
        Me.Label12.TabIndex = 87
        Me.Label12.Text = " 表示文字列の設定 "
        '
        'Formリスト作成
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(1147, 549)
        Me.Controls.Add(Me.Button閉)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CheckBox全角化)
        Me.Controls.Add(Me.TextBox表示後付加)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TextBox表示前付加)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Formリスト作成"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "処理対象リスト作成"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        CType(Me.D処理リストBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.NumericUpDown連番初期値, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox全角化 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox数値step As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox数字範囲最後 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox数字範囲先頭 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox数値表現 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBox文字指示 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Button語群フォルダ開く As System.Windows.Forms.Button
    Friend WithEvents ComboBox語群 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Buttonファイル名から作成 As System.Windows.Forms.Button
    Friend WithEvents Labelファイル名方式 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxファイル名方式 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox表示後付加 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox表示前付加 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents 画像文字列DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents D処理リストBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As LettersImage.DataSet1
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label連番書式 As System.Windows.Forms.Label
    Friend WithEvents ComboBox書式 As System.Windows.Forms.ComboBox
    Friend WithEvents Label大小文字化 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label連番開始数 As System.Windows.Forms.Label
    Friend WithEvents ComboBox大小文字化 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown連番初期値 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Combobox全半角化 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxファイル名付加前 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxファイル名付加後 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Button閉 As Button
    Friend WithEvents Button数値適用 As Button
End Class
