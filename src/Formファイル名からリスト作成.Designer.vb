<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formファイル名からリスト作成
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
        Me.Label1文字目以後 = New System.Windows.Forms.Label()
        Me.NumericUpDown先頭桁 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox区切1 = New System.Windows.Forms.ComboBox()
        Me.Label_より後ろから最後まで = New System.Windows.Forms.Label()
        Me.GroupBox方式 = New System.Windows.Forms.GroupBox()
        Me.RadioButton0 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Button適用 = New System.Windows.Forms.Button()
        Me.Label方法表示 = New System.Windows.Forms.Label()
        Me.ComboBox対象 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxファイル名フォルダ = New System.Windows.Forms.TextBox()
        Me.Button参照_対象 = New System.Windows.Forms.Button()
        Me.Label対象フォルダ = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button閉じる = New System.Windows.Forms.Button()
        CType(Me.NumericUpDown先頭桁, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox方式.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1文字目以後
        '
        Me.Label1文字目以後.AutoSize = True
        Me.Label1文字目以後.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1文字目以後.ForeColor = System.Drawing.Color.Blue
        Me.Label1文字目以後.Location = New System.Drawing.Point(304, 88)
        Me.Label1文字目以後.Name = "Label1文字目以後"
        Me.Label1文字目以後.Size = New System.Drawing.Size(135, 36)
        Me.Label1文字目以後.TabIndex = 8
        Me.Label1文字目以後.Text = "文字目以後"
        '
        'NumericUpDown先頭桁
        '
        Me.NumericUpDown先頭桁.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDown先頭桁.ForeColor = System.Drawing.Color.Blue
        Me.NumericUpDown先頭桁.Location = New System.Drawing.Point(216, 84)
        Me.NumericUpDown先頭桁.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NumericUpDown先頭桁.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown先頭桁.Name = "NumericUpDown先頭桁"
        Me.NumericUpDown先頭桁.Size = New System.Drawing.Size(77, 43)
        Me.NumericUpDown先頭桁.TabIndex = 7
        Me.NumericUpDown先頭桁.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ComboBox区切1
        '
        Me.ComboBox区切1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox区切1.ForeColor = System.Drawing.Color.Blue
        Me.ComboBox区切1.FormattingEnabled = True
        Me.ComboBox区切1.Items.AddRange(New Object() {"空白", "_", ",", "-", "!"})
        Me.ComboBox区切1.Location = New System.Drawing.Point(296, 148)
        Me.ComboBox区切1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox区切1.Name = "ComboBox区切1"
        Me.ComboBox区切1.Size = New System.Drawing.Size(96, 44)
        Me.ComboBox区切1.TabIndex = 9
        '
        'Label_より後ろから最後まで
        '
        Me.Label_より後ろから最後まで.AutoSize = True
        Me.Label_より後ろから最後まで.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_より後ろから最後まで.ForeColor = System.Drawing.Color.Blue
        Me.Label_より後ろから最後まで.Location = New System.Drawing.Point(424, 256)
        Me.Label_より後ろから最後まで.Name = "Label_より後ろから最後まで"
        Me.Label_より後ろから最後まで.Size = New System.Drawing.Size(255, 36)
        Me.Label_より後ろから最後まで.TabIndex = 10
        Me.Label_より後ろから最後まで.Text = "より後ろから最後まで"
        '
        'GroupBox方式
        '
        Me.GroupBox方式.Controls.Add(Me.RadioButton0)
        Me.GroupBox方式.Controls.Add(Me.RadioButton1)
        Me.GroupBox方式.Controls.Add(Me.RadioButton2)
        Me.GroupBox方式.Controls.Add(Me.ComboBox区切1)
        Me.GroupBox方式.Controls.Add(Me.NumericUpDown先頭桁)
        Me.GroupBox方式.Controls.Add(Me.Label1文字目以後)
        Me.GroupBox方式.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox方式.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox方式.Location = New System.Drawing.Point(8, 104)
        Me.GroupBox方式.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox方式.Name = "GroupBox方式"
        Me.GroupBox方式.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox方式.Size = New System.Drawing.Size(672, 200)
        Me.GroupBox方式.TabIndex = 12
        Me.GroupBox方式.TabStop = False
        Me.GroupBox方式.Text = "取得方式"
        '
        'RadioButton0
        '
        Me.RadioButton0.AutoSize = True
        Me.RadioButton0.Location = New System.Drawing.Point(16, 32)
        Me.RadioButton0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioButton0.Name = "RadioButton0"
        Me.RadioButton0.Size = New System.Drawing.Size(286, 40)
        Me.RadioButton0.TabIndex = 2
        Me.RadioButton0.TabStop = True
        Me.RadioButton0.Text = "元のファイル名のまま"
        Me.RadioButton0.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.ForeColor = System.Drawing.Color.Blue
        Me.RadioButton2.Location = New System.Drawing.Point(16, 152)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(258, 34)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "区切り文字による指定"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(16, 88)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(190, 40)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "桁による指定"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button適用
        '
        Me.Button適用.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button適用.Location = New System.Drawing.Point(560, 364)
        Me.Button適用.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button適用.Name = "Button適用"
        Me.Button適用.Size = New System.Drawing.Size(112, 44)
        Me.Button適用.TabIndex = 13
        Me.Button適用.Text = "適用(&S)"
        Me.Button適用.UseVisualStyleBackColor = True
        '
        'Label方法表示
        '
        Me.Label方法表示.AutoSize = True
        Me.Label方法表示.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Label方法表示.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label方法表示.Location = New System.Drawing.Point(56, 316)
        Me.Label方法表示.Name = "Label方法表示"
        Me.Label方法表示.Size = New System.Drawing.Size(111, 36)
        Me.Label方法表示.TabIndex = 14
        Me.Label方法表示.Text = "方法表示"
        '
        'ComboBox対象
        '
        Me.ComboBox対象.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox対象.ForeColor = System.Drawing.Color.Blue
        Me.ComboBox対象.FormattingEnabled = True
        Me.ComboBox対象.Items.AddRange(New Object() {"ファイル名", "フォルダ名"})
        Me.ComboBox対象.Location = New System.Drawing.Point(168, 12)
        Me.ComboBox対象.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox対象.Name = "ComboBox対象"
        Me.ComboBox対象.Size = New System.Drawing.Size(176, 44)
        Me.ComboBox対象.TabIndex = 15
        Me.ComboBox対象.Text = "ファイル名"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(24, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 36)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "処理対象"
        '
        'TextBoxファイル名フォルダ
        '
        Me.TextBoxファイル名フォルダ.AllowDrop = True
        Me.TextBoxファイル名フォルダ.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxファイル名フォルダ.Location = New System.Drawing.Point(184, 60)
        Me.TextBoxファイル名フォルダ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxファイル名フォルダ.Name = "TextBoxファイル名フォルダ"
        Me.TextBoxファイル名フォルダ.Size = New System.Drawing.Size(424, 43)
        Me.TextBoxファイル名フォルダ.TabIndex = 17
        '
        'Button参照_対象
        '
        Me.Button参照_対象.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button参照_対象.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button参照_対象.Location = New System.Drawing.Point(616, 60)
        Me.Button参照_対象.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button参照_対象.Name = "Button参照_対象"
        Me.Button参照_対象.Size = New System.Drawing.Size(72, 40)
        Me.Button参照_対象.TabIndex = 18
        Me.Button参照_対象.Text = "参照"
        Me.Button参照_対象.UseVisualStyleBackColor = True
        '
        'Label対象フォルダ
        '
        Me.Label対象フォルダ.AutoSize = True
        Me.Label対象フォルダ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label対象フォルダ.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label対象フォルダ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label対象フォルダ.Location = New System.Drawing.Point(16, 64)
        Me.Label対象フォルダ.Name = "Label対象フォルダ"
        Me.Label対象フォルダ.Size = New System.Drawing.Size(161, 38)
        Me.Label対象フォルダ.TabIndex = 19
        Me.Label対象フォルダ.Text = "対象フォルダ"
        '
        'Button閉じる
        '
        Me.Button閉じる.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button閉じる.Location = New System.Drawing.Point(16, 368)
        Me.Button閉じる.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button閉じる.Name = "Button閉じる"
        Me.Button閉じる.Size = New System.Drawing.Size(112, 40)
        Me.Button閉じる.TabIndex = 20
        Me.Button閉じる.Text = "閉じる(&C)"
        Me.Button閉じる.UseVisualStyleBackColor = True
        '
        'Formファイル名からリスト作成
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(709, 427)
        Me.Controls.Add(Me.Button閉じる)
        Me.Controls.Add(Me.Label対象フォルダ)
        Me.Controls.Add(Me.TextBoxファイル名フォルダ)
        Me.Controls.Add(Me.Button参照_対象)
        Me.Controls.Add(Me.Label_より後ろから最後まで)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox対象)
        Me.Controls.Add(Me.Label方法表示)
        Me.Controls.Add(Me.Button適用)
        Me.Controls.Add(Me.GroupBox方式)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Formファイル名からリスト作成"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ファイル名からリスト作成"
        CType(Me.NumericUpDown先頭桁, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox方式.ResumeLayout(False)
        Me.GroupBox方式.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_より後ろから最後まで As Label
    Friend WithEvents ComboBox区切1 As ComboBox
    Friend WithEvents Label1文字目以後 As Label
    Friend WithEvents NumericUpDown先頭桁 As NumericUpDown
    Friend WithEvents GroupBox方式 As GroupBox
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents Button適用 As Button
    Friend WithEvents Label方法表示 As Label
    Friend WithEvents RadioButton0 As RadioButton
    Friend WithEvents ComboBox対象 As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBoxファイル名フォルダ As TextBox
    Friend WithEvents Button参照_対象 As Button
    Friend WithEvents Label対象フォルダ As Label
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents Button閉じる As Button
End Class
