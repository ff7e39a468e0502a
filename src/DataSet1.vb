''' <summary>
''' 処理リスト(作成ファイル名と表示文字列)を持つ DataSet。
''' </summary>
Public Class DataSet1
    Inherits DataSet

    Public ReadOnly D処理リスト As DataTable

    Public Sub New()
        ' Tables.Add registers the table under this name, so lookups and XML by name reach this
        ' same object.
        D処理リスト = Tables.Add("D処理リスト")
        D処理リスト.Columns.Add("作成ファイル名", GetType(String))
        D処理リスト.Columns.Add("表示文字列", GetType(String))
    End Sub
End Class
