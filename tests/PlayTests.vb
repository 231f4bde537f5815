''' <summary>
''' Checks ffplay previews. Player reads the form's private ffplay field by reflection, so the tests
''' can inspect the process's arguments and whether it has exited.
''' </summary>
Public Class PlayTests
    Private Function Player(f As Form1) As Process
        Return GetType(Form1).GetField("ffplay", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
    End Function

    <Fact>
    Public Sub PreviewPlaysWithTheChosenFiltersUntilStopped()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = BlackClip("look.mp4")
        f.ListBox1.SelectedIndex = 1
        Raise(f, "ListBox1_DoubleClick")
        Forms.filterflip.OK_Button.PerformClick()
        f.btnpview.PerformClick()
        Dim ffplay As Process = Player(f)
        ' Double-clicking ListBox1 index 1 opens filterflip. Its hflip is passed to ffplay after
        ' the quoted source and is also shown in TextBox2.
        Assert.Contains("""" & f.txtbxFilename.Text & """ -vf hflip", ffplay.StartInfo.Arguments)
        Assert.Equal(f.TextBox2.Text, ffplay.StartInfo.Arguments)
        Assert.True(f.labPlaytrack.Visible And Not ffplay.HasExited)
        Raise(f, "labPlaytrack_Click")
        Assert.True(ffplay.WaitForExit(5000))
        Assert.False(f.labPlaytrack.Visible)
    End Sub

    <Fact>
    Public Sub SelectingATrackPlaysItUntilItEnds()
        Dim f As Form1 = NewForm1()
        f.txtbxFilename.Text = OpenTests.TwoTrackClip()
        f.cmblistsndtrck.SelectedIndex = 1
        ' Picking track 1 starts ffplay with no window on audio stream a:1 and autoexit set;
        ' labPlaytrack hides itself once playback ends.
        Assert.StartsWith("-nodisp -autoexit -ast a:1 -i", Player(f).StartInfo.Arguments)
        Assert.True(f.labPlaytrack.Visible)
        WaitFor(Function() Not f.labPlaytrack.Visible, 20)
        Assert.True(Player(f).HasExited)
    End Sub
End Class
