'================================================================================
' ･ファイル名から文字列の切取規則指定
' 　－設定はlib_設定で保存
'================================================================================
Public Class Formファイル名から切取規則
    Inherits System.Windows.Forms.Form
    Dim 区切記号 As String

    '## ================================================================
    '   ロード時　パラメーター設定 
    Private Sub Formファイル名から切取規則_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Controls are filled from the saved settings. Setting the digit box fires its
        ' ValueChanged handler, which checks a radio button. The Select Case runs after that, so
        ' the saved method wins. For example, with fk先頭桁 = 3 and fk方法 = 2, RadioButton1 is checked
        ' first and then RadioButton2.
        With 設定.data
            ComboBox対象.Text = .fk対象
            NumericUpDown先頭桁.Value = .fk先頭桁
            ComboBox区切1.Text = .fk区切記号1
            Select Case .fk方法
                Case 0 : RadioButton0.Checked = True
                Case 1 : RadioButton1.Checked = True
                Case 2 : RadioButton2.Checked = True
            End Select
        End With
        表示設定()
    End Sub

    '## ================================================================
    '   終了時　パラメーター設定保存
    Private Sub Formファイル名から切取規則_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' If no radio button is checked, fk方法 keeps its earlier value.
        With 設定.data
            .fk対象 = ComboBox対象.Text
            If RadioButton0.Checked = True Then .fk方法 = 0
            If RadioButton1.Checked = True Then .fk方法 = 1
            If RadioButton2.Checked = True Then .fk方法 = 2
            .fk先頭桁 = NumericUpDown先頭桁.Value
            .fk区切記号1 = ComboBox区切1.Text
        End With
        表示設定()
    End Sub

    '## ================================================================
    '   表示設定
    Sub 表示設定()
        With 設定.data
            ' Follows the controls, as Formファイル名からリスト作成 does. With no button checked the old
            ' text stays.
            If RadioButton0.Checked Then .fk方法表示 = "元のファイル名まま採用"
            ' For example, a value of 5 gives "5桁目以後を抽出".
            If RadioButton1.Checked Then .fk方法表示 = NumericUpDown先頭桁.Value & "桁目以後を抽出"
            If RadioButton2.Checked Then .fk方法表示 = "記号の[ " & ComboBox区切1.Text & " ]より後ろから最後まで"
            Label方法表示.Text = .fk方法表示
        End With
    End Sub

    '## ================================================================
    '   パラメーターチェンジ
    Private Sub NumericUpDown先頭桁_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown先頭桁.ValueChanged
        ' Starting at digit 1 keeps the whole name, so it maps to method 0. Any other value, such
        ' as 4, selects method 1.
        If NumericUpDown先頭桁.Value = 1 Then
            RadioButton0.Checked = True
        Else
            RadioButton1.Checked = True
        End If
        表示設定()
    End Sub

    ''' <summary>
    ''' Picking a delimiter implies method 2.
    ''' </summary>
    Private Sub ComboBox区切1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox区切1.SelectedIndexChanged
        RadioButton2.Checked = True
        表示設定()
    End Sub

    ''' <summary>
    ''' RadioButton0 has no handler of its own. Checking it unchecks RadioButton1 or RadioButton2,
    ''' and their CheckedChanged handlers still refresh the label.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        表示設定()
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        表示設定()
    End Sub

    ''' <summary>
    ''' Closing raises FormClosed, which saves the settings.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub

End Class
