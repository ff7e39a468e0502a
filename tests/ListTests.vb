Imports LettersImage

<Collection("UI")>
Public Class ListTests
    <Fact>
    Public Sub List_files_load_drop_save_and_default_on_close()
        Dim f = StartForm1()
        Dim d = TempDir()
        Dim utf8 = Path.Combine(d, "l.utf8")
        ' The file mixes a line with no tab, a blank line and a line with a third field; the
        ' assertion below shows only tabbed lines load and the extra field is dropped.
        File.WriteAllText(utf8, "n1" & vbTab & "りんご" & vbCrLf & "short" & vbCrLf & vbCrLf & "n2" & vbTab & "みかん" & vbTab & "extra" & vbCrLf, Text.Encoding.UTF8)
        AnsweringFileDialog(Sub() f.Buttonリスト読込.PerformClick(), utf8)
        Assert.Equal({"りんご", "みかん"}, DatasetG.D処理リスト.Rows.Cast(Of DataRow).Select(Function(r) r(1)))
        Dim saved = Path.Combine(d, "saved.txt")
        AnsweringFileDialog(Sub() f.Buttonリスト保存.PerformClick(), saved)
        ' Saving writes one name, tab, text and CRLF line per row.
        Assert.Equal("n1" & vbTab & "りんご" & vbCrLf & "n2" & vbTab & "みかん" & vbCrLf, File.ReadAllText(saved))
        File.WriteAllText(Path.Combine(d, "drop.txt"), "x" & vbTab & "X" & vbCrLf)
        Drop(f.ListBox作成リスト, Path.Combine(d, "drop.txt"))
        Assert.Equal("X", f.TextBox文字.Text)
        f.TextBox文字.Text = "Y"
        f.Close()
        ' On close, the current list, including the edit made in TextBox文字, is written to
        ' list/default.txt.
        Assert.Equal("x" & vbTab & "Y" & vbCrLf, File.ReadAllText(Path.Combine(AppDir, "list", "default.txt")))
    End Sub

    <Fact>
    Public Sub List_edit_window_edits_the_shared_list_and_generates_a_new_one()
        Dim f = StartForm1("a" & vbTab & "A" & vbCrLf)
        Answering(Of Formリスト編集)(Sub() f.Buttonリスト編集.PerformClick(),
            Sub(edit)
                Assert.Equal("A", edit.DataGridView1.Rows(0).Cells(1).Value)
                edit.DataGridView1.Rows(0).Cells(1).Value = "B"
                ' Grid edits write straight through to the shared DatasetG table.
                Assert.Equal("B", DatasetG.D処理リスト.Rows(0)(1))
                edit.Button一括生成.PerformClick()
                Dim make = edit.OwnedForms.OfType(Of Formリスト作成).Single
                ' The generator window opens flush against the edit window's right edge, and 一括生成
                ' stays hidden while it is open.
                Assert.Equal(edit.Right, make.Left)
                Assert.False(edit.Button一括生成.Visible)
                make.TextBox数字範囲最後.Text = "5"
                make.Button数値適用.PerformClick()
                ' Row 2's text cell is clicked with a real pointer through xdotool, 5 px inside
                ' its left edge at mid height, in screen coordinates.
                Dim cell = edit.DataGridView1.GetCellDisplayRectangle(1, 2, False)
                Dim pt = edit.DataGridView1.PointToScreen(New Point(cell.X + 5, cell.Y + cell.Height \ 2))
                Xdotool("mousemove " & pt.X & " " & pt.Y & " sleep 0.1 click 1 sleep 0.2")
                make.Close()
            End Sub)
        ' Only the end was set, so the list of 1 to 5 shows the start and step came from the
        ' form's own values.
        Assert.Equal({"1", "2", "3", "4", "5"}, DatasetG.D処理リスト.Rows.Cast(Of DataRow).Select(Function(r) r(1)))
        Assert.Equal(5, f.ListBox作成リスト.Items.Count)
        Assert.Equal("1", f.TextBox文字.Text)
        f.Close()
    End Sub
End Class
