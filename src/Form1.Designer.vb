<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ButtonFont参照 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button作成 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label画像ファイル = New System.Windows.Forms.Label()
        Me.Label左右余白Ps = New System.Windows.Forms.Label()
        Me.Label1左右余白 = New System.Windows.Forms.Label()
        Me.NumericUpDown左右余白 = New System.Windows.Forms.NumericUpDown()
        Me.ListBox作成リスト = New System.Windows.Forms.ListBox()
        Me.D処理リストBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New LettersImage.DataSet1()
        Me.TextBox文字 = New System.Windows.Forms.TextBox()
        Me.CheckBox消線 = New System.Windows.Forms.CheckBox()
        Me.CheckBox下線 = New System.Windows.Forms.CheckBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Button背景色 = New System.Windows.Forms.Button()
        Me.Button文字色 = New System.Windows.Forms.Button()
        Me.Button出力フォルダ = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.CheckBox太字 = New System.Windows.Forms.CheckBox()
        Me.CheckBox斜体 = New System.Windows.Forms.CheckBox()
        Me.ComboBox拡張子 = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownY = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownX = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NumericUpDown調整Y = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.NumericUpDown調整X = New System.Windows.Forms.NumericUpDown()
        Me.TextBox番号 = New System.Windows.Forms.TextBox()
        Me.Button影字色 = New System.Windows.Forms.Button()
        Me.Label距離 = New System.Windows.Forms.Label()
        Me.Label方向 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel_List = New System.Windows.Forms.Panel()
        Me.Button一括作成 = New System.Windows.Forms.Button()
        Me.Buttonリスト読込 = New System.Windows.Forms.Button()
        Me.Buttonリスト保存 = New System.Windows.Forms.Button()
        Me.Buttonリスト編集 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ProgressBarJob = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar1 = New LettersImage.VerticalProgressBar()
        Me.CheckBox背景画像 = New System.Windows.Forms.CheckBox()
        Me.TextBox改行指示記号 = New System.Windows.Forms.TextBox()
        Me.NumericUpDown行間 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button背景画像 = New System.Windows.Forms.Button()
        Me.NumericUpDown字間隔 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox影方向 = New System.Windows.Forms.ComboBox()
        Me.Label文字間隔 = New System.Windows.Forms.Label()
        Me.NumericUpDownFontSize = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox横配置 = New System.Windows.Forms.ComboBox()
        Me.Button設定保存 = New System.Windows.Forms.Button()
        Me.TextBoxファイル名 = New System.Windows.Forms.TextBox()
        Me.Button設定読込 = New System.Windows.Forms.Button()
        Me.CheckBox背景透過 = New System.Windows.Forms.CheckBox()
        Me.ComboBoxFont名 = New System.Windows.Forms.ComboBox()
        Me.CheckBox影字 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown影距離 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox上書保存 = New System.Windows.Forms.CheckBox()
        Me.LabelJpg品質 = New System.Windows.Forms.Label()
        Me.NumericUpDown影ぼかし = New System.Windows.Forms.NumericUpDown()
        Me.TextBox出力フォルダ = New System.Windows.Forms.TextBox()
        Me.ComboBoxJpg品質 = New System.Windows.Forms.ComboBox()
        Me.Button参照_出力 = New System.Windows.Forms.Button()
        Me.Label出力フォルダ2 = New System.Windows.Forms.Label()
        Me.Labelぼかし = New System.Windows.Forms.Label()
        Me.Button中断 = New System.Windows.Forms.Button()
        Me.TextBox設定名 = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown左右余白, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D処理リストBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown調整Y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown調整X, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel_List.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.NumericUpDown行間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown字間隔, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown影距離, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown影ぼかし, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.市松模様
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(271, 432)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.PictureBox1.MinimumSize = New System.Drawing.Size(2, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(815, 144)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ButtonFont参照
        '
        Me.ButtonFont参照.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonFont参照.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonFont参照.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonFont参照.Location = New System.Drawing.Point(28, 78)
        Me.ButtonFont参照.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.ButtonFont参照.Name = "ButtonFont参照"
        Me.ButtonFont参照.Size = New System.Drawing.Size(208, 56)
        Me.ButtonFont参照.TabIndex = 17
        Me.ButtonFont参照.Text = "FONT 参照(&F)"
        Me.ButtonFont参照.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(253, 160)
        Me.Label1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(221, 36)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "フォントサイズ(&Z)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(254, 88)
        Me.Label2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(177, 36)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "フォント名(&M)"
        '
        'Button作成
        '
        Me.Button作成.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button作成.BackColor = System.Drawing.SystemColors.Control
        Me.Button作成.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button作成.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button作成.Location = New System.Drawing.Point(945, 658)
        Me.Button作成.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Button作成.Name = "Button作成"
        Me.Button作成.Size = New System.Drawing.Size(139, 56)
        Me.Button作成.TabIndex = 10
        Me.Button作成.Text = "作成(&S)"
        Me.Button作成.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(28, 384)
        Me.Label4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 36)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "横幅(&X)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(28, 440)
        Me.Label5.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 36)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "縦幅(&Y)"
        '
        'Label画像ファイル
        '
        Me.Label画像ファイル.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label画像ファイル.AutoSize = True
        Me.Label画像ファイル.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label画像ファイル.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label画像ファイル.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label画像ファイル.Location = New System.Drawing.Point(15, 666)
        Me.Label画像ファイル.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label画像ファイル.Name = "Label画像ファイル"
        Me.Label画像ファイル.Size = New System.Drawing.Size(225, 38)
        Me.Label画像ファイル.TabIndex = 5
        Me.Label画像ファイル.Text = "画像ファイル名(&N)"
        '
        'Label左右余白Ps
        '
        Me.Label左右余白Ps.AutoSize = True
        Me.Label左右余白Ps.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label左右余白Ps.Location = New System.Drawing.Point(704, 384)
        Me.Label左右余白Ps.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label左右余白Ps.Name = "Label左右余白Ps"
        Me.Label左右余白Ps.Size = New System.Drawing.Size(40, 36)
        Me.Label左右余白Ps.TabIndex = 41
        Me.Label左右余白Ps.Text = "%"
        '
        'Label1左右余白
        '
        Me.Label1左右余白.AutoSize = True
        Me.Label1左右余白.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1左右余白.Location = New System.Drawing.Point(496, 384)
        Me.Label1左右余白.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label1左右余白.Name = "Label1左右余白"
        Me.Label1左右余白.Size = New System.Drawing.Size(111, 36)
        Me.Label1左右余白.TabIndex = 40
        Me.Label1左右余白.Text = "左右余白"
        '
        'NumericUpDown左右余白
        '
        Me.NumericUpDown左右余白.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDown左右余白.Location = New System.Drawing.Point(617, 376)
        Me.NumericUpDown左右余白.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.NumericUpDown左右余白.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDown左右余白.Name = "NumericUpDown左右余白"
        Me.NumericUpDown左右余白.Size = New System.Drawing.Size(87, 43)
        Me.NumericUpDown左右余白.TabIndex = 39
        Me.NumericUpDown左右余白.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown左右余白.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'ListBox作成リスト
        '
        Me.ListBox作成リスト.AllowDrop = True
        Me.ListBox作成リスト.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox作成リスト.DataSource = Me.D処理リストBindingSource
        Me.ListBox作成リスト.DisplayMember = "表示文字列"
        Me.ListBox作成リスト.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox作成リスト.FormattingEnabled = True
        Me.ListBox作成リスト.IntegralHeight = False
        Me.ListBox作成リスト.ItemHeight = 39
        Me.ListBox作成リスト.Location = New System.Drawing.Point(0, 61)
        Me.ListBox作成リスト.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.ListBox作成リスト.Name = "ListBox作成リスト"
        Me.ListBox作成リスト.Size = New System.Drawing.Size(282, 605)
        Me.ListBox作成リスト.TabIndex = 0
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
        'TextBox文字
        '
        Me.TextBox文字.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox文字.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox文字.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.D処理リストBindingSource, "表示文字列", True))
        Me.TextBox文字.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox文字.ForeColor = System.Drawing.Color.Black
        Me.TextBox文字.Location = New System.Drawing.Point(236, 8)
        Me.TextBox文字.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.TextBox文字.Name = "TextBox文字"
        Me.TextBox文字.Size = New System.Drawing.Size(418, 46)
        Me.TextBox文字.TabIndex = 23
        Me.TextBox文字.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox消線
        '
        Me.CheckBox消線.AutoSize = True
        Me.CheckBox消線.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox消線.Location = New System.Drawing.Point(860, 136)
        Me.CheckBox消線.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.CheckBox消線.Name = "CheckBox消線"
        Me.CheckBox消線.Size = New System.Drawing.Size(133, 40)
        Me.CheckBox消線.TabIndex = 19
        Me.CheckBox消線.Text = "消線(&K)"
        Me.CheckBox消線.UseVisualStyleBackColor = True
        '
        'CheckBox下線
        '
        Me.CheckBox下線.AutoSize = True
        Me.CheckBox下線.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox下線.Location = New System.Drawing.Point(860, 176)
        Me.CheckBox下線.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.CheckBox下線.Name = "CheckBox下線"
        Me.CheckBox下線.Size = New System.Drawing.Size(134, 40)
        Me.CheckBox下線.TabIndex = 21
        Me.CheckBox下線.Text = "下線(&U)"
        Me.CheckBox下線.UseVisualStyleBackColor = True
        '
        'Button背景色
        '
        Me.Button背景色.BackColor = System.Drawing.SystemColors.Control
        Me.Button背景色.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button背景色.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button背景色.Location = New System.Drawing.Point(28, 296)
        Me.Button背景色.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Button背景色.Name = "Button背景色"
        Me.Button背景色.Size = New System.Drawing.Size(208, 56)
        Me.Button背景色.TabIndex = 34
        Me.Button背景色.Text = "背景色指定(&H)"
        Me.Button背景色.UseVisualStyleBackColor = False
        '
        'Button文字色
        '
        Me.Button文字色.BackColor = System.Drawing.SystemColors.Control
        Me.Button文字色.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button文字色.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button文字色.Location = New System.Drawing.Point(28, 152)
        Me.Button文字色.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Button文字色.Name = "Button文字色"
        Me.Button文字色.Size = New System.Drawing.Size(208, 56)
        Me.Button文字色.TabIndex = 33
        Me.Button文字色.Text = "文字色指定(&C)"
        Me.Button文字色.UseVisualStyleBackColor = False
        '
        'Button出力フォルダ
        '
        Me.Button出力フォルダ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button出力フォルダ.Location = New System.Drawing.Point(2670, 589)
        Me.Button出力フォルダ.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Button出力フォルダ.Name = "Button出力フォルダ"
        Me.Button出力フォルダ.Size = New System.Drawing.Size(139, 46)
        Me.Button出力フォルダ.TabIndex = 4
        Me.Button出力フォルダ.Text = "参照(&W)"
        Me.Button出力フォルダ.UseVisualStyleBackColor = True
        '
        'CheckBox太字
        '
        Me.CheckBox太字.AutoSize = True
        Me.CheckBox太字.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox太字.Location = New System.Drawing.Point(687, 136)
        Me.CheckBox太字.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.CheckBox太字.Name = "CheckBox太字"
        Me.CheckBox太字.Size = New System.Drawing.Size(133, 40)
        Me.CheckBox太字.TabIndex = 18
        Me.CheckBox太字.Text = "太字(&B)"
        Me.CheckBox太字.UseVisualStyleBackColor = True
        '
        'CheckBox斜体
        '
        Me.CheckBox斜体.AutoSize = True
        Me.CheckBox斜体.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox斜体.Location = New System.Drawing.Point(687, 176)
        Me.CheckBox斜体.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.CheckBox斜体.Name = "CheckBox斜体"
        Me.CheckBox斜体.Size = New System.Drawing.Size(127, 40)
        Me.CheckBox斜体.TabIndex = 20
        Me.CheckBox斜体.Text = "斜体(&I)"
        Me.CheckBox斜体.UseVisualStyleBackColor = True
        '
        'ComboBox拡張子
        '
        Me.ComboBox拡張子.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox拡張子.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox拡張子.FormattingEnabled = True
        Me.ComboBox拡張子.ItemHeight = 36
        Me.ComboBox拡張子.Items.AddRange(New Object() {".jpg", ".png", ".gif", ".bmp", ".tif", ".JPG", ".PNG", ".GIF", ".BMP", ".TIF"})
        Me.ComboBox拡張子.Location = New System.Drawing.Point(475, 658)
        Me.ComboBox拡張子.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.ComboBox拡張子.MaxDropDownItems = 20
        Me.ComboBox拡張子.Name = "ComboBox拡張子"
        Me.ComboBox拡張子.Size = New System.Drawing.Size(102, 44)
        Me.ComboBox拡張子.TabIndex = 9
        Me.ComboBox拡張子.Text = ".jpg"
        '
        'NumericUpDownY
        '
        Me.NumericUpDownY.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownY.Location = New System.Drawing.Point(132, 432)
        Me.NumericUpDownY.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.NumericUpDownY.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDownY.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownY.Name = "NumericUpDownY"
        Me.NumericUpDownY.Size = New System.Drawing.Size(121, 43)
        Me.NumericUpDownY.TabIndex = 30
        Me.NumericUpDownY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDownY.Value = New Decimal(New Integer() {70, 0, 0, 0})
        '
        'NumericUpDownX
        '
        Me.NumericUpDownX.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownX.Location = New System.Drawing.Point(132, 376)
        Me.NumericUpDownX.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.NumericUpDownX.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDownX.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownX.Name = "NumericUpDownX"
        Me.NumericUpDownX.Size = New System.Drawing.Size(121, 43)
        Me.NumericUpDownX.TabIndex = 26
        Me.NumericUpDownX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDownX.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(28, 494)
        Me.Label12.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(102, 36)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "微調整Y"
        '
        'NumericUpDown調整Y
        '
        Me.NumericUpDown調整Y.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDown調整Y.Location = New System.Drawing.Point(149, 488)
        Me.NumericUpDown調整Y.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.NumericUpDown調整Y.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown調整Y.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.NumericUpDown調整Y.Name = "NumericUpDown調整Y"
        Me.NumericUpDown調整Y.Size = New System.Drawing.Size(104, 43)
        Me.NumericUpDown調整Y.TabIndex = 32
        Me.NumericUpDown調整Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(271, 384)
        Me.Label13.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(103, 36)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "微調整X"
        '
        'NumericUpDown調整X
        '
        Me.NumericUpDown調整X.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDown調整X.Location = New System.Drawing.Point(375, 376)
        Me.NumericUpDown調整X.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.NumericUpDown調整X.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown調整X.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.NumericUpDown調整X.Name = "NumericUpDown調整X"
        Me.NumericUpDown調整X.Size = New System.Drawing.Size(104, 43)
        Me.NumericUpDown調整X.TabIndex = 28
        Me.NumericUpDown調整X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox番号
        '
        Me.TextBox番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox番号.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox番号.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox番号.ForeColor = System.Drawing.Color.Black
        Me.TextBox番号.Location = New System.Drawing.Point(13, 16)
        Me.TextBox番号.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.TextBox番号.Name = "TextBox番号"
        Me.TextBox番号.Size = New System.Drawing.Size(191, 37)
        Me.TextBox番号.TabIndex = 38
        Me.TextBox番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button影字色
        '
        Me.Button影字色.BackColor = System.Drawing.SystemColors.Control
        Me.Button影字色.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button影字色.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button影字色.Location = New System.Drawing.Point(28, 224)
        Me.Button影字色.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Button影字色.Name = "Button影字色"
        Me.Button影字色.Size = New System.Drawing.Size(208, 56)
        Me.Button影字色.TabIndex = 43
        Me.Button影字色.Text = "影字色指定(&V)"
        Me.Button影字色.UseVisualStyleBackColor = False
        Me.Button影字色.Visible = False
        '
        'Label距離
        '
        Me.Label距離.AutoSize = True
        Me.Label距離.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label距離.Location = New System.Drawing.Point(635, 240)
        Me.Label距離.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label距離.Name = "Label距離"
        Me.Label距離.Size = New System.Drawing.Size(63, 36)
        Me.Label距離.TabIndex = 45
        Me.Label距離.Text = "距離"
        Me.Label距離.Visible = False
        '
        'Label方向
        '
        Me.Label方向.AutoSize = True
        Me.Label方向.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label方向.Location = New System.Drawing.Point(444, 240)
        Me.Label方向.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label方向.Name = "Label方向"
        Me.Label方向.Size = New System.Drawing.Size(63, 36)
        Me.Label方向.TabIndex = 47
        Me.Label方向.Text = "方向"
        Me.Label方向.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel_List)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button出力フォルダ)
        Me.SplitContainer1.Panel2.ForeColor = System.Drawing.Color.Black
        Me.SplitContainer1.Size = New System.Drawing.Size(1416, 739)
        Me.SplitContainer1.SplitterDistance = 286
        Me.SplitContainer1.SplitterWidth = 9
        Me.SplitContainer1.TabIndex = 52
        '
        'Panel_List
        '
        Me.Panel_List.Controls.Add(Me.Button一括作成)
        Me.Panel_List.Controls.Add(Me.Buttonリスト読込)
        Me.Panel_List.Controls.Add(Me.ListBox作成リスト)
        Me.Panel_List.Controls.Add(Me.Buttonリスト保存)
        Me.Panel_List.Controls.Add(Me.Buttonリスト編集)
        Me.Panel_List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_List.Location = New System.Drawing.Point(0, 0)
        Me.Panel_List.Name = "Panel_List"
        Me.Panel_List.Size = New System.Drawing.Size(286, 739)
        Me.Panel_List.TabIndex = 0
        '
        'Button一括作成
        '
        Me.Button一括作成.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button一括作成.BackColor = System.Drawing.Color.Ivory
        Me.Button一括作成.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button一括作成.ForeColor = System.Drawing.Color.Red
        Me.Button一括作成.Location = New System.Drawing.Point(-4, 672)
        Me.Button一括作成.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Button一括作成.Name = "Button一括作成"
        Me.Button一括作成.Size = New System.Drawing.Size(289, 67)
        Me.Button一括作成.TabIndex = 72
        Me.Button一括作成.Text = "一括画像作成(&A)"
        Me.Button一括作成.UseVisualStyleBackColor = False
        '
        'Buttonリスト読込
        '
        Me.Buttonリスト読込.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonリスト読込.BackColor = System.Drawing.Color.Ivory
        Me.Buttonリスト読込.Font = New System.Drawing.Font("Meiryo UI", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonリスト読込.ForeColor = System.Drawing.Color.Blue
        Me.Buttonリスト読込.Location = New System.Drawing.Point(7, 2)
        Me.Buttonリスト読込.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Buttonリスト読込.Name = "Buttonリスト読込"
        Me.Buttonリスト読込.Size = New System.Drawing.Size(100, 56)
        Me.Buttonリスト読込.TabIndex = 74
        Me.Buttonリスト読込.Text = "読込(&R)"
        Me.Buttonリスト読込.UseVisualStyleBackColor = False
        '
        'Buttonリスト保存
        '
        Me.Buttonリスト保存.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonリスト保存.BackColor = System.Drawing.Color.Ivory
        Me.Buttonリスト保存.Font = New System.Drawing.Font("Meiryo UI", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonリスト保存.ForeColor = System.Drawing.Color.Blue
        Me.Buttonリスト保存.Location = New System.Drawing.Point(106, 2)
        Me.Buttonリスト保存.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Buttonリスト保存.Name = "Buttonリスト保存"
        Me.Buttonリスト保存.Size = New System.Drawing.Size(79, 56)
        Me.Buttonリスト保存.TabIndex = 75
        Me.Buttonリスト保存.Text = "保存"
        Me.Buttonリスト保存.UseVisualStyleBackColor = False
        '
        'Buttonリスト編集
        '
        Me.Buttonリスト編集.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonリスト編集.BackColor = System.Drawing.Color.Ivory
        Me.Buttonリスト編集.Font = New System.Drawing.Font("Meiryo UI", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonリスト編集.ForeColor = System.Drawing.Color.Blue
        Me.Buttonリスト編集.Location = New System.Drawing.Point(183, 2)
        Me.Buttonリスト編集.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Buttonリスト編集.Name = "Buttonリスト編集"
        Me.Buttonリスト編集.Size = New System.Drawing.Size(96, 56)
        Me.Buttonリスト編集.TabIndex = 73
        Me.Buttonリスト編集.Text = "編集"
        Me.Buttonリスト編集.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ProgressBarJob)
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Controls.Add(Me.TextBox文字)
        Me.Panel1.Controls.Add(Me.CheckBox背景画像)
        Me.Panel1.Controls.Add(Me.TextBox改行指示記号)
        Me.Panel1.Controls.Add(Me.NumericUpDownX)
        Me.Panel1.Controls.Add(Me.TextBox番号)
        Me.Panel1.Controls.Add(Me.NumericUpDownY)
        Me.Panel1.Controls.Add(Me.NumericUpDown行間)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label画像ファイル)
        Me.Panel1.Controls.Add(Me.Label方向)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Button背景画像)
        Me.Panel1.Controls.Add(Me.Label左右余白Ps)
        Me.Panel1.Controls.Add(Me.ButtonFont参照)
        Me.Panel1.Controls.Add(Me.NumericUpDown字間隔)
        Me.Panel1.Controls.Add(Me.NumericUpDown左右余白)
        Me.Panel1.Controls.Add(Me.ComboBox影方向)
        Me.Panel1.Controls.Add(Me.Label文字間隔)
        Me.Panel1.Controls.Add(Me.Label1左右余白)
        Me.Panel1.Controls.Add(Me.CheckBox斜体)
        Me.Panel1.Controls.Add(Me.NumericUpDownFontSize)
        Me.Panel1.Controls.Add(Me.ComboBox横配置)
        Me.Panel1.Controls.Add(Me.Button設定保存)
        Me.Panel1.Controls.Add(Me.CheckBox太字)
        Me.Panel1.Controls.Add(Me.Label距離)
        Me.Panel1.Controls.Add(Me.TextBoxファイル名)
        Me.Panel1.Controls.Add(Me.Button設定読込)
        Me.Panel1.Controls.Add(Me.CheckBox背景透過)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ComboBoxFont名)
        Me.Panel1.Controls.Add(Me.NumericUpDown調整X)
        Me.Panel1.Controls.Add(Me.Button作成)
        Me.Panel1.Controls.Add(Me.CheckBox影字)
        Me.Panel1.Controls.Add(Me.Button文字色)
        Me.Panel1.Controls.Add(Me.NumericUpDown影距離)
        Me.Panel1.Controls.Add(Me.CheckBox上書保存)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Button背景色)
        Me.Panel1.Controls.Add(Me.LabelJpg品質)
        Me.Panel1.Controls.Add(Me.NumericUpDown影ぼかし)
        Me.Panel1.Controls.Add(Me.Button影字色)
        Me.Panel1.Controls.Add(Me.CheckBox下線)
        Me.Panel1.Controls.Add(Me.TextBox出力フォルダ)
        Me.Panel1.Controls.Add(Me.ComboBoxJpg品質)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.CheckBox消線)
        Me.Panel1.Controls.Add(Me.Button参照_出力)
        Me.Panel1.Controls.Add(Me.ComboBox拡張子)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label出力フォルダ2)
        Me.Panel1.Controls.Add(Me.Labelぼかし)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.NumericUpDown調整Y)
        Me.Panel1.Controls.Add(Me.Button中断)
        Me.Panel1.Controls.Add(Me.TextBox設定名)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1121, 739)
        Me.Panel1.TabIndex = 5
        '
        'ProgressBarJob
        '
        Me.ProgressBarJob.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarJob.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProgressBarJob.Location = New System.Drawing.Point(28, 722)
        Me.ProgressBarJob.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.ProgressBarJob.Name = "ProgressBarJob"
        Me.ProgressBarJob.Size = New System.Drawing.Size(1054, 14)
        Me.ProgressBarJob.TabIndex = 75
        Me.ProgressBarJob.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ProgressBar1.Cursor = System.Windows.Forms.Cursors.No
        Me.ProgressBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 0)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(17, 737)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 79
        Me.ProgressBar1.Visible = False
        '
        'CheckBox背景画像
        '
        Me.CheckBox背景画像.AutoSize = True
        Me.CheckBox背景画像.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox背景画像.Location = New System.Drawing.Point(513, 304)
        Me.CheckBox背景画像.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.CheckBox背景画像.Name = "CheckBox背景画像"
        Me.CheckBox背景画像.Size = New System.Drawing.Size(182, 40)
        Me.CheckBox背景画像.TabIndex = 48
        Me.CheckBox背景画像.Text = "背景画像(&G)"
        Me.CheckBox背景画像.UseVisualStyleBackColor = True
        '
        'TextBox改行指示記号
        '
        Me.TextBox改行指示記号.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox改行指示記号.Location = New System.Drawing.Point(104, 536)
        Me.TextBox改行指示記号.Name = "TextBox改行指示記号"
        Me.TextBox改行指示記号.Size = New System.Drawing.Size(40, 43)
        Me.TextBox改行指示記号.TabIndex = 85
        Me.TextBox改行指示記号.Text = ","
        Me.TextBox改行指示記号.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDown行間
        '
        Me.NumericUpDown行間.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDown行間.Location = New System.Drawing.Point(168, 536)
        Me.NumericUpDown行間.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.NumericUpDown行間.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown行間.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.NumericUpDown行間.Name = "NumericUpDown行間"
        Me.NumericUpDown行間.Size = New System.Drawing.Size(84, 43)
        Me.NumericUpDown行間.TabIndex = 84
        Me.NumericUpDown行間.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(29, 540)
        Me.Label3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 36)
        Me.Label3.TabIndex = 83
        Me.Label3.Text = "行間"
        '
        'Button背景画像
        '
        Me.Button背景画像.BackColor = System.Drawing.SystemColors.Control
        Me.Button背景画像.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button背景画像.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button背景画像.Location = New System.Drawing.Point(739, 296)
        Me.Button背景画像.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Button背景画像.Name = "Button背景画像"
        Me.Button背景画像.Size = New System.Drawing.Size(225, 56)
        Me.Button背景画像.TabIndex = 50
        Me.Button背景画像.Text = "背景画像設定"
        Me.Button背景画像.UseVisualStyleBackColor = False
        '
        'NumericUpDown字間隔
        '
        Me.NumericUpDown字間隔.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDown字間隔.Location = New System.Drawing.Point(999, 376)
        Me.NumericUpDown字間隔.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.NumericUpDown字間隔.Name = "NumericUpDown字間隔"
        Me.NumericUpDown字間隔.Size = New System.Drawing.Size(87, 43)
        Me.NumericUpDown字間隔.TabIndex = 81
        Me.NumericUpDown字間隔.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox影方向
        '
        Me.ComboBox影方向.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox影方向.FormattingEnabled = True
        Me.ComboBox影方向.Items.AddRange(New Object() {"右下", "左下", "下", "右", "左", "右上", "上", "左上"})
        Me.ComboBox影方向.Location = New System.Drawing.Point(513, 232)
        Me.ComboBox影方向.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.ComboBox影方向.Name = "ComboBox影方向"
        Me.ComboBox影方向.Size = New System.Drawing.Size(99, 44)
        Me.ComboBox影方向.TabIndex = 46
        Me.ComboBox影方向.Text = "右下"
        Me.ComboBox影方向.Visible = False
        '
        'Label文字間隔
        '
        Me.Label文字間隔.AutoSize = True
        Me.Label文字間隔.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label文字間隔.Location = New System.Drawing.Point(895, 384)
        Me.Label文字間隔.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label文字間隔.Name = "Label文字間隔"
        Me.Label文字間隔.Size = New System.Drawing.Size(87, 36)
        Me.Label文字間隔.TabIndex = 82
        Me.Label文字間隔.Text = "字間隔"
        '
        'NumericUpDownFontSize
        '
        Me.NumericUpDownFontSize.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownFontSize.Location = New System.Drawing.Point(513, 144)
        Me.NumericUpDownFontSize.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.NumericUpDownFontSize.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownFontSize.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownFontSize.Name = "NumericUpDownFontSize"
        Me.NumericUpDownFontSize.Size = New System.Drawing.Size(121, 55)
        Me.NumericUpDownFontSize.TabIndex = 14
        Me.NumericUpDownFontSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDownFontSize.Value = New Decimal(New Integer() {48, 0, 0, 0})
        '
        'ComboBox横配置
        '
        Me.ComboBox横配置.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox横配置.FormattingEnabled = True
        Me.ComboBox横配置.Items.AddRange(New Object() {"均等", "左詰", "中央", "右詰"})
        Me.ComboBox横配置.Location = New System.Drawing.Point(773, 376)
        Me.ComboBox横配置.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.ComboBox横配置.Name = "ComboBox横配置"
        Me.ComboBox横配置.Size = New System.Drawing.Size(99, 44)
        Me.ComboBox横配置.TabIndex = 80
        Me.ComboBox横配置.Text = "中央"
        '
        'Button設定保存
        '
        Me.Button設定保存.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button設定保存.BackColor = System.Drawing.Color.Ivory
        Me.Button設定保存.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button設定保存.ForeColor = System.Drawing.Color.Blue
        Me.Button設定保存.Location = New System.Drawing.Point(841, 0)
        Me.Button設定保存.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Button設定保存.Name = "Button設定保存"
        Me.Button設定保存.Size = New System.Drawing.Size(150, 58)
        Me.Button設定保存.TabIndex = 52
        Me.Button設定保存.Text = "設定保存"
        Me.Button設定保存.UseVisualStyleBackColor = False
        '
        'TextBoxファイル名
        '
        Me.TextBoxファイル名.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxファイル名.BackColor = System.Drawing.Color.Azure
        Me.TextBoxファイル名.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.D処理リストBindingSource, "作成ファイル名", True))
        Me.TextBoxファイル名.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxファイル名.ForeColor = System.Drawing.Color.Black
        Me.TextBoxファイル名.Location = New System.Drawing.Point(260, 658)
        Me.TextBoxファイル名.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.TextBoxファイル名.Name = "TextBoxファイル名"
        Me.TextBoxファイル名.Size = New System.Drawing.Size(212, 46)
        Me.TextBoxファイル名.TabIndex = 73
        Me.TextBoxファイル名.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button設定読込
        '
        Me.Button設定読込.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button設定読込.BackColor = System.Drawing.Color.Ivory
        Me.Button設定読込.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button設定読込.ForeColor = System.Drawing.Color.Blue
        Me.Button設定読込.Location = New System.Drawing.Point(685, 0)
        Me.Button設定読込.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Button設定読込.Name = "Button設定読込"
        Me.Button設定読込.Size = New System.Drawing.Size(150, 58)
        Me.Button設定読込.TabIndex = 53
        Me.Button設定読込.Text = "設定読込"
        Me.Button設定読込.UseVisualStyleBackColor = False
        '
        'CheckBox背景透過
        '
        Me.CheckBox背景透過.AutoSize = True
        Me.CheckBox背景透過.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox背景透過.Location = New System.Drawing.Point(271, 304)
        Me.CheckBox背景透過.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.CheckBox背景透過.Name = "CheckBox背景透過"
        Me.CheckBox背景透過.Size = New System.Drawing.Size(204, 40)
        Me.CheckBox背景透過.TabIndex = 35
        Me.CheckBox背景透過.Text = "背景色透過(&T)"
        Me.CheckBox背景透過.UseVisualStyleBackColor = True
        '
        'ComboBoxFont名
        '
        Me.ComboBoxFont名.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBoxFont名.FormattingEnabled = True
        Me.ComboBoxFont名.Items.AddRange(New Object() {"メイリオ", "Meiryo UI", "ＭＳ ゴシック", "MS UI Gothic", "ＭＳ 明朝", "ＭＳ Ｐゴシック", "ＭＳ Ｐ明朝", "游ゴシック", "Yu Gothic UI", "游明朝", "HG明朝E", "HG明朝B", "Arial Black", "Courier New", "Impact", "Webdings", "Wingdings"})
        Me.ComboBoxFont名.Location = New System.Drawing.Point(444, 85)
        Me.ComboBoxFont名.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.ComboBoxFont名.MaxDropDownItems = 15
        Me.ComboBoxFont名.Name = "ComboBoxFont名"
        Me.ComboBoxFont名.Size = New System.Drawing.Size(292, 44)
        Me.ComboBoxFont名.TabIndex = 16
        Me.ComboBoxFont名.Text = "ＭＳ 明朝"
        '
        'CheckBox影字
        '
        Me.CheckBox影字.AutoSize = True
        Me.CheckBox影字.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox影字.Location = New System.Drawing.Point(271, 232)
        Me.CheckBox影字.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.CheckBox影字.Name = "CheckBox影字"
        Me.CheckBox影字.Size = New System.Drawing.Size(141, 40)
        Me.CheckBox影字.TabIndex = 44
        Me.CheckBox影字.Text = "影字(&W)"
        Me.CheckBox影字.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox影字.UseVisualStyleBackColor = True
        '
        'NumericUpDown影距離
        '
        Me.NumericUpDown影距離.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDown影距離.Location = New System.Drawing.Point(704, 232)
        Me.NumericUpDown影距離.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.NumericUpDown影距離.Name = "NumericUpDown影距離"
        Me.NumericUpDown影距離.Size = New System.Drawing.Size(87, 43)
        Me.NumericUpDown影距離.TabIndex = 42
        Me.NumericUpDown影距離.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown影距離.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown影距離.Visible = False
        '
        'CheckBox上書保存
        '
        Me.CheckBox上書保存.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox上書保存.AutoSize = True
        Me.CheckBox上書保存.Checked = True
        Me.CheckBox上書保存.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox上書保存.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox上書保存.Location = New System.Drawing.Point(793, 670)
        Me.CheckBox上書保存.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.CheckBox上書保存.Name = "CheckBox上書保存"
        Me.CheckBox上書保存.Size = New System.Drawing.Size(143, 40)
        Me.CheckBox上書保存.TabIndex = 78
        Me.CheckBox上書保存.Text = "上書保存"
        Me.CheckBox上書保存.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox上書保存.UseVisualStyleBackColor = True
        '
        'LabelJpg品質
        '
        Me.LabelJpg品質.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelJpg品質.AutoSize = True
        Me.LabelJpg品質.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelJpg品質.Location = New System.Drawing.Point(591, 666)
        Me.LabelJpg品質.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.LabelJpg品質.Name = "LabelJpg品質"
        Me.LabelJpg品質.Size = New System.Drawing.Size(63, 36)
        Me.LabelJpg品質.TabIndex = 59
        Me.LabelJpg品質.Text = "品質"
        '
        'NumericUpDown影ぼかし
        '
        Me.NumericUpDown影ぼかし.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDown影ぼかし.Location = New System.Drawing.Point(895, 232)
        Me.NumericUpDown影ぼかし.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.NumericUpDown影ぼかし.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NumericUpDown影ぼかし.Name = "NumericUpDown影ぼかし"
        Me.NumericUpDown影ぼかし.Size = New System.Drawing.Size(87, 43)
        Me.NumericUpDown影ぼかし.TabIndex = 76
        Me.NumericUpDown影ぼかし.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown影ぼかし.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown影ぼかし.Visible = False
        '
        'TextBox出力フォルダ
        '
        Me.TextBox出力フォルダ.AllowDrop = True
        Me.TextBox出力フォルダ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox出力フォルダ.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox出力フォルダ.Location = New System.Drawing.Point(257, 594)
        Me.TextBox出力フォルダ.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.TextBox出力フォルダ.Name = "TextBox出力フォルダ"
        Me.TextBox出力フォルダ.Size = New System.Drawing.Size(723, 43)
        Me.TextBox出力フォルダ.TabIndex = 69
        '
        'ComboBoxJpg品質
        '
        Me.ComboBoxJpg品質.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxJpg品質.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBoxJpg品質.FormattingEnabled = True
        Me.ComboBoxJpg品質.ItemHeight = 36
        Me.ComboBoxJpg品質.Items.AddRange(New Object() {"70", "75", "80", "85", "90", "95", "100"})
        Me.ComboBoxJpg品質.Location = New System.Drawing.Point(660, 658)
        Me.ComboBoxJpg品質.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.ComboBoxJpg品質.MaxDropDownItems = 20
        Me.ComboBoxJpg品質.Name = "ComboBoxJpg品質"
        Me.ComboBoxJpg品質.Size = New System.Drawing.Size(99, 44)
        Me.ComboBoxJpg品質.TabIndex = 58
        Me.ComboBoxJpg品質.Text = "85"
        '
        'Button参照_出力
        '
        Me.Button参照_出力.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button参照_出力.BackColor = System.Drawing.SystemColors.Control
        Me.Button参照_出力.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button参照_出力.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button参照_出力.Location = New System.Drawing.Point(978, 590)
        Me.Button参照_出力.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Button参照_出力.Name = "Button参照_出力"
        Me.Button参照_出力.Size = New System.Drawing.Size(104, 50)
        Me.Button参照_出力.TabIndex = 70
        Me.Button参照_出力.Text = "参照"
        Me.Button参照_出力.UseVisualStyleBackColor = False
        '
        'Label出力フォルダ2
        '
        Me.Label出力フォルダ2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label出力フォルダ2.AutoSize = True
        Me.Label出力フォルダ2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label出力フォルダ2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label出力フォルダ2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label出力フォルダ2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label出力フォルダ2.Location = New System.Drawing.Point(15, 602)
        Me.Label出力フォルダ2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label出力フォルダ2.Name = "Label出力フォルダ2"
        Me.Label出力フォルダ2.Size = New System.Drawing.Size(201, 38)
        Me.Label出力フォルダ2.TabIndex = 71
        Me.Label出力フォルダ2.Text = "出力フォルダ(&O)"
        '
        'Labelぼかし
        '
        Me.Labelぼかし.AutoSize = True
        Me.Labelぼかし.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Labelぼかし.Location = New System.Drawing.Point(808, 240)
        Me.Labelぼかし.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Labelぼかし.Name = "Labelぼかし"
        Me.Labelぼかし.Size = New System.Drawing.Size(87, 36)
        Me.Labelぼかし.TabIndex = 77
        Me.Labelぼかし.Text = "ぼかし"
        Me.Labelぼかし.Visible = False
        '
        'Button中断
        '
        Me.Button中断.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button中断.BackColor = System.Drawing.Color.Ivory
        Me.Button中断.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button中断.ForeColor = System.Drawing.Color.Red
        Me.Button中断.Location = New System.Drawing.Point(997, 0)
        Me.Button中断.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Button中断.Name = "Button中断"
        Me.Button中断.Size = New System.Drawing.Size(87, 58)
        Me.Button中断.TabIndex = 74
        Me.Button中断.Text = "終了"
        Me.Button中断.UseVisualStyleBackColor = False
        Me.Button中断.Visible = False
        '
        'TextBox設定名
        '
        Me.TextBox設定名.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox設定名.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox設定名.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox設定名.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox設定名.ForeColor = System.Drawing.Color.Blue
        Me.TextBox設定名.Location = New System.Drawing.Point(606, 61)
        Me.TextBox設定名.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.TextBox設定名.Name = "TextBox設定名"
        Me.TextBox設定名.Size = New System.Drawing.Size(506, 31)
        Me.TextBox設定名.TabIndex = 86
        Me.TextBox設定名.Text = "sumple"
        Me.TextBox設定名.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Form1
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1416, 739)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.MinimumSize = New System.Drawing.Size(1442, 810)
        Me.Name = "Form1"
        Me.Text = "文字の画像ファイル一括作成 ver. 4.3"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown左右余白, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D処理リストBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown調整Y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown調整X, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel_List.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.NumericUpDown行間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown字間隔, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown影距離, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown影ぼかし, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents NumericUpDownX As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownY As System.Windows.Forms.NumericUpDown
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ButtonFont参照 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDownFontSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button作成 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox拡張子 As System.Windows.Forms.ComboBox
    Friend WithEvents Label画像ファイル As System.Windows.Forms.Label
    Friend WithEvents ListBox作成リスト As System.Windows.Forms.ListBox
    Friend WithEvents TextBox文字 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox消線 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox下線 As System.Windows.Forms.CheckBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Button背景色 As System.Windows.Forms.Button
    Friend WithEvents Button文字色 As System.Windows.Forms.Button
    Friend WithEvents Button出力フォルダ As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents CheckBox太字 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox斜体 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox背景透過 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxFont名 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown調整Y As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown調整X As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox番号 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown影距離 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button影字色 As System.Windows.Forms.Button
    Friend WithEvents CheckBox影字 As System.Windows.Forms.CheckBox
    Friend WithEvents Label距離 As System.Windows.Forms.Label
    Friend WithEvents ComboBox影方向 As System.Windows.Forms.ComboBox
    Friend WithEvents Label方向 As System.Windows.Forms.Label
    Friend WithEvents CheckBox背景画像 As System.Windows.Forms.CheckBox
    Friend WithEvents Button背景画像 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents NumericUpDown左右余白 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label左右余白Ps As System.Windows.Forms.Label
    Friend WithEvents Label1左右余白 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Button設定保存 As System.Windows.Forms.Button
    Friend WithEvents Button設定読込 As System.Windows.Forms.Button
    Friend WithEvents LabelJpg品質 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxJpg品質 As System.Windows.Forms.ComboBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label出力フォルダ2 As System.Windows.Forms.Label
    Friend WithEvents Button参照_出力 As System.Windows.Forms.Button
    Friend WithEvents TextBox出力フォルダ As System.Windows.Forms.TextBox
    Friend WithEvents Button一括作成 As System.Windows.Forms.Button
    Friend WithEvents Buttonリスト編集 As System.Windows.Forms.Button
    Friend WithEvents D処理リストBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As DataSet1
    Friend WithEvents TextBoxファイル名 As System.Windows.Forms.TextBox
    Friend WithEvents Button中断 As System.Windows.Forms.Button
    Friend WithEvents ProgressBarJob As System.Windows.Forms.ProgressBar
    Friend WithEvents Buttonリスト読込 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown影ぼかし As System.Windows.Forms.NumericUpDown
    Friend WithEvents Labelぼかし As System.Windows.Forms.Label
    Friend WithEvents CheckBox上書保存 As System.Windows.Forms.CheckBox
    Friend WithEvents ProgressBar1 As LettersImage.VerticalProgressBar
    Friend WithEvents ComboBox横配置 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown字間隔 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label文字間隔 As System.Windows.Forms.Label
    Friend WithEvents Buttonリスト保存 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown行間 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox改行指示記号 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox設定名 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_List As System.Windows.Forms.Panel

End Class
