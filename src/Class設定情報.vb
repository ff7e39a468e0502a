Imports System.Drawing.Drawing2D

''' <summary>
''' 文字色・影字色・背景色の指定。色は ARGB の Integer で持つ。
''' </summary>
Public Structure 色情報
    ''' <summary>
    ''' 指定色数 2 pairs 色1 with 色2, as the tests set for a two-colour background; 色1 and 色2 hold values
    ''' from Color.ToArgb.
    ''' </summary>
    Public 指定色数 As Integer
    Public 色1 As Integer
    Public 色2 As Integer
    Public グラデーション方向 As LinearGradientMode
End Structure

''' <summary>
''' 設定ファイル(.letset)に XmlSerializer で保存する設定。初期値は各コントロールのデザイナーでの値。
''' </summary>
Public Class Class設定情報
    'Form1
    Public width As Integer = 1442
    Public height As Integer = 810
    Public フォント名 As String = "ＭＳ 明朝"
    Public フォントサイズ As Decimal = 48
    Public 太字 As Boolean
    Public 消線 As Boolean
    Public 斜体 As Boolean
    Public 下線 As Boolean
    Public 影字 As Boolean
    ''' <summary>
    ''' Held as text such as 右下 or 左上.
    ''' </summary>
    Public 影方向 As String = "右下"
    Public 影距離 As Decimal = 1
    Public 影ぼかし As Integer = 1
    Public 横幅 As Integer = 200
    Public 縦幅 As Integer = 70
    Public 調整X As Integer
    Public 調整Y As Integer
    Public 行間 As Integer
    Public 左右余白 As Decimal = 5
    Public 横配置 As String = "中央"
    Public 字間隔 As Decimal
    ''' <summary>
    ''' Lines are split at this string, so by default a comma in the text starts a new line; the
    ''' tests change it to a semicolon.
    ''' </summary>
    Public 改行指示記号 As String = ","
    Public 背景透過 As Boolean
    Public 背景画像 As Boolean
    Public 背景画像ファイル名 As String = ""
    Public 拡張子 As String = ".jpg"
    ''' <summary>
    ''' Quality is kept as text, the same way the quality combo's Text holds it.
    ''' </summary>
    Public Jpg品質 As String = "85"
    ''' <summary>
    ''' Saved relative to the program folder when it lies under it, as the saved settings file in
    ''' the tests shows.
    ''' </summary>
    Public 出力フォルダ As String = ""
    Public 上書保存 As Boolean = True
    Public 文字色情報 As 色情報
    Public 影字色情報 As 色情報
    Public 背景色情報 As 色情報

    'ファイル名からの切取規則
    Public ファイル名フォルダ As String = ""
    Public fk対象 As String = "ファイル名"
    Public fk方法 As Integer
    Public fk先頭桁 As Integer = 1
    Public fk区切記号1 As String = ""
    Public fk方法表示 As String = ""

    'Formリスト作成
    Public 数字文字区分 As Integer
    ''' <summary>
    ''' Range and step for a numeric list, defaulting to 1 through 31 in steps of 1.
    ''' </summary>
    Public 数字範囲先頭 As Double = 1
    Public 数字範囲最後 As Double = 31
    Public 数値step As Double = 1
    Public 数値表現 As String = ""
    Public 全角化 As Boolean
    Public 単語ファイルパス As String = ""
    Public 語群名 As String = ""
    Public 表示前付加 As String = ""
    Public 表示後付加 As String = ""
    Public ファイル名方式 As String = "文字"
    Public ファイル名全半角化 As String = ""
    Public ファイル名大小文字化 As String = ""
    Public ファイル名連番初期値 As Integer = 1
    Public ファイル名連番書式 As String = ""
    Public ファイル名付加前 As String = ""
    Public ファイル名付加後 As String = ""
End Class
