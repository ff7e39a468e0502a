Imports LettersImage

<Collection("UI")>
Public Class Form1Tests
    ''' <summary>
    ''' Two rows, each holding an output file name and the text to draw, separated by a tab.
    ''' </summary>
    Const List2 As String = "a1" & vbTab & "Hello" & vbCrLf & "b2" & vbTab & "World" & vbCrLf

    <Fact>
    Public Sub Start_reads_default_list_and_draws_preview()
        ' StartForm1 writes this list to list/default.txt, which the form loads on start.
        Dim f = StartForm1(List2)
        Assert.Equal(2, f.ListBox作成リスト.Items.Count)
        Assert.Equal("Hello", f.TextBox文字.Text)
        Assert.Equal("a1", f.TextBoxファイル名.Text)
        ' The default 横幅 200 and 縦幅 70 become the picture size.
        Assert.Equal(New Size(200, 70), f.PictureBox1.Image.Size)
        Assert.False(Ink(f.PictureBox1.Image).IsEmpty)
        f.Close()
    End Sub

    <Fact>
    Public Sub Preview_splits_lines_and_follows_size_spacing_and_adjustment()
        Dim f = StartForm1(List2)
        ' NumericUpDownY sets the picture height and NumericUpDownX sets its width.
        f.NumericUpDownY.Value = 240
        f.NumericUpDownX.Value = 300
        Assert.Equal(New Size(300, 240), f.PictureBox1.Image.Size)
        f.TextBox文字.Text = "AB;CD"
        ' With the default comma separator, the semicolon is drawn as text, so there is only one
        ' band of ink.
        Assert.Equal(1, InkBands(f.PictureBox1.Image))
        f.TextBox改行指示記号.Text = ";"
        Assert.Equal(2, InkBands(f.PictureBox1.Image))
        Dim twoLines = Ink(f.PictureBox1.Image)
        f.NumericUpDown行間.Value = 40
        ' A 行間 of 40 should push the second line down about 40 px, within 5 px either way.
        Assert.InRange(Ink(f.PictureBox1.Image).Height - twoLines.Height, 35, 45)
        f.NumericUpDown調整X.Value = 30
        f.NumericUpDown調整Y.Value = 20
        Dim moved = Ink(f.PictureBox1.Image)
        f.NumericUpDown調整X.Value = 0
        f.NumericUpDown調整Y.Value = 0
        Dim back = Ink(f.PictureBox1.Image)
        ' Adjustments of 30 and 20 should shift the ink by the same amounts, within 2 px.
        Assert.InRange(moved.X - back.X, 28, 32)
        Assert.InRange(moved.Y - back.Y, 18, 22)
        f.Close()
    End Sub

    <Fact>
    Public Sub Preview_alignment_letter_spacing_and_margin()
        Dim f = StartForm1(List2)
        f.NumericUpDownX.Value = 400
        f.TextBox文字.Text = "ABC"
        ' Selects an alignment and returns the ink bounds drawn with it.
        Dim at = Function(item As String)
                     f.ComboBox横配置.SelectedItem = item
                     Return Ink(f.PictureBox1.Image)
                 End Function
        Dim left = at("左詰"), center = at("中央"), right = at("右詰"), even = at("均等")
        Assert.True(left.X < center.X AndAlso center.X < right.X)
        Assert.InRange(left.X, 15, 30)
        Assert.InRange(400 - right.Right, 15, 30)
        ' 均等 spreads the three letters over the width, making the ink more than 100 px wider than
        ' centred text.
        Assert.True(even.Width > center.Width + 100)
        ' The spacing control is hidden while 均等 is the selected alignment.
        Assert.False(f.NumericUpDown字間隔.Visible)
        f.ComboBox横配置.SelectedItem = "左詰"
        f.NumericUpDown字間隔.Value = 20
        ' With 20 px spacing, two gaps between three letters add about 40 px, so the expected
        ' growth is 30 to 50.
        Assert.InRange(Ink(f.PictureBox1.Image).Width - left.Width, 30, 50)
        f.TextBox文字.Text = "ABCDEFGHIJKLMNOPQRSTUVWXYZ ABCDEFGHIJ"
        ' A long line with spacing still has to fit inside the 400 px picture.
        Assert.InRange(Ink(f.PictureBox1.Image).Width, 300, 400)
        f.TextBox文字.Text = "ABC"
        f.NumericUpDown字間隔.Value = 0
        f.NumericUpDown左右余白.Value = 20
        ' A 20 px margin should move left-aligned text to start 45 to 55 px from the edge.
        Assert.InRange(Ink(f.PictureBox1.Image).X, 45, 55)
        f.Close()
    End Sub

    <Fact>
    Public Sub Preview_shrinks_a_line_wider_than_the_picture_and_draws_font_styles()
        Dim f = StartForm1(List2)
        f.NumericUpDownY.Value = 240
        f.TextBox文字.Text = "A very long line of text to draw"
        Dim wide = Ink(f.PictureBox1.Image)
        ' A line wider than 200 px is shrunk to fit rather than wrapped, so it stays one band.
        Assert.True(wide.Left >= 0 AndAlso wide.Right <= 200 AndAlso wide.Width > 150)
        Assert.Equal(1, InkBands(f.PictureBox1.Image))
        f.TextBox文字.Text = "Ab"
        Dim plain = Ink(f.PictureBox1.Image)
        f.CheckBox太字.Checked = True
        Assert.True(Ink(f.PictureBox1.Image).Width > plain.Width)
        f.CheckBox太字.Checked = False
        f.CheckBox下線.Checked = True
        ' Underline adds ink below the bottom of the plain glyphs.
        Assert.True(Ink(f.PictureBox1.Image).Bottom > plain.Bottom)
        ' Answering finds the dialog form titled Font, puts the font into FontDialog1 and presses
        ' OK.
        Answering(Of Form)(Sub() f.ButtonFont参照.PerformClick(),
            Sub(dialog)
                f.FontDialog1.Font = New Font("DejaVu Sans", 20, FontStyle.Bold)
                dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
            End Sub, Function(x) x.Text = "Font")
        ' The chosen font's name, size, bold and underline are copied back into the controls.
        Assert.Equal({"DejaVu Sans", "20", "True", "False"}, {f.ComboBoxFont名.Text, CStr(f.NumericUpDownFontSize.Value), CStr(f.CheckBox太字.Checked), CStr(f.CheckBox下線.Checked)})
        Assert.True(Ink(f.PictureBox1.Image).Height < plain.Height)
        解像度倍数 = 2
        Try
            Answering(Of Form)(Sub() f.ButtonFont参照.PerformClick(),
                Sub(dialog) dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick(), Function(x) x.Text = "Font")
            Assert.Equal(20D, f.NumericUpDownFontSize.Value)
        Finally
            解像度倍数 = 1
        End Try
        f.Close()
    End Sub

    <Fact>
    Public Sub Preview_resizes_by_dragging_its_right_and_bottom_edges()
        Dim f = StartForm1(List2)
        Dim drag = Sub(edge As Point, by As Size)
                       ' The pointer first moves to a point 10 px up and left, then onto the edge,
                       ' so the control sees it arrive before the button is pressed.
                       Dim pt = f.PictureBox1.PointToScreen(edge)
                       Xdotool("mousemove " & pt.X - 10 & " " & pt.Y - 10 & " sleep 0.1 mousemove " & pt.X & " " & pt.Y &
                               " sleep 0.1 mousedown 1 sleep 0.1 mousemove " & pt.X + by.Width & " " & pt.Y + by.Height & " sleep 0.1 mouseup 1 sleep 0.1")
                   End Sub
        ' Dragging the right edge by 60 gives width 260; dragging the bottom edge by 30 later
        ' gives height 100.
        drag(New Point(f.PictureBox1.ClientSize.Width - 1, 20), New Size(60, 0))
        Assert.Equal(260D, f.NumericUpDownX.Value)
        drag(New Point(f.PictureBox1.ClientSize.Width \ 2, f.PictureBox1.ClientSize.Height - 1), New Size(0, 30))
        Assert.Equal(100D, f.NumericUpDownY.Value)
        Assert.Equal(New Size(260, 100), f.PictureBox1.Image.Size)
        f.Close()
    End Sub

    <Fact>
    Public Sub Shadow_follows_direction_distance_and_blur()
        Dim f = StartForm1(List2)
        f.NumericUpDownY.Value = 120
        Dim plain = Ink(f.PictureBox1.Image)
        f.CheckBox影字.Checked = True
        ' Blur 0 keeps the shadow's edges sharp, so a distance of 6 can be measured within 1 px.
        f.NumericUpDown影ぼかし.Value = 0
        f.NumericUpDown影距離.Value = 6
        Dim rightDown = Ink(f.PictureBox1.Image)
        Assert.InRange(rightDown.Right - plain.Right, 5, 7)
        Assert.InRange(rightDown.Bottom - plain.Bottom, 5, 7)
        f.ComboBox影方向.SelectedItem = "左上"
        ' 左上 moves the shadow to the left of the text by the same distance.
        Assert.InRange(plain.Left - Ink(f.PictureBox1.Image).Left, 5, 7)
        Dim sharp As New Bitmap(f.PictureBox1.Image)
        f.NumericUpDown影ぼかし.Value = 3
        Dim blurred As New Bitmap(f.PictureBox1.Image)
        Dim changed = 0
        For y = 0 To sharp.Height - 1
            For x = 0 To sharp.Width - 1
                If sharp.GetPixel(x, y) <> blurred.GetPixel(x, y) Then changed += 1
            Next
        Next
        ' Blur 3 must change more than 100 pixels compared with the sharp shadow.
        Assert.True(changed > 100)
        f.Close()
    End Sub

    <Fact>
    Public Sub Colour_forms_set_text_and_background_colours()
        Dim f = StartForm1(List2)
        f.TextBox文字.Text = "■"
        ' Clicking the picture opens the text colour form, which is Form色(0).
        Click(f.PictureBox1)
        Dim fc = f.Form色(0)
        Assert.True(fc.Visible)
        Assert.Equal("文字色 指定", fc.Text)
        fc.色1 = Color.Red
        ' 表示 copies the chosen colour into 設定.data and redraws the preview.
        fc.表示()
        Assert.Equal(Color.Red.ToArgb, 設定.data.文字色情報.色1)
        Dim c = Ink(f.PictureBox1.Image)
        Dim middle = New Bitmap(f.PictureBox1.Image).GetPixel(c.X + c.Width \ 2, c.Y + c.Height \ 2)
        ' The middle of the square glyph must now be red.
        Assert.True(middle.R > 200 AndAlso middle.G < 60)
        fc.Close()
        ' Closing the form clears its opened flag.
        Assert.False(f.色指定FormOpened(0))

        f.Button背景色.PerformClick()
        Dim bg = f.Form色(2)
        ' The item text contains a full-width space and has to match the list entry exactly.
        bg.ListBox指定色数.SelectedItem = "二　色"
        bg.色2 = Color.Blue
        ' 色逆転 swaps the two colours, so 色1 becomes blue. The test then expects blue at the top and
        ' red near the bottom.
        bg.Button色逆転.PerformClick()
        Assert.Equal(2, 設定.data.背景色情報.指定色数)
        Assert.Equal(Color.Blue.ToArgb, 設定.data.背景色情報.色1)
        Dim img As New Bitmap(f.PictureBox1.Image)
        Assert.True(img.GetPixel(1, 1).B > 200 AndAlso img.GetPixel(1, 1).R < 60)
        Assert.True(img.GetPixel(1, img.Height - 2).R > 200)
        bg.Close()
        f.Button背景色.PerformClick()
        ' A closed colour form is not reused; the next click opens a new, visible one.
        Assert.NotSame(bg, f.Form色(2))
        Assert.True(f.Form色(2).Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub Dropped_background_image_is_drawn_and_one_colour_background_can_be_transparent()
        Dim f = StartForm1(List2)
        ' Writes a 200 by 70 png filled with one colour into a new temporary folder.
        Dim solid = Function(c As Color)
                        Dim p = Path.Combine(TempDir(), "back.png")
                        Using b As New Bitmap(200, 70)
                            Graphics.FromImage(b).Clear(c)
                            b.Save(p, Imaging.ImageFormat.Png)
                        End Using
                        Return p
                    End Function
        Drop(f.PictureBox1, solid(Color.Lime))
        Assert.True(f.CheckBox背景画像.Checked)
        ' Dropping an image file turns 背景画像 on and draws the image, as the bottom-right pixel
        ' shows.
        Assert.Equal(Color.Lime.ToArgb, New Bitmap(f.PictureBox1.Image).GetPixel(199, 69).ToArgb)
        ' The background image can also be chosen by typing its path into the file dialog.
        AnsweringFileDialog(Sub() f.Button背景画像.PerformClick(), solid(Color.Blue))
        Assert.Equal(Color.Blue.ToArgb, New Bitmap(f.PictureBox1.Image).GetPixel(199, 69).ToArgb)
        f.CheckBox背景画像.Checked = False
        f.CheckBox背景透過.Checked = True
        ' Once the background image is off, 背景透過 makes the corner pixel fully transparent.
        Assert.Equal(0, New Bitmap(f.PictureBox1.Image).GetPixel(199, 69).A)
        f.Close()
    End Sub

    <Fact>
    Public Sub Create_writes_each_format()
        Dim f = StartForm1(List2)
        Dim d = TempDir()
        f.TextBox出力フォルダ.Text = d
        For Each ext In {".png", ".bmp", ".tif", ".gif"}
            f.ComboBox拡張子.SelectedItem = ext
            f.Button作成.PerformClick()
            Using img = Image.FromFile(Path.Combine(d, "a1" & ext))
                Assert.Equal(New Size(200, 70), img.Size)
                Assert.False(Ink(img).IsEmpty)
            End Using
        Next
        ' Without 背景透過, even the gif is opaque at its corner.
        Assert.Equal(255, New Bitmap(Path.Combine(d, "a1.gif")).GetPixel(0, 0).A)
        f.ComboBox拡張子.SelectedItem = ".jpg"
        ' Sets the jpg quality, creates the file and returns its size in bytes.
        Dim size = Function(quality As String)
                       f.ComboBoxJpg品質.Text = quality
                       f.Button作成.PerformClick()
                       Return New FileInfo(Path.Combine(d, "a1.jpg")).Length
                   End Function
        Assert.True(size("100") > size("70"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Create_keeps_transparency_in_png_and_gif()
        Dim f = StartForm1(List2)
        Dim d = TempDir()
        f.TextBox出力フォルダ.Text = d
        f.CheckBox背景透過.Checked = True
        For Each ext In {".png", ".gif"}
            f.ComboBox拡張子.SelectedItem = ext
            f.Button作成.PerformClick()
            Dim img As New Bitmap(Path.Combine(d, "a1" & ext))
            ' With 背景透過 on, the corner is fully transparent in both png and gif.
            Assert.Equal(0, img.GetPixel(0, 0).A)
            Dim c = Ink(img)
            ' The pixel at the ink's top-left corner must be either fully transparent or fully
            ' opaque.
            Assert.Contains(img.GetPixel(c.X, c.Y).A, {0, 255})
            ' Row 35, the middle of the 70 px height, must hold exact black, so the text colour
            ' survives unchanged.
            Assert.True(Enumerable.Range(0, img.Width).Any(Function(x) img.GetPixel(x, 35).ToArgb = Color.Black.ToArgb))
        Next
        ' The header shows the GIF89a patch was applied.
        Assert.Equal("GIF89a", Text.Encoding.ASCII.GetString(File.ReadAllBytes(Path.Combine(d, "a1.gif")), 0, 6))
        f.Close()
    End Sub

    <Fact>
    Public Sub Create_checks_folder_and_overwrite()
        Dim f = StartForm1(List2)
        f.TextBox出力フォルダ.Text = ""
        ' An empty folder only shows a message.
        Assert.Equal({"出力フォルダを指定してください"}, ClosingMsgBoxes(Sub() f.Button作成.PerformClick()))
        Dim d = TempDir()
        f.TextBox出力フォルダ.Text = Path.Combine(d, "none")
        Assert.Equal({"出力フォルダが存在しません"}, ClosingMsgBoxes(Sub() f.Button作成.PerformClick()))
        ' A missing folder is reported, not created; the batch test below expects 一括作成 to create
        ' one.
        Assert.False(Directory.Exists(Path.Combine(d, "none")))
        f.TextBox出力フォルダ.Text = d
        File.WriteAllText(Path.Combine(d, "a1.jpg"), "old")
        ' With 上書保存 off, an existing a1.jpg is left untouched.
        f.CheckBox上書保存.Checked = False
        f.Button作成.PerformClick()
        Assert.Equal("old", File.ReadAllText(Path.Combine(d, "a1.jpg")))
        f.CheckBox上書保存.Checked = True
        f.Button作成.PerformClick()
        Assert.NotEqual("old", File.ReadAllText(Path.Combine(d, "a1.jpg")))
        f.Close()
    End Sub

    <Fact>
    Public Sub Batch_writes_each_row_with_its_own_text()
        ' c3 has the same text as a1, so their images must be byte-identical.
        Dim f = StartForm1(List2 & "c3" & vbTab & "Hello" & vbCrLf)
        ' This folder does not exist yet; the batch must create it and write all three files.
        Dim d = Path.Combine(TempDir(), "new")
        f.TextBox出力フォルダ.Text = d
        f.ComboBox拡張子.SelectedItem = ".png"
        f.Button一括作成.PerformClick()
        Dim bytes = Function(n As String) File.ReadAllBytes(Path.Combine(d, n & ".png"))
        Assert.Equal(3, Directory.GetFiles(d).Length)
        Assert.Equal(bytes("a1"), bytes("c3"))
        Assert.NotEqual(bytes("a1"), bytes("b2"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Batch_stops_on_interrupt_and_needs_a_list()
        ' Four rows. The 1 ms timer presses 中断 whenever the batch lets messages run, so only 1 or
        ' 2 files should be written.
        Dim f = StartForm1(List2 & List2.Replace("1", "3").Replace("2", "4"))
        Dim d = TempDir()
        f.TextBox出力フォルダ.Text = d
        Dim t As New Timer With {.Interval = 1}
        AddHandler t.Tick, Sub() f.Button中断.PerformClick()
        t.Start()
        Threading.Thread.Sleep(20)
        f.Button一括作成.PerformClick()
        t.Dispose()
        Assert.InRange(Directory.GetFiles(d).Length, 1, 2)
        DatasetG.D処理リスト.Clear()
        ' An empty list only shows a message.
        Assert.Equal({"処理対象データがありません"}, ClosingMsgBoxes(Sub() f.Button一括作成.PerformClick()))
        f.Close()
    End Sub

    <Fact>
    Public Sub Settings_saved_on_close_come_back_on_next_start()
        Dim f = StartForm1(List2)
        Dim outDir = Path.Combine(AppDir, "out")
        f.NumericUpDownFontSize.Value = 30
        f.CheckBox影字.Checked = True
        f.ComboBox横配置.SelectedItem = "右詰"
        f.NumericUpDownX.Value = 321
        f.ComboBox拡張子.SelectedItem = ".png"
        f.TextBox出力フォルダ.Text = outDir
        f.Close()
        ' Closing saves default.letset, and a folder under the program folder is stored relative
        ' as out.
        Dim saved = File.ReadAllText(Path.Combine(AppDir, "letset", "default.letset"))
        Assert.Contains("<出力フォルダ>out</出力フォルダ>", saved)
        設定.data = New Class設定情報
        ' After the close, the default instance is a new Form1.
        f = LettersImage.My.MyProject.Forms.Form1
        f.Show()
        Pump()
        Assert.Equal(30D, f.NumericUpDownFontSize.Value)
        Assert.True(f.CheckBox影字.Checked)
        Assert.Equal("右詰", f.ComboBox横配置.Text)
        Assert.Equal(321D, f.NumericUpDownX.Value)
        Assert.Equal(".png", f.ComboBox拡張子.Text)
        Assert.Equal(outDir, f.TextBox出力フォルダ.Text)
        ' The loaded width also sizes the preview picture.
        Assert.Equal(321, f.PictureBox1.Image.Width)
        Dim other = Path.Combine(TempDir(), "other.letset")
        ' Saves to another file, changes two values, then reads the file back to restore them.
        AnsweringFileDialog(Sub() f.Button設定保存.PerformClick(), other)
        f.NumericUpDownFontSize.Value = 12
        f.CheckBox影字.Checked = False
        AnsweringFileDialog(Sub() f.Button設定読込.PerformClick(), other)
        ' The settings name shown is the file name without its extension.
        Assert.Equal("other", f.TextBox設定名.Text)
        Assert.Equal(30D, f.NumericUpDownFontSize.Value)
        Assert.True(f.CheckBox影字.Checked)
        f.Close()
    End Sub

    <Fact>
    Public Sub Output_folder_from_drop_and_opening_folder_and_image()
        Dim f = StartForm1(List2)
        Dim d = TempDir()
        File.WriteAllText(Path.Combine(d, "x.txt"), "")
        ' Dropping a file sets its containing folder as the output folder.
        Drop(f.TextBox出力フォルダ, Path.Combine(d, "x.txt"))
        Assert.Equal(d, f.TextBox出力フォルダ.Text)
        Dim chosen = TempDir()
        ' The folder dialog is found by its title and answered with the chosen folder.
        Answering(Of Form)(Sub() f.Button参照_出力.PerformClick(),
            Sub(dialog)
                f.FolderBrowserDialog1.SelectedPath = chosen
                dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
            End Sub, Function(x) x.Text = "Browse For Folder")
        Assert.Equal(chosen, f.TextBox出力フォルダ.Text)
        f.TextBox出力フォルダ.Text = d
        ' RecordOpened puts a script named xdg-open first on PATH that logs its arguments, so
        ' clicking the label reveals which folder was opened.
        Dim opened = RecordOpened()
        Click(f.Label出力フォルダ2)
        Assert.Equal(d, WaitForFile(opened))
        File.Delete(opened)
        f.ComboBox拡張子.SelectedItem = ".png"
        f.Button作成.PerformClick()
        ' After creating, the image label opens the newly written file.
        Click(f.Label画像ファイル)
        Assert.Equal(Path.Combine(d, "a1.png"), WaitForFile(opened))
        f.Close()
    End Sub
End Class
