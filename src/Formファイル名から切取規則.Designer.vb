<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formファイル名から切取規則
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
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NumericUpDown先頭桁 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox区切1 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox方式 = New System.Windows.Forms.GroupBox()
        Me.RadioButton0 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.Label方法表示 = New System.Windows.Forms.Label()
        Me.ComboBox対象 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.NumericUpDown先頭桁, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox方式.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(248, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 18)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "文字目以後"
        '
        'NumericUpDown先頭桁
        '
        Me.NumericUpDown先頭桁.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDown先頭桁.ForeColor = System.Drawing.Color.Blue
        Me.NumericUpDown先頭桁.Location = New System.Drawing.Point(184, 88)
        Me.NumericUpDown先頭桁.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown先頭桁.Name = "NumericUpDown先頭桁"
        Me.NumericUpDown先頭桁.Size = New System.Drawing.Size(52, 25)
        Me.NumericUpDown先頭桁.TabIndex = 7
        Me.NumericUpDown先頭桁.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ComboBox区切1
        '
        Me.ComboBox区切1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox区切1.ForeColor = System.Drawing.Color.Blue
        Me.ComboBox区切1.FormattingEnabled = True
        Me.ComboBox区切1.Items.AddRange(New Object() {"空白", "_", ",", "-", "!"})
        Me.ComboBox区切1.Location = New System.Drawing.Point(184, 140)
        Me.ComboBox区切1.Name = "ComboBox区切1"
        Me.ComboBox区切1.Size = New System.Drawing.Size(56, 26)
        Me.ComboBox区切1.TabIndex = 9
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(248, 144)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 18)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "より後ろから最後まで"
        '
        'GroupBox方式
        '
        Me.GroupBox方式.Controls.Add(Me.RadioButton0)
        Me.GroupBox方式.Controls.Add(Me.RadioButton2)
        Me.GroupBox方式.Controls.Add(Me.RadioButton1)
        Me.GroupBox方式.Controls.Add(Me.NumericUpDown先頭桁)
        Me.GroupBox方式.Controls.Add(Me.Label15)
        Me.GroupBox方式.Controls.Add(Me.ComboBox区切1)
        Me.GroupBox方式.Controls.Add(Me.Label16)
        Me.GroupBox方式.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox方式.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox方式.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox方式.Name = "GroupBox方式"
        Me.GroupBox方式.Size = New System.Drawing.Size(392, 183)
        Me.GroupBox方式.TabIndex = 12
        Me.GroupBox方式.TabStop = False
        Me.GroupBox方式.Text = "切り取り方式"
        '
        'RadioButton0
        '
        Me.RadioButton0.AutoSize = True
        Me.RadioButton0.Location = New System.Drawing.Point(24, 36)
        Me.RadioButton0.Name = "RadioButton0"
        Me.RadioButton0.Size = New System.Drawing.Size(146, 22)
        Me.RadioButton0.TabIndex = 2
        Me.RadioButton0.TabStop = True
        Me.RadioButton0.Text = "元のファイル名のまま"
        Me.RadioButton0.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(24, 140)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(146, 22)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "区切り文字による指定"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(24, 88)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(98, 22)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "桁による指定"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.ButtonOK.Location = New System.Drawing.Point(312, 240)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 28)
        Me.ButtonOK.TabIndex = 13
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'Label方法表示
        '
        Me.Label方法表示.AutoSize = True
        Me.Label方法表示.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Label方法表示.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label方法表示.Location = New System.Drawing.Point(24, 244)
        Me.Label方法表示.Name = "Label方法表示"
        Me.Label方法表示.Size = New System.Drawing.Size(56, 18)
        Me.Label方法表示.TabIndex = 14
        Me.Label方法表示.Text = "方法表示"
        '
        'ComboBox対象
        '
        Me.ComboBox対象.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox対象.ForeColor = System.Drawing.Color.Blue
        Me.ComboBox対象.FormattingEnabled = True
        Me.ComboBox対象.Items.AddRange(New Object() {"ファイル名", "フォルダ名"})
        Me.ComboBox対象.Location = New System.Drawing.Point(96, 12)
        Me.ComboBox対象.Name = "ComboBox対象"
        Me.ComboBox対象.Size = New System.Drawing.Size(88, 26)
        Me.ComboBox対象.TabIndex = 15
        Me.ComboBox対象.Text = "ファイル名"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 18)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "処理対象"
        '
        'Formファイル名から切取規則
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(413, 292)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox対象)
        Me.Controls.Add(Me.Label方法表示)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.GroupBox方式)
        Me.Name = "Formファイル名から切取規則"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ファイル名から文字列の切取規則指定"
        CType(Me.NumericUpDown先頭桁, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox方式.ResumeLayout(False)
        Me.GroupBox方式.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox区切1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown先頭桁 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox方式 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents Label方法表示 As System.Windows.Forms.Label
    Friend WithEvents RadioButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox対象 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
