''' <summary>
''' Runs the menu tools that act on the loaded file, checking each by probing or sampling what it
''' writes. Prompts are answered before the click by Answer, whose timer fills and closes the next
''' modal windows. Answered collects their texts so that refusals can be checked. Finish then waits
''' for Bgw1 and returns any failure message.
''' </summary>
Public Class ToolsTests
    <Fact>
    Public Sub FlipTurnsTheFrameAround()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = Media("half.mp4", "-f lavfi -i color=white:s=80x120:r=25:d=4,pad=160:120:0:0:black -c:v libx264 -pix_fmt yuv420p")
        f.กลบหวแนวนอนToolStripMenuItem.PerformClick()
        Assert.Equal("", Finish(f))
        Dim pixels As Byte() = Frame(Path.Combine(Path.GetDirectoryName(f.txtbxFilename.Text), "half_new.mp4"))
        ' The source is white in its left 80 columns and black in the rest. After the flip, row 60
        ' col 10 is dark and col 150 bright in half_new.mp4, which is written beside the source.
        Assert.True(pixels(60 * 160 + 10) < 50 And pixels(60 * 160 + 150) > 200)
    End Sub

    <Fact>
    Public Sub RemoveAllSoundLeavesOnlyThePicture()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = BlackClip("mute.mp4")
        f.removesoundToolStripMenuItem.PerformClick()
        Assert.Equal("", Finish(f))
        Assert.Equal("video", Streams(f.LinkLabel2.Text))
    End Sub

    <Fact>
    Public Sub CutTheStartDropsTheSecondsGiven()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = BlackClip("cut.mp4")
        ' The 2 is queued for the input box before the menu click opens it; taking 2 s off a 4 s
        ' clip leaves about 2 s.
        Answer("2", DialogResult.OK)
        f.ตดชวงแรกออกToolStripMenuItem.PerformClick()
        Assert.Contains(" -ss 2 ", f.TextBox1.Text)
        Assert.Equal("", Finish(f))
        Assert.InRange(Val(Probe(f.LinkLabel2.Text, "-show_entries format=duration")), 1.5, 2.5)
    End Sub

    <Fact>
    Public Sub CutTheStartRefusesMoreSecondsThanTheClipHas()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = BlackClip("cut.mp4")
        For Each cut As String In {"9", "1m"}
            ' Two results are queued, one for the seconds prompt and one for the refusal message;
            ' 9 s is longer than the 4 s clip.
            Answer(cut, DialogResult.OK, DialogResult.OK)
            f.ตดชวงแรกออกToolStripMenuItem.PerformClick()
            Assert.Contains("มากกว่าความยาวของไฟล์ที่โหลด", Answered)
            Assert.False(f.Bgw1.IsBusy)
            ' A refusal starts no job and leaves the command box empty.
            Assert.Equal("", f.TextBox1.Text)
        Next
    End Sub

    <Fact>
    Public Sub SplitMakesPartsOfTheMinutesGiven()
        Dim f As Form1 = NewForm1()
        ' The clip runs 100 s at 5 fps with a keyframe every 25 frames, which is every 5 s.
        ' Splitting it into 1-minute parts must give exactly two files.
        f.txtbxFilename.Text = Media("long.mp4", "-f lavfi -i color=black:s=64x48:r=5:d=100 -c:v libx264 -g 25")
        Answer("1", DialogResult.OK)
        f.ตดแบงวดโอToolStripMenuItem.PerformClick()
        Assert.Equal("", Finish(f))
        Dim parts As String() = Directory.GetFiles(Path.GetDirectoryName(f.txtbxFilename.Text), "long_new*.mp4")
        Assert.Equal(2, parts.Length)
    End Sub

    <Fact>
    Public Sub VideoToGifInBothQualities()
        For quality As Integer = 0 To 1
            Dim f As Form1 = NewForm1()
            f.txtbxFilename.Text = BlackClip("anim" & quality & ".mp4")
            f.แปลงวดโอเปนภาพGIFToolStripMenuItem.PerformClick()
            Forms.gif_dialog.cmbGifqu.SelectedIndex = quality
            Forms.gif_dialog.OK_Button.PerformClick()
            Assert.Equal("", Finish(f))
            Dim gif As String = Path.ChangeExtension(f.txtbxFilename.Text, "GIF")
            ' The 160x120 clip comes out as a 640x480 GIF at either quality.
            Assert.Equal("gif,640,480", Probe(gif, "-show_entries stream=codec_name,width,height"))
            f.Button1.PerformClick()
            Assert.Equal("", Finish(f))
            ' A normal conversion after the GIF still writes the default mp4.
            Assert.EndsWith(".mp4", f.LinkLabel2.Text)
        Next
    End Sub

    <Fact>
    Public Sub AWholeFolderIsConvertedIntoItsNewfileFolder()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = BlackClip("a.mp4")
        ' The folder of a.mp4, Work/a, becomes Work/batch, which then holds two copies of the
        ' clip.
        Dim folder As String = Path.GetDirectoryName(BlackClip("a.mp4")).Replace("/a", "/batch")
        Directory.CreateDirectory(folder)
        IO.File.Copy(BlackClip("a.mp4"), Path.Combine(folder, "a.mp4"), True)
        IO.File.Copy(BlackClip("a.mp4"), Path.Combine(folder, "b.mp4"), True)
        f.FolderBrowserDialog1.SelectedPath = folder
        ' OK closes the folder dialog on the path preset in FolderBrowserDialog1; the later Yes
        ' answers the prompt that Button1 shows for a folder.
        Answer("", DialogResult.OK)
        f.convertfolder.PerformClick()
        Assert.Equal(folder, f.txtbxFilename.Text)
        f.lsbVdoType.SelectedItem = "mkv"
        Answer("", DialogResult.Yes)
        f.Button1.PerformClick()
        Assert.Equal("", Finish(f))
        ' Folder results go to a _newfile subfolder, joined with a backslash, and each file keeps
        ' its name with the new extension.
        Assert.Equal(folder & "\_newfile", f.LinkLabel2.Text)
        For Each name As String In {"a", "b"}
            Assert.Equal("video,audio", Streams(Path.Combine(folder, "_newfile", name & ".mkv")))
        Next
    End Sub

    <Fact>
    Public Sub CancelStopsALongConversion()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = Media("slow.mp4", "-f lavfi -i testsrc=s=640x480:r=25:d=60 -c:v libx264 -preset ultrafast")
        f.lsbVdoType.SelectedItem = "mkv"
        ' Encoding a 60 s 640x480 clip to h265 keeps the job running long enough to cancel it.
        f.lsbVdoCodex.SelectedItem = "h265"
        f.Button1.PerformClick()
        WaitFor(Function() f.btnCancel.Visible AndAlso Not f.Button1.Enabled)
        f.btnCancel.PerformClick()
        ' The worker has already stopped by the time the cancel click returns.
        Assert.False(f.Bgw1.IsBusy)
        Assert.True(f.Button1.Enabled And Not f.btnCancel.Visible And Not f.Labelprog1.Visible)
    End Sub

    <Fact>
    Public Sub SubtitlesAreExtractedToSrtAndAss()
        Dim f As Form1 = NewForm1()
        ' The mkv carries the SRT as a subtitle stream, so both extractions have text to find.
        f.txtbxFilename.Text = Media("withsub.mkv", "-f lavfi -i color=black:s=64x48:d=4 -i """ & ConvertTests.Srt() & """ -c:v libx264 -c:s srt")
        f.เปนไฟลSrtToolStripMenuItem1.PerformClick()
        Assert.Equal("", Finish(f))
        f.เปนไฟลAssToolStripMenuItem1.PerformClick()
        Assert.Equal("", Finish(f))
        For Each ext As String In {"srt", "ass"}
            Assert.Contains("HELLO THERE", IO.File.ReadAllText(Path.ChangeExtension(f.txtbxFilename.Text, ext)))
        Next
    End Sub

    <Fact>
    Public Sub ExtractingSubtitlesNeedsAFileWithThem()
        Dim f As Form1 = NewForm1()
        Answer("", DialogResult.OK)
        f.เปนไฟลSrtToolStripMenuItem1.PerformClick()
        Assert.Contains("ไฟล์ต้นฉบับยังไม่ได้โหลด", Answered)
        f.txtbxFilename.Text = BlackClip("nosub.mp4")
        Answer("", DialogResult.OK)
        f.เปนไฟลSrtToolStripMenuItem1.PerformClick()
        Assert.Contains("ไม่มีซับไตเติ้ล", Answered)
        ' Neither refusal starts a job or writes a .srt file.
        Assert.False(f.Bgw1.IsBusy Or IO.File.Exists(Path.ChangeExtension(f.txtbxFilename.Text, "srt")))
    End Sub
End Class
