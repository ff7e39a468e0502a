' Renders one or more lines of text into a bitmap and saves it as GIF, PNG, BMP, JPEG or TIFF. The
' font, text and shadow colours or gradients, an optional blurred shadow, a background colour or
' image, and per-character spacing or even spreading all come from the form's controls. Almost
' every control change ends in DispRtn, which rebuilds the PictureBox1 preview; file creation then
' saves whatever image PictureBox1 holds. 設定読込 pushes a settings file into the controls and 設定保存
' gathers them back, while read辞書text fills DatasetG.D処理リスト from a tab-separated list used by
' 一括処理. Command-line switches or a .letjob file run the same steps unattended in a fixed order
' (settings, then list, then creation), with 中断せよ as the abort flag checked between files.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Text
Imports System.IO

Public Class Form1

    '起動時引数
    '/j<job,par,csv>　処理指令 ,par=パラメータファイル,csv=文字列csv
    '/t<文字列>,/f<ファイル名>,/i<設定ファイル>,/o<出力フォルダ>,/m<文字種別>
    Dim 設定ファイルパス As String
    Dim 実行種別 As String = "" '実行時引数有りなら"J<式別>"を代入
    Dim 中断せよ As Boolean '一括処理中断フラグ
    ''' <summary>
    ''' Cached background image. DispRtn loads it through 背景画像準備 only while this is Nothing, so
    ''' every change of 背景画像path sets it back to Nothing to force a reload.
    ''' </summary>
    Dim Bmp背景画像 As Bitmap
    Dim 背景画像path As String
    Dim fileNames() As String
    Dim fileNamesP As Integer
    Dim 作成画像ファイル名s() As String
    Dim 処理対象リストファイル As String
    ''' <summary>
    ''' Zero-based tab-separated column indices used by read辞書text: one column gives the output file
    ''' name and the other gives the text to render. job処理 overwrites both for each job row.
    ''' </summary>
    Dim 出力名列 As Integer = 0
    Dim 作成文列 As Integer = 1
    ''' <summary>
    ''' Encoding used both to read and to write the list file. It is changed by /m, by the job file,
    ''' by the extension chosen in the list open dialog, and by a .utf8 name in the list save
    ''' dialog.
    ''' </summary>
    Dim 処理対象リストファイル文字種別 As System.Text.Encoding =
        System.Text.Encoding.Default

    ''' <summary>
    ''' Path of a .letjob file given on the command line. When it is set, Form1_Load stops early and
    ''' Form1_Shown runs job処理 instead of drawing the normal first preview.
    ''' </summary>
    Dim Job指令 As String = ""

    'Colorリスト追加用 ***************************************
    Public 色指定FormOpened(2) As Boolean
    ''' <summary>
    ''' Slot 0 is the text-colour form, slot 1 the shadow-colour form and slot 2 the
    ''' background-colour form, matching the index passed to 色指定. The flag array tells 色指定 whether
    ''' to create a form or bring the existing one forward.
    ''' </summary>
    Public Form色(2) As Form色指定

    ''' <summary>
    ''' Set whenever the text box or the file name box changes, and cleared after read辞書text reloads
    ''' the list.
    ''' </summary>
    Dim 処理対象リスト変更有り As Boolean = False

    '処理対象が空の時の地色
    Dim 地色 As Color = Color.FromArgb(0, 224, 224, 224)

    'メインフォーム起動時処理 *****************************************************
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim s1 As String
        Dim 処理対象 As String : Dim 文字種別 As String : Dim 出力フォルダ As String
        Dim JOB指令ファイル As String : Dim 処理対象文字CSV As String
        Dim 設定ファイル As String

        中断せよ = False
        解像度倍数取得(Me)
        Buttonリスト編集.Select()
        PictureBox1.AllowDrop = True
        設定ファイルパス = 規定設定path()
        処理対象リストファイル = 規定対象ファイル名()

        処理対象 = "" : 処理対象文字CSV = "" : 文字種別 = "" : 出力フォルダ = ""
        JOB指令ファイル = "" : 設定ファイル = ""

        ' Each argument is a two-character switch followed by its value. An argument with no known
        ' switch, or an existing file (a Unix path such as /tmp/a.letjob starts like a switch), is
        ' treated as a path and judged by its extension.
        For Each s1 In My.Application.CommandLineArgs
            ' val is everything after the two-character switch. For a bare path it loses the first
            ' two characters, which still leaves the extension intact for the Else branch.
            Dim val As String = Mid(s1, 3)
            Select Case If(File.Exists(s1), "", Mid(s1, 1, 2).ToLower)
                Case "/t"
                    処理対象文字CSV = val
                Case "/f"
                    処理対象 = val
                Case "/i"
                    設定ファイル = val
                Case "/o"
                    出力フォルダ = val
                Case "/m"
                    処理対象リストファイル文字種別 = System.Text.Encoding.GetEncoding(val)
                Case "/j"
                    実行種別 = "j" & val
                Case Else    '拡張子入りはパスとして判定
                    Dim ex As String = Path.GetExtension(val).ToLower
                    Select Case ex
                        Case ".letset"                          '設定ファイル
                            設定ファイルパス = s1
                        Case ".letjob"
                            ' Exit Sub here skips any later arguments, the settings load, the
                            ' batch and the closing check at the end, so the form stays open and
                            ' Form1_Shown runs job処理.
                            Job指令 = s1
                            Exit Sub                            'JOB指令時は、ファイル入力で終了
                    End Select
            End Select
        Next
        '以下設定ファイル入りに終了


        If Job指令 = "" Then
            ' /i replaces the settings file, as a bare .letset path does, and /f the list file.
            If 設定ファイル <> "" Then 設定ファイルパス = 設定ファイル
            設定読込(設定ファイルパス)                                '処理対象読込にて設定ファイルパス登録
            ' /o must come after 設定読込, because the settings load also sets the output folder and
            ' would otherwise overwrite it.
            If 出力フォルダ <> "" Then TextBox出力フォルダ.Text = 出力フォルダ
            ' The list path is settled before read辞書text reads it, so /f takes precedence over the
            ' default list file.
            If 処理対象 <> "" Then 処理対象リストファイル = 処理対象
            read辞書text()

            ' With a /j switch the whole list is created at once, while the form is still loading,
            ' and the window is closed straight after.
            If 実行種別 <> "" Then
                '処理 一括処理
                一括処理()
            End If
        End If
        If 実行種別 <> "" Then Me.Close()
    End Sub

    ''' <summary>
    ''' Runs after Form1_Load when the form first appears. DispRtn does nothing while the form
    ''' cannot take focus, so this is where the first preview is drawn.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Select Case 実行種別.ToLower
            Case "j"
                WindowState = FormWindowState.Minimized
        End Select

        ' A job file replaces the normal first preview, because job処理 draws a preview for each of
        ' its rows itself.
        If Job指令 <> "" Then
            job処理()
        Else
            DispRtn()
        End If
    End Sub

    ''' <summary>
    ''' Runs each row of the job file's infotbl as a full cycle: load the settings, set the output
    ''' folder, load the list and draw the preview. In "作成" mode it also creates every image of that
    ''' row's list.
    ''' </summary>
    Private Sub job処理()
        Dim 実行作業名 As String
        Dim letterRead As New letterRead

        Button中断.Visible = True
        ProgressBarJob.Visible = True

        With letterRead
            .read(Job指令)
            ' The encoding and 処理区分 are read once from the job file's setting table and apply to
            ' every row.
            Dim s1 As String = .setting("処理対象文字種別").ToString
            処理対象リストファイル文字種別 = System.Text.Encoding.GetEncoding(s1)   '処理対象環境
            実行作業名 = .setting("処理区分").ToString

            ProgressBarJob.Maximum = .infotbl.Rows.Count
            For ix = 0 To .infotbl.Rows.Count - 1
                ProgressBarJob.Value = ix
                Dim r As DataRow = .infotbl.Rows(ix)
                設定ファイルパス = r("設定ファイル").ToString
                設定読込(設定ファイルパス)                                '処理対象読込にて設定ファイルパス登録
                TextBox出力フォルダ.Text = r("出力フォルダ").ToString
                処理対象リストファイル = r("処理対象").ToString
                出力名列 = CInt(nz(r("出力名列"), 0))
                作成文列 = CInt(nz(r("作成文列"), 1))

                read辞書text()

                DispRtn()

                ' With any other 処理区分 value the rows are only previewed in turn, and the form is
                ' not closed at the end.
                If 実行作業名 = "作成" Then 一括処理()
                ' DoEvents lets a click on Button中断 set 中断せよ. After an abort, 一括処理 leaves the flag
                ' set, so the same click also ends this outer loop.
                My.Application.DoEvents()
                If 中断せよ Then Exit For
            Next
        End With
        Button中断.Visible = False
        ProgressBarJob.Visible = False
        If 実行作業名 = "作成" Then Me.Close()
    End Sub

    ''' <summary>
    ''' State is saved on close only in an interactive run. Settings go back to the file they were
    ''' last loaded from, and the list table is written to the default list file whatever list was
    ''' loaded.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If 実行種別 = "" Then
            設定保存(設定ファイルパス)
            make辞書text(規定対象ファイル名())
        End If
    End Sub

    '表示コントロール制御 ************************************************************
    Private Sub コントロール表示()
        影コントロール表示()
        Button背景画像.Visible = CheckBox背景画像.Checked              '背景画像
        コントロール表示_拡張子変更時()
        均等割付表示()
    End Sub

    ''' <summary>
    ''' All shadow controls are shown only while shadow text is ticked.
    ''' </summary>
    Private Sub 影コントロール表示()
        Dim b As Boolean = CheckBox影字.Checked

        ComboBox影方向.Visible = b
        Label方向.Visible = b
        Label距離.Visible = b
        NumericUpDown影距離.Visible = b
        Button影字色.Visible = b
        Labelぼかし.Visible = b
        NumericUpDown影ぼかし.Visible = b
    End Sub

    ''' <summary>
    ''' Character spacing has no effect in 均等 mode, where 文字描画sub divides the width equally, so its
    ''' controls are hidden then.
    ''' </summary>
    Private Sub 均等割付表示()
        Dim p As Boolean = ComboBox横配置.Text <> "均等"

        Label文字間隔.Visible = p
        NumericUpDown字間隔.Visible = p
    End Sub

    ''' <summary>
    ''' Transparency is offered only for gif, png and ico, and the quality choice only for .jpg.
    ''' </summary>
    Private Sub コントロール表示_拡張子変更時()
        Select Case ComboBox拡張子.Text.ToLower
            Case ".gif", ".png", ".ico"
                CheckBox背景透過.Visible = True
            Case Else
                CheckBox背景透過.Visible = False
        End Select

        ComboBoxJpg品質.Visible = ComboBox拡張子.Text.ToLower = ".jpg"
        LabelJpg品質.Visible = ComboBoxJpg品質.Visible
    End Sub

    '画像表示関連 *************************************************************

    Sub DispRtn()

        ' While 設定読込 fills the controls during Form1_Load, the form cannot take focus yet, so the
        ' many change events it fires do no drawing here.
        If Not Me.CanFocus Then Exit Sub

        ' PictureBox1 holds the previous preview bitmap, which is released here before a new one
        ' replaces it.
        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If

        PictureBox1.Width = NumericUpDownX.Value
        PictureBox1.Height = NumericUpDownY.Value
        PictureBox1.CreateGraphics().Dispose()

        Dim font As Font = GetFont()
        Dim 改行指示記号 As String = TextBox改行指示記号.Text
        Dim 表示文字列原文 As String = TextBox文字.Text.ToString
        ' Each piece of text between line-break markers becomes one drawn line. The longest piece
        ' by character count is the one measured to size every line.
        Dim ts() As String = Split(表示文字列原文, 改行指示記号)
        Dim tsa As Integer = ts.Length
        Dim tsMax As String = ""
        Dim tix As Integer

        For tix = 0 To tsa - 1
            If ts(tix).Length > tsMax.Length Then tsMax = ts(tix)
        Next

        Dim xy As RectangleF = PictureBox1.ClientRectangle
        Dim ov As New StringFormat With {.Alignment = StringAlignment.Center}
        Dim bmp As Bitmap = New Bitmap(PictureBox1.Width, PictureBox1.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        Dim g1 As Graphics = Graphics.FromImage(bmp)

        g1.Clear(地色)

        ' 文字を描画するのに必要な矩形のサイズを測定する
        Dim sizeTest As SizeF = g1.MeasureString(tsMax, font, Integer.MaxValue, ov)
        Dim 行間隔 As Integer = CInt(NumericUpDown行間.Value + sizeTest.Height)
        ' Example: a measured height of 40, a 行間 of 10 and 3 lines give 行間隔 50 and 行傾き (40−150)/2
        ' = −55. Each line is centred vertically in the full box, so the line centres sit at −55,
        ' −5 and +45 from the box centre, keeping the block roughly centred.
        Dim 行傾き As Integer = CInt((sizeTest.Height - tsa * 行間隔) * 0.5)

        Dim 拡大率 As Double = 1
        Dim bmpBig As Bitmap
        Dim g2 As Graphics
        Dim bmp描画 As Bitmap
        Dim g描画 As Graphics
        Dim BIG拡大 As Boolean = False
        Dim XY2 As RectangleF = xy
        ' 左右余白 is a percentage per side. A value of 10 gives s 0.1 and c 0.8, so a 200-pixel box
        ' leaves 160 pixels for text.
        Dim s As Double = (NumericUpDown左右余白.Value) * 0.01
        Dim c As Double = 1 - s * 2
        XY2.Width = xy.Width * c

        ' Estimated width of the longest line: its measured width, plus one pixel, plus one 字間隔
        ' gap for each pair of adjacent characters.
        Dim bmp文字全長 As Integer = CInt(sizeTest.Width + 1 + (Len(tsMax) - 1) * NumericUpDown字間隔.Value)
        If XY2.Width < bmp文字全長 Then     '一番長い文字の長さが改行幅整rより大きいときは、書き込み画面拡大処理
            BIG拡大 = True
            拡大率 = bmp文字全長 / XY2.Width
            ' When the text will not fit, it is drawn on a wider canvas and later squeezed back to
            ' the preview size. Example: 160 pixels available and 240 needed give 拡大率 1.5, so a
            ' 200-pixel box gets a 300-pixel canvas of the same height; only the width is scaled.
            Dim wbig As Integer = CInt(xy.Width * 拡大率)
            Dim hbig As Integer = PictureBox1.Height
            xy.Width = wbig
            bmpBig = New Bitmap(wbig, hbig, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
            g2 = Graphics.FromImage(bmpBig)
            g2.Clear(地色)
            bmp描画 = bmpBig
            g描画 = g2
        Else
            bmp描画 = bmp
            g描画 = g1
        End If

        g描画.TextRenderingHint = TextRenderingHint.AntiAlias
        ' The text area and left offset are recomputed from the possibly widened canvas. 調整X is
        ' multiplied by 拡大率 so the shift looks the same after the squeeze.
        XY2.Width = xy.Width * c
        XY2.X = xy.X + XY2.Width * s + NumericUpDown調整X.Value * 拡大率
        XY2.Y = XY2.Y + (NumericUpDown調整Y.Value + 行傾き)
        ' Two colours fill the whole canvas with a gradient. One colour gives a solid fill, which
        ' is fully transparent when 背景透過 is ticked. Any other count keeps the transparent 地色 from
        ' the Clear above.
        With 設定.data.背景色情報
            Select Case .指定色数
                Case 2
                    Dim rect = New System.Drawing.Rectangle()
                    rect.Size = bmp描画.Size
                    Dim b2 As New System.Drawing.Drawing2D.LinearGradientBrush(rect, Color.FromArgb(.色1), Color.FromArgb(.色2), .グラデーション方向)
                    g描画.FillRectangle(b2, rect)
                    b2.Dispose()
                Case 1
                    Dim 地色1 As Color = Color.FromArgb(.色1)
                    If CheckBox背景透過.Checked Then 地色1 = Color.FromArgb(0, 地色1)
                    g描画.Clear(地色1)
            End Select
        End With

        ' The background image is stretched over the whole canvas, on top of the background
        ' colour.
        If CheckBox背景画像.Checked Then
            g描画.SmoothingMode = SmoothingMode.AntiAlias
            背景画像準備()
            If Not IsNothing(Bmp背景画像) Then g描画.DrawImage(Bmp背景画像, 0, 0, bmp描画.Width, bmp描画.Height)
        End If

        ' Each line's shadow is drawn before its text so the text stays on top, and XY2 moves down
        ' by 行間隔 after each line.
        For ix = 0 To tsa - 1
            Dim 表示文字列 As String = ts(ix)
            If CheckBox影字.Checked Then 影文字描画(bmp描画, g描画, 表示文字列, XY2)
            ' A new brush is built for each line, spanning XY2, so a gradient text colour is laid
            ' out across each line's own box.
            Dim myForeground As Brush = 筆設定(XY2, 設定.data.文字色情報, 255)
            文字描画sub(g描画, 表示文字列, myForeground, XY2)
            XY2.Y = XY2.Y + 行間隔
        Next

        ' When widened, the squeezed copy is drawn into bmp, which PictureBox1 then keeps, and the
        ' wide canvas and both Graphics objects are freed. Otherwise bmp itself is shown, and only
        ' its Graphics is disposed.
        If BIG拡大 Then
            g1.DrawImage(bmp描画, 0, 0, bmp.Width, bmp.Height)
            PictureBox1.Image = bmp
            g1.Dispose()
        Else
            PictureBox1.Image = bmp描画
        End If
        g描画.Dispose()
        If BIG拡大 Then bmp描画.Dispose()
    End Sub

    ''' <summary>
    ''' Draws one line's shadow offset by 影距離 in the chosen direction. A direction text not in the
    ''' list leaves both offsets at 0, putting the shadow directly behind the text.
    ''' </summary>
    Private Sub 影文字描画(ByVal bmp0 As Bitmap, ByVal g As Graphics, ByVal 表示文字列 As String, ByVal xy As RectangleF)
        Dim bokasi As Double = NumericUpDown影ぼかし.Value
        Dim 影色 As Brush = 筆設定(xy, 設定.data.影字色情報, 255)
        Dim XY2 As RectangleF = xy
        Dim xs, ys As Integer

        Select Case ComboBox影方向.Text
            Case "右下" : xs = 1 : ys = 1
            Case "左下" : xs = -1 : ys = 1
            Case "下" : xs = 0 : ys = 1
            Case "右" : xs = 1 : ys = 0
            Case "左" : xs = -1 : ys = 0
            Case "右上" : xs = 1 : ys = -1
            Case "上" : xs = 0 : ys = -1
            Case "左上" : xs = -1 : ys = -1
        End Select

        XY2.X = XY2.X + NumericUpDown影距離.Value * xs
        XY2.Y = XY2.Y + NumericUpDown影距離.Value * ys

        ' Without blur the shadow is one fully opaque copy. With blur, a copy is drawn at every
        ' offset in a (2b+1)×(2b+1) square, each with an alpha that falls with its ring distance
        ' from the centre.
        If bokasi = 0 Then
            文字描画sub(g, 表示文字列, 影色, XY2)
        Else
            Dim cy As Integer
            For y = CInt(-bokasi) To CInt(bokasi)
                For x = CInt(-bokasi) To CInt(bokasi)
                    ' Example for 影ぼかし 2: the centre copy gets alpha 128\2 = 64, ring 1 gets 64\2
                    ' = 32, and ring 2 gets 64\4 = 16. The overlapping copies add up to a darker
                    ' core. The brush is rebuilt for each copy, still laid out over the unshifted
                    ' box xy.
                    Dim 偏差 As Integer = Math.Max(Math.Abs(y), Math.Abs(x))
                    Dim t As Integer = 偏差 * 8
                    If t = 0 Then
                        cy = CInt(128 \ CLng(bokasi))   '中心は倍数対象
                    Else
                        cy = CInt(128 \ CLng(bokasi) \ (偏差 * 2))
                    End If

                    影色 = 筆設定(xy, 設定.data.影字色情報, cy)
                    Dim XY3 As RectangleF = XY2
                    XY3.X = XY3.X + x
                    XY3.Y = XY3.Y + y
                    文字描画sub(g, 表示文字列, 影色, XY3)
                Next
            Next
        End If
    End Sub

    Private Sub 特定色の透明化(ByVal bmp As Bitmap, ByVal 調査色 As Color)
        Dim i, k As Integer
        Dim mk As Color

        For i = 0 To bmp.Height - 1
            For k = 0 To bmp.Width - 1
                mk = bmp.GetPixel(k, i)
                If 調査色 = mk Then
                    mk = Color.FromArgb(0, mk.R, mk.G, mk.B)
                    bmp.SetPixel(k, i, mk)
                End If
            Next
        Next
    End Sub

    Private Function 画像をぼかします(ByVal BMP1 As Bitmap,
        ByVal 偏差 As Integer) As Bitmap

        Dim 一辺 As Integer = 1 + 2 * 偏差
        Dim div As Integer = 一辺 * 一辺 + 1     '(2 * 偏差 + 1) * (2 * 偏差 + 1)

        Dim x As Integer
        Dim y As Integer
        Dim fx As Integer
        Dim fy As Integer

        Dim C As Color
        Dim TI As Integer
        Dim UI As Integer
        Dim VI As Integer
        Dim WI As Integer

        Dim BMP2 As Bitmap
        BMP2 = New Bitmap(BMP1.Width, BMP1.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)

        For y = 偏差 To BMP1.Height - 偏差 - 1
            For x = 偏差 To BMP1.Width - 偏差 - 1

                '平均の計算をします

                TI = 0
                UI = 0
                VI = 0
                WI = 0
                For fy = -偏差 To 偏差
                    For fx = -偏差 To 偏差

                        C = BMP1.GetPixel(x + fx, y + fy)

                        If fy = 0 AndAlso fx = 0 Then
                            TI = TI + C.R + C.R
                            UI = UI + C.G + C.G
                            VI = VI + C.B + C.B
                            WI = WI + C.A + C.A
                        Else
                            TI = TI + C.R
                            UI = UI + C.G
                            VI = VI + C.B
                            WI = WI + C.A
                        End If

                    Next fx
                Next fy

                'div はベースとなる要素の数（2 * 偏差 + 1）の２乗より１大きいです
                TI = RGBRange(TI \ div)
                UI = RGBRange(UI \ div)
                VI = RGBRange(VI \ div)
                WI = RGBRange(WI \ div)
                If WI <> 0 Then WI = 255

                BMP2.SetPixel(x, y, Color.FromArgb(WI, TI, UI, VI))

            Next x
        Next y

        Return BMP2

    End Function

    Private Function RGBRange(ByVal Value As Integer) As Integer

        Select Case True
            Case Value < 0
                Return 0
            Case Value > 255
                Return 255
            Case Else
                Return Value
        End Select

    End Function

    ''' <summary>
    ''' Builds the brush for a colour record. With 指定色数 2 it is a linear gradient from 色1 to 色2
    ''' across xy in グラデーション方向; otherwise it is solid 色1. alfa replaces the alpha of both colours.
    ''' </summary>
    Public Function 筆設定(ByVal xy As RectangleF, ByRef joho As 色情報, ByVal alfa As Integer) As Brush
        Dim mBrush As Brush

        If joho.指定色数 = 2 Then
            mBrush = New System.Drawing.Drawing2D.LinearGradientBrush(xy, alfaColorSet(alfa, Color.FromArgb(joho.色1)),
                alfaColorSet(alfa, Color.FromArgb(joho.色2)), joho.グラデーション方向)
        Else
            Dim mForeground As Color = alfaColorSet(alfa, Color.FromArgb(joho.色1))
            mBrush = New SolidBrush(mForeground)
        End If
        Return mBrush
    End Function

    ''' <summary>
    ''' Keeps the RGB of cl and replaces its alpha. For example, alfa 64 on opaque red gives
    ''' Color.FromArgb(64, 255, 0, 0).
    ''' </summary>
    Public Function alfaColorSet(ByVal alfa As Integer, ByVal cl As Color) As Color
        Return Color.FromArgb(alfa, cl.R, cl.G, cl.B)
    End Function

    ''' <summary>
    ''' Draws one line inside xy, centred vertically. Horizontal placement comes from the first
    ''' character of the 横配置 selection: 左, 中, 右 or 均. Spacing and even spreading work by drawing the
    ''' characters one at a time.
    ''' </summary>
    Public Sub 文字描画sub(ByVal g As Graphics, ByVal 表示文字列 As String, ByVal 筆 As Brush, ByVal xy As RectangleF)
        Dim ov As New StringFormat
        Dim font As Font = GetFont()

        ov.Alignment = StringAlignment.Center
        ov.LineAlignment = StringAlignment.Center

        Dim 配置 As Char = Mid(ComboBox横配置.SelectedItem, 1, 1)
        Select Case 配置
            Case "左"c
                ov.Alignment = StringAlignment.Near
            Case "右"c
                ov.Alignment = StringAlignment.Far
            Case Else
                ov.Alignment = StringAlignment.Center
        End Select

        ' Even spreading centres each character in its own equal slice of the box and ignores 字間隔.
        ' For example, a 300-pixel box and 5 characters give 60-pixel slices starting at 0, 60,
        ' 120, 180 and 240.
        If 配置 = "均" Then
            Dim xy2 As RectangleF = xy
            Dim alen As Integer = Len(表示文字列)
            xy2.Width = xy.Width / alen
            For ix = 1 To alen
                xy2.X = xy.Left + (ix - 1) * xy2.Width
                Dim s1 As String = Mid(表示文字列, ix, 1)
                g.DrawString(s1, font, 筆, xy2, ov)
            Next
        Else
            Dim 文字間隔 As Integer = System.Convert.ToInt32(NumericUpDown字間隔.Value)
            Dim xy2 As RectangleF = xy        'xyを基礎に改造した矩形指定
            Dim alen As Integer = Len(表示文字列)       '文字数
            Dim w1 As Integer = CInt(g.MeasureString(表示文字列, font, Integer.MaxValue, ov).Width)  'もともとの幅
            ' Needed width is the measured line width, plus one pixel, plus one gap per character.
            ' For example, w1 120, 4 characters and a spacing of 5 give w2 141.
            Dim w2 As Integer = w1 + 1 + alen * 文字間隔     '実質必要幅
            Dim moji_w As Single = CSng(w2 / alen)       '一文字の幅

            xy2.Width = moji_w

            ' 左 starts at the box edge, 中 centres w2 in the box, and 右 ends at the right edge. For
            ' example, a 300-pixel box and w2 141 centred give left (300−141)/2 rounded to 80. Any
            ' other first character leaves left at 0.
            Dim left As Integer
            Select Case 配置
                Case "左"c
                    left = CInt(xy.X)
                Case "中"c
                    left = CInt(xy.X + (xy.Width - w2) * 0.5)
                Case "右"c
                    left = CInt(xy.X + xy.Width - w2)
            End Select

            ' With no spacing, the whole line is drawn in one call inside a box exactly w2 wide,
            ' starting at left.
            If 文字間隔 = 0 Then
                xy2.X = left
                xy2.Width = w2
                g.DrawString(表示文字列, font, 筆, xy2, ov)
            Else
                ' Otherwise each character's width is measured as it sits in the line, so
                ' characters keep their natural widths and only the gap is added between them.
                Dim cr(alen - 1) As CharacterRange
                For p = 0 To alen - 1
                    cr(p) = New CharacterRange(p, 1)
                Next p

                Dim sf As New StringFormat()

                '各文字の描画領域を求める
                xy2.X = left
                xy2.Width = w2

                ' GDI+ accepts at most 32 measurable character ranges, so a longer line is measured
                ' 32 characters at a time.
                Dim rectAry(alen - 1) As Region
                For p = 0 To alen - 1 Step 32
                    sf.SetMeasurableCharacterRanges(cr.Skip(p).Take(32).ToArray)
                    g.MeasureCharacterRanges(表示文字列, font, xy2, sf).CopyTo(rectAry, p)
                Next
                ' x walks right by each character's measured width plus 字間隔. Each character is
                ' drawn centred in a box as wide as that character measures on its own.
                Dim x As Integer = left

                For m = 1 To alen
                    Dim mojiStr As String = Mid(表示文字列, m, 1)

                    '矩形を取得
                    Dim r As RectangleF = rectAry(m - 1).GetBounds(g)

                    xy2.X = x
                    xy2.Width = g.MeasureString(mojiStr, font, 1000, ov).Width
                    x = CInt(x + r.Width + 文字間隔)
                    g.DrawString(mojiStr, font, 筆, xy2, ov)
                Next

            End If
        End If
    End Sub

    '作成関連 ***********************************************************************
    Private Sub 画像ファイル作成()
        ' Saves the current preview, not a fresh rendering, to the folder, name and extension
        ' shown in the form.
        Dim d As String = 作成画像ファイルパス()

        ' Without 上書保存, an existing file is left untouched and nothing is reported.
        If CheckBox上書保存.Checked = False Then
            If File.Exists(d) Then Exit Sub
        End If

        Dim cursor As Cursor = Me.Cursor
        Me.Cursor = Cursors.WaitCursor
        ' The extension picks the encoder. Unlisted extensions such as .ico are written as PNG
        ' data under their own name.
        Dim ex As String = Path.GetExtension(d).ToLower
        Dim ip As System.Drawing.Imaging.ImageFormat
        Select Case ex
            Case ".gif"
                ip = System.Drawing.Imaging.ImageFormat.Gif
            Case ".png"
                ip = System.Drawing.Imaging.ImageFormat.Png
            Case ".bmp"
                ip = System.Drawing.Imaging.ImageFormat.Bmp
            Case ".jpg"
                ip = System.Drawing.Imaging.ImageFormat.Jpeg
            Case ".tif"
                ip = System.Drawing.Imaging.ImageFormat.Tiff
            Case Else
                ip = System.Drawing.Imaging.ImageFormat.Png
        End Select

        Try
            Select Case ex
                ' Transparent GIFs are handed to ClassGif画像保存 together with 地色 and the first text
                ' and shadow colours. JPEG goes through jpg保存 for its quality setting, and
                ' everything else uses Image.Save.
                Case ".gif"
                    If CheckBox背景透過.Checked Then
                        透過gif保存(d)
                    Else
                        PictureBox1.Image.Save(d, ip)
                    End If
                Case ".jpg"
                    jpg保存(d)
                Case Else
                    PictureBox1.Image.Save(d, ip)
            End Select
        Catch ex1 As Exception
            MsgBox(ex1.Message)
        End Try
        Me.Cursor = cursor
    End Sub

    Private Sub 透過gif保存(ByVal filePath As String)
        Dim 出力書式 As System.Drawing.Imaging.ImageFormat = System.Drawing.Imaging.ImageFormat.Gif
        Dim 色数 As Integer = 256
        Dim gif保存 As New ClassGif画像保存(地色,
            Color.FromArgb(設定.data.文字色情報.色1), Color.FromArgb(設定.data.影字色情報.色1))
        gif保存.GIF画像ファイル保存(PictureBox1.Image, filePath, 出力書式, 色数)
    End Sub

    Private Sub jpg保存(ByVal filePath As String)
        ' Val reads the leading number of the quality text, so "85" gives 85. The first encoder
        ' whose MIME type is image/jpeg writes the file; if none is found, nothing is written.
        Dim 品質 As Integer = CInt(Val(ComboBoxJpg品質.Text))


        'ImageCodecInfoクラスにするImageEncoderオブジェクトを探す
        '品質を設定するためのEncoderParametersを作成する
        'パラメータが１つの場合は１を指定する
        Dim eps As New System.Drawing.Imaging.EncoderParameters(1)
        '品質を設定する
        Dim ep As New System.Drawing.Imaging.EncoderParameter( _
            System.Drawing.Imaging.Encoder.Quality, CLng(品質))
        'EncoderParametersに品質を設定
        eps.Param(0) = ep

        'ImageCodecInfoを取得する
        Dim ici As System.Drawing.Imaging.ImageCodecInfo
        Dim icis As System.Drawing.Imaging.ImageCodecInfo()
        icis = System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders()
        Dim i As Integer
        For i = 0 To icis.Length - 1
            ici = icis(i)
            If ici.MimeType = "image/jpeg" Then
                '保存
                PictureBox1.Image.Save(filePath, ici, eps)
                Exit Sub
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Loads the background bitmap only when none is cached. A path that fails to load leaves it
    ''' Nothing, so no image is drawn and the load is tried again on the next render.
    ''' </summary>
    Private Sub 背景画像準備()
        If IsNothing(Bmp背景画像) Then
            If 背景画像path <> "" Then
                Try
                    Bmp背景画像 = New Bitmap(背景画像path)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    '入見 *******************************************************************************************
    Private Sub ComboBox拡張子_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox拡張子.SelectedIndexChanged
        コントロール表示_拡張子変更時()
    End Sub

#Region "処理用関数"

    Private Function Unicodes(ByVal s As String, ByVal fmt As String) As String
        Dim ret As New StringBuilder
        Dim 文字数 As Integer = Len(s)
        For i As Integer = 1 To 文字数
            ret.Append(String.Format(fmt, AscW(Mid(s, i, 1))))
        Next i
        Return ret.ToString
    End Function

    Private Function ファイル名調査(ByVal fileName As String) As String
        Dim invalidChars As Char() = System.IO.Path.GetInvalidFileNameChars()

        ' ファイル名に使用できない文字が含まれているか調べる
        If fileName.IndexOfAny(invalidChars) < 0 Then
            Return fileName
        End If

        ' ファイル名に使用できない文字を全角文字に置き換える
        For Each c In invalidChars
            fileName = fileName.Replace(CStr(c), StrConv(c, VbStrConv.Wide))
        Next c

        Return fileName
    End Function

    Private Sub フォント変更処理()
        If Not Me.CanFocus Then Exit Sub

        DispRtn()
    End Sub

    ''' <summary>
    ''' Combines the four style boxes into one FontStyle and divides the size box by 解像度倍数, rounded
    ''' to a whole size. For example, 36 with 解像度倍数 1.5 gives 24. ButtonFont参照_Click multiplies
    ''' back, so the box and the font dialog agree.
    ''' </summary>
    Private Function GetFont() As Font
        Dim cf As FontStyle = FontStyle.Regular

        If CheckBox太字.Checked Then cf = cf Or FontStyle.Bold
        If CheckBox斜体.Checked Then cf = cf Or FontStyle.Italic
        If CheckBox消線.Checked Then cf = cf Or FontStyle.Strikeout
        If CheckBox下線.Checked Then cf = cf Or FontStyle.Underline

        Dim sz As Single = CSng(Math.Round(NumericUpDownFontSize.Value / 解像度倍数))
        Return New Font(ComboBoxFont名.Text,
            sz, cf)
    End Function

#End Region

    ''' <summary>
    ''' The last argument selects the Form色 slot: 0 for text, 1 for shadow, 2 for background.
    ''' </summary>
    Private Sub Button背景色_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button背景色.Click
        色指定(設定.data.背景色情報, "背景色", 2)
    End Sub

    Private Sub Button文字色_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button文字色.Click
        色指定(設定.data.文字色情報, "文字色", 0)
    End Sub

    Private Sub Button影字色_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button影字色.Click
        色指定(設定.data.影字色情報, "影字色", 1)
    End Sub

    ''' <summary>
    ''' A click opens the text colour only while the cursor is Default. Near the right or bottom
    ''' edge the cursor shows a resize shape, and the press belongs to a resize drag.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If Me.Cursor = Cursors.Default Then 色指定(設定.data.文字色情報, "文字色", 0)
    End Sub

    ''' <summary>
    ''' Opens the colour form for slot y, or brings it forward if already open, and loads it with
    ''' the current record. It is shown modeless to the left of this form, one form height lower per
    ''' slot. The record is passed ByRef but only read here.
    ''' </summary>
    Private Sub 色指定(ByRef joho As 色情報, ByVal タイトル As String, ByVal y As Integer)
        If Not 色指定FormOpened(y) Then
            Form色(y) = New Form色指定()
            Me.AddOwnedForm(Form色(y))
        Else
            Form色(y).Select()
        End If

        色指定FormOpened(y) = True

        With Form色(y)
            .Form種別 = y
            .Text = タイトル & " 指定"
            .Location = New System.Drawing.Point(Math.Max(Me.Location.X - .Width, 0), Me.Location.Y + (.Height * y))
            .指定色数 = joho.指定色数
            .色1 = Color.FromArgb(joho.色1)
            .色2 = Color.FromArgb(joho.色2)
            .グラデーション方向 = joho.グラデーション方向
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' A newly chosen file clears the cached bitmap so DispRtn loads it. The dialog starts in the
    ''' back folder beside the executable.
    ''' </summary>
    Private Sub Button背景画像_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button背景画像.Click
        With Me.OpenFileDialog1
            .Title = "背景画像ファイルを選択してください"
            .InitialDirectory = Path.Combine(My.Application.Info.DirectoryPath, "back")
            .FileName = Path.GetFileName(背景画像path)
            .Filter =
                "画像ファイル(jpg;gif;bmp;png;tif)|*.jpg;*.jpeg;*.bmp;*.tif;*.ico;*.gif;*.png|All(*.*)|*.*"
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                背景画像path = .FileName
                Bmp背景画像 = Nothing
                DispRtn()
                マウスカーソル位置指定(Button背景画像)
            End If
        End With
    End Sub

    ''' <summary>
    ''' The dialog's size is multiplied by 解像度倍数 to undo the division in GetFont.
    ''' </summary>
    Private Sub ButtonFont参照_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFont参照.Click
        With FontDialog1
            .FontMustExist = True
            .Font = GetFont()
            If .ShowDialog() = DialogResult.OK Then
                ComboBoxFont名.Text = .Font.Name
                NumericUpDownFontSize.Value = CDec(.Font.Size * 解像度倍数)
                CheckBox太字.Checked = .Font.Bold
                CheckBox斜体.Checked = .Font.Italic
                CheckBox消線.Checked = .Font.Strikeout
                CheckBox下線.Checked = .Font.Underline

                ComboBoxFont名.Items.Add(.Font.Name)

                フォント変更処理()
                マウスカーソル位置指定(ButtonFont参照)
            End If
        End With
    End Sub

    Private Sub ListBox作成リスト_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox作成リスト.SelectedIndexChanged
        選択処理(ListBox作成リスト.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Shows the 1-based position over the list count; for example, index 0 of 12 items reads
    ''' "1／12".
    ''' </summary>
    Private Sub 選択処理(ByVal ix As Integer)
        Dim num As Integer = ix + 1
        TextBox番号.Text = CStr(num) & "／" & ListBox作成リスト.Items.Count
    End Sub

    Private Sub NumericUpDownFontSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownFontSize.ValueChanged
        DispRtn()
    End Sub

    Private Sub TextBox文字_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox文字.TextChanged
        DispRtn()
        処理対象リスト変更有り = True
    End Sub

    Private Sub CheckBox下線_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox下線.CheckedChanged
        フォント変更処理()
    End Sub

    Private Sub CheckBox消線_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox消線.CheckedChanged
        フォント変更処理()
    End Sub

    Private Sub CheckBox斜体_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox斜体.CheckedChanged
        フォント変更処理()
    End Sub

    Private Sub CheckBox太字_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox太字.CheckedChanged
        フォント変更処理()
    End Sub

    Private Sub ComboBoxFont名_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxFont名.SelectedIndexChanged
        フォント変更処理()
    End Sub

    ''' <summary>
    ''' The X and Y boxes set the output image size. Dragging the preview edge also changes them,
    ''' through PictureBox1_MouseMove.
    ''' </summary>
    Private Sub NumericUpDownX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownX.ValueChanged
        PictureBox1.Width = NumericUpDownX.Value
        DispRtn()
    End Sub

    Private Sub NumericUpDownY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownY.ValueChanged
        PictureBox1.Height = NumericUpDownY.Value
        DispRtn()
    End Sub

    Private Sub NumericUpDown調整Y_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown調整Y.ValueChanged
        DispRtn()
    End Sub

    Private Sub NumericUpDown調整X_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown調整X.ValueChanged
        DispRtn()
    End Sub

    ''' <summary>
    ''' Single creation requires the folder to exist already, whereas 一括処理 tries to create it.
    ''' </summary>
    Private Sub Button作成_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button作成.Click

        If Not フォルダ検査() Then Exit Sub
        画像ファイル作成()
    End Sub

    Private Function フォルダ検査() As Boolean
        Dim outPath As String = TextBox出力フォルダ.Text

        If outPath = "" Then
            MsgBox("出力フォルダを指定してください")
            Return False
        ElseIf Not Directory.Exists(outPath) Then
            MsgBox("出力フォルダが存在しません")
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub CheckBox影字_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox影字.CheckedChanged
        影コントロール表示()
        DispRtn()
    End Sub

    Private Sub NumericUpDown影距離_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown影距離.ValueChanged
        DispRtn()
    End Sub

    Private Sub NumericUpDown影ぼかし_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown影ぼかし.ValueChanged
        DispRtn()
    End Sub

    Private Sub ComboBox影方向_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox影方向.SelectedIndexChanged
        DispRtn()
    End Sub

    ''' <summary>
    ''' Toggling the background image also shows or hides its choose button.
    ''' </summary>
    Private Sub CheckBox背景画像_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox背景画像.CheckedChanged
        コントロール表示()
        DispRtn()
    End Sub

    Private Sub TextBox背景画像_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        DispRtn()
    End Sub

    Private Sub NumericUpDown左右余白_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown左右余白.ValueChanged
        DispRtn()
    End Sub

    Private Sub ComboBox横配置_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox横配置.SelectedIndexChanged
        均等割付表示()
        DispRtn()
    End Sub

    Private Sub NumericUpDown字間隔_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown字間隔.ValueChanged
        DispRtn()
    End Sub

    ''' <summary>
    ''' Only a dropped file whose extension 画像拡張子です accepts becomes the background. Clearing the
    ''' cache after setting the path makes the DispRtn below load the dropped file.
    ''' </summary>
    Private Sub PictureBox1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox1.DragDrop
        Dim file As String = DragDropGetPath(e)

        If file <> "" Then
            Dim ex As String = Path.GetExtension(file).ToLower
            If 画像拡張子です(ex) Then
                背景画像path = file
                CheckBox背景画像.Checked = True
                Bmp背景画像 = Nothing
                DispRtn()
            End If
        End If
    End Sub

    Private Sub PictureBox1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox1.DragEnter
        DragDropEffectSet(e)
    End Sub

    Private Sub TextBox出力フォルダ_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox出力フォルダ.DragDrop
        TextBox出力フォルダ.Text = DragDropGetDirPath(e)
    End Sub

    Private Sub TextBox出力フォルダ_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox出力フォルダ.DragEnter
        DragDropEffectSet(e)
    End Sub

    ''' <summary>
    ''' The dropped path replaces the list file, but the encoding is not changed. read辞書text leaves
    ''' the table as it was if the path is not an existing file.
    ''' </summary>
    Private Sub ListBox作成リスト_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox作成リスト.DragDrop
        Dim path As String = DragDropGetPath(e)

        処理対象リストファイル = path
        read辞書text()
        DispRtn()
    End Sub

    Private Sub ListBox作成リスト_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox作成リスト.DragEnter
        DragDropEffectSet(e)
    End Sub

    ''' <summary>
    ''' Saves the current controls to a chosen .letset file without changing 設定ファイルパス, so closing
    ''' the form still saves to the previously loaded file.
    ''' </summary>
    Private Sub Button設定保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button設定保存.Click
        Dim sfd As New SaveFileDialog With {
            .Title = "設定状態の保存",
            .InitialDirectory = Path.GetDirectoryName(設定ファイルパス),
            .FileName = Path.GetFileName(設定ファイルパス),
            .Filter = "設定 ファイル|*.letset",
            .RestoreDirectory = True,
            .ShowHelp = True,
            .CreatePrompt = False
        }

        If sfd.ShowDialog() = DialogResult.OK Then
            設定保存(sfd.FileName)
        End If
        sfd.Dispose()
    End Sub

    ''' <summary>
    ''' Copies every control's value into 設定.data, then calls 設定.保存. The window size is stored
    ''' divided by 解像度倍数 (skipped when it is 0), and paths go through Get簡略path; 設定読込 reverses both.
    ''' </summary>
    Private Sub 設定保存(ByVal filePath As String)
        With 設定.data
            If 解像度倍数 <> 0 Then
                .width = CInt(Me.Width / 解像度倍数)
                .height = CInt(Me.Height / 解像度倍数)
            End If
            .フォント名 = ComboBoxFont名.Text
            .フォントサイズ = NumericUpDownFontSize.Value
            .太字 = CheckBox太字.Checked
            .消線 = CheckBox消線.Checked
            .斜体 = CheckBox斜体.Checked
            .下線 = CheckBox下線.Checked
            .影字 = CheckBox影字.Checked
            .影方向 = ComboBox影方向.Text
            .影距離 = NumericUpDown影距離.Value
            .影ぼかし = CInt(NumericUpDown影ぼかし.Value)
            .横幅 = CInt(NumericUpDownX.Value)
            .縦幅 = CInt(NumericUpDownY.Value)
            .調整X = CInt(NumericUpDown調整X.Value)
            .調整Y = CInt(NumericUpDown調整Y.Value)
            .行間 = CInt(NumericUpDown行間.Value)
            .左右余白 = NumericUpDown左右余白.Value
            .横配置 = ComboBox横配置.Text
            .字間隔 = NumericUpDown字間隔.Value
            .改行指示記号 = TextBox改行指示記号.Text
            .背景透過 = CheckBox背景透過.Checked
            .背景画像 = CheckBox背景画像.Checked
            .背景画像ファイル名 = Get簡略path(背景画像path)
            .拡張子 = ComboBox拡張子.Text
            .Jpg品質 = ComboBoxJpg品質.Text
            .出力フォルダ = Get簡略path(TextBox出力フォルダ.Text)
            .上書保存 = CheckBox上書保存.Checked
        End With

        設定.保存(filePath)

    End Sub

    Private Sub Button設定読込_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button設定読込.Click
        With OpenFileDialog1
            .InitialDirectory = Path.GetDirectoryName(設定ファイルパス)
            .FileName = Path.GetFileName(設定ファイルパス)
            .Filter = "設定ファイル(*.letset)|*.letset|all(*.*)|*.*"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                設定ファイルパス = .FileName
                設定読込(設定ファイルパス)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Applies a settings file to the controls. A missing file is not an error: the values already
    ''' in 設定.data are applied again. Colour records with no colour count get a white background,
    ''' grey shadow and black text. An empty background name becomes sample.png and an empty output
    ''' folder becomes the desktop.
    ''' </summary>
    Private Sub 設定読込(ByVal filePath As String)
        TextBox設定名.Text = Path.GetFileNameWithoutExtension(filePath)
        If File.Exists(filePath) Then 設定.読込(filePath)

        With 設定.data
            Me.Width = CInt(.width * 解像度倍数)
            Me.Height = CInt(.height * 解像度倍数)

            If .背景色情報.指定色数 <= 0 Then 設定.色情報設定(.背景色情報, 1, Color.White, Color.White, LinearGradientMode.Vertical)
            If .影字色情報.指定色数 <= 0 Then 設定.色情報設定(.影字色情報, 1, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
            If .文字色情報.指定色数 <= 0 Then 設定.色情報設定(.文字色情報, 1, Color.Black, Color.Black, LinearGradientMode.Vertical)

            If .背景画像ファイル名 = "" Then .背景画像ファイル名 = "sample.png"
            If .出力フォルダ = "" Then .出力フォルダ = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)


            ' Each assignment below can fire that control's change handler and redraw. The final
            ' DispRtn, after the cached background is cleared, draws the finished state with the
            ' new background path.
            ComboBoxFont名.Text = .フォント名
            NumericUpDownFontSize.Value = .フォントサイズ
            CheckBox太字.Checked = .太字
            CheckBox消線.Checked = .消線
            CheckBox斜体.Checked = .斜体
            CheckBox下線.Checked = .下線
            CheckBox影字.Checked = .影字
            ComboBox影方向.Text = .影方向
            NumericUpDown影距離.Value = .影距離
            NumericUpDown影ぼかし.Value = .影ぼかし
            NumericUpDown左右余白.Value = .左右余白
            ComboBox横配置.Text = .横配置
            NumericUpDown字間隔.Value = .字間隔

            TextBox改行指示記号.Text = .改行指示記号

            NumericUpDownX.Value = .横幅
            NumericUpDownY.Value = .縦幅
            NumericUpDown調整X.Value = .調整X
            NumericUpDown調整Y.Value = .調整Y
            NumericUpDown行間.Value = .行間
            CheckBox背景透過.Checked = .背景透過
            CheckBox背景画像.Checked = .背景画像
            背景画像path = Get正式path(.背景画像ファイル名)

            ComboBox拡張子.Text = .拡張子
            ComboBoxJpg品質.Text = .Jpg品質
            TextBox出力フォルダ.Text = Get正式path(.出力フォルダ)
            CheckBox上書保存.Checked = .上書保存
            D処理リストBindingSource.DataSource = DatasetG
            コントロール表示()
        End With

        Bmp背景画像 = Nothing    '背景色変更で再合成
        DispRtn()
    End Sub

    ''' <summary>
    ''' Returns default.letset in a letset folder beside the executable, creating the folder on
    ''' first use so a later save has somewhere to write.
    ''' </summary>
    Public Function 規定設定path() As String
        Dim folderName As String = Path.Combine(My.Application.Info.DirectoryPath, "letset")

        If Not Directory.Exists(folderName) Then Directory.CreateDirectory(folderName)

        Return Path.Combine(folderName, "default.letset")
    End Function

    Private Sub ファイル名群をリスト2(ByVal files() As String)
        Dim myAttributes As System.IO.FileAttributes = IO.FileAttributes.Hidden Or
            IO.FileAttributes.System

        For Each filePath As String In files
            If (System.IO.File.GetAttributes(filePath) And (myAttributes)) <> (myAttributes) Then
                Dim fileName As String = Path.GetFileNameWithoutExtension(filePath)
                ListBox作成リスト.Items.Add(文字列切取(fileName))
                fileNames(fileNamesP) = fileName
                fileNamesP += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Trims a file name according to 設定.data.fk方法. 0 keeps it, 1 keeps it from 1-based position
    ''' fk先頭桁 on, and 2 keeps what follows the first fk区切記号1. The word 空白 means a half-width space,
    ''' or a full-width one if there is no half-width space. Example: "001 cat" gives "cat" both
    ''' with 空白 and with fk先頭桁 5. If there is no separator, or fk方法 has any other value, the name is
    ''' returned unchanged.
    ''' </summary>
    Public Function 文字列切取(ByVal fileName As String) As String
        With 設定.data
            Select Case .fk方法
                Case 0
                    Return fileName
                Case 1
                    Dim kugiri As Integer = .fk先頭桁
                    Return Mid(fileName, kugiri)
                Case 2
                    Dim kugiri_code As String = .fk区切記号1
                    Dim kugiri As Integer

                    If kugiri_code = "空白" Then
                        kugiri = fileName.IndexOf(" ")
                        If kugiri < 0 Then kugiri = fileName.IndexOf("　")
                    Else
                        kugiri = fileName.IndexOf(kugiri_code)
                    End If

                    If kugiri >= 0 Then
                        Return fileName.Substring(kugiri + 1)
                    End If
            End Select
        End With

        Return fileName
    End Function

    ''' <summary>
    ''' Mouse position and picture box size at the moment the button went down; MouseMove measures
    ''' the drag from these.
    ''' </summary>
    Private マウス位置保存 As Point
    Private 元size As Size

    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        マウス位置保存 = e.Location
        元size = PictureBox1.Size
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' With the left button down, the new size is the size at press time plus the mouse travel, at
    ''' least 1. For example, a box 200 wide pressed at x 198 and moved to x 250 becomes 252. The
    ''' cursor shape set while hovering decides which dimension changes, and the number boxes'
    ''' handlers do the resize and redraw.
    ''' </summary>
    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove

        If (Control.MouseButtons And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            Dim w As Integer = 元size.Width + e.X - マウス位置保存.X
            Dim h As Integer = 元size.Height + e.Y - マウス位置保存.Y
            If w <= 0 Then w = 1
            If h <= 0 Then h = 1

            Select Case Me.Cursor
                Case Cursors.SizeWE         '水平のサイズ
                    NumericUpDownX.Value = CDec(w)
                Case Cursors.SizeNS         '鉛直のサイズ
                    NumericUpDownY.Value = CDec(h)
                Case Cursors.SizeNWSE       '右下のサイズ
                    NumericUpDownX.Value = CDec(w)
                    NumericUpDownY.Value = CDec(h)
            End Select
        Else

            ' With no button pressed, the last 4 pixels along the right or bottom edge switch the
            ' cursor to a resize shape, and the corner where both meet switches it to the diagonal
            ' one.
            If e.X > PictureBox1.Width - 4 Then
                If e.Y > PictureBox1.Height - 4 Then
                    Me.Cursor = Cursors.SizeNWSE    '右下のサイズ
                Else
                    Me.Cursor = Cursors.SizeWE  '水平のサイズ
                End If
            Else
                If e.Y > PictureBox1.Height - 4 Then
                    Me.Cursor = Cursors.SizeNS  '鉛直のサイズ
                Else
                    Me.Cursor = Cursors.Default
                End If
            End If
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Selects each list row in turn, updates the position display and saves the current preview
    ''' through 画像ファイル作成. 中断せよ is reset at the start, so an earlier abort does not stop a new run.
    ''' </summary>
    Private Sub 一括処理()
        中断せよ = False
        Dim outPath As String = TextBox出力フォルダ.Text

        If outPath = "" Then
            MsgBox("出力フォルダを指定してください")
            Exit Sub
        End If

        With ListBox作成リスト
            If .Items.Count = 0 Then
                MsgBox("処理対象データがありません")
                Exit Sub
            End If

            ' A missing output folder is created first; if creation fails, the failure is only
            ' reported.
            If Not Directory.Exists(outPath) Then
                Try
                    Directory.CreateDirectory(outPath)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If

            ProgressBar1.Visible = True
            Button中断.Visible = True

            Dim enum1 As Integer = ListBox作成リスト.Items.Count - 1
            ProgressBar1.Maximum = enum1

            For ix = 0 To enum1
                ' The bar counts down from full to empty as items are done. DoEvents keeps the
                ' form responsive so Button中断 can set 中断せよ, which is checked after each file.
                ProgressBar1.Value = enum1 - ix
                My.Application.DoEvents()

                .SelectedIndex = ix
                選択処理(ix)
                画像ファイル作成()

                If 中断せよ Then Exit For
            Next
            ProgressBar1.Visible = False
            ' The abort button stays visible while job処理's own progress bar is still showing.
            Button中断.Visible = ProgressBarJob.Visible
        End With
    End Sub

    Private Sub Button一括作成_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button一括作成.Click
        一括処理()
    End Sub

    Private Function 出力フォルダが存在() As Boolean
        If Not Directory.Exists(TextBox出力フォルダ.Text) Then
            MessageBox.Show("出力フォルダが存在しません")
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Passes the output folder to 外部起動 only when the folder exists.
    ''' </summary>
    Private Sub Label出力フォルダ2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label出力フォルダ2.Click
        If 出力フォルダが存在() Then 外部起動(TextBox出力フォルダ.Text)
    End Sub

    Private Sub Button参照_出力_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button参照_出力.Click
        With Me.FolderBrowserDialog1
            .ShowNewFolderButton = True
            .SelectedPath = TextBox出力フォルダ.Text
            .Description = "作成画像ファイルを出力するフォルダを指定して下さい"

            If .ShowDialog() = DialogResult.OK Then
                If .SelectedPath <> "" Then
                    TextBox出力フォルダ.Text = .SelectedPath
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Opens the list editor modally beside the list. If the editor reports a newly created list,
    ''' the list path points back at the default list file.
    ''' </summary>
    Private Sub Buttonリスト編集_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Buttonリスト編集.Click
        'インスタンスを作成
        Dim frm As New Formリスト編集
        With frm
            .Top = Me.Top
            .Left = Me.Left + ListBox作成リスト.Width
            'フォームを表示する（モーダル）
            .ShowDialog()
            If .新規作成された Then
                処理対象リストファイル = 規定対象ファイル名()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Refills DatasetG.D処理リスト from the list file. Lines split at CRLF and fields at tab; column
    ''' 出力名列 goes into field 0 and column 作成文列 into field 1. A line with too few fields, including a
    ''' blank one, is skipped: with columns 0 and 1, "cat&lt;tab&gt;A cat" is kept and a bare "cat"
    ''' is dropped. A missing file leaves the table unchanged.
    ''' </summary>
    Private Sub read辞書text()

        If Not File.Exists(処理対象リストファイル) Then Exit Sub

        Dim doc As String = TextRead(処理対象リストファイル, 処理対象リストファイル文字種別)
        Dim 辞書table As DataTable = DatasetG.D処理リスト

        辞書table.Rows.Clear()

        Dim s() As String = Split(doc, vbCrLf)
        Dim 行数 As Integer = Math.Max(出力名列, 作成文列)

        For Each row As String In s
            Dim ss() As String = Split(row, vbTab)
            If ss.Length - 1 < 行数 Then Continue For

            Dim r As DataRow = 辞書table.NewRow()

            r(0) = ss(出力名列)
            r(1) = ss(作成文列)

            辞書table.Rows.Add(r)
        Next
        処理対象リスト変更有り = False
    End Sub

    ''' <summary>
    ''' Writes each table row as field 0, tab, field 1 and CRLF in the current list encoding. This
    ''' is the layout read辞書text reads with columns 0 and 1; any other columns of the original file
    ''' are not kept.
    ''' </summary>
    Public Sub make辞書text(ByVal リストファイル As String)

        Dim 辞書table As DataTable = DatasetG.D処理リスト
        Dim strs As New System.Text.StringBuilder

        For Each row As DataRow In 辞書table.Rows
            strs.Append(row(0) & vbTab & row(1) & vbCrLf)
        Next

        TextWrite(リストファイル, strs.ToString(), 処理対象リストファイル文字種別)
    End Sub

    ''' <summary>
    ''' Returns default.txt in a list folder beside the executable, creating the folder when it is
    ''' missing.
    ''' </summary>
    Public Function 規定対象ファイル名() As String
        Dim folderName As String = Path.Combine(My.Application.Info.DirectoryPath, "list")

        If Not Directory.Exists(folderName) Then Directory.CreateDirectory(folderName)

        Return Path.Combine(folderName, "default.txt")
    End Function

    Private Sub Button中断_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button中断.Click
        中断せよ = True
    End Sub

    ''' <summary>
    ''' The extension sets the encoding: .utf8 is read as UTF-8, and anything else with
    ''' Encoding.Default.
    ''' </summary>
    Private Sub Buttonリスト読込_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Buttonリスト読込.Click
        With Me.OpenFileDialog1
            .InitialDirectory = Path.GetDirectoryName(処理対象リストファイル)
            .Title = "行形式が、ファイル名 (tab) 文字列 の TSV リストファイルを指定指定してください"
            .FileName = Path.GetFileName(処理対象リストファイル)
            .Filter = "テキストファイル(*.txt;*.utf8)|*.txt;*.utf8|全て(*.*)|*.*"

            If .ShowDialog() = DialogResult.OK Then
                処理対象リストファイル = .FileName
                Dim ex As String = Path.GetExtension(.FileName).ToLower
                If ex = ".utf8" Then
                    処理対象リストファイル文字種別 = System.Text.Encoding.UTF8
                Else
                    処理対象リストファイル文字種別 = System.Text.Encoding.Default
                End If
                read辞書text()
                DispRtn()
            End If
        End With
    End Sub

    Private Sub SplitContainer1_Panel2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SplitContainer1.Panel2.Paint

    End Sub

    ''' <summary>
    ''' Hands the file named by the current folder, name and extension to 外部起動 when that file
    ''' exists.
    ''' </summary>
    Private Sub Label画像ファイル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label画像ファイル.Click

        Dim f1 As String = 作成画像ファイルパス()

        If File.Exists(f1) Then 外部起動(f1)
    End Sub

    ''' <summary>
    ''' Joins the folder, the name and the extension text, which includes its dot; for example, out,
    ''' cat and .png give out\cat.png.
    ''' </summary>
    Private Function 作成画像ファイルパス() As String
        Return Path.Combine(TextBox出力フォルダ.Text, TextBoxファイル名.Text & ComboBox拡張子.Text)
    End Function

    Private Sub TextBoxファイル名_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxファイル名.TextChanged
        処理対象リスト変更有り = True
    End Sub

    ''' <summary>
    ''' Offers the current list path for saving, or the default list file when no path is set.
    ''' </summary>
    Private Sub Buttonリスト保存_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Buttonリスト保存.Click
        Dim filePath As String = 処理対象リストファイル
        If filePath = "" Then filePath = 規定対象ファイル名()
        処理対象リスト保存(filePath)
    End Sub

    ''' <summary>
    ''' A .utf8 name switches the list encoding to UTF-8 before writing. Other names keep the
    ''' current encoding, so a list read as UTF-8 stays UTF-8 even when saved as .txt.
    ''' </summary>
    Private Sub 処理対象リスト保存(ByVal filePath As String)
        With SaveFileDialog1
            .Title = "処理対象テキストリストの保存"
            .InitialDirectory = Path.GetDirectoryName(filePath)
            .FileName = Path.GetFileName(filePath)
            .Filter = "テキストファイル(*.txt;*.utf8)|*.txt;*.utf8|all(*.*)|*.*"
            .RestoreDirectory = True
            .ShowHelp = True
            If .ShowDialog() = DialogResult.OK Then
                Dim path1 As String = .FileName
                Dim ex As String = Path.GetExtension(path1).ToLower
                If ex = ".utf8" Then
                    処理対象リストファイル文字種別 = System.Text.Encoding.UTF8
                End If
                make辞書text(path1)
            End If
        End With
        SaveFileDialog1.Dispose()
    End Sub

    Private Sub 処理対象リスト更新()
        Dim msgBtn As DialogResult =
            MessageBox.Show("リストデータが変更されています更新しますか？", "更新確認",
                MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If msgBtn = DialogResult.Yes Then
            make辞書text(処理対象リストファイル)
        End If
    End Sub

    Private Sub NumericUpDown行間_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown行間.ValueChanged
        DispRtn()
    End Sub

    ''' <summary>
    ''' A changed marker re-splits the text into lines on the next render.
    ''' </summary>
    Private Sub TextBox改行指示記号_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox改行指示記号.TextChanged
        DispRtn()
    End Sub

    Private Sub CheckBox背景透過_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox背景透過.CheckedChanged
        DispRtn()
    End Sub
End Class
