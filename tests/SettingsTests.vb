''' <summary>
''' Checks the settings dialog opened from FfmpegToolStripMenuItem, the file info and help windows,
''' and how CheckBox1 pairs with ckbNosound. The settings test fills Dialog1 from an OnModal
''' handler, reads config.ini back, then builds a fresh Form1 to see that the saved paths and file
''' type are loaded at start.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub SettingsAreSavedAndReadAtTheNextStart()
        Dim tools As String = Path.Combine(Work, "tools")
        Directory.CreateDirectory(tools)
        Run("ln", "-sf /usr/bin/ffmpeg " & Path.Combine(tools, "ffmpeg.exe"))
        Run("ln", "-sf /usr/bin/ffplay " & Path.Combine(tools, "ffplay.exe"))
        For Each kind As String In {"mkv", "mp3"}
            Dim f As Form1 = NewForm1()
            OnModal(Sub(fm)
                        Dim settings As Dialog1 = fm
                        settings.Label1.Text = Path.Combine(tools, "ffmpeg.exe")
                        settings.Label2.Text = Path.Combine(tools, "ffplay.exe")
                        settings.lsbVdoType.SelectedItem = kind
                        settings.OK_Button.PerformClick()
                    End Sub)
            f.FfmpegToolStripMenuItem.PerformClick()
            ' config.ini holds three lines in this order: the ffmpeg path, the ffplay path, then
            ' file= followed by the chosen type.
            Assert.Equal({Path.Combine(tools, "ffmpeg.exe"), Path.Combine(tools, "ffplay.exe"), "file=" & kind}, IO.File.ReadAllLines("config.ini"))
            Forms.Form1 = Nothing
            f = Forms.Form1
            f.Show()
            Assert.Equal(Path.Combine(tools, "ffmpeg.exe"), f.labFmpgDir.Text)
            Assert.Equal(Path.Combine(tools, "ffplay.exe"), f.labFFplayLoc.Text)
            Assert.Equal(kind, f.lsbVdoType.SelectedItem)
            ' Only a saved mp3 ticks the sound-only box on load.
            Assert.Equal(kind = "mp3", f.ckbSndonly.Checked)
        Next
    End Sub

    <Fact>
    Public Sub CancelledSettingsLeaveTheProgramsAsTheyWere()
        Dim f As Form1 = NewForm1()
        Dim ffmpeg As String = f.labFmpgDir.Text
        OnModal(Sub(fm) CType(fm, Dialog1).Cancel_Button.PerformClick())
        f.FfmpegToolStripMenuItem.PerformClick()
        Assert.Equal(ffmpeg, f.labFmpgDir.Text)
        ' NewForm1 deleted config.ini beforehand, so its absence shows Cancel wrote nothing.
        Assert.False(IO.File.Exists("config.ini"))
    End Sub

    <Fact>
    Public Sub KaraokeAndNoSoundClearEachOther()
        Dim f As Form1 = NewForm1()
        f.CheckBox1.Checked = True
        f.ckbNosound.Checked = True
        ' Each box unticks the other, whichever is ticked last.
        Assert.False(f.CheckBox1.Checked)
        f.CheckBox1.Checked = True
        Assert.False(f.ckbNosound.Checked)
        Assert.True(f.CheckBox1.Checked)
    End Sub

    <Fact>
    Public Sub FileInfoShowsTheLoadedFilesDetails()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = OpenTests.TwoTrackClip()
        f.ขอมลไฟลToolStripMenuItem.PerformClick()
        Dim info As String = Forms.Dialog1.TextBox1.Text
        ' The info appears in Dialog1 with its OK button hidden; this clip has two audio tracks,
        ' 100 frames and a 320x240 picture.
        Assert.True(Forms.Dialog1.Visible And Not Forms.Dialog1.OK_Button.Visible)
        Assert.StartsWith(f.txtbxFilename.Text, info)
        Assert.Contains("แทร็คเสียง: 2", info)
        Assert.Contains("จำนวนเฟรม: 100", info)
        Assert.Contains("ขนาด กว้าง x ยาว : 320x240", info)
        Forms.Dialog1.Cancel_Button.PerformClick()
    End Sub

    <Fact>
    Public Sub HowToUseOpensItsSteps()
        Dim f As Form1 = NewForm1()
        f.วธใชงานToolStripMenuItem.PerformClick()
        Assert.True(Forms.Form3.Visible)
        Assert.Contains("บันทึกไฟล์", Forms.Form3.Label2.Text)
        Forms.Form3.Close()
    End Sub
End Class
