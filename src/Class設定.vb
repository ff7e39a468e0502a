' Keeps one shared settings object that any code can read and change, saves it to an XML file and
' loads it back, and fills a colour record with two ARGB colours.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Serialization

Public Class 設定
    '本には載せないけど、設定をファイルに保存するサンプルと言う事と、
    'フォントサイズなどを格納する変数を作り、簡単にデータを受け渡しする
    '方法を紹介する為に作成したクラス。

    Public Shared data As New Class設定情報


    Public Shared Sub 保存(filePath As String)
        Try
            Dim serializer As New XmlSerializer(GetType(Class設定情報))
            ' FileMode.Create overwrites any file already at the path.
            Using fileStream As New FileStream(filePath, FileMode.Create)
                serializer.Serialize(fileStream, data)
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "設定保存エラー", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Public Shared Sub 読込(filePath As String)
        Try
            Dim serializer As New XmlSerializer(GetType(Class設定情報))
            Using fileStream As New FileStream(filePath, FileMode.Open)
                ' The loaded object replaces the shared one; if opening or parsing fails, the
                ' error is shown and the old settings stay.
                data = CType(serializer.Deserialize(fileStream), Class設定情報)
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "設定読込エラー", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' ByRef lets these writes reach the caller's variable even when 色情報 is a structure.
    ''' </summary>
    Public Shared Sub 色情報設定(ByRef C As 色情報, 指定色数 As Integer, 色1 As Color, 色2 As Color, グラデーション方向 As LinearGradientMode)
        C.指定色数 = 指定色数
        C.色1 = 色1.ToArgb
        C.色2 = 色2.ToArgb
        C.グラデーション方向 = グラデーション方向
    End Sub


End Class
