Imports LettersImage
<Collection("UI")>
Public Class Scratch
    Sub DumpControls(c As Control, ind As String)
        Console.WriteLine(ind & c.GetType.Name & " '" & c.Text & "' " & c.Visible)
        For Each k As Control In c.Controls
            DumpControls(k, ind & "  ")
        Next
    End Sub
    <Fact>
    Public Sub Explore()
        Dim f = StartForm1("a1" & vbTab & "Hello" & vbCrLf)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               For Each frm In Application.OpenForms.Cast(Of Form).ToList
                                   Console.WriteLine("FORM " & frm.GetType.FullName & " " & frm.Text)
                                   If frm IsNot f Then DumpControls(frm, "") : frm.Close()
                               Next
                           End Sub
        t.Start()
        f.Buttonリスト読込.PerformClick()
        f.Close()
    End Sub
End Class
