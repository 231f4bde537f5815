''' <summary>
''' Runs whole conversions through the main window as a user would: each test builds a clip with the
''' Fixture helpers, sets the form's boxes and choices, clicks Button1, then waits in Finish for
''' Bgw1 to end. The file named in LinkLabel2 is then checked with ffprobe for its stream kinds, or
''' with Frame for its grey levels at 1 s. Frame checks work because every BlackClip is all black,
''' so any bright pixel must come from the job itself.
''' </summary>
Public Class ConvertTests
    <Fact>
    Public Sub ConvertsOneFileBesideItsSource()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = BlackClip("one.mp4")
        f.lsbVdoType.SelectedItem = "mkv"
        f.Button1.PerformClick()
        ' An empty result means no message box opened while Bgw1 ran, so the job reported no
        ' failure.
        Assert.Equal("", Finish(f))
        Assert.Equal(Path.ChangeExtension(f.txtbxFilename.Text, "mkv"), f.LinkLabel2.Text)
        ' After a success the output link shows, Button1 is enabled again, and the cancel button
        ' and progress label are hidden.
        Assert.True(f.LinkLabel2.Visible And f.Button1.Enabled And Not f.btnCancel.Visible And Not f.Labelprog1.Visible)
        Assert.Equal("video,audio", Streams(f.LinkLabel2.Text))
    End Sub

    <Fact>
    Public Sub AFailureIsToldWithFfmpegsExitCode()
        Dim f As Form1 = NewForm1()
        ' The source is made and then deleted, so ffmpeg is started on a missing file and exits
        ' with an error.
        f.txtbxFilename.Text = Media("gone.mp4", "-f lavfi -i sine=d=1")
        IO.File.Delete(f.txtbxFilename.Text)
        f.Button1.PerformClick()
        Assert.Contains("ทำงานไม่สำเร็จ (ffmpeg: ", Finish(f))
        Assert.False(f.LinkLabel2.Visible Or f.Labelprog1.Visible)
    End Sub

    <Fact>
    Public Sub ConvertsSoundOnlyToMp3()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = BlackClip("one.mp4")
        f.lsbVdoType.SelectedItem = "mp3"
        ' Choosing mp3 in the type list ticks the sound-only box by itself, before any click.
        Assert.True(f.ckbSndonly.Checked)
        f.Button1.PerformClick()
        Assert.Equal("", Finish(f))
        Assert.Equal("audio", Streams(Path.ChangeExtension(f.txtbxFilename.Text, "mp3")))
    End Sub

    <Fact>
    Public Sub AnAddedSoundFileBecomesANewTrack()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = BlackClip("dub.mp4")
        f.txtboxfileSound1.Text = Media("tone.mp3", "-f lavfi -i sine=d=3")
        f.ckbAddaudiotck.Checked = True
        f.lsbVdoType.SelectedItem = "mkv"
        f.Button1.PerformClick()
        Assert.Equal("", Finish(f))
        ' The added sound is kept as a second audio stream beside the clip's own, not put in its
        ' place.
        Assert.Equal("video,audio,audio", Streams(f.LinkLabel2.Text))
    End Sub

    <Fact>
    Public Sub ASubtitleFileBecomesATrack()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = BlackClip("subtrack.mp4")
        f.txtboxSubtitle.Text = Srt()
        f.radSubtitle1.Checked = True
        f.lsbVdoType.SelectedItem = "mkv"
        f.Button1.PerformClick()
        Assert.Equal("", Finish(f))
        Assert.Equal("video,audio,subtitle", Streams(f.LinkLabel2.Text))
    End Sub

    <Fact>
    Public Sub BurningInASubtitleShowsItsNoteAndDrawsItsText()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = BlackClip("burn.mp4")
        f.txtboxSubtitle.Text = Srt()
        f.TabControl1.SelectedTab = f.TabPage3
        f.radSubtitle1.Checked = True
        Assert.False(f.Label5.Visible)
        ' Switching from radSubtitle1 to radSubtitle2 shows Label5 and moves the codec list to
        ' index 1.
        f.radSubtitle2.Checked = True
        Assert.True(f.Label5.Visible)
        Assert.Equal(1, f.lsbVdoCodex.SelectedIndex)
        f.lsbVdoType.SelectedItem = "mkv"
        f.lsbVdoCodex.SelectedIndex = 1
        f.Button1.PerformClick()
        Assert.Equal("", Finish(f))
        Assert.Equal("video,audio", Streams(f.LinkLabel2.Text))
        ' The clip is black, so a pixel above 150 at 1 s can only be the burnt-in text, which the
        ' SRT shows from 0 to 4 s.
        Assert.True(Frame(f.LinkLabel2.Text).Max() > 150)
    End Sub

    <Fact>
    Public Sub ALogoIsOverlaidInItsCorner()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = BlackClip("logo.mp4")
        f.txtboxSubtitle.Text = Srt()
        f.radSubtitle1.Checked = True
        f.lsbVdoType.SelectedItem = "mkv"
        Dim logo As String = Media("white.png", "-f lavfi -i color=white:s=20x20 -frames:v 1")
        ' The handler acts on the next modal window, the one btnLoadlogo opens: it types the logo
        ' path into that window's editable combo box and presses its accept button.
        OnModal(Sub(fm)
                    fm.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = logo
                    fm.AcceptButton.PerformClick()
                End Sub)
        f.TabControl1.SelectedTab = f.TabPage4
        f.btnLoadlogo.PerformClick()
        Assert.Equal(logo, f.txtboxFileLogo.Text)
        f.Button1.PerformClick()
        Assert.Contains("-filter_complex overlay=""main_w-overlay_w-20:20", f.TextBox1.Text)
        Assert.Equal("", Finish(f))
        Assert.Equal("video,audio,subtitle", Streams(f.LinkLabel2.Text))
        Dim pixels As Byte() = Frame(f.LinkLabel2.Text)
        ' Pixels are indexed as row*160+col in the 160-wide grey frame. The 20x20 logo sits at
        ' x=160-20-20=120, y=20, so row 30 col 130 falls inside it, while row 100 col 20 stays
        ' black.
        Assert.True(pixels(30 * 160 + 130) > 200)
        Assert.True(pixels(100 * 160 + 20) < 50)
    End Sub

    <Fact>
    Public Sub FiltersFromTheListChangeTheFrames()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = BlackClip("negative.mp4")
        ' Double-clicking index 3 of ListBox1 opens filtercolor; index 0 later opens filterfade.
        f.ListBox1.SelectedIndex = 3
        Raise(f, "ListBox1_DoubleClick")
        Forms.filtercolor.cmbcolor.SelectedItem = "สี: negative"
        Forms.filtercolor.OK_Button.PerformClick()
        Assert.Equal("สี: negative", f.Listselfilter.Items(0))
        f.ListBox1.SelectedIndex = 0
        Raise(f, "ListBox1_DoubleClick")
        Forms.filterfade.TextBox1.Text = "0"
        Forms.filterfade.TextBox2.Text = "2"
        Forms.filterfade.OK_Button.PerformClick()
        f.lsbVdoType.SelectedItem = "mkv"
        f.lsbVdoCodex.SelectedIndex = 1
        f.Button1.PerformClick()
        Assert.Contains("curves=negative", f.TextBox1.Text)
        ' At 25 fps, fade=out:50:50 starts at frame 50, which is 2 s in, and lasts 50 frames to
        ' the clip's end at 4 s.
        Assert.Contains("fade=out:50:50", f.TextBox1.Text)
        Assert.Equal("", Finish(f))
        ' Frame samples 1 s, before the fade begins, so the negative has turned the whole black
        ' frame white.
        Assert.True(Frame(f.LinkLabel2.Text).Min() > 200)
    End Sub

    <Fact>
    Public Sub TextFromTheListIsDrawnWithItsMarks()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = BlackClip("words.mp4")
        f.ListBox1.SelectedIndex = 5
        Raise(f, "ListBox1_DoubleClick")
        Dim text As filtertextmove = Forms.filtertextmove
        Dim font As String = "/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf"
        text.txtbxftfont.Text = font
        text.txtbmove.Text = "A|B"
        text.OK_Button.PerformClick()
        Assert.Equal(0, f.Listselfilter.Items.Count)
        ' This accepted text holds a colon, comma, double quotes, an apostrophe and a percent
        ' sign, all of which are special in filter arguments.
        text.txtbmove.Text = "1:2, ""A'B"" 5%"
        text.OK_Button.PerformClick()
        f.lsbVdoType.SelectedItem = "mkv"
        f.lsbVdoCodex.SelectedIndex = 1
        f.Button1.PerformClick()
        Assert.Equal("", Finish(f))
        Dim words As String = Path.Combine(Work, "words", "words.txt")
        Dim drawn As String = Path.Combine(Work, "words", "drawn.mkv")
        IO.File.WriteAllText(words, text.txtbmove.Text)
        ' The reference render reads the same text from a file with expansion turned off.
        ' Byte-equal frames therefore show the marks reached drawtext unchanged.
        Run("ffmpeg", "-v error -y -i """ & f.txtbxFilename.Text & """ -vf drawtext=fontsize=40:fontcolor=White:fontfile=" & font & ":textfile=" & words & ":expansion=none:x=main_w-(text_w+20):y=20:shadowx=5:shadowy=5 " & drawn)
        Assert.Equal(Frame(drawn), Frame(f.LinkLabel2.Text))
    End Sub

    Friend Shared Function Srt() As String
        Dim file As String = Path.Combine(Work, "hello.srt")
        IO.File.WriteAllText(file, "1" & vbLf & "00:00:00,000 --> 00:00:04,000" & vbLf & "HELLO THERE" & vbLf)
        Return file
    End Function
End Class
