<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form色指定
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

    'メモ: 以下の手順は Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーが実行可能です。 
    'コード エディターを使って変更してください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form色指定))
        Me.Button色指定2 = New System.Windows.Forms.Button()
        Me.Button色指定1 = New System.Windows.Forms.Button()
        Me.ListBoxグラデーション方向 = New System.Windows.Forms.ListBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Button閉 = New System.Windows.Forms.Button()
        Me.ListBox指定色数 = New System.Windows.Forms.ListBox()
        Me.Button色逆転 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button色指定2
        '
        Me.Button色指定2.BackColor = System.Drawing.SystemColors.Control
        Me.Button色指定2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button色指定2.Location = New System.Drawing.Point(364, 104)
        Me.Button色指定2.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Button色指定2.Name = "Button色指定2"
        Me.Button色指定2.Size = New System.Drawing.Size(139, 70)
        Me.Button色指定2.TabIndex = 3
        Me.Button色指定2.Text = "色② (&S)"
        Me.Button色指定2.UseVisualStyleBackColor = False
        '
        'Button色指定1
        '
        Me.Button色指定1.BackColor = System.Drawing.SystemColors.Control
        Me.Button色指定1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button色指定1.Location = New System.Drawing.Point(208, 104)
        Me.Button色指定1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Button色指定1.Name = "Button色指定1"
        Me.Button色指定1.Size = New System.Drawing.Size(139, 70)
        Me.Button色指定1.TabIndex = 2
        Me.Button色指定1.Text = "色① (&A)"
        Me.Button色指定1.UseVisualStyleBackColor = False
        '
        'ListBoxグラデーション方向
        '
        Me.ListBoxグラデーション方向.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxグラデーション方向.FormattingEnabled = True
        Me.ListBoxグラデーション方向.ItemHeight = 36
        Me.ListBoxグラデーション方向.Items.AddRange(New Object() {"左｜右", "上―下", "①／②", "②＼①"})
        Me.ListBoxグラデーション方向.Location = New System.Drawing.Point(17, 112)
        Me.ListBoxグラデーション方向.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.ListBoxグラデーション方向.Name = "ListBoxグラデーション方向"
        Me.ListBoxグラデーション方向.Size = New System.Drawing.Size(117, 148)
        Me.ListBoxグラデーション方向.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(173, 24)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(364, 240)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Button閉
        '
        Me.Button閉.BackColor = System.Drawing.SystemColors.Control
        Me.Button閉.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button閉.Location = New System.Drawing.Point(555, 16)
        Me.Button閉.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Button閉.Name = "Button閉"
        Me.Button閉.Size = New System.Drawing.Size(156, 64)
        Me.Button閉.TabIndex = 5
        Me.Button閉.Text = "閉 (&E)"
        Me.Button閉.UseVisualStyleBackColor = False
        '
        'ListBox指定色数
        '
        Me.ListBox指定色数.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox指定色数.FormattingEnabled = True
        Me.ListBox指定色数.ItemHeight = 36
        Me.ListBox指定色数.Items.AddRange(New Object() {"単　色", "二　色"})
        Me.ListBox指定色数.Location = New System.Drawing.Point(17, 16)
        Me.ListBox指定色数.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.ListBox指定色数.Name = "ListBox指定色数"
        Me.ListBox指定色数.Size = New System.Drawing.Size(119, 76)
        Me.ListBox指定色数.TabIndex = 0
        '
        'Button色逆転
        '
        Me.Button色逆転.BackColor = System.Drawing.SystemColors.Control
        Me.Button色逆転.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Button色逆転.Location = New System.Drawing.Point(555, 200)
        Me.Button色逆転.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Button色逆転.Name = "Button色逆転"
        Me.Button色逆転.Size = New System.Drawing.Size(156, 64)
        Me.Button色逆転.TabIndex = 6
        Me.Button色逆転.Text = "色逆転(&C)"
        Me.Button色逆転.UseVisualStyleBackColor = False
        '
        'Form色指定
        '
        Me.AcceptButton = Me.Button閉
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(730, 286)
        Me.Controls.Add(Me.Button色逆転)
        Me.Controls.Add(Me.ListBox指定色数)
        Me.Controls.Add(Me.ListBoxグラデーション方向)
        Me.Controls.Add(Me.Button色指定2)
        Me.Controls.Add(Me.Button色指定1)
        Me.Controls.Add(Me.Button閉)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form色指定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "色指定"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Button色指定2 As System.Windows.Forms.Button
    Friend WithEvents Button色指定1 As System.Windows.Forms.Button
    Friend WithEvents ListBoxグラデーション方向 As System.Windows.Forms.ListBox
    Friend WithEvents Button閉 As System.Windows.Forms.Button
    Friend WithEvents ListBox指定色数 As System.Windows.Forms.ListBox
    Friend WithEvents Button色逆転 As System.Windows.Forms.Button
End Class
