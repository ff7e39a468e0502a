''' <summary>
''' A settings dialog for building a list from the file names in a folder. On open it copies the
''' saved values from 設定.data into its controls, and it writes them back through 設定set when it
''' closes or when Apply is clicked. Apply then asks the owner form Fmリスト作成 to rebuild the list.
''' Three radio buttons choose how each name is taken: keep it whole, start from a given digit, or
''' take what follows a separator. 表示設定 shows only the controls for the chosen method and builds the
''' summary label. Fmリスト作成 must be assigned before closing or applying, because both use it.
''' </summary>
Public Class Formファイル名からリスト作成
    Public Fmリスト作成 As Formリスト作成

    Private 区切記号 As String

    Private Sub Formファイル名からリスト作成_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With 設定.data
            TextBoxファイル名フォルダ.Text = Get正式path(.ファイル名フォルダ)
            ComboBox対象.Text = .fk対象

            NumericUpDown先頭桁.Value = .fk先頭桁
            ComboBox区切1.Text = .fk区切記号1
            ' If fk方法 is outside 0 to 2, no radio button is changed here, so the designer default
            ' stays checked.
            Select Case .fk方法
                Case 0 : RadioButton0.Checked = True
                Case 1 : RadioButton1.Checked = True
                Case 2 : RadioButton2.Checked = True
            End Select
        End With

        表示設定()
    End Sub

    Private Sub Formファイル名からリスト作成_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        設定set()
        Fmリスト作成.Buttonファイル名から作成.Visible = True
    End Sub

    Sub 設定set()
        With 設定.data
            .ファイル名フォルダ = Get簡略path(TextBoxファイル名フォルダ.Text)
            .fk対象 = ComboBox対象.Text

            ' If no radio button is checked, fk方法 keeps its previous saved value.
            If RadioButton0.Checked Then .fk方法 = 0
            If RadioButton1.Checked Then .fk方法 = 1
            If RadioButton2.Checked Then .fk方法 = 2

            .fk先頭桁 = NumericUpDown先頭桁.Value
            .fk区切記号1 = ComboBox区切1.Text

            ' The saved summary comes from the label, so it is only current because every control
            ' change reruns 表示設定.
            .fk方法表示 = Label方法表示.Text

        End With
    End Sub

    Sub 表示設定()

        Dim v As Boolean = RadioButton1.Checked
        NumericUpDown先頭桁.Visible = v
        Label1文字目以後.Visible = v

        v = RadioButton2.Checked
        ComboBox区切1.Visible = v
        Label_より後ろから最後まで.Visible = v

        Dim set表示 As String = ""
        If RadioButton0.Checked Then set表示 = "元のファイル名まま採用"
        ' For example, a value of 3 produces "3桁目以後を抽出".
        If RadioButton1.Checked Then set表示 = NumericUpDown先頭桁.Value & "桁目以後を抽出"
        If RadioButton2.Checked Then set表示 = "記号の[ " & ComboBox区切1.Text & " ]より後ろから最後まで"
        Label方法表示.Text = set表示

    End Sub

    Private Sub NumericUpDown先頭桁_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown先頭桁.ValueChanged
        ' Starting from digit 1 keeps the whole name, so the method switches to 0. Any other value
        ' selects method 1.
        If NumericUpDown先頭桁.Value = 1 Then
            RadioButton0.Checked = True
        Else
            RadioButton1.Checked = True
        End If
        表示設定()
    End Sub

    Private Sub ComboBox区切1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox区切1.SelectedIndexChanged
        ' Picking a separator automatically selects the separator method.
        RadioButton2.Checked = True
        表示設定()
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        表示設定()
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        表示設定()
    End Sub

    Private Sub Button適用_Click(sender As Object, e As EventArgs) Handles Button適用.Click
        設定set()
        ' Settings are stored first so that the list build reads the current choices.
        Fmリスト作成.作成リストmake()

    End Sub

    Private Sub Label対象フォルダ_Click(sender As Object, e As EventArgs) Handles Label対象フォルダ.Click
        外部起動(TextBoxファイル名フォルダ.Text)
    End Sub

    Private Sub Button参照_対象_Click(sender As Object, e As EventArgs) Handles Button参照_対象.Click
        With FolderBrowserDialog1
            .SelectedPath = TextBoxファイル名フォルダ.Text
            .ShowNewFolderButton = False
            .Description = "ファイル名群を獲得するフォルダを指定して下さい"
            .ShowDialog()

            ' On cancel, SelectedPath still holds the value assigned above, so the text box is
            ' left effectively unchanged.
            If .SelectedPath <> "" Then TextBoxファイル名フォルダ.Text = .SelectedPath
        End With
    End Sub

    Private Sub Button閉じる_Click(sender As Object, e As EventArgs) Handles Button閉じる.Click
        Me.Close()
    End Sub


    Private Sub TextBoxファイル名フォルダ_DragDrop_1(sender As Object, e As DragEventArgs) Handles TextBoxファイル名フォルダ.DragDrop
        Dim p As String = DragDropGetPath(e)
        If p <> "" Then
            ' Only existing directories are accepted. Dropped files or missing paths are ignored.
            If IO.Directory.Exists(p) Then
                TextBoxファイル名フォルダ.Text = p
            End If
        End If
    End Sub

    Private Sub TextBoxファイル名フォルダ_DragEnter_1(sender As Object, e As DragEventArgs) Handles TextBoxファイル名フォルダ.DragEnter
        DragDropEffectSet(e)
    End Sub

    Private Sub RadioButton0_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton0.CheckedChanged
        表示設定()
    End Sub


    Private Sub GroupBox方式_Enter(sender As Object, e As EventArgs) Handles GroupBox方式.Enter

    End Sub
End Class
