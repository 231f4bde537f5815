''' <summary>
''' Checks that a fresh window finds both programs in Work, which NewForm1 made the current folder,
''' and starts on mp4, the first codec and zero seconds, with the path joined by a backslash.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub WindowLoadsWithItsDefaults()
        Dim f As Form1 = NewForm1()
        Assert.Equal("exist", f.ffmpegexis)
        Assert.Equal("exist", f.ffmplayexis)
        Assert.Equal(Path.Combine(Work, "ffmpeg.exe").Replace("/ffmpeg.exe", "\ffmpeg.exe"), f.labFmpgDir.Text)
        Assert.Equal("mp4", f.lsbVdoType.SelectedItem)
        Assert.Equal(0, f.lsbVdoCodex.SelectedIndex)
        Assert.False(f.ckbSndonly.Checked)
        Assert.Equal(0, f.totalseconds())
    End Sub
End Class
