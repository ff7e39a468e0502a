<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formリスト編集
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.D処理リストBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New LettersImage.DataSet1()
        Me.Button閉 = New System.Windows.Forms.Button()
        Me.Button一括生成 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.作成ファイル名DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.表示文字列DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D処理リストBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.作成ファイル名DataGridViewTextBoxColumn, Me.表示文字列DataGridViewTextBoxColumn})
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.DataSource = Me.D処理リストBindingSource
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 28
        Me.DataGridView1.RowTemplate.Height = 32
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.Size = New System.Drawing.Size(502, 671)
        Me.DataGridView1.StandardTab = True
        Me.DataGridView1.TabIndex = 1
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
        'Button閉
        '
        Me.Button閉.BackColor = System.Drawing.SystemColors.Control
        Me.Button閉.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button閉.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button閉.Location = New System.Drawing.Point(4, 1)
        Me.Button閉.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button閉.Name = "Button閉"
        Me.Button閉.Size = New System.Drawing.Size(144, 52)
        Me.Button閉.TabIndex = 90
        Me.Button閉.Text = "閉じる(&C)"
        Me.Button閉.UseVisualStyleBackColor = False
        '
        'Button一括生成
        '
        Me.Button一括生成.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button一括生成.BackColor = System.Drawing.SystemColors.Control
        Me.Button一括生成.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button一括生成.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button一括生成.Location = New System.Drawing.Point(266, 1)
        Me.Button一括生成.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button一括生成.Name = "Button一括生成"
        Me.Button一括生成.Size = New System.Drawing.Size(235, 52)
        Me.Button一括生成.TabIndex = 91
        Me.Button一括生成.Text = "一括生成指定(&E)"
        Me.Button一括生成.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Location = New System.Drawing.Point(-1, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(502, 671)
        Me.Panel1.TabIndex = 92
        '
        '作成ファイル名DataGridViewTextBoxColumn
        '
        Me.作成ファイル名DataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.作成ファイル名DataGridViewTextBoxColumn.DataPropertyName = "作成ファイル名"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.作成ファイル名DataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.作成ファイル名DataGridViewTextBoxColumn.HeaderText = "作成ファイル"
        Me.作成ファイル名DataGridViewTextBoxColumn.MinimumWidth = 80
        Me.作成ファイル名DataGridViewTextBoxColumn.Name = "作成ファイル名DataGridViewTextBoxColumn"
        Me.作成ファイル名DataGridViewTextBoxColumn.Width = 204
        '
        '表示文字列DataGridViewTextBoxColumn
        '
        Me.表示文字列DataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.表示文字列DataGridViewTextBoxColumn.DataPropertyName = "表示文字列"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Honeydew
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        Me.表示文字列DataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.表示文字列DataGridViewTextBoxColumn.HeaderText = "表示文字列"
        Me.表示文字列DataGridViewTextBoxColumn.MinimumWidth = 90
        Me.表示文字列DataGridViewTextBoxColumn.Name = "表示文字列DataGridViewTextBoxColumn"
        Me.表示文字列DataGridViewTextBoxColumn.Width = 180
        '
        'Formリスト編集
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(506, 731)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button一括生成)
        Me.Controls.Add(Me.Button閉)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Formリスト編集"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "リスト編集"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D処理リストBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataSet1 As DataSet1
    Friend WithEvents D処理リストBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button閉 As System.Windows.Forms.Button
    Friend WithEvents Button一括生成 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents 作成ファイル名DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 表示文字列DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
