Imports LettersImage

''' <summary>
''' Sharing the UI collection keeps these tests from running in parallel with Form1Tests, which use
''' the same program folder.
''' </summary>
<Collection("UI")>
Public Class CommandLineTests
    ''' <summary>
    ''' Starts LettersImage.exe under Mono as a user would, and waits for it to close by itself.
    ''' </summary>
    Private Function Run(wait As Integer, ParamArray args As String()) As Process
        ' Each argument is quoted, and the shell is bypassed so mono is started directly.
        Dim p = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDir, "LettersImage.exe") & """ " &
            String.Join(" ", args.Select(Function(a) """" & a & """"))) With {.UseShellExecute = False})
        ' WaitForExit returns after the timeout even if mono is still running, so callers check
        ' HasExited.
        p.WaitForExit(wait)
        Return p
    End Function

    Private Function Settings(width As Integer) As String
        ' Builds the settings in 設定.data, replacing whatever it held, and saves them with 横幅 set
        ' to width and png output.
        Dim p = Path.Combine(TempDir(), "w" & width & ".letset")
        設定.data = New Class設定情報 With {.横幅 = width, .拡張子 = ".png"}
        設定.保存(p)
        Return p
    End Function

    <Fact>
    Public Sub Batch_switch_writes_each_row_with_settings_list_encoding_and_folder()
        Dim d = TempDir()
        Dim list = Path.Combine(d, "list.txt")
        ' Shift_JIS rows of output name and text. Rows one and three share the text Alpha, so
        ' their images must be byte-identical.
        File.WriteAllBytes(list, Text.Encoding.GetEncoding(932).GetBytes("一" & vbTab & "Alpha" & vbCrLf & "二" & vbTab & "Beta" & vbCrLf & "三" & vbTab & "Alpha" & vbCrLf))
        ' Removing default.letset lets the last assertion show that the batch run leaves no saved
        ' settings behind.
        If File.Exists(Path.Combine(AppDir, "letset", "default.letset")) Then File.Delete(Path.Combine(AppDir, "letset", "default.letset"))
        Dim out = Path.Combine(d, "out")
        Dim p = Run(60000, "/i" & Settings(300), "/j", "/o" & out, "/f" & list, "/mshift_jis")
        Assert.True(p.HasExited)
        Dim bytes = Function(n As String) File.ReadAllBytes(Path.Combine(out, n & ".png"))
        Assert.Equal(bytes("一"), bytes("三"))
        Assert.NotEqual(bytes("一"), bytes("二"))
        Assert.Equal(300, Image.FromFile(Path.Combine(out, "二.png")).Width)
        Assert.False(File.Exists(Path.Combine(AppDir, "letset", "default.letset")))
    End Sub

    Private Function Job(kind As String, d As String) As String
        File.WriteAllText(Path.Combine(d, "a.txt"), "a1" & vbTab & "Hello" & vbCrLf & "a2" & vbTab & "World" & vbCrLf)
        ' b.txt has three columns; 出力名列 2 and 作成文列 0 make b1 the file name and Hi the text.
        File.WriteAllText(Path.Combine(d, "b.txt"), "Hi" & vbTab & "x" & vbTab & "b1" & vbCrLf)
        Dim p = Path.Combine(d, "run.letjob")
        File.WriteAllText(p, "<letjob><setting><処理対象文字種別>utf-8</処理対象文字種別><処理区分>" & kind & "</処理区分></setting>" &
            "<info><設定ファイル>" & Settings(300) & "</設定ファイル><出力フォルダ>" & d & "/o1</出力フォルダ><処理対象>" & d & "/a.txt</処理対象></info>" &
            "<info><設定ファイル>" & Settings(120) & "</設定ファイル><出力フォルダ>" & d & "/o2</出力フォルダ><処理対象>" & d & "/b.txt</処理対象>" &
            "<出力名列>2</出力名列><作成文列>0</作成文列></info></letjob>")
        Return p
    End Function

    <Fact>
    Public Sub Job_file_runs_each_row_with_its_own_settings_and_columns()
        Dim d = TempDir()
        Assert.True(Run(60000, Job("作成", d)).HasExited)
        ' The first info row has no column elements, so the file names come from column 0 of
        ' a.txt.
        Assert.Equal({"a1.png", "a2.png"}, Directory.GetFiles(d & "/o1").Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
        Assert.Equal(300, Image.FromFile(d & "/o1/a1.png").Width)
        Using img = Image.FromFile(d & "/o2/b1.png")
            Assert.Equal(120, img.Width)
            Assert.False(Ink(img).IsEmpty)
        End Using
    End Sub

    <Fact>
    Public Sub Job_file_of_another_kind_only_previews()
        Dim d = TempDir()
        ' With another 処理区分 the window stays open. After 5 seconds it is killed, and no output
        ' folder has been made.
        Dim p = Run(5000, Job("確認", d))
        Assert.False(p.HasExited)
        p.Kill()
        Assert.False(Directory.Exists(d & "/o1"))
    End Sub
End Class
