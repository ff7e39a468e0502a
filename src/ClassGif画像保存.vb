Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>
''' 画像を色数以内のパレットの GIF89a で保存する。透明な画素(地色)は透明色に、文字色と影色はそのままの色で
''' パレットに入れる。libgdiplus は GIF87a で書きパレットのアルファを無視するので、透明色の指定
''' (Graphic Control Extension)はここで書き加える。
''' </summary>
Public Class ClassGif画像保存
    Private ReadOnly 地色 As Color
    Private ReadOnly 文字色 As Color
    Private ReadOnly 影色 As Color

    Public Sub New(ByVal 地色 As Color, ByVal 文字色 As Color, ByVal 影色 As Color)
        Me.地色 = 地色
        Me.文字色 = 文字色
        Me.影色 = 影色
    End Sub

    ''' <summary>
    ''' Pixels are read as 32bpp ARGB and mapped to palette indexes, with index 0 kept for
    ''' transparency. The indexes are written into an 8bpp indexed bitmap, which is encoded with
    ''' 出力書式 and then patched by 透明色指定 before the file is written.
    ''' </summary>
    Public Sub GIF画像ファイル保存(ByVal image As Image, ByVal filePath As String, ByVal 出力書式 As ImageFormat, ByVal 色数 As Integer)
        Dim w As Integer = image.Width
        Dim h As Integer = image.Height
        Dim argb(w * h - 1) As Integer
        Using src As New Bitmap(image)
            Dim bd As BitmapData = src.LockBits(New Rectangle(0, 0, w, h), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
            For y = 0 To h - 1
                ' Rows are copied one at a time because Stride may include padding, while argb
                ' holds exactly w values per row.
                Marshal.Copy(bd.Scan0 + y * bd.Stride, argb, y * w, w)
            Next
            src.UnlockBits(bd)
        End Using

        ' パレット 0 番は透明色(地色)。続いて文字色、影色、残りは多く使われている色の順。
        Dim パレット As New List(Of Integer) From {不透明(地色.ToArgb), 不透明(文字色.ToArgb), 不透明(影色.ToArgb)}
        Dim 使用数 As New Dictionary(Of Integer, Integer)
        For Each c In argb
            ' Transparent pixels take no palette slot and later keep index 0.
            If 透明(c) Then Continue For
            c = 不透明(c)
            使用数(c) = If(使用数.ContainsKey(c), 使用数(c), 0) + 1
        Next
        For Each kv In 使用数.OrderByDescending(Function(x) x.Value)
            If パレット.Count >= 色数 Then Exit For
            ' The search starts at 1, so an opaque colour equal to 地色 still gets its own entry and
            ' is not drawn transparent. When 色数 is 3 or less, the palette keeps only the three
            ' fixed colours.
            If パレット.IndexOf(kv.Key, 1) < 0 Then パレット.Add(kv.Key)
        Next

        ' 不透明な画素は 1 番以降で同じ色か最も近い色に割り当てる。
        Dim 番号 As New Dictionary(Of Integer, Byte)
        Dim idx(argb.Length - 1) As Byte
        For i = 0 To argb.Length - 1
            If 透明(argb(i)) Then Continue For
            Dim c As Integer = 不透明(argb(i))
            ' Each distinct colour is matched once and then cached; entries for transparent pixels
            ' stay 0 from array initialisation.
            If Not 番号.ContainsKey(c) Then 番号(c) = 近い色(パレット, c)
            idx(i) = 番号(c)
        Next

        Using bmp As New Bitmap(w, h, PixelFormat.Format8bppIndexed)
            Dim pal As ColorPalette = bmp.Palette
            For i = 0 To pal.Entries.Length - 1
                pal.Entries(i) = Color.FromArgb(If(i < パレット.Count, パレット(i), 不透明(0)))
            Next
            ' The Palette getter returns a copy, so edited entries take effect only when it is
            ' assigned back.
            bmp.Palette = pal
            Dim bd As BitmapData = bmp.LockBits(New Rectangle(0, 0, w, h), ImageLockMode.WriteOnly, PixelFormat.Format8bppIndexed)
            For y = 0 To h - 1
                Marshal.Copy(idx, y * w, bd.Scan0 + y * bd.Stride, w)
            Next
            bmp.UnlockBits(bd)

            Using ms As New MemoryStream
                bmp.Save(ms, 出力書式)
                File.WriteAllBytes(filePath, 透明色指定(ms.ToArray))
            End Using
        End Using
    End Sub

    Private Shared Function 透明(ByVal c As Integer) As Boolean
        ' Alpha below 128 counts as transparent: &H7F000000 is transparent and &H80000000 is not.
        Return (c >> 24 And &HFF) < 128
    End Function

    Private Shared Function 不透明(ByVal c As Integer) As Integer
        Return c Or &HFF000000
    End Function

    Private Shared Function 近い色(ByVal パレット As List(Of Integer), ByVal c As Integer) As Byte
        Dim 最小 As Integer = Integer.MaxValue
        Dim ret As Integer = 1
        Dim q As Color = Color.FromArgb(c)
        ' Index 0 is skipped so opaque pixels never map to the transparent entry, and a tie keeps
        ' the lower index. For example, (250,0,0) against (255,0,0) gives a distance of 25.
        For i = 1 To パレット.Count - 1
            Dim p As Color = Color.FromArgb(パレット(i))
            Dim d As Integer = (CInt(p.R) - q.R) ^ 2 + (CInt(p.G) - q.G) ^ 2 + (CInt(p.B) - q.B) ^ 2
            If d < 最小 Then 最小 = d : ret = i
        Next
        Return CByte(ret)
    End Function

    ''' <summary>
    ''' GIF89a にし、最初の画像の前に 0 番を透明色とする Graphic Control Extension を入れる。
    ''' </summary>
    Private Shared Function 透明色指定(ByVal gif As Byte()) As Byte()
        Dim pos As Integer = 13
        ' Bit &H80 of byte 10 flags a global colour table of 3 * 2^(N+1) bytes, where N is its low
        ' 3 bits; N = 7 gives 768, so pos becomes 781.
        If (gif(10) And &H80) <> 0 Then pos += 3 * (2 << (gif(10) And 7))
        ' 画像より前の拡張ブロックは飛ばす。
        Do While gif(pos) = &H21
            ' This skips the &H21 introducer and the label, then each length-prefixed sub-block up
            ' to the zero terminator.
            pos += 2
            Do While gif(pos) <> 0
                pos += gif(pos) + 1
            Loop
            pos += 1
        Loop
        ' Block size 4, packed byte 1 to set the transparent flag, two zero delay bytes,
        ' transparent index 0, then the terminator.
        Dim gce As Byte() = {&H21, &HF9, 4, 1, 0, 0, 0, 0}
        Dim ret As New List(Of Byte)(gif.Take(pos))
        ret.AddRange(gce)
        ret.AddRange(gif.Skip(pos))
        ' Byte 4 is the 7 of GIF87a.
        ret(4) = AscW("9"c)
        Return ret.ToArray
    End Function
End Class
