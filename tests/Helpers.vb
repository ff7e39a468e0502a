Imports LettersImage

''' <summary>
''' Starts the program's windows as the program does and reads what they draw.
''' </summary>
Module Helpers
    Public ReadOnly AppDir As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)

    ''' <summary>
    ''' A first start: no saved settings, the given list in list/default.txt, Form1's default instance shown.
    ''' </summary>
    Function StartForm1(Optional list As String = Nothing) As Form1
        For Each frm In Application.OpenForms.Cast(Of Form).ToList
            frm.Close()
        Next
        For Each d In {"letset", "list"}
            If Directory.Exists(Path.Combine(AppDir, d)) Then Directory.Delete(Path.Combine(AppDir, d), True)
        Next
        設定.data = New Class設定情報
        DatasetG.D処理リスト.Clear()
        If list IsNot Nothing Then
            Directory.CreateDirectory(Path.Combine(AppDir, "list"))
            File.WriteAllText(Path.Combine(AppDir, "list", "default.txt"), list)
        End If
        Dim f = LettersImage.My.MyProject.Forms.Form1
        f.Show()
        Pump()
        Return f
    End Function

    Sub Pump()
        For i = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    Function TempDir() As String
        Dim d = Path.Combine(Path.GetTempPath(), "li" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>
    ''' Runs the action, closing each message box it shows; returns their texts.
    ''' </summary>
    Function ClosingMsgBoxes(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each frm In Application.OpenForms.Cast(Of Form).ToList
                                   If frm.GetType.Name.Contains("MessageBox") Then
                                       texts.Add(CStr(frm.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm)))
                                       frm.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>
    ''' Bounds of the pixels that differ clearly from the top-left pixel.
    ''' </summary>
    Function Ink(img As Image) As Rectangle
        Dim b As New Bitmap(img)
        Dim bg = b.GetPixel(0, 0)
        Dim x0 = b.Width, y0 = b.Height, x1 = -1, y1 = -1
        For y = 0 To b.Height - 1
            For x = 0 To b.Width - 1
                Dim c = b.GetPixel(x, y)
                If Math.Abs(CInt(c.R) - bg.R) + Math.Abs(CInt(c.G) - bg.G) + Math.Abs(CInt(c.B) - bg.B) + Math.Abs(CInt(c.A) - bg.A) > 120 Then
                    x0 = Math.Min(x0, x) : y0 = Math.Min(y0, y) : x1 = Math.Max(x1, x) : y1 = Math.Max(y1, y)
                End If
            Next
        Next
        If x1 < 0 Then Return Rectangle.Empty
        Return Rectangle.FromLTRB(x0, y0, x1 + 1, y1 + 1)
    End Function

    ''' <summary>
    ''' Rows of the image that hold ink, as separate bands.
    ''' </summary>
    Function InkBands(img As Image) As Integer
        Dim b As New Bitmap(img)
        Dim bg = b.GetPixel(0, 0)
        Dim bands = 0, inBand = False
        For y = 0 To b.Height - 1
            Dim hasInk = False
            For x = 0 To b.Width - 1
                If b.GetPixel(x, y).GetBrightness < bg.GetBrightness - 0.4 Then hasInk = True : Exit For
            Next
            If hasInk AndAlso Not inBand Then bands += 1
            inBand = hasInk
        Next
        Return bands
    End Function
End Module

Module Events
    Private Sub Raise(c As Control, name As String, e As EventArgs)
        GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>
    ''' A file or folder dragged from the file manager and dropped on the control.
    ''' </summary>
    Sub Drop(c As Control, p As String)
        Dim e As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {p}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
        Raise(c, "OnDragEnter", e)
        Assert.Equal(DragDropEffects.Copy, e.Effect)
        Raise(c, "OnDragDrop", e)
    End Sub

    Sub Click(c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Puts a stand-in xdg-open first on PATH; returns the file where it writes what it was asked to open.
    ''' </summary>
    Function RecordOpened() As String
        Dim d = TempDir()
        File.WriteAllText(Path.Combine(d, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$@"" >> " & d & "/opened" & vbLf)
        Process.Start("chmod", "+x " & d & "/xdg-open").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", d & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return Path.Combine(d, "opened")
    End Function

    ''' <summary>
    ''' Real pointer input through xdotool, pumping the window's events until it is done.
    ''' </summary>
    Sub Xdotool(args As String)
        Dim p = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False})
        Do Until p.HasExited
            Application.DoEvents()
        Loop
        Helpers.Pump()
    End Sub

    Function WaitForFile(p As String) As String
        For i = 1 To 50
            If File.Exists(p) Then Return File.ReadAllText(p).Trim
            Threading.Thread.Sleep(100)
        Next
        Return ""
    End Function
End Module

Module Dialogs
    ''' <summary>
    ''' Runs the action, answering the first form of type T that it opens with answer.
    ''' </summary>
    Sub Answering(Of T As Form)(action As Action, answer As Action(Of T), Optional which As Func(Of T, Boolean) = Nothing)
        Dim done = False
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim frm = Application.OpenForms.OfType(Of T).FirstOrDefault(If(which, Function(x) True))
                                If frm Is Nothing OrElse done Then Return
                                done = True
                                tm.Stop()
                                answer(frm)
                            End Sub
        tm.Start()
        Try
            action()
        Finally
            tm.Dispose()
        End Try
        Assert.True(done)
    End Sub

    ''' <summary>
    ''' Runs the action, typing path into the file dialog it opens and pressing its Open or Save button.
    ''' </summary>
    Sub AnsweringFileDialog(action As Action, p As String)
        Answering(Of Form)(action,
            Sub(frm)
                Dim cs = frm.Controls.Cast(Of Control)
                cs.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = p
                cs.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
            End Sub, Function(x) x.GetType.Name = "DialogForm")
    End Sub
End Module
