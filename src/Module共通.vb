Imports System.IO
Imports System.Text

''' <summary>
''' 各フォームから使う共通の変数と処理。
''' </summary>
Public Module Module共通

    ''' <summary>
    ''' 全フォームで共有する処理リスト。
    ''' </summary>
    Public DatasetG As New DataSet1

    ''' <summary>
    ''' 画面の拡大率。96 dpi で 1。
    ''' </summary>
    Public 解像度倍数 As Double = 1

    ''' <summary>
    ''' DpiX divided by 96, so 144 dpi gives 1.5.
    ''' </summary>
    Public Sub 解像度倍数取得(ByVal form As Form)
        Using g As Graphics = form.CreateGraphics()
            解像度倍数 = g.DpiX / 96
        End Using
    End Sub

    ''' <summary>
    ''' DBNull か Nothing なら既定値を返す。
    ''' </summary>
    Public Function nz(ByVal value As Object, ByVal 既定値 As Object) As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return 既定値
        Return value
    End Function

    ''' <summary>
    ''' プログラムのフォルダ以下のパスは、そのフォルダからの相対パスにする。Get正式path で元に戻る。
    ''' </summary>
    Public Function Get簡略path(ByVal p As String) As String
        ' The trailing separator stops a sibling folder named app2 from matching app. With app at
        ' /opt/app, the path /opt/app/letset/a.letset becomes letset/a.letset.
        Dim dir As String = My.Application.Info.DirectoryPath & Path.DirectorySeparatorChar
        If p.StartsWith(dir) Then Return p.Substring(dir.Length)
        Return p
    End Function

    Public Function Get正式path(ByVal p As String) As String
        ' An empty string stays empty and a rooted path is kept, so paths outside the program
        ' folder round-trip unchanged.
        If p = "" OrElse Path.IsPathRooted(p) Then Return p
        Return Path.Combine(My.Application.Info.DirectoryPath, p)
    End Function

    Public Function TextRead(ByVal filePath As String, ByVal 文字種別 As Encoding) As String
        Return File.ReadAllText(filePath, 文字種別)
    End Function

    Public Sub TextWrite(ByVal filePath As String, ByVal text As String, ByVal 文字種別 As Encoding)
        File.WriteAllText(filePath, text, 文字種別)
    End Sub

    Public Sub DragDropEffectSet(ByVal e As DragEventArgs)
        ' Only file drops are accepted; Copy is the effect the Drop helper in the tests asserts.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' ドロップされた最初のパス。無ければ ""。
    ''' </summary>
    Public Function DragDropGetPath(ByVal e As DragEventArgs) As String
        ' TryCast yields Nothing when the data is of another type, so a drop without files returns
        ' an empty string.
        Dim files As String() = TryCast(e.Data.GetData(DataFormats.FileDrop), String())
        If files Is Nothing OrElse files.Length = 0 Then Return ""
        Return files(0)
    End Function

    ''' <summary>
    ''' ドロップされたフォルダ、ファイルならそのフォルダ。
    ''' </summary>
    Public Function DragDropGetDirPath(ByVal e As DragEventArgs) As String
        Dim p As String = DragDropGetPath(e)
        ' A folder, or a path that does not exist, comes back as it is.
        If File.Exists(p) Then Return Path.GetDirectoryName(p)
        Return p
    End Function

    Public Function 画像拡張子です(ByVal ext As String) As Boolean
        Select Case ext
            ' The extension is compared with its leading dot, as Path.GetExtension gives it.
            Case ".jpg", ".jpeg", ".bmp", ".tif", ".ico", ".gif", ".png"
                Return True
        End Select
        Return False
    End Function

    ''' <summary>
    ''' ファイルやフォルダを関連付けられたプログラムで開く。Mono は Unix で関連付けを開けないので xdg-open に渡す。
    ''' </summary>
    Public Sub 外部起動(ByVal p As String)
        Try
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                ' The path is wrapped in quotes so that one with spaces stays a single argument.
                Process.Start("xdg-open", """" & p & """")
            Else
                Process.Start(p)
            End If
        Catch ex As Exception
            ' Any start failure is shown as a message instead of propagating.
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub 新Formを右横に配置(ByVal form As Form, ByVal newForm As Form)
        ' Manual placement is needed, or Location would be ignored when the form is shown.
        newForm.StartPosition = FormStartPosition.Manual
        newForm.Location = New Point(form.Right, form.Top)
    End Sub

    Public Sub マウスカーソル位置指定(ByVal c As Control)
        Cursor.Position = c.PointToScreen(New Point(c.Width \ 2, c.Height \ 2))
    End Sub

    ''' <summary>
    ''' バイト列の文字コードを判定する。BOM か UTF-8 として正しければ UTF-8、判定できなければ Nothing。
    ''' </summary>
    Public Function GetCode(ByVal bytes As Byte()) As Encoding
        Try
            ' throwOnInvalidBytes makes an invalid sequence throw, and that exception is the only
            ' signal used; the decoded text is discarded. Empty input and plain ASCII both give
            ' UTF-8.
            Call New UTF8Encoding(False, True).GetString(bytes)
        Catch ex As DecoderFallbackException
            Return Nothing
        End Try
        Return Encoding.UTF8
    End Function
End Module
