' Reads the saved ffmpeg and ffplay locations and output type at startup, probes the loaded media
' by reading ffmpeg's stderr, and turns menu and list choices into ffmpeg argument fragments kept
' in shared form fields. Each one-click tool first calls clstoolval to clear the fragments
' (vdorotate, secsplit, seccut), sets its own, then runs the conversion through Button1_Click.
' inputinfo sets ipduration, totalseconds turns it into totalsec, and the tools read totalsec to
' check times against the file's length. Changing the input path stops running processes through
' progkill and then probes the new file.
Imports System.Resources
Imports System.Text
Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Looks for ffmpeg.exe and ffplay.exe in the current directory, then lets config.ini override
    ''' them: its first line is an ffmpeg path, its second an ffplay path, and its third reads
    ''' "file=&lt;type&gt;". A config path is used only if its file name matches exactly and the
    ''' file exists; otherwise the directory result stands.
    ''' </summary>
    Public Sub readcon()
        Dim configlines As String()
        Dim savedtype As String = ""

        If My.Computer.FileSystem.FileExists("ffmpeg.exe") = True Then
            labFmpgDir.Text = My.Computer.FileSystem.CurrentDirectory & "\" & "ffmpeg.exe"
            ffmpegexis = "exist"
        Else
            ffmpegexis = "none"
        End If
        If My.Computer.FileSystem.FileExists("ffplay.exe") = True Then
            ffmplayexis = "exist"
            labFFplayLoc.Text = My.Computer.FileSystem.CurrentDirectory & "\" & "ffplay.exe"
            ' labFfmLocat is first set from ffplay's presence; when config.ini has two or more
            ' lines, the ffmpeg check below decides it again and this choice is overwritten.
            labFfmLocat.Visible = False
        Else
            ffmplayexis = "none"
            labFfmLocat.Visible = True
        End If

        If My.Computer.FileSystem.FileExists("config.ini") = True Then
            ' The file is read with the system default encoding.
            configlines = System.IO.File.ReadAllLines("config.ini", System.Text.Encoding.Default)

            ' The saved type is read only when there are at least three lines; "file=mkv" becomes
            ' "mkv".
            If (configlines.Length > 2) Then
                savedtype = Replace(configlines(2), "file=", "")
            End If

            If (configlines.Length > 1) Then
                If Path.GetFileName(configlines(0)) = "ffmpeg.exe" And My.Computer.FileSystem.FileExists(configlines(0)) Then
                    ffmpegexis = "exist"
                    labFmpgDir.Text = configlines(0)
                    labFfmLocat.Visible = False
                Else
                    labFfmLocat.Visible = True
                End If

                If Path.GetFileName(configlines(1)) = "ffplay.exe" And My.Computer.FileSystem.FileExists(configlines(1)) Then
                    labFFplayLoc.Text = configlines(1)
                    ffmplayexis = "exist"
                End If
            End If

            ' Maps the saved type to a fixed position in lsbVdoType, 0 to 16. An unknown or empty
            ' type leaves the current selection as it is.
            If (savedtype = "mp4") Then
                lsbVdoType.SelectedIndex = 0
            ElseIf (savedtype = "mkv") Then
                lsbVdoType.SelectedIndex = 1
            ElseIf (savedtype = "avi") Then
                lsbVdoType.SelectedIndex = 2
            ElseIf (savedtype = "mov") Then
                lsbVdoType.SelectedIndex = 3
            ElseIf (savedtype = "wmv") Then
                lsbVdoType.SelectedIndex = 4
            ElseIf (savedtype = "webm") Then
                lsbVdoType.SelectedIndex = 5

            ElseIf (savedtype = "mp3") Then
                lsbVdoType.SelectedIndex = 6
            ElseIf (savedtype = "m4a") Then
                lsbVdoType.SelectedIndex = 7
            ElseIf (savedtype = "ac3") Then
                lsbVdoType.SelectedIndex = 8
            ElseIf (savedtype = "aac") Then
                lsbVdoType.SelectedIndex = 9
            ElseIf (savedtype = "ogg") Then
                lsbVdoType.SelectedIndex = 10
            ElseIf (savedtype = "wav") Then
                lsbVdoType.SelectedIndex = 11
            ElseIf (savedtype = "dat") Then
                lsbVdoType.SelectedIndex = 12
            ElseIf (savedtype = "mpg") Then
                lsbVdoType.SelectedIndex = 13
            ElseIf (savedtype = "3gp") Then
                lsbVdoType.SelectedIndex = 14
            ElseIf (savedtype = "flv") Then
                lsbVdoType.SelectedIndex = 15
            ElseIf (savedtype = "flac") Then
                lsbVdoType.SelectedIndex = 16
            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs ffmpeg on the loaded file and fills the input labels and track lists from what it
    ''' prints on stderr.
    ''' </summary>
    Public Sub inputinfo()
        Dim ffinfo As New Process
        Dim infotext, ipstream As String

        ' Reset first, so a missing ffmpeg or a failed probe leaves no duration, and totalseconds
        ' then gives 0.
        ipduration = Nothing
        ipaudiocnt = 0
        ipsubtitlecnt = 0
        ' Returns before labInputcodec is cleared, so without ffmpeg the labels keep what they
        ' held. Nothing here clears the two track lists; txtbxFilename_TextChanged clears them
        ' before calling, or items would pile up.
        If ffmpegexis = "none" Then Exit Sub
        labInputcodec.Text = ""
        ffinfo.StartInfo.FileName = labFmpgDir.Text
        ' With an input and no output, ffmpeg prints the file's streams to stderr and stops, which
        ' is all that is read.
        ffinfo.StartInfo.Arguments = "-hide_banner -i " & Chr(34) & txtbxFilename.Text & Chr(34)
        ffinfo.StartInfo.UseShellExecute = False
        ffinfo.StartInfo.CreateNoWindow = True
        ffinfo.StartInfo.RedirectStandardError = True
        ffinfo.StartInfo.StandardErrorEncoding = Encoding.UTF8
        ffinfo.Start()
        ' stderr is read to the end before WaitForExit, so ffmpeg cannot block on a full pipe.
        infotext = ffinfo.StandardError.ReadToEnd()
        ffinfo.WaitForExit()

        ' Splitting on LF and then removing CR handles both line endings; Trim drops the indent
        ' ffmpeg puts before "Duration:" and "Stream #".
        For Each ipline As String In Split(infotext, vbLf)
            ipline = Trim(ipline.Replace(vbCr, ""))
            If ipline.StartsWith("Duration:") Then
                ' "Duration: 00:01:30.50, start: 0.000000, bitrate: 224 kb/s"
                ipduration = Regex.Match(ipline, "Duration: (\d+:\d+:[\d.]+)").Groups(1).Value
                labInputlengh.Text = "ความยาว: " & ipduration
                ' Keeps everything from "bitrate: " to the end of the line, e.g. "bitrate: 224
                ' kb/s".
                labvodbtrate.Text = Regex.Match(ipline, "bitrate: .*").Value
            ElseIf ipline.StartsWith("Stream #") Then
                ' "Stream #0:1(tha): Audio: aac, 44100 Hz, ..." is kept from the stream's kind on.
                ipstream = Regex.Match(ipline, "(Video|Audio|Subtitle): .*").Value
                ' Only the first stream found sets the codec label, so the preview check in
                ' txtbxFilename_TextChanged looks at the first stream alone.
                If labInputcodec.Text = "" Then labInputcodec.Text = ipstream
                If ipstream.StartsWith("Video:") Then
                    ' At least two digits on each side picks "1920x1080" and skips one-digit hex
                    ' codes such as "0x31…".
                    labvdowh.Text = Regex.Match(ipstream, "\d{2,}x\d{2,}").Value
                    ' "29.97 fps" gives "29.97". With several video streams the last one wins.
                    labipfps.Text = Regex.Match(ipstream, "([\d.]+) fps").Groups(1).Value
                ElseIf ipstream.StartsWith("Audio:") Then
                    ipaudiocnt = ipaudiocnt + 1
                    ' Audio tracks go into the checked list already ticked; subtitles are added
                    ' unticked.
                    cmblistsndtrck.Items.Add(ipstream, True)
                ElseIf ipstream.StartsWith("Subtitle:") Then
                    ipsubtitlecnt = ipsubtitlecnt + 1
                    cmblistsubtitle.Items.Add(ipstream, False)
                End If
            End If
        Next
        ' Refreshes totalsec from the new duration, so the tools check times against this file.
        totalseconds()

        labInputsndtrck.Text = "แทร็คเสียง: " & ipaudiocnt
        labInputsubtitle.Text = "ซับไตเติ้ล: " & ipsubtitlecnt
        ' File length in bytes divided by 1048576; 5,242,880 bytes shows "5.00 MB".
        If File.Exists(txtbxFilename.Text) Then labipfilesize.Text = "ขนาดไฟล์: " & Format(FileLen(txtbxFilename.Text) / 1048576, "0.00") & " MB"
        ' The track and subtitle lists are shown only when the probe found at least one entry.
        lablistsndtrck.Visible = ipaudiocnt > 0
        cmblistsndtrck.Visible = ipaudiocnt > 0
        lablistsubtitle.Visible = ipsubtitlecnt > 0
        cmblistsubtitle.Visible = ipsubtitlecnt > 0
        RichTextBox1.Text = labInputlengh.Text & "  " & labInputsndtrck.Text & "  " & labInputsubtitle.Text & "  " & labipfilesize.Text
        RichTextBox1.Visible = True
    End Sub

    ''' <summary>
    ''' Sets totalsec to the whole seconds of ipduration and returns it: "00:01:30.50" gives 90,
    ''' and no loaded file gives 0.
    ''' </summary>
    Public Function totalseconds() As Integer
        ' Appending "" turns a missing duration into an empty string, which splits into one part
        ' and fails the three-part check, so totalsec stays 0.
        Dim hms() As String = Split(ipduration & "", ":")
        totalsec = 0
        ' Val reads "30.50" as 30.5, and Int drops the fraction after the sum.
        If hms.Length = 3 Then totalsec = Int(Val(hms(0)) * 3600 + Val(hms(1)) * 60 + Val(hms(2)))
        Return totalsec
    End Function

    ''' <summary>
    ''' Ends the conversion and the player where they run, so none outlives the window.
    ''' </summary>
    Private Sub OnApplicationExit(sender As Object, e As EventArgs)
        For Each prog As Process In {ffmpg, ffplay}
            Try
                If Not prog.HasExited Then prog.Kill()
            Catch ex As InvalidOperationException
                ' Never started, so there is nothing to end.
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Stops what the program started and returns once Bgw1 is free to start again. Bgw1
    ''' reports its end on this thread, so the message queue runs while it waits.
    ''' </summary>
    Private Sub progkill()
        OnApplicationExit(Me, EventArgs.Empty)
        ' Called from txtbxFilename_TextChanged before a new file is probed.
        Do While Bgw1.IsBusy
            Application.DoEvents()
        Loop
    End Sub


    ''' <summary>
    ''' Builds the GIF arguments from the pipe-separated gifdialog_value: field 0 picks the form, 1
    ''' is the length in seconds, 2 the width, 3 to 5 the start as hours, minutes and seconds, and 6
    ''' the size value. With "0|5|480|0|1|30|700" the start is 90, the length 5, the width 480 and
    ''' the limit " -fs 600000".
    ''' </summary>
    Private Function togif() As String
        Dim togifstr As String = ""
        Dim giflimit As String = ""
        Dim gifstart As Integer = 0
        Dim gifsplit As String()

        gifsplit = Split(gifdialog_value, "|")

        ' Values of 9 or less add no limit. Otherwise 600 gives (600 - 100) * 1000 = 500000.
        If Val(gifsplit(6)) > 9 Then
            giflimit = " -fs " & ((Val(gifsplit(6)) - 100) * 1000).ToString
        End If

        ' Each of hours, minutes and seconds must be under 61; 1, 30, 0 gives 5400. Any larger
        ' part shows a message and starts from 0.
        If Val(gifsplit(3)) < 61 And Val(gifsplit(4)) < 61 And Val(gifsplit(5)) < 61 Then
            gifstart = (Val(gifsplit(3)) * 60 * 60) + (Val(gifsplit(4)) * 60) + Val(gifsplit(5))

        Else
            MsgBox("ใส่เวลาไม่ถูกต้อง")
            gifstart = 0
        End If
        ' Called before totalsec is read below.
        totalseconds()

        ' The string length is added as a number, so a start of 90 plus "5" checks 95 against
        ' totalsec. If that is past the end, only the start goes back to 0; the length is kept.
        If (gifstart + gifsplit(1)) > totalsec Then
            MsgBox("เวลาที่ใส่ยาวเกินเวลาของวิดีโอต้นฉบับ")
            gifstart = 0
        End If

        ' A leading "0" returns two whole command lines joined by a line break, each starting with
        ' the quoted ffmpeg path. The first writes palette.png to the working directory and the
        ' second reads it back through paletteuse. The size limit is added only to the second
        ' line.
        If gifdialog_value.StartsWith("0") Then
            togifstr = """" & labFmpgDir.Text & """ -y" & " -ss " & gifstart & " -t " & gifsplit(1) & " -i " & """" & txtbxFilename.Text & """" & " -vf fps=10,scale=" & gifsplit(2) & ":-1:flags=lanczos,palettegen palette.png" & vbNewLine & """" & labFmpgDir.Text & """ -y" & " -ss " & gifstart & " -t " & gifsplit(1) & " -i " & """" & txtbxFilename.Text & """" & " -i palette.png -filter_complex " & """" & "fps=10,scale=" & gifsplit(2) & ":-1:flags=lanczos[x];[x][1:v]paletteuse" & """" & giflimit
        Else
            ' The other form returns only an argument fragment, with no ffmpeg path and no input,
            ' and never takes the size limit.
            togifstr = " -ss " & gifstart & " -t " & gifsplit(1) & " -vf " & "scale=" & gifsplit(2) & ":-1 -gifflags -transdiff "
        End If

        Return togifstr
    End Function

    ''' <summary>
    ''' Each of the one-click rotate and flip items follows the same order: clear the fragments, set
    ''' vdorotate, then run the conversion. Here the frame is mirrored left to right, and the audio
    ''' is copied without re-encoding.
    ''' </summary>
    Private Sub กลบหวแนวนอนToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles กลบหวแนวนอนToolStripMenuItem.Click
        clstoolval()
        vdorotate = " -vf hflip -c:a copy "
        Call Button1_Click(Button1, Nothing)
    End Sub

    Private Sub กลบหวแนวตงToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles กลบหวแนวตงToolStripMenuItem.Click
        clstoolval()
        vdorotate = " -vf vflip -c:a copy "
        Call Button1_Click(Button1, Nothing)
    End Sub

    Private Sub หมน45องศาToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles หมน45องศาToolStripMenuItem.Click
        clstoolval()
        ' rotate takes radians, so 45*PI/180 is 45 degrees. The frame keeps its input size, so the
        ' corners fall outside it and are filled.
        vdorotate = " -vf rotate=45*PI/180 -c:a copy "
        Call Button1_Click(Button1, Nothing)
    End Sub

    Private Sub หมน45องศาทวนเขมToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles หมน45องศาทวนเขมToolStripMenuItem.Click
        clstoolval()
        vdorotate = " -vf rotate=45*-PI/180 -c:a copy "
        Call Button1_Click(Button1, Nothing)
    End Sub

    Private Sub หมน90องศากลบดานToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles หมน90องศากลบดานToolStripMenuItem.Click
        clstoolval()
        ' The two 90-degree filter items quote the filter and leave out "-c:a copy", so their
        ' audio follows the main settings.
        vdorotate = " -vf " & Chr(34) & "rotate=PI/2" & Chr(34) & " "
        Call Button1_Click(Button1, Nothing)
    End Sub

    Private Sub หมน90องศากลบดานToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles หมน90องศากลบดานToolStripMenuItem1.Click
        clstoolval()
        vdorotate = " -vf " & Chr(34) & "rotate=-PI/2" & Chr(34) & " "
        Call Button1_Click(Button1, Nothing)
    End Sub

    Private Sub หมน180องศาToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles หมน180องศาToolStripMenuItem.Click
        clstoolval()
        vdorotate = " -vf rotate=180*PI/180 -c:a copy "
        Call Button1_Click(Button1, Nothing)
    End Sub

    Private Sub หมน90องศาToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles หมน90องศาToolStripMenuItem.Click
        clstoolval()
        ' Copies every stream without re-encoding and only sets a rotate tag on the first video
        ' stream; the picture data stays as it was.
        vdorotate = " -c copy -metadata:s:v:0 rotate=90 "
        Call Button1_Click(Button1, Nothing)
    End Sub

    Private Sub หมน90องศาทวนเขมToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles หมน90องศาทวนเขมToolStripMenuItem.Click
        clstoolval()
        vdorotate = " -c copy -metadata:s:v:0 rotate=-90 "
        Call Button1_Click(Button1, Nothing)
    End Sub

    Private Sub หมน180องศาToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles หมน180องศาToolStripMenuItem1.Click
        clstoolval()
        vdorotate = " -c copy -metadata:s:v:0 rotate=180 "
        Call Button1_Click(Button1, Nothing)
    End Sub

    ''' <summary>
    ''' Splits only when a file is loaded and it is longer than 90 seconds. The minutes entered
    ''' become -segment_time for the segment muxer; 10 minutes on a 1500-second file gives parts of
    ''' about 600, 600 and 300 seconds.
    ''' </summary>
    Private Sub ตดแบงวดโอToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ตดแบงวดโอToolStripMenuItem.Click
        clstoolval()
        totalseconds()
        If Not String.IsNullOrEmpty(txtbxFilename.Text) Then
            If totalsec > 90 Then
                Dim vdopart As Object = InputBox("ระบุช่วงเวลาเป็นจำนวนนาที แต่ละวิดีโอจะถูกแบ่งเฉลี่ยตามเวลาให้เกือบเท่าๆกัน", "ตัดแบ่งตามนาที", 10)
                ' Cancel or an empty answer gives "", and zero or text that is not a number gives
                ' 0; both are rejected.
                If Not String.IsNullOrEmpty(vdopart) And (Val(vdopart) > 0) Then
                    ' The answer is multiplied as a number, "10" * 60 = 600. A part longer than
                    ' the whole file is refused.
                    If (vdopart * 60 > totalsec) Then
                        MsgBox("นาทีที่ใส่ มากกว่าความยาวของไฟล์ที่โหลด")
                        Return
                    Else
                        secsplit = " -segment_time " & (vdopart * 60).ToString & " -f segment "
                    End If
                Else
                    MsgBox("ใส่ตัวเลขไม่ถูกต้อง")
                    Return
                End If

                ' Lab_split_vdo is set to "1" before the run; clstoolval does not reset it.
                Lab_split_vdo.Text = "1"
                Call Button1_Click(Button1, Nothing)
            Else
                MsgBox("ไฟล์ที่เปิด เวลาน้อยเกินไปที่จะแบ่ง")
            End If
        Else
            MsgBox("ไฟล์ต้นฉบับยังไม่ได้โหลด")
        End If
    End Sub

    ''' <summary>
    ''' Trims the start of the file by a number of seconds, or minutes with an "m" suffix: "2m"
    ''' becomes 120, and "70" stays 70. Cancel or an empty answer does nothing and shows no message.
    ''' </summary>
    Private Sub ตดชวงแรกออกToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ตดชวงแรกออกToolStripMenuItem.Click
        Dim cutsec As String = ""
        Dim xcutsec As Short

        clstoolval()
        totalseconds()
        If Not String.IsNullOrEmpty(txtbxFilename.Text) Then
            cutsec = InputBox("เวลาวินาทีที่จะตัดช่วงแรกออก?" & vbCrLf & "เช่นใส่ 70 หมายถึงตัดออก ตั้งแต่วินาทีแรกจนถึง 1 นาที 10 วินาที" & vbCrLf & "ถ้าต้องการใส่เป็นนาที : พิมพ์ตัวเลขใส่ m เช่น 30m", "ตัดช่วงแรกออก ตามจำนวนวินาที", 30)
            If Not String.IsNullOrEmpty(cutsec) Then
                If cutsec.Contains("m") Then
                    ' Every "m" is removed before the number is read.
                    cutsec = cutsec.Replace("m", "")
                    xcutsec = Val(cutsec) * 60
                    cutsec = xcutsec.ToString
                End If
                ' Val stops at the first character that is not a number, so "70s" is read as 70. A
                ' value past the file's length is refused and no run starts.
                If Val(cutsec) > totalsec Then
                    MsgBox("วินาทีที่ใส่ มากกว่าความยาวของไฟล์ที่โหลด")
                    Return
                Else
                    seccut = " -ss " & cutsec.ToString & " "
                End If
                Call Button1_Click(Button1, Nothing)
            End If
        Else
            MsgBox("ไฟล์ต้นฉบับยังไม่ได้โหลด")
        End If
    End Sub

    ''' <summary>
    ''' Only opens Dialog2 without blocking the form; no conversion starts here.
    ''' </summary>
    Private Sub ตดออกเปนชวงToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ตดออกเปนชวงToolStripMenuItem.Click
        clstoolval()
        Dialog2.TopMost = True
        Dialog2.Show()
    End Sub

    ''' <summary>
    ''' Clears every one-click tool fragment, the crop-time placeholder and the logo path, so one
    ''' tool's setting never carries into the next run. shfilsel and Lab_split_vdo are left alone.
    ''' </summary>
    Private Sub clstoolval()
        secsplit = ""
        seccut = ""
        labcroptime.Text = "croptime"
        vdorotate = ""
        txtboxFileLogo.Clear()

    End Sub

    ''' <summary>
    ''' The second box is shown only while the first is ticked. Unticking the first also unticks the
    ''' second, so a hidden box cannot stay ticked.
    ''' </summary>
    Private Sub ckbAddaudiotck_CheckedChanged(sender As Object, e As EventArgs) Handles ckbAddaudiotck.CheckedChanged
        If ckbAddaudiotck.Checked Then
            ckbsndst.Visible = True
        Else
            ckbsndst.Checked = False
            ckbsndst.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Only the first of several dropped files is used. Setting the text raises TextChanged, which
    ''' probes the new file.
    ''' </summary>
    Private Sub txtbxFilename_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtbxFilename.DragDrop
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            Dim FileList As String() = e.Data.GetData(DataFormats.FileDrop)
            txtbxFilename.Text = FileList(0)
        End If
    End Sub

    ''' <summary>
    ''' Without the Copy effect set here, the drop is refused and DragDrop never fires. The other
    ''' drop targets below follow the same pattern.
    ''' </summary>
    Private Sub txtbxFilename_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtbxFilename.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Resets the info labels to their placeholders. A folder path switches to folder mode without
    ''' probing; a file path clears the extra sound, subtitle and track inputs, stops running
    ''' processes, then probes the file.
    ''' </summary>
    Private Sub txtbxFilename_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxFilename.TextChanged

        labvdowh.Text = "labvdowh"
        labInputlengh.Text = "ความยาว:"
        labInputsndtrck.Text = "แทร็คเสียง"
        labInputsubtitle.Text = "ซับไตเติ้ล"
        labipfps.Text = "fps"
        labvodbtrate.Text = "bitrate"
        ' In folder mode labInputcodec is not cleared, so the preview check below still sees the
        ' last probed file.
        If IO.Directory.Exists(txtbxFilename.Text) Then
            workmode = "foldervdo"
        Else
            workmode = "singlevdo"
            LinkLabel2.Visible = False
            TextBox1.Clear()
            txtboxfileSound1.Clear()
            txtboxSubtitle.Clear()
            RichTextBox1.Clear()
            cmblistsndtrck.Items.Clear()
            cmblistsubtitle.Items.Clear()
            ' Any conversion or preview still running on the old file is ended before the new one
            ' is probed.
            Call progkill()
            Call inputinfo()
        End If


        ' Preview is allowed only when the first stream is video, so an audio-only file, or one
        ' whose video is not listed first, disables it.
        If Not labInputcodec.Text.Contains("Video:") Then
            btnpview.Enabled = False
        Else
            btnpview.Enabled = True
        End If

        Call Checkvdofile(txtbxFilename.Text)
        ' GIF and JPG inputs also disable preview. The check uses both Checkvdofile's result and
        ' vdotype.
        If Checkvdofile(txtbxFilename.Text) = ".GIF" Or vdotype = ".JPG" Then
            btnpview.Enabled = False
        End If

    End Sub

    Private Sub txtboxfileSound1_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtboxfileSound1.DragDrop
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            Dim FileList As String() = e.Data.GetData(DataFormats.FileDrop)
            txtboxfileSound1.Text = FileList(0)
            ' Shows the remove label; clicking it clears the path and hides it again, as
            ' labrmsnd_Click does.
            labrmsnd.Visible = True
        End If
    End Sub

    Private Sub txtboxfileSound1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtboxfileSound1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub txtboxSubtitle_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtboxSubtitle.DragDrop
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            Dim FileList As String() = e.Data.GetData(DataFormats.FileDrop)
            txtboxSubtitle.Text = FileList(0)
            labrmsub.Visible = True
        End If
    End Sub

    Private Sub txtboxSubtitle_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtboxSubtitle.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub txtboxFileLogo_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtboxFileLogo.DragDrop
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            Dim FileList As String() = e.Data.GetData(DataFormats.FileDrop)
            txtboxFileLogo.Text = FileList(0)
            labrmlogo.Visible = True
        End If
    End Sub

    Private Sub txtboxFileLogo_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtboxFileLogo.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub cmblogosec_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmblogosec.SelectedIndexChanged

        ' Only entry 1 shows the two extra logo fields; any other entry, including none (-1),
        ' hides them.
        Select Case cmblogosec.SelectedIndex
            Case 1
                txblogosec.Visible = True
                txblogotxt.Visible = True
            Case Else
                txblogosec.Visible = False
                txblogotxt.Visible = False
        End Select
    End Sub

    Private Sub lsbVdoSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsbVdoSize.SelectedIndexChanged
        Dim answer
        ' Entries 6, 8 and 9 ask for a custom size, width or height and keep the answer in
        ' specvdoz. An answer that Is "" sets the list back to 0, which raises this handler again
        ' and changes nothing more.
        If lsbVdoSize.SelectedIndex = 6 Then
            answer = InputBox("พิมพ์ขนาดวิดีโอที่ต้องการ เช่น 320x240", "กำหนดขนาดวิดีโอ", "320x240")
            If answer Is "" Then
                lsbVdoSize.SelectedIndex = 0
            Else
                specvdoz = answer
            End If
        End If

        If lsbVdoSize.SelectedIndex = 8 Then
            answer = InputBox("ใส่ความกว้างของวิดีโอ", "กำหนดขนาดวิดีโอตามความกว้าง", "720")
            If answer Is "" Then
                lsbVdoSize.SelectedIndex = 0
            Else
                specvdoz = answer
            End If
        End If

        If lsbVdoSize.SelectedIndex = 9 Then
            answer = InputBox("ใส่ความสูงของวิดีโอ", "กำหนดขนาดวิดีโอตามความสูง", "720")
            If answer Is "" Then
                lsbVdoSize.SelectedIndex = 0
            Else
                specvdoz = answer
            End If
        End If
        ' Any size other than entry 0 moves the codec list from entry 0 to entry 1. Other codec
        ' choices are left as they are.
        If lsbVdoSize.SelectedIndex > 0 Then
            If lsbVdoCodex.SelectedIndex = 0 Then
                lsbVdoCodex.SelectedIndex = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the dialog for the filter that was double-clicked. Every kind except entry 5 opens
    ''' only when its tag is not yet in labfilterused, so it can be added once; the moving-text
    ''' dialog can open any number of times.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        Select Case ListBox1.SelectedIndex

            Case 0
                If Not labfilterused.Text.Contains("fade:") Then
                    filterfade.TopMost = True
                    filterfade.Show()
                End If
            Case 1
                If Not labfilterused.Text.Contains("พลิก:") Then
                    filterflip.TopMost = True
                    filterflip.Show()
                End If
            Case 2
                If Not labfilterused.Text.Contains("หมุน:") Then
                    filterrotate.TopMost = True
                    filterrotate.Show()
                End If
            Case 3
                If Not labfilterused.Text.Contains("สี:") Then
                    filtercolor.TopMost = True
                    filtercolor.Show()
                End If
            Case 4
                If Not labfilterused.Text.Contains("ซ้อน:") Then
                    filteroverlab.TopMost = True
                    filteroverlab.Show()
                End If
            Case 5
                filtertextmove.TopMost = True
                filtertextmove.Show()
            Case 6
                If Not labfilterused.Text.Contains("box:") Then
                    filterbox.TopMost = True
                    filterbox.Show()
                End If
            Case 7
                If Not labfilterused.Text.Contains("stereo3d:") Then
                    filterstereo3d.TopMost = True
                    filterstereo3d.Show()
                End If
        End Select
    End Sub

    Private Sub filteradded()
        ' Rebuilt from scratch on every call. The result is left in shfilsel.
        shfilsel = "" 'clear value
        ' The opening part of every overlay chain: a movie source made from the escaped overlay
        ' file path, after an opening quote.
        Dim ovlpos As String = ",movie=" & Chr(34) & fescape(labfileoverlab.Text) & " [small]; [in][small] overlay="
        If Listselfilter.Items.Count > 0 Then
            ' Items are matched by their exact text, so these strings must match what the filter
            ' dialogs add. Each piece starts with a comma so it joins the chain; "หมุน: 90 องศา"
            ' followed by "พลิก: ตามแนวนอน" gives ",rotate=PI/2,hflip".
            For Each item As String In Listselfilter.Items

                If item = "หมุน: 45 องศา" Then
                    shfilsel = shfilsel & ",rotate=45*PI/180"
                End If
                If item = "หมุน: 45 องศาทวนเข็ม" Then
                    shfilsel = shfilsel & ",rotate=45*-PI/180"
                End If
                If item = "หมุน: 90 องศา" Then
                    shfilsel = shfilsel & ",rotate=PI/2"
                End If
                If item = "หมุน: 90 องศาทวนเข็ม" Then
                    shfilsel = shfilsel & ",rotate=-PI/2"
                End If
                If item = "หมุน: 180 องศา" Then
                    shfilsel = shfilsel & ",rotate=180*PI/180"
                End If

                If item = "พลิก: ตามแนวนอน" Then
                    shfilsel = shfilsel & ",hflip"
                End If
                If item = "พลิก: ตามแนวตั้ง" Then
                    shfilsel = shfilsel & ",vflip"
                End If
                If item = "สี: เข้มขึ้น" Then
                    shfilsel = shfilsel & ",colorlevels=rimin=0.058:gimin=0.058:bimin=0.058"
                End If
                If item = "สี: เพิ่ม contrast" Then
                    shfilsel = shfilsel & ",colorlevels=rimin=0.039:gimin=0.039:bimin=0.039:rimax=0.96:gimax=0.96:bimax=0.96"
                End If
                If item = "สี: อ่อนลง" Then
                    shfilsel = shfilsel & ",colorlevels=rimax=0.902:gimax=0.902:bimax=0.902"
                End If
                If item = "สี: สว่างขึ้น" Then
                    shfilsel = shfilsel & ",colorlevels=romin=0.5:gomin=0.5:bomin=0.5"
                End If
                If item = "สี: โทนสีเทา" Then
                    shfilsel = shfilsel & ",colorchannelmixer=.3:.4:.3:0:.3:.4:.3:0:.3:.4:.3"
                End If
                If item = "สี: ซีเปีย" Then
                    shfilsel = shfilsel & ",colorchannelmixer=.393:.769:.189:0:.349:.686:.168:0:.272:.534:.131"
                End If
                If item = "สี: ย้อนยุค" Then
                    shfilsel = shfilsel & ",curves=vintage"
                End If
                If item = "สี: negative" Then
                    shfilsel = shfilsel & ",curves=negative"
                End If

                ' Fade, moving text, stereo3d and box items are handed to helpers with the whole
                ' item text.
                If item.Contains("fade") Then
                    filterfad(item)
                End If

                ' Overlay items assign instead of appending, so they replace whatever earlier
                ' items built and close their own quote. With a padding of "10", top right gives
                ' "main_w-overlay_w-10:10".
                If item.Contains("ซ้อน:บนขวา") Then
                    shfilsel = ovlpos & "main_w-overlay_w-" & labovlabpadding.Text & ":" & labovlabpadding.Text & " [out]" & Chr(34)
                End If

                If item.Contains("ซ้อน:บนซ้าย") Then
                    shfilsel = ovlpos & labovlabpadding.Text & ":" & labovlabpadding.Text & " [out]" & Chr(34)
                End If

                If item.Contains("ซ้อน:ล่างขวา") Then
                    shfilsel = ovlpos & "main_w-overlay_w-" & labovlabpadding.Text & ":main_h-overlay_h-" & labovlabpadding.Text & Chr(34)
                End If
                If item.Contains("ซ้อน:ล่างซ้าย") Then
                    shfilsel = ovlpos & labovlabpadding.Text & ":main_h-overlay_h-" & labovlabpadding.Text & Chr(34)
                End If
                If item.Contains("ซ้อน:กลางจอ") Then
                    shfilsel = ovlpos & "(main_w-overlay_w)/2:(main_h-overlay_h)/2" & Chr(34)
                End If

                If item.Contains("txt:") Then
                    filtertextmv(item)
                End If

                If item.Contains("stereo3d:") Then
                    stereo3d(item)
                End If
                If item.Contains("box:") Then
                    filterbx(item)
                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' Removes the extra sound file and hides its remove label.
    ''' </summary>
    Private Sub labrmsnd_Click(sender As Object, e As EventArgs) Handles labrmsnd.Click
        txtboxfileSound1.Clear()
        labrmsnd.Visible = False
    End Sub

End Class
