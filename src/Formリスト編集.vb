' Binds the global dataset to a grid for editing, opens a generation form beside this one on
' request, and sets two public flags that record whether a cell changed or generation was started.
Imports System.Windows.Forms.DataGridView
Public Class Formリスト編集
    Dim Fmリスト作成 As Formリスト作成
    Public 編集があった As Boolean = False
    Public 新規作成された As Boolean = False
    Private Sub Formリスト編集_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        D処理リストBindingSource.DataSource = DatasetG
        ' Mono's DataGridView adds blank rows and throws through its new-row line, so Mono has none.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then DataGridView1.AllowUserToAddRows = False
    End Sub

    Private Sub Button一括生成_Click(sender As Object, e As EventArgs) Handles Button一括生成.Click
        Fmリスト作成 = New Formリスト作成
        ' Owning the new form keeps it above this editor and closes it with this editor.
        MyBase.AddOwnedForm(Fmリスト作成)
        新Formを右横に配置(Me, Fmリスト作成)
        ' The generation form gets a reference back to this editor.
        Fmリスト作成.Fmリスト編集 = Me
        Fmリスト作成.Show()
        ' Hiding the button stops a second generation form from being opened from this editor.
        Me.Button一括生成.Visible = False
        新規作成された = True
    End Sub

    Private Sub Button閉_Click(sender As Object, e As EventArgs) Handles Button閉.Click
        Close()
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        編集があった = True
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
