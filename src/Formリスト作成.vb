' Builds a list of strings from one of four sources picked by the tab: a stepped numeric range,
' ranges of UTF-16 character codes, the lines of a word file in the "words" folder beside the
' executable, or the names of files or subfolders in a configured folder. 作成リストmake fills 画像文字列s,
' and ファイル名リスト turns each entry into a row of the D処理リスト table in DatasetG, holding an output file
' name and a display string. Load copies the settings into the controls while 準備中 is True, so
' change events fired during loading do not rebuild the list. Closing writes the values back.
' Changes to the file-name options only re-run ファイル名リスト over the existing entries and do not
' regenerate them.
Option Explicit On
Imports System.Text
Imports System.IO
Imports System.Windows.Forms

Public Class Formリスト作成
    ''' <summary>
    ''' Assigned from outside this form and closed together with it in FormClosed, so it must be set
    ''' before this form closes.
    ''' </summary>
    Public Fmリスト編集 As Formリスト編集

    Private Sub Formリスト作成_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Bound before any rows exist, so rows that ファイル名リスト later adds to DatasetG are reached
        ' through this binding source.
        D処理リストBindingSource.DataSource = DatasetG
        準備中 = True

        語群フォルダ = Path.Combine(My.Application.Info.DirectoryPath, "words")
        設定読込()
        語群ファイルリスト作成()

        準備中 = False
        コントロール表示()
        Me.Button閉.Select()
    End Sub

    Private Sub Formリスト作成_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        設定記入()
        ' Called without a check, so Fmリスト編集 must already hold a form when this one closes.
        Fmリスト編集.Close()
    End Sub

    ''' <summary>
    ''' The tab index is stored in the settings at once. The number-format combo is shown only on
    ''' the number tab.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        設定.data.数字文字区分 = TabControl1.SelectedIndex
        ComboBox数値表現.Visible = TabControl1.SelectedIndex = 0

        Select Case TabControl1.SelectedIndex
            Case 0 '数字選択
            Case 1 '文字選択
            Case 2 '単語選択
                ' The word-group combo is filled lazily the first time the word tab is shown with
                ' no items.
                If ComboBox語群.Items.Count = 0 Then
                    語群ファイルリスト作成()
                End If
        End Select

        作成リストmake()
    End Sub

    '数値設定
    Private 件数 As Integer
    ''' <summary>
    ''' The "words" folder beside the executable. Every .txt file in it is one word group.
    ''' </summary>
    Private 語群フォルダ As String
    ''' <summary>
    ''' Full path of the current word file. It is set from the settings, from a combo selection or
    ''' from a dropped file.
    ''' </summary>
    Private 単語ファイルパス As String
    ''' <summary>
    ''' Original names without extension, at the same index as the matching entries in 画像文字列s. The
    ''' "fileName" naming mode reads them back by row number.
    ''' </summary>
    Private fileNames As String()
    ''' <summary>
    ''' Next free slot in fileNames.
    ''' </summary>
    Private fileNamesP As Integer

    ''' <summary>
    ''' The generated entries, one string each, in the order they become rows.
    ''' </summary>
    Private 画像文字列s As New ArrayList
    ''' <summary>
    ''' True until Load finishes. 作成リストmake, コントロール表示, 生成表示 and most option handlers do nothing
    ''' while it is set.
    ''' </summary>
    Private 準備中 As Boolean = True
    ''' <summary>
    ''' Counts calls to 作成リストmake, so a call can tell whether another one started during its
    ''' DoEvents.
    ''' </summary>
    Private 作成回数 As Integer


    Private Sub Button数値適用_Click(sender As Object, e As EventArgs) Handles Button数値適用.Click
        作成リストmake()
    End Sub

    Public Sub 作成リストmake()
        If 準備中 Then Exit Sub
        作成回数 += 1
        ' Snapshot of the counter, compared at the end to detect a re-entrant call.
        Dim 回 As Integer = 作成回数

        Dim ocursor = Me.Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        With 画像文字列s
            .Clear()
            Dim ss As String
            Dim fmt As String

            Select Case TabControl1.SelectedIndex
                Case 0 '数字選択

                    'double型で計算
                    Dim step値 = Val(Me.ComboBox数値step.Text)
                    ' A zero step would never reach the end, so it is replaced by 1 and written
                    ' back to the combo. Val also returns 0 for non-numeric text, so text such as
                    ' "abc" becomes 1 as well.
                    If step値 = 0 Then
                        Me.ComboBox数値step.Text = "1"
                        step値 = 1.0
                    End If

                    Try
                        Dim f1 = Val(Me.TextBox数字範囲先頭.Text)
                        Dim f2 = Val(Me.TextBox数字範囲最後.Text)

                        Dim f = f1
                        Dim mode = step値
                        ' The sign of the step picks the direction. From 1 to 2 with step 0.5 this
                        ' gives 1, 1.5 and 2. With start 5, end 1 and step 1 the test fails at
                        ' once and nothing is added.
                        Do While If(mode >= 0, f <= f2, f >= f2)
                            ' Keeps the window responsive during long ranges, but lets other
                            ' events enter 作成リストmake; the counter check at the end deals with
                            ' that.
                            My.Application.DoEvents()
                            ' Built from the format combo on every pass, so "0.00" gives
                            ' "{0:0.00}" and 1.5 becomes "1.50". An exception is shown in a
                            ' message box and leaves the items added so far in the list.
                            fmt = "{0:" + Me.ComboBox数値表現.Text + "}"
                            ss = String.Format(fmt, f)
                            .Add(ss)
                            ' Rounded so that adding a step such as 0.01 many times still ends
                            ' exactly on the last value.
                            f = Math.Round(f + mode, 10)
                        Loop
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try

                Case 1 '文字選択
                    With Me.ComboBox文字指示
                        ' Each choice adds every code from the first character to the last,
                        ' inclusive. Some choices add several ranges one after another, for
                        ' example upper case and then lower case.
                        Select Case .Text
                            Case "A～Z" : 文字リスト登録("A", "Z")
                            Case "a～z" : 文字リスト登録("a", "z")
                            Case "Ａ～Ｚ" : 文字リスト登録("Ａ", "Ｚ")
                            Case "ａ～ｚ" : 文字リスト登録("ａ", "ｚ")
                            Case "ひらがな" : 文字リスト登録("ぁ", "ゔ")
                            Case "カタカナ" : 文字リスト登録("ァ", "ヺ")
                            Case "ASCII" : 文字リスト登録(" ", ChrW(&H7F))
                            Case "ギリシャ文字" : 文字リスト登録("Α", "Ω") : 文字リスト登録("α", "ω")
                            Case "ロシア文字" : 文字リスト登録("А", "Я") : 文字リスト登録("а", "я")
                            Case "半角記号" : 文字リスト登録(" ", "/") : 文字リスト登録(":", "@") : 文字リスト登録("[", "`") : 文字リスト登録("{", ChrW(&H7F))
                            Case "半角文字" : 文字リスト登録(" ", "ÿ")
                            Case "単位記号" : 文字リスト登録("㍉", "㎡")
                            Case "幾何学模様" : 文字リスト登録("▢", "◯")
                            Case "数学記号" : 文字リスト登録("∀", "⋱")
                            Case "その他の記号" : 文字リスト登録("☀", "♯")
                            Case "装飾記号" : 文字リスト登録("✁", "➾")
                            Case "文字様記号" : 文字リスト登録("℀", "ℸ")
                            Case "数字の形" : 文字リスト登録("⅓", "ↂ")
                            Case "罫線素片" : 文字リスト登録("─", "╂")
                            Case "矢印" : 文字リスト登録("←", "⇪")

                            Case "Ⅰ～Ⅹ" : 文字リスト登録("Ⅰ", "Ⅹ")
                            Case "ⅰ～ⅹ" : 文字リスト登録("ⅰ", "ⅹ")

                            Case "①～⑳" : 文字リスト登録("①", "⑳")
                            Case "Ⓐ～ⓩ" : 文字リスト登録("Ⓐ", "⓪")
                            Case "㋐～㋾" : 文字リスト登録("㋐", "㋾")
                            Case "㊀～㊉" : 文字リスト登録("㊀", "㊉")
                            Case "㊊～㊐" : 文字リスト登録("㊊", "㊐")
                            Case "㊑～㊰" : 文字リスト登録("㊑", "㊰")

                            Case "⑴～⒇" : 文字リスト登録("⑴", "⒇")
                            Case "⒜～⒵" : 文字リスト登録("⒜", "⒵")
                            Case "㈠～㈩" : 文字リスト登録("㈠", "㈩")
                            Case "㈪～㈰" : 文字リスト登録("㈪", "㈰")
                            Case "㏠～㏾" : 文字リスト登録("㏠", "㏾")

                            Case "⒈～⒛" : 文字リスト登録("⒈", "⒛")
                            Case "㌀～㍗" : 文字リスト登録("㌀", "㍗")
                            Case "㍻～㍾" : 文字リスト登録("㍻", "㍾")

                            Case "漢字１" : 文字リスト登録("亜", "熙")
                            Case "漢字２" : 文字リスト登録("弌", "熙")
                            Case "漢字３" : 文字リスト登録("纊", "黑")
                        End Select
                    End With

                Case 2 '単語選択
                    単語リスト登録()


                Case 3 'ファイル名選択
                    ファイル名群をリスト()

            End Select

            件数 = .Count
        End With 'リスト画像文字列s の処理終端

        ファイル名リスト()

        Me.Cursor = ocursor

        ' The apply button is hidden after any rebuild and reappears only when a range text box
        ' changes.
        Me.Button数値適用.Visible = False

        ' A call made through DoEvents while this one was adding items has rebuilt the list, and
        ' this one has added its remaining items after them, so the list is built once more.
        If 回 <> 作成回数 Then 作成リストmake()
    End Sub

    Private Sub 文字リスト登録(c0 As String, c9 As String)
        文字リスト作成(AscW(c0), AscW(c9))
    End Sub
    ''' <summary>
    ''' Codes are clamped to at most 65535. If the first code is greater than the last, the loop
    ''' adds nothing.
    ''' </summary>
    Private Sub 文字リスト作成(cd0 As Integer, cd9 As Integer)
        cd0 = Math.Max(cd0, Short.MinValue)
        cd9 = Math.Min(cd9, UShort.MaxValue)

        With 画像文字列s
            For ch = cd0 To cd9
                .Add(ChrW(ch))
                My.Application.DoEvents()
            Next
        End With
    End Sub

    ''' <summary>
    ''' Formats each UTF-16 code unit separately and joins the results. With "{0:x4}", "A" (65)
    ''' becomes "0041", and a surrogate pair yields two groups.
    ''' </summary>
    Private Function Unicodes(s As String, fmt As String) As String
        Dim sb As New StringBuilder

        Dim n = Len(s)
        For i = 1 To n
            sb.Append(String.Format(fmt, AscW(Mid(s, i, 1))))
        Next

        Return sb.ToString
    End Function

    Private Function ValHex(s As String) As Integer
        '16進数文字列の0x8000以降は負数で返ってくるのでそれを処理
        Dim v As Integer = Val("&h" + Mid(s, 1, 4))
        If v < 0 Then
            ' Maps the negative result back into range: "FFFF" gives -1 and becomes 65535, and
            ' "8000" gives -32768 and becomes 32768.
            v += 65536
        End If
        v = Math.Min(v, UShort.MaxValue)

        Return v
    End Function

    '================================================================'''''
    Private Sub 語群ファイルリスト作成()
        Const EXT As String = ".txt"

        Dim f = 語群フォルダ
        ' When the folder is missing or empty, the method returns before clearing, so the combo
        ' keeps its earlier items.
        If Not Directory.Exists(f) Then Exit Sub

        Dim fs = Directory.GetFiles(f)
        If fs.Length = 0 Then Exit Sub

        With ComboBox語群
            .Items.Clear()
            For Each fn In fs
                ' The extension is lower-cased first, so ".TXT" files are listed as well.
                If Path.GetExtension(fn).ToLower = EXT Then
                    .Items.Add(Path.GetFileNameWithoutExtension(fn))
                End If
            Next
        End With
    End Sub

    Private Sub 単語リスト登録()
        ' With no file, the list stays as 作成リストmake cleared it, which gives zero rows.
        If Not File.Exists(単語ファイルパス) Then Exit Sub

        Try
            'Shift_JISバイト配列を、Unicode(UTF-16)文字列（クラス内部で使われている文字列形式）に
            Dim buf As Byte()

            Dim s As String
            Using fst As New FileStream(単語ファイルパス, FileMode.Open, FileAccess.Read)
                ' The whole file is read in one buffer. An empty file gives a zero-length array.
                ReDim buf(fst.Length - 1)
                fst.Read(buf, 0, buf.Length)
                ' The encoding comes from GetCode; when it returns Nothing, Shift_JIS (code page
                ' 932) is assumed.
                Dim enc As Encoding = GetCode(buf)
                If IsNothing(enc) Then
                    enc = Encoding.GetEncoding(932)
                End If
                s = enc.GetString(buf)
            End Using

            ' Split on LF, then CR is stripped from each piece, so CRLF and LF files give the same
            ' lines. Empty pieces are skipped.
            Dim ss = s.Split(vbLf)

            With 画像文字列s
                .Clear()
                For Each ci In ss
                    If ci <> "" Then
                        ci = ci.Replace(vbCr, "")
                        .Add(ci)
                        My.Application.DoEvents()
                    End If
                Next
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub ファイル名群をリスト()
        ' The stored folder setting goes through Get正式path before use, the same way as the
        ' word-file path.
        Dim fP = Get正式path(設定.data.ファイル名フォルダ)
        If Not Directory.Exists(fP) Then Exit Sub

        '旧画像文字列リスト
        画像文字列s.Clear()

        'ファイル名のみリストアップ
        Dim fls = Directory.GetFiles(fP)
        Dim flds = Directory.GetDirectories(fP)

        'fileNames退避バッファのサイズを算出
        Dim sz = fls.Length + flds.Length - 1
        ' Sized for files plus subfolders, so the buffer fits whichever set is listed. ReDim takes
        ' an upper bound, hence the minus one. An empty folder gives a zero-length array.
        ReDim fileNames(sz)
        fileNamesP = 0

        ' "フォルダ名" lists the subfolders. Any other value lists the files.
        If 設定.data.fk対象 = "フォルダ名" Then
            ファイル名群をリスト2(flds)
        Else
            ファイル名群をリスト2(fls)
        End If
    End Sub

    Private Sub ファイル名群をリスト2(files As String())
        Dim att_mask As FileAttributes = IO.FileAttributes.Hidden Or FileAttributes.System

        '文字列切取を適用してリストアップ
        For Each fP In files
            'hidden + system ファイルは処理対象から除外
            If (File.GetAttributes(fP) And att_mask) = att_mask Then
                Continue For
            End If

            'ファイル名部分を取得
            Dim ff = Path.GetFileNameWithoutExtension(fP)

            'ファイル名をリスト
            画像文字列s.Add(文字列切取(ff))

            'オリジナルのファイル名を記録
            fileNames(fileNamesP) = ff
            ' The slot advances only for listed entries, so fileNames stays aligned with 画像文字列s
            ' even when entries are skipped.
            fileNamesP += 1
        Next
    End Sub

    ''' <summary>
    ''' fk方法 0 keeps the whole name. 1 keeps the name from the 1-based position fk先頭桁, so 3 on
    ''' "AB_cat" gives "_cat". 2 keeps the text after the first separator, so "_" on "01_cat" gives
    ''' "cat". Any other value, or a separator that is not found, returns the name unchanged.
    ''' </summary>
    Public Function 文字列切取(fileName As String) As String
        With 設定.data
            Select Case .fk方法
                Case 0 : Return fileName
                Case 1 : Return Mid(fileName, .fk先頭桁)
                Case 2
                    Dim i As Integer
                    ' "空白" means a half-width space, tried first, and then a full-width space.
                    If .fk区切記号1 = "空白" Then
                        i = fileName.IndexOf(" ")
                        If i < 0 Then
                            i = fileName.IndexOf("　")
                        End If
                    Else
                        i = fileName.IndexOf(.fk区切記号1)
                    End If
                    If i >= 0 Then
                        Return fileName.Substring(i + 1)
                    End If
            End Select
        End With

        Return fileName
    End Function

    Private Sub TextBox数字範囲先頭_TextChanged(sender As Object, e As EventArgs) Handles TextBox数字範囲先頭.TextChanged
        Button数値適用visible()
    End Sub

    Private Sub TextBox数字範囲最後_TextChanged(sender As Object, e As EventArgs) Handles TextBox数字範囲最後.TextChanged
        Button数値適用visible()
    End Sub

    Private Sub Button数値適用visible()
        ' Editing the range only reveals the apply button. The list is not rebuilt until it is
        ' clicked.
        Me.Button数値適用.Visible = True
    End Sub

    Private Sub ComboBox数値step_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox数値step.SelectedIndexChanged
        ' The Focused test limits the rebuild to selections the user makes, not values set in code
        ' such as those from 設定読込.
        If Me.ComboBox数値step.Focused Then

            Select Case Me.ComboBox数値step.Text
                Case "0.01"
                    Me.ComboBox数値表現.Text = "0.00"
                Case "0.1"
                    Me.ComboBox数値表現.Text = "0.0"
                ' A step other than 0.01 or 0.1 clears the two decimal formats, so whole-number
                ' steps are not shown with trailing decimals.
                Case Else
                    Select Case Me.ComboBox数値表現.Text
                        Case "0.0", "0.00"
                            Me.ComboBox数値表現.Text = ""
                    End Select
            End Select

            作成リストmake()
        End If
    End Sub

    Private Sub ComboBox数値step_TextChanged(sender As Object, e As EventArgs)
        作成リストmake()
    End Sub

    Private Sub ComboBox数値表現_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox数値表現.SelectedIndexChanged
        If Me.ComboBox数値表現.Focused Then
            作成リストmake()
        End If
    End Sub

    Private Sub ComboBox数値表現_TextChanged(sender As Object, e As EventArgs)
        作成リストmake()
    End Sub

    Private Sub CheckBox全角化_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox全角化.CheckedChanged
        作成リストmake()
    End Sub

    '================================================================'''''
    '文字選択
    Private Sub ComboBox文字指示_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles ComboBox文字指示.SelectedIndexChanged
        If Me.ComboBox文字指示.Focused Then
            作成リストmake()
        End If
    End Sub

    '================================================================'''''
    '単語選択
    Private Sub Button語群フォルダ開く_Click(sender As Object, e As EventArgs) Handles Button語群フォルダ開く.Click
        外部起動(語群フォルダ)
    End Sub

    Private Sub ComboBox語群_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox語群.SelectedIndexChanged
        ' The path is made from the chosen group name plus ".txt", the reverse of how 語群ファイルリスト作成
        ' listed the names.
        If Me.ComboBox語群.Focused Then
            単語ファイルパス = Path.Combine(語群フォルダ, Me.ComboBox語群.Text + ".txt")
            作成リストmake()
        End If
    End Sub

    '================================================================'''''
    'file名選択
    Private Fmファイル名からリスト作成 As Formファイル名からリスト作成

    Private Sub Buttonファイル名から作成_Click(sender As Object, e As EventArgs) Handles Buttonファイル名から作成.Click
        Fmファイル名からリスト作成 = New Formファイル名からリスト作成
        ' The child form is owned by this one and gets a back reference before Show. Hiding the
        ' button prevents a second one from being opened here.
        AddOwnedForm(Fmファイル名からリスト作成)
        With Fmファイル名からリスト作成
            .Fmリスト作成 = Me
            .Show()
        End With
        Me.Buttonファイル名から作成.Visible = False
    End Sub

    '設定読込
    Private Sub 設定読込()
        With 設定.data
            ' An empty output folder defaults to the desktop.
            If .出力フォルダ = "" Then
                .出力フォルダ = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            End If

            ' Setting the tab fires its handler, which stores the index and calls 作成リストmake; that
            ' call exits because 準備中 is still True.
            Me.TabControl1.SelectedIndex = .数字文字区分
            Me.TextBox表示後付加.Text = .表示後付加
            Me.TextBox表示前付加.Text = .表示前付加

            Me.TextBox数字範囲先頭.Text = .数字範囲先頭.ToString
            Me.TextBox数字範囲最後.Text = .数字範囲最後.ToString
            Me.ComboBox数値step.Text = .数値step.ToString
            Me.ComboBox数値表現.Text = .数値表現
            Me.CheckBox全角化.Checked = .全角化

            ' Stored paths are expanded by Get正式path here and shortened by Get簡略path in 設定記入.
            Me.単語ファイルパス = Get正式path(.単語ファイルパス)
            Me.ComboBox語群.Text = .語群名

            Me.ComboBoxファイル名方式.Text = .ファイル名方式
            Me.Combobox全半角化.Text = .ファイル名全半角化
            Me.ComboBox大小文字化.Text = .ファイル名大小文字化
            Me.NumericUpDown連番初期値.Value = .ファイル名連番初期値
            Me.ComboBox書式.Text = .ファイル名連番書式
            Me.TextBoxファイル名付加前.Text = .ファイル名付加前
            Me.TextBoxファイル名付加後.Text = .ファイル名付加後
        End With
    End Sub

    ''' <summary>
    ''' Only the number, word and display fields plus ファイル名方式 are written here. The other file-name
    ''' options are already stored by their handlers as they change.
    ''' </summary>
    Private Sub 設定記入()
        With 設定.data
            .数字文字区分 = Me.TabControl1.SelectedIndex
            .数字範囲先頭 = Val(Me.TextBox数字範囲先頭.Text)
            .数字範囲最後 = Val(Me.TextBox数字範囲最後.Text)
            .数値step = Val(Me.ComboBox数値step.Text)
            .数値表現 = Me.ComboBox数値表現.Text
            .全角化 = Me.CheckBox全角化.Checked

            .単語ファイルパス = Get簡略path(単語ファイルパス)
            .語群名 = Me.ComboBox語群.Text

            .ファイル名方式 = Me.ComboBoxファイル名方式.Text
            .表示前付加 = Me.TextBox表示前付加.Text
            .表示後付加 = Me.TextBox表示後付加.Text
        End With
    End Sub

    Private Sub ファイル名リスト()
        Dim pre = Me.TextBox表示前付加.Text
        Dim pst = Me.TextBox表示後付加.Text

        With DatasetG.Tables("D処理リスト")
            .Clear()
            Dim fn As String
            For i = 0 To 画像文字列s.Count - 1
                Dim ss = CStr(画像文字列s(i))
                ' The file name is built from the entry before widening, so the full-width option
                ' affects only the display string. With "[" and "]" added around it and the option
                ' checked, "a" displays as "[ａ]".
                fn = 出力ファイル名書式処理(ss, i + 1)
                If Me.CheckBox全角化.Checked Then
                    ss = StrConv(ss, VbStrConv.Wide)
                End If

                Dim row = .NewRow
                row("作成ファイル名") = fn
                row("表示文字列") = pre + ss + pst
                .Rows.Add(row)
            Next i
        End With
    End Sub

    Public Function 出力ファイル名書式処理(処理対象 As String, 番号 As Integer) As String
        Dim ss = 処理対象
        With 設定.data
            ' An empty entry becomes one space.
            If ss = "" Then ss = " "

            ' The sequence starts at the start value. With start 1, format "000" and row 3 it
            ' gives "003", and "連番＋文字" on "a" gives "003a".
            Dim num = (.ファイル名連番初期値 + 番号 - 1).ToString(.ファイル名連番書式)

            Select Case .ファイル名方式
                Case "連番"
                    ss = num
                Case "連番＋文字"
                    ss = num + ss
                Case "unicode"
                    ss = Unicodes(ss, "{0:x4}")
                Case "fileName"
                    ' Original names are used only on the file-name tab after a listing has filled
                    ' fileNames. Otherwise the entry is left as it is.
                    If TabControl1.SelectedIndex = 3 Then
                        If Not fileNames Is Nothing Then
                            ss = fileNames(番号 - 1)
                        End If
                    End If
            End Select

            Select Case .ファイル名全半角化
                Case "半角化" : ss = StrConv(ss, VbStrConv.Narrow)
                Case "全角化" : ss = StrConv(ss, VbStrConv.Wide)
            End Select

            Select Case .ファイル名大小文字化
                Case "大文字化" : ss = ss.ToUpper
                Case "小文字化" : ss = ss.ToLower
            End Select

            ' The fixed prefix and suffix are added after the width and case conversions, so they
            ' are never converted.
            Return .ファイル名付加前 + ss + .ファイル名付加後
        End With
    End Function

    Private Sub TextBox表示前付加_TextChanged(sender As Object, e As EventArgs) Handles TextBox表示前付加.TextChanged
        作成リストmake()
    End Sub

    Private Sub TextBox表示後付加_TextChanged(sender As Object, e As EventArgs) Handles TextBox表示後付加.TextChanged
        作成リストmake()
    End Sub

    Private Sub ComboBoxファイル名方式_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxファイル名方式.SelectedIndexChanged
        ' These option handlers store the value and re-run only ファイル名リスト over the existing
        ' entries, without regenerating them.
        If 準備中 Then Exit Sub

        With 設定.data
            .ファイル名方式 = Me.ComboBoxファイル名方式.Text
        End With

        コントロール表示()
        生成表示()
    End Sub

    Private Sub ComboBox大小文字化_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox大小文字化.SelectedIndexChanged
        If 準備中 Then Exit Sub

        With 設定.data
            .ファイル名大小文字化 = Me.ComboBox大小文字化.Text
        End With
        生成表示()
    End Sub

    Private Sub Combobox全半角化_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combobox全半角化.SelectedIndexChanged
        If 準備中 Then Exit Sub

        With 設定.data
            .ファイル名全半角化 = Me.Combobox全半角化.Text
        End With
        生成表示()
    End Sub

    Private Sub NumericUpDown連番初期値_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown連番初期値.ValueChanged
        If 準備中 Then Exit Sub

        With 設定.data
            .ファイル名連番初期値 = Me.NumericUpDown連番初期値.Value
        End With
        生成表示()
    End Sub

    Private Sub ComboBox書式_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox書式.SelectedIndexChanged
        ' This handler has no 準備中 check, but 生成表示 makes the same check.
        With 設定.data
            .ファイル名連番書式 = Me.ComboBox書式.Text
        End With
        生成表示()
    End Sub

    Private Sub TextBoxファイル名付加前_TextChanged(sender As Object, e As EventArgs) Handles TextBoxファイル名付加前.TextChanged
        If 準備中 Then Exit Sub

        With 設定.data
            .ファイル名付加前 = Me.TextBoxファイル名付加前.Text
        End With
        生成表示()
    End Sub

    Private Sub TextBoxファイル名付加後_TextChanged(sender As Object, e As EventArgs) Handles TextBoxファイル名付加後.TextChanged
        If 準備中 Then Exit Sub

        With 設定.data
            .ファイル名付加後 = Me.TextBoxファイル名付加後.Text
        End With
        生成表示()
    End Sub

    Private Sub コントロール表示()
        If 準備中 Then Exit Sub

        Dim b As Boolean
        Select Case Me.ComboBoxファイル名方式.Text
            Case "連番", "連番＋文字" : b = True
            Case Else : b = False
        End Select
        ' The start-value and format controls matter only for the two numbering modes.
        Me.NumericUpDown連番初期値.Visible = b
        Me.ComboBox書式.Visible = b
        Me.Label連番開始数.Visible = b
        Me.Label連番書式.Visible = b

        ' The case option is hidden for pure numbering, whose result holds only digits.
        Me.ComboBox大小文字化.Visible = Me.ComboBoxファイル名方式.Text <> "連番"
        Me.Label大小文字化.Visible = Me.ComboBox大小文字化.Visible
    End Sub

    Private Sub 生成表示()
        If 準備中 Then Exit Sub

        ファイル名リスト()
    End Sub

    Private Sub Button保存_Click(sender As Object, e As EventArgs)
        Const I_DIR = "list"

        With SaveFileDialog1
            ' The dialog starts in the "list" folder beside the executable. Writing the file is
            ' left to Form1.make辞書text.
            .InitialDirectory = Path.Combine(My.Application.Info.DirectoryPath, I_DIR)
            .Title = "処理対象リストファイルを保存します"
            .Filter = "*.txt|*.txt"
            If .ShowDialog() = DialogResult.OK Then
                Dim fPath = .FileName

                Form1.make辞書text(fPath)
            End If
        End With
    End Sub

    Private Sub Button閉_Click(sender As Object, e As EventArgs) Handles Button閉.Click
        Me.Close()
    End Sub


    '================================================================'''''
    ' 語群ドロップ受け付け
    Private Sub ComboBox語群_DragEnter(sender As Object, e As DragEventArgs) Handles ComboBox語群.DragEnter
        DragDropEffectSet(e)
    End Sub

    Private Sub ComboBox語群_DragDrop(sender As Object, e As DragEventArgs) Handles ComboBox語群.DragDrop
        Dim p = DragDropGetPath(e)

        ' Only .txt files are accepted, with the extension compared in lower case.
        If p <> "" Then
            Dim ext = Path.GetExtension(p).ToLower()
            If ext = ".txt" Then
                ' Changing the tab fires SelectedIndexChanged, which rebuilds the list when the
                ' index actually changes. The list is then rebuilt from the dropped word file.
                Me.TabControl1.SelectedIndex = 2
                単語ファイルパス = p
                作成リストmake()
            End If
        End If
    End Sub
End Class
