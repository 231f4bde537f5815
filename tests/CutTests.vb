''' <summary>
''' Checks the span cut opened from its menu item through Dialog2: a valid start and end become -ss
''' and -to options and a shorter file, while an invalid span gives only a message box.
''' </summary>
Public Class CutTests
    <Fact>
    Public Sub CutStartAndEndKeepsTheSpanBetween()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = BlackClip("span.mp4")
        f.ตดออกเปนชวงToolStripMenuItem.PerformClick()
        Forms.Dialog2.txtbxsrt.Text = "1"
        Forms.Dialog2.txtbxend.Text = "3"
        Forms.Dialog2.OK_Button.PerformClick()
        Assert.Equal(" -ss 1 -to 3 ", f.labcroptime.Text)
        Assert.Contains("-ss 1 -to 3", f.TextBox1.Text)
        Assert.Equal("", Finish(f))
        Dim length As Double = Val(Probe(f.LinkLabel2.Text, "-show_entries format=duration"))
        ' Cutting from 1 s to 3 s leaves 2 s; the range allows for rounding at the cut points.
        Assert.InRange(length, 1.5, 2.5)
    End Sub

    <Fact>
    Public Sub CutStartAndEndRefusesAnEndBeforeTheStartOrPastTheClip()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = BlackClip("span.mp4")
        ' The pair 3 then 2 puts the end before the start, and 1 then 9 ends past the 4 s clip.
        For Each span As String() In {New String() {"3", "2"}, New String() {"1", "9"}}
            f.ตดออกเปนชวงToolStripMenuItem.PerformClick()
            Forms.Dialog2.txtbxsrt.Text = span(0)
            Forms.Dialog2.txtbxend.Text = span(1)
            Answer("", DialogResult.OK)
            Forms.Dialog2.OK_Button.PerformClick()
            Assert.Contains("เวลาที่ใส่ไม่ถูกต้อง", Answered)
            Assert.Equal("croptime", f.labcroptime.Text)
            Assert.False(f.Bgw1.IsBusy)
        Next
    End Sub
End Class
