''' <summary>
''' Provides a dialog for choosing either one solid color or two colors joined by a linear gradient,
''' previews the choice in PictureBox1, and writes each change into the shared settings. The caller
''' sets the public fields before showing the form. Load copies those fields into the two list
''' boxes, computes the button layout origin, and draws once. Every later change (list selection,
''' color dialog, swap) ends in 表示, which repaints the preview and calls Form1更新 to copy the colors
''' into the settings slot chosen by the window title and redraw Form1. Form種別 indexes Form1's
''' open-flag array, which is cleared on close.
''' </summary>
Public Class Form色指定
    Public Form種別 As Integer
    ''' <summary>
    ''' Only 1 and 2 are handled; any other value leaves the count list unselected and hides the
    ''' second-color controls.
    ''' </summary>
    Public 指定色数 As Integer = 1
    Public 色1 As Color = Color.Red             '--- フォーム[色指定]のコントロール[Button色指定1]で指定される色
    Public 色2 As Color = Color.Yellow          '--- フォーム[色指定]のコントロール[Button色指定2]で指定される色
    Public グラデーション方向 As System.Drawing.Drawing2D.LinearGradientMode = Drawing2D.LinearGradientMode.Vertical

    Private Sub Form色指定_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Resets this form's entry in Form1's open-flag array, indexed by Form種別, when the window
        ' closes.
        Form1.色指定FormOpened(Form種別) = False
    End Sub
    Private Sub Form色指定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 表示 draws into this bitmap, so it must exist before any 表示 call, including those fired by
        ' the list selections below.
        PictureBox1.Image = New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Button閉.Select()

        ' 色数
        Select Case 指定色数
            ' Setting SelectedItem can fire the SelectedIndexChanged handlers, which position and
            ' redraw while x0 to yl are still zero; the calls at the end of Load repeat both with
            ' the real values.
            Case 1
                ListBox指定色数.SelectedItem = "単　色"
            Case 2
                ListBox指定色数.SelectedItem = "二　色"
        End Select

        ' グラデーション方向
        Select Case グラデーション方向
            Case Drawing2D.LinearGradientMode.Horizontal
                ListBoxグラデーション方向.SelectedItem = "左｜右"
            Case Drawing2D.LinearGradientMode.Vertical
                ListBoxグラデーション方向.SelectedItem = "上―下"
            Case Drawing2D.LinearGradientMode.ForwardDiagonal
                ListBoxグラデーション方向.SelectedItem = "①／②"
            Case Drawing2D.LinearGradientMode.BackwardDiagonal
                ListBoxグラデーション方向.SelectedItem = "②＼①"
            Case Else
                ListBoxグラデーション方向.SelectedItem = "上―下"
        End Select

        ' x0 and y0 place a button centered on the picture box, and xl and yl are a quarter of its
        ' size; e.g. Left 10, Width 200, button width 40 gives x0 = 90 and xl = 50.
        x0 = CInt(PictureBox1.Left + PictureBox1.Width / 2 - Button色指定1.Width / 2)
        y0 = CInt(PictureBox1.Top + PictureBox1.Height / 2 - Button色指定1.Height / 2)
        xl = CInt(PictureBox1.Width * 0.25)
        yl = CInt(PictureBox1.Height * 0.25)
        ボタン位置設定()

        表示()

    End Sub
    Public Sub 表示()
        Dim 色変更可否 As Boolean = False
        Dim Gr As Graphics
        Dim r As Rectangle
        Dim brush As System.Drawing.Drawing2D.LinearGradientBrush

        '      指定色数
        Select Case 指定色数
            Case 1
                色変更可否 = False

            Case 2
                色変更可否 = True
        End Select

        ListBoxグラデーション方向.Visible = 色変更可否
        Button色指定2.Visible = 色変更可否
        Button色逆転.Visible = 色変更可否

        ' The direction is read back from the list text each time; text matching no case leaves
        ' the field unchanged.
        Select Case ListBoxグラデーション方向.Text
            Case "左｜右" : グラデーション方向 = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
            Case "上―下" : グラデーション方向 = System.Drawing.Drawing2D.LinearGradientMode.Vertical
            Case "①／②" : グラデーション方向 = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
            Case "②＼①" : グラデーション方向 = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        End Select

        ' The preview is drawn into the bitmap, and Invalidate then makes the picture box show it.
        Gr = Graphics.FromImage(PictureBox1.Image)
        If 色変更可否 = True Then
            r.Size = PictureBox1.Size()
            brush = New System.Drawing.Drawing2D.LinearGradientBrush(r, 色1, 色2, グラデーション方向)
            Gr.FillRectangle(brush, r)
            brush.Dispose()
        Else
            Gr.Clear(色1)
        End If

        Gr.Dispose()

        PictureBox1.Invalidate()
        Form1更新()
    End Sub
    Private Sub Form1更新()
        Dim 色 As 色情報

        色.色1 = 色1.ToArgb
        色.色2 = 色2.ToArgb
        色.グラデーション方向 = グラデーション方向
        色.指定色数 = 指定色数

        ' The first three characters of the title pick the settings slot; any other title updates
        ' no slot but still redraws Form1.
        Select Case Mid(Me.Text, 1, 3)
            Case "文字色"
                設定.data.文字色情報 = 色
            Case "背景色"
                設定.data.背景色情報 = 色
            Case "影字色"
                設定.data.影字色情報 = 色
        End Select
        Form1.DispRtn()

    End Sub
    Private Sub Button色指定1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button色指定1.Click
        色設定(色1)
    End Sub

    Private Sub Button色指定2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button色指定2.Click
        色設定(色2)
    End Sub
    ''' <summary>
    ''' ByRef lets the dialog result go straight into 色1 or 色2; on cancel the color is kept, but the
    ''' preview is still redrawn.
    ''' </summary>
    Sub 色設定(ByRef 色 As Color)
        With ColorDialog1
            .Color = 色
            .AnyColor = True
            .FullOpen = True

            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                色 = .Color
            End If

        End With

        表示()
        Button閉.Select()
    End Sub


    Private Sub ListBoxグラデーション方向_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxグラデーション方向.SelectedIndexChanged
        ボタン位置設定()
        表示()

        Button色逆転.Select()
    End Sub
    Dim x0 As Integer
    Dim y0 As Integer
    Dim xl As Integer
    Dim yl As Integer
    ''' <summary>
    ''' Offsets are -1, 0 or 1 quarter-steps, putting button 1 at the gradient's start and button 2
    ''' at its end; with one color both sit at the center and button 2 is hidden.
    ''' </summary>
    Sub ボタン位置設定()
        Select Case 指定色数
            Case 2
                Select Case ListBoxグラデーション方向.Text
                    Case "左｜右"
                        ボタン配置(-1, 0, 1, 0)

                    Case "上―下"
                        ボタン配置(0, -1, 0, 1)

                    Case "①／②"
                        ボタン配置(-1, -1, 1, 1)

                    Case "②＼①"
                        ボタン配置(1, -1, -1, 1)
                End Select

            Case Else
                ボタン配置(0, 0, 0, 0)
        End Select
    End Sub
    ''' <summary>
    ''' With x0 = 90, xl = 50 and "左｜右" (-1, 0, 1, 0), button 1 goes to Left 40 and button 2 to Left
    ''' 140.
    ''' </summary>
    Sub ボタン配置(ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        Button色指定1.Left = x0 + x1 * xl
        Button色指定1.Top = y0 + y1 * yl
        Button色指定2.Left = x0 + x2 * xl
        Button色指定2.Top = y0 + y2 * yl
    End Sub
    Private Sub ListBox指定色数_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox指定色数.SelectedIndexChanged
        ' 色数
        Select Case ListBox指定色数.Text
            Case "単　色"
                指定色数 = 1
                Button色指定1.Select()

            Case "二　色"
                指定色数 = 2
                Button色指定2.Select()
        End Select

        ボタン位置設定()
        表示()
    End Sub

    Private Sub Button閉_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button閉.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The two colors are swapped and the preview redrawn; the gradient direction is unchanged.
    ''' </summary>
    Private Sub Button色逆転_Click(sender As Object, e As EventArgs) Handles Button色逆転.Click
        Dim ww As Color

        ww = 色1
        色1 = 色2
        色2 = ww
        表示()
    End Sub
End Class
