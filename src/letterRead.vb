''' <summary>
''' JOB指令ファイル(.letjob)の読込。DataSet の XML で、setting に処理対象文字種別と処理区分を、
''' info の各行に設定ファイル・出力フォルダ・処理対象・出力名列・作成文列を持つ。
''' </summary>
Public Class letterRead
    Private ds As New DataSet("letjob")
    Public infotbl As DataTable = ds.Tables.Add("info")
    Private settingtbl As DataTable = ds.Tables.Add("setting")

    Public Sub New()
        ' Columns are added before reading so ReadXml fills these tables by element name.
        For Each c In {"設定ファイル", "出力フォルダ", "処理対象", "出力名列", "作成文列"}
            infotbl.Columns.Add(c)
        Next
        settingtbl.Columns.Add("処理対象文字種別")
        settingtbl.Columns.Add("処理区分")
    End Sub

    Public Sub read(path As String)
        ds.ReadXml(path)
    End Sub

    Public Function setting(name As String) As Object
        ' Only the first setting row is read; a file without one throws.
        Return settingtbl.Rows(0)(name)
    End Function
End Class
