Imports LettersImage

''' <summary>
''' Tests in the xUnit "UI" collection run one after another, never in parallel with each other, so
''' they can share the static DatasetG tables and the open forms safely.
''' </summary>
<Collection("UI")>
Public Class ListMakerTests
    ''' <summary>
    ''' Formリスト作成 as リスト編集's 一括生成 opens it.
    ''' </summary>
    Private Function OpenListMaker() As Formリスト作成
        StartForm1()
        Dim edit As New Formリスト編集
        edit.Show()
        edit.Button一括生成.PerformClick()
        Pump()
        ' Single throws unless the edit window owns exactly one Formリスト作成, so the test fails if
        ' the button opens no window or several.
        Return edit.OwnedForms.OfType(Of Formリスト作成).Single
    End Function

    Private Function Names() As String()
        ' CStr throws on a DBNull cell, so an empty name column fails the test instead of yielding
        ' an empty string.
        Return DatasetG.D処理リスト.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray
    End Function

    Private Function Texts() As String()
        Return DatasetG.D処理リスト.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(1))).ToArray
    End Function

    <Fact>
    Public Sub Numbers_follow_range_step_format_and_full_width()
        Dim m = OpenListMaker()
        m.TextBox数字範囲先頭.Text = "5"
        m.TextBox数字範囲最後.Text = "1"
        ' A descending range with a negative step includes both ends: 5, 5-2=3, 3-2=1.
        m.ComboBox数値step.Text = "-2"
        m.Button数値適用.PerformClick()
        Assert.Equal({"5", "3", "1"}, Texts())
        m.TextBox数字範囲先頭.Text = "1"
        m.TextBox数字範囲最後.Text = "3"
        m.ComboBox数値step.Text = "0"
        m.ComboBox数値表現.Text = "00"
        m.CheckBox全角化.Checked = True
        ' No apply click happens here; the step of 0 already reads back as 1, and the format and
        ' full-width changes alone regenerate the list.
        Assert.Equal("1", m.ComboBox数値step.Text)
        Assert.Equal({"０１", "０２", "０３"}, Texts())
        ' Full-width conversion changes only the display column, so the names stay "01".."03".
        Assert.Equal({"01", "02", "03"}, Names())
        m.CheckBox全角化.Checked = False
        m.TextBox数字範囲先頭.Text = "0"
        m.TextBox数字範囲最後.Text = "1"
        m.ComboBox数値step.Text = "0.01"
        m.ComboBox数値表現.Text = "0.00"
        m.Button数値適用.PerformClick()
        ' (1-0)/0.01+1 = 101 entries, so the fractional step must still reach and include the end
        ' value "1.00".
        Assert.Equal(101, Texts.Length)
        Assert.Equal("1.00", Texts.Last)
        m.Close()
    End Sub

    <Fact>
    Public Sub Every_character_set_gives_its_range()
        Dim m = OpenListMaker()
        For Each item As String In m.ComboBox文字指示.Items
            m.ComboBox文字指示.Text = item
            ' 作成リストmake is called directly here, so each entry in the character-set combo must
            ' give more than one entry without switching tabs.
            m.作成リストmake()
            Assert.True(Texts.Length > 1, item)
        Next
        m.ComboBox文字指示.Text = "A～Z"
        m.TabControl1.SelectedIndex = 1
        ' Selecting tab 1 rebuilds the list by itself, and A～Z gives 26 entries ending at "Z".
        Assert.Equal(26, Texts.Length)
        Assert.Equal("Z", Texts.Last)
        m.ComboBox文字指示.Text = "ギリシャ文字"
        m.作成リストmake()
        Assert.Equal({"Α", "α", "ω"}, {Texts(0), Texts(25), Texts.Last})
        m.ComboBox文字指示.Text = "Ⅰ～Ⅹ"
        ' The prefix is queued through BeginInvoke instead of being set directly, yet all ten
        ' numerals are expected to carry it.
        m.BeginInvoke(Sub() m.TextBox表示前付加.Text = "<")
        m.作成リストmake()
        Assert.Equal({"<Ⅰ", "<Ⅱ", "<Ⅲ", "<Ⅳ", "<Ⅴ", "<Ⅵ", "<Ⅶ", "<Ⅷ", "<Ⅸ", "<Ⅹ"}, Texts())
        m.Close()
    End Sub

    <Fact>
    Public Sub Word_lists_from_words_folder_and_dropped_file()
        Dim m = OpenListMaker()
        m.TabControl1.SelectedIndex = 2
        Assert.Contains("果物", m.ComboBox語群.Items.Cast(Of String))
        m.ComboBox語群.Focus()
        m.ComboBox語群.SelectedItem = "果物"
        Assert.Equal({"りんご", "みかん", "ぶどう", "もも", "かき"}, Texts())
        Dim sjis = Path.Combine(TempDir(), "sjis.txt")
        ' Code page 932 (Shift_JIS) bytes with bare LF line ends test decoding of a dropped file
        ' that is not UTF-8.
        File.WriteAllBytes(sjis, Text.Encoding.GetEncoding(932).GetBytes("いぬ" & vbLf & "ねこ" & vbLf))
        Drop(m.ComboBox語群, sjis)
        Assert.Equal({"いぬ", "ねこ"}, Texts())
        Dim opened = RecordOpened()
        m.Button語群フォルダ開く.PerformClick()
        Assert.Equal(Path.Combine(AppDir, "words"), WaitForFile(opened))
        m.Close()
    End Sub

    <Fact>
    Public Sub File_names_of_a_folder_cut_by_rule()
        Dim m = OpenListMaker()
        Dim d = Path.Combine(AppDir, "names")
        ' The names folder is rebuilt from scratch so that files left by earlier runs do not leak
        ' into the results.
        If Directory.Exists(d) Then Directory.Delete(d, True)
        Directory.CreateDirectory(Path.Combine(d, "sub dir"))
        File.WriteAllText(Path.Combine(d, "01 apple.txt"), "")
        File.WriteAllText(Path.Combine(d, "02_banana.txt"), "")
        Dim cwd = Environment.CurrentDirectory
        Environment.CurrentDirectory = TempDir()
        Try
            m.TabControl1.SelectedIndex = 3
            m.Buttonファイル名から作成.PerformClick()
            Dim fn = m.OwnedForms.OfType(Of Formファイル名からリスト作成).Single
            Assert.False(m.Buttonファイル名から作成.Visible)
            fn.TextBoxファイル名フォルダ.Text = d
            fn.RadioButton0.Checked = True
            fn.Button適用.PerformClick()
            ' Results are sorted before comparing because directory listing order is not
            ' guaranteed.
            Assert.Equal({"01 apple", "02_banana"}, Texts().OrderBy(Function(s) s))
            fn.ComboBox区切1.SelectedItem = "空白"
            fn.Button適用.PerformClick()
            ' Cutting after the first space turns "01 apple" into "apple" and leaves "02_banana",
            ' which has no space, whole.
            Assert.Equal({"02_banana", "apple"}, Texts().OrderBy(Function(s) s))
            fn.NumericUpDown先頭桁.Value = 4
            fn.Button適用.PerformClick()
            ' With the start set to character 4, "01 apple" still gives "apple" and "02_banana"
            ' gives "banana".
            Assert.Equal({"apple", "banana"}, Texts().OrderBy(Function(s) s))
            fn.ComboBox対象.Text = "フォルダ名"
            fn.Button適用.PerformClick()
            ' Folder "sub dir" from character 4 onward is " dir", leading space kept.
            Assert.Equal({" dir"}, Texts())
            fn.Close()
            Assert.True(m.Buttonファイル名から作成.Visible)
        Finally
            ' The working directory is restored even if an assertion above fails.
            Environment.CurrentDirectory = cwd
        End Try
        m.ComboBoxファイル名方式.SelectedItem = "fileName"
        ' The fileName mode uses the raw folder name, which the cut rules above do not affect.
        Assert.Equal({"sub dir"}, Names())
        m.Close()
    End Sub

    <Fact>
    Public Sub Cut_rule_summary_follows_the_chosen_rule()
        設定.data = New Class設定情報
        Dim r As New Formファイル名から切取規則
        r.Show()
        r.NumericUpDown先頭桁.Value = 3
        Assert.Equal("3桁目以後を抽出", r.Label方法表示.Text)
        r.ComboBox区切1.SelectedItem = "_"
        ' The label follows the most recent choice, so setting a separator replaces the digit
        ' description.
        Assert.Equal("記号の[ _ ]より後ろから最後まで", r.Label方法表示.Text)
        r.Close()
    End Sub

    <Fact>
    Public Sub Output_names_and_display_additions()
        Dim m = OpenListMaker()
        m.ComboBox文字指示.Text = "A～Z"
        m.TabControl1.SelectedIndex = 1
        m.NumericUpDown連番初期値.Value = 10
        m.ComboBox書式.SelectedItem = "000"
        m.ComboBoxファイル名方式.SelectedItem = "連番"
        ' With a start of 10 and format "000" the names become "010", "011".
        Assert.Equal({"010", "011"}, Names().Take(2))
        m.ComboBoxファイル名方式.SelectedItem = "連番＋文字"
        Assert.Equal("010A", Names()(0))
        m.ComboBoxファイル名方式.SelectedItem = "unicode"
        ' The unicode mode writes "A" as its code point 0041.
        Assert.Equal("0041", Names()(0))
        m.ComboBoxファイル名方式.SelectedItem = "文字"
        m.Combobox全半角化.SelectedItem = "全角化"
        Assert.Equal("Ａ", Names()(0))
        m.Combobox全半角化.SelectedItem = ""
        m.ComboBox大小文字化.SelectedItem = "小文字化"
        m.TextBoxファイル名付加前.Text = "p_"
        m.TextBoxファイル名付加後.Text = "_S"
        ' Lowercasing changes only the character; the prefix and suffix keep their case: "p_" +
        ' "a" + "_S".
        Assert.Equal("p_a_S", Names()(0))
        m.TextBox表示前付加.Text = "<"
        m.TextBox表示後付加.Text = ">"
        ' The display additions wrap the text column, which stays uppercase because lowercasing
        ' applies to names only.
        Assert.Equal("<A>", Texts()(0))
        m.Close()
    End Sub
End Class
