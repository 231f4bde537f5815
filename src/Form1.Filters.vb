' Builds the ffmpeg option strings behind the filter list, the preset conversions and subtitle
' extraction, and handles the small controls around them. Each filter function splits one stored
' list entry into fields and appends a comma-led segment to the shared field shfilsel, which grows
' across calls until something else resets it. The preset menu items call clstoolval, put fixed
' arguments in vdorotate and then invoke Button1_Click directly. The edit menu sends an entry's
' fields and its list index to a matching editor form. subtitleout instead writes its own argument
' line into TextBox1 and starts Bgw1.
Imports System.IO
Imports System.Text.RegularExpressions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'remove subtitle
    Private Sub labrmsub_Click(sender As Object, e As EventArgs) Handles labrmsub.Click
        ' Hiding the remove label afterwards means it only shows while there is a subtitle path to
        ' clear.
        txtboxSubtitle.Clear()
        labrmsub.Visible = False
    End Sub


    'removelogo
    Private Sub labrmlogo_Click(sender As Object, e As EventArgs) Handles labrmlogo.Click
        txtboxFileLogo.Clear()
        labrmlogo.Visible = False
    End Sub


    'SBS
    Private Sub ตนฉบบSBSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ตนฉบบSBSToolStripMenuItem.Click
        ' clstoolval runs before vdorotate is set. Button1_Click is then called directly, as if
        ' the button were pressed, with Nothing for its event args.
        clstoolval()
        ' Keeps the left half of a side-by-side frame and stretches it back to full width, with
        ' display aspect 2:1. For example, 3840x1080 is cropped to 1920x1080 and scaled to
        ' 3840x1080. Audio and subtitle streams are copied.
        vdorotate = " -vf crop=w=iw/2:h=ih:x=0:y=0,scale=w=2*iw:h=ih,setdar=2 -c:a copy -c:s copy"
        Button1_Click(Button1, Nothing)
    End Sub

    '3d
    Private Sub จาก3DแนวตงToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles จาก3DแนวตงToolStripMenuItem.Click

        clstoolval()
        ' Same idea for top-bottom input: the top half is kept and its height doubled, so
        ' 1920x2160 is cropped to 1920x1080 and scaled back to 1920x2160.
        vdorotate = " -vf crop=w=iw:h=ih/2:x=0:y=0,scale=w=iw:h=ih*2,setdar=2 -c:a copy -c:s copy"
        Button1_Click(Button1, Nothing)
    End Sub

    ''' <summary>
    ''' Expects a colon-separated entry with at least 11 fields: a tag, x, y, w, h, thickness,
    ''' color, opacity, the fill flag, start and end time.
    ''' </summary>
    Public Function filterbx(ByVal lstfilt As String) As String

        Dim filt() As String = Split(lstfilt, ":")
        Dim enstr As String
        ' An end time of 0 or a non-number gives no enable clause, so the box shows for the whole
        ' video.
        If Val(filt(10)) = 0 Then


            enstr = ""
        Else

            ' For example, start 2 and end 8 give ":enable='between(t,2,8)'".
            enstr = ":enable='between(t," & filt(9) & "," & filt(10) & ")'"


        End If


        ' Only the exact text "True" counts. A thickness of max makes drawbox fill the box.
        If filt(8) = "True" Then

            filt(5) = "max"
        End If

        shfilsel = shfilsel & "," & "drawbox=x=" & filt(1) & ":y=" & filt(2) & ":w=" & filt(3) & ":h=" & filt(4) & ":t=" & filt(5) & ":color=" & filt(6) & "@" & filt(7) & enstr
        Return shfilsel
    End Function

    ''' <summary>
    ''' Fields after the tag are fade-in seconds, fade-out seconds and color. Seconds become frame
    ''' counts through the fps label.
    ''' </summary>
    Public Function filterfad(ByVal lstfilt As String) As String

        Dim fadejoin As String = ""
        Dim fadcolor As String = ""
        Dim fad1 As String
        Dim fad2 As String
        Dim filt() As String = Split(lstfilt, ":")

        ' Total frames is fps times totalsec, truncated, so totalsec must already hold the length.
        ' For example, 25 fps and 60 s give 1500.
        Dim frms As Integer = Int(Val(labipfps.Text) * totalsec)


        ' "ไม่ใช้สี" (no color) leaves fadcolor empty, so ffmpeg's default fade color applies.
        If filt(3) <> "ไม่ใช้สี" Then fadcolor = ":" & "color=" & filt(3)
        If Val(filt(1)) > 0 Then

            ' The fade-in starts at frame 0. For example, 2 s at 25 fps lasts 50 frames.
            fad1 = "fade=in:0:" & Val(filt(1)) * Val(labipfps.Text) & ":" & fadcolor
        Else
            fad1 = ""

        End If


        If Val(filt(2)) > 0 Then

            ' CInt rounds the frame count. For example, 3 s at 25 fps gives 75 frames, starting at
            ' 1500 - 75 = 1425, so the fade ends on the last frame.
            Dim outframes As Integer = CInt(Val(filt(2)) * Val(labipfps.Text))
            fad2 = "fade=out:" & frms - outframes & ":" & outframes.ToString & ":" & fadcolor
        Else
            fad2 = ""

        End If


        ' The separator goes in only when both fades exist, so a single fade leaves no stray comma
        ' between them.
        If Val(filt(1)) > 0 And Val(filt(2)) > 0 Then
            fadejoin = ","
        End If

        shfilsel = shfilsel & "," & fad1 & fadejoin & fad2
        Return shfilsel
    End Function

    'stereo3d
    Public Function stereo3d(ByVal lstfilt As String) As String

        ' The entry has the form "stereo3d:in|out". The tag is stripped before splitting on "|".
        Dim lStr = lstfilt.Replace("stereo3d:", "")
        Dim filt() As String = Split(lStr, "|")

        ' A "none" on one side leaves the other value as the only argument.
        If filt(0) = "none" Then shfilsel = shfilsel & ",stereo3d=" & filt(1)

        If filt(1) = "none" Then shfilsel = shfilsel & ",stereo3d=" & filt(0)


        ' This tests the whole entry, so both formats are passed, as in:out, only when neither
        ' side says "none".
        If Not lstfilt.Contains("none") Then

            shfilsel = shfilsel & ",stereo3d=" & filt(0) & ":" & filt(1)

        End If
        Return shfilsel

    End Function

    'text
    Public Function filtertextmv(ByVal lstfilt As String) As String

        Dim fnttype As String
        Dim movex As String
        Dim filt() As String = Split(lstfilt, "|")
        Dim fntstl As String

        Dim pststart As String = filt(4)
        Dim entimeout As String
        Dim pst As String
        ' Shadow, border or box style. Any other value leaves fntstl Nothing, which concatenates
        ' as empty text.
        Select Case filt(12)
            Case "มีเงา"
                fntstl = ":shadowx=" & filt(16) & ":shadowy=" & filt(16)
            Case "มีขอบ"
                fntstl = ":borderw=" & filt(16) & ":bordercolor=" & filt(13)
            Case "มีกรอบ"
                fntstl = ":box=1" & ":boxborderw=" & filt(16) & ":boxcolor=" & filt(13)


        End Select

        If filt(0) = "txt:นิ่งคงที่" Then

            ' The time window applies only to the static mode. For example, start 5 and end 12
            ' give between(t,5,12).
            If Val(filt(9)) - Val(pststart) > 0 Then
                entimeout = ":enable='between(t," & pststart & "," & filt(9) & ")'"
            End If


            ' "จบ" (end) runs the window to the video's end; totalseconds() refreshes totalsec
            ' first. This needs a start above 0.
            If Val(pststart) > 0 And filt(9) = "จบ" Then
                totalseconds()
                entimeout = ":enable='between(t," & pststart & "," & totalsec & ")'"

            End If

        End If

        ' The drop box's placeholder text means no font was dropped, so Tahoma from the Windows
        ' font folder is used.
        If filt(2) = "ลากฟอนท์ที่จะใช้ใส่ที่นี่" Then
            fnttype = ":" & "fontfile=" & fescape("C:\WINDOWS\Fonts\TAHOMA.TTF")
        Else
            fnttype = ":" & "fontfile=" & fescape(filt(2))

        End If

        ' Presets that set only y leave x at drawtext's default. "กำหนดเอง" (custom) takes the raw
        ' x and y fields.
        Select Case filt(7)

            Case "ล่าง"
                pst = ":y=" & "main_h-text_h-10"

            Case "บน"
                pst = ":y=" & "10"
            Case "กลาง"
                pst = ":y=" & "(h-text_h)/2"
            Case "บนมุมขวา"
                pst = ":x=" & "main_w-(text_w+20):y=20"
            Case "บนมุมซ้าย"
                pst = ":x=20:" & "y=20"
            Case "บนกลาง"
                pst = ":x=" & "(main_w/2-text_w/2):y=20"
            Case "ล่างมุมขวา"
                pst = ":x=" & "main_w-(text_w+20):y=main_h-text_h-20"
            Case "ล่างมุมซ้าย"
                pst = ":x=" & "main_w-main_w++20:y=main_h-text_h-20"
            Case "ล่างกลาง"
                pst = ":x=" & "(main_w/2-text_w/2):y=main_h-text_h-20"
            Case "กลางจอ"
                pst = ":x=(w-text_w)/2:y=(h-text_h)/2"
            Case "กำหนดเอง"
                pst = ":x=" & filt(10) & ":y=" & filt(11)

        End Select

        ' For example, right-to-left with start 2 and 10 s travel gives x=w-(t-2)*w/10: x is w at
        ' t=2 and 0 at t=12. The vertical modes centre x and replace pst.
        Select Case filt(0)

            Case "txt:ขวาไปซ้าย"
                movex = ":x=" & "w-(t-" & pststart & ")*w/" & filt(6)
            Case "txt:ซ้ายไปขวา"
                movex = ":x=" & "(t-" & pststart & ")*w/" & filt(6)
            Case "txt:บนลงล่าง"
                movex = ":x=" & "(w-text_w)/2"
                pst = ":y=" & "(t-" & pststart & ")*h/" & filt(6)
            Case "txt:ล่างขึ้นบน"
                movex = ":x=" & "(w-text_w)/2"
                pst = ":y=" & "h-(t-" & pststart & ")*h/" & filt(6)
            Case Else
                movex = ""

        End Select


        ' The quotes keep the whole drawtext as one argument. The text is quoted for the filter
        ' graph, with its colons, quotes and double quotes escaped, and drawn as typed: a "%"
        ' starts no expansion.
        shfilsel = shfilsel & "," & "drawtext=" & """" & "fontsize=" & filt(3) & ":fontcolor=" & filt(5) & fnttype & ":text='" & filt(1).Replace("'", "\'\''").Replace(":", "\:").Replace("""", "\""") & "':expansion=none" & pst & movex & fntstl & entimeout & """"

        Return shfilsel
    End Function


    'ข้อมูลไฟล์
    Private Sub ขอมลไฟลToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ขอมลไฟลToolStripMenuItem.Click
        ' sizeline stays empty until labvdowh no longer shows its design-time text.
        Dim sizeline As String
        If labvdowh.Text <> "labvdowh" Then
            sizeline = "ขนาด กว้าง x ยาว : " & labvdowh.Text

        End If

        If Not String.IsNullOrEmpty(txtbxFilename.Text) Then


            ' This refreshes totalsec for the frame count below.
            totalseconds()

            ' Reuses the settings dialog as a read-only info box: its setup controls are hidden
            ' and Cancel is relabelled OK.
            Dialog1.btnFFmlocat.Visible = False
            Dialog1.btnFFPlocat.Visible = False

            Dialog1.Label1.Visible = False
            Dialog1.Label2.Visible = False
            Dialog1.Label3.Visible = False
            Dialog1.OK_Button.Visible = False
            Dialog1.lsbVdoType.Visible = False
            Dialog1.Text = "ข้อมูลไฟล์ : " & Path.GetFileName(txtbxFilename.Text)
            Dialog1.Cancel_Button.Text = "OK"
            Dialog1.TextBox1.Location = New Point(12, 12)
            Dialog1.TextBox1.Visible = True
            Dialog1.Size = New Point(400, 300)
            Dialog1.TextBox1.Size = New Point(366, 200)
            Dialog1.TopMost = True
            Dialog1.Show()
            ' The frame count uses the same fps times totalsec truncation as filterfad.
            Dialog1.TextBox1.Text = txtbxFilename.Text & vbCrLf & labipfilesize.Text & vbCrLf & labInputcodec.Text & vbCrLf & labInputlengh.Text & vbCrLf & labInputsndtrck.Text & vbCrLf & labInputsubtitle.Text & vbCrLf & "เฟรมต่อวินาที: " & labipfps.Text & vbCrLf & "จำนวนเฟรม: " & Int(Val(labipfps.Text) * totalsec) & vbCrLf & labvodbtrate.Text & vbCrLf & sizeline
        End If

    End Sub




    'rmfilter
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' Entries start with a key before the first colon. labfilterused holds "key:" tokens, and
        ' Replace drops every copy of that token.
        Dim itemtext As String = ""
        Dim itemkey As String = ""
        Dim intf As Int16
        intf = Listselfilter.SelectedIndex

        If intf >= 0 Then
            itemtext = Trim(Listselfilter.SelectedItem.ToString)
            itemkey = Strings.Left(itemtext, itemtext.IndexOf(":"))
            labfilterused.Text = labfilterused.Text.Replace(itemkey & ":", "")
            Listselfilter.Items.RemoveAt(intf)

        End If

    End Sub
    ''' <summary>
    ''' Opens the editor that matches the selected entry's tag. The list index goes either into the
    ''' form title (fade, box) or after a "|" (text, stereo3d), so the editor can tell which slot to
    ''' write back.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Dim fields() As String
        Dim intf As Int16
        intf = Listselfilter.SelectedIndex

        If intf < 0 Then Exit Sub

        If Listselfilter.Items(intf).ToString.Contains("fade:") Then
            fields = Split(Listselfilter.Items(intf).ToString, ":")
            filterfade.Show()
            filterfade.TextBox1.Text = fields(1)
            filterfade.TextBox2.Text = fields(2)
            filterfade.cmbfadecolor.SelectedIndex = filterfade.cmbfadecolor.FindString(fields(3))
            filterfade.Text = "filterfade" & "-" & intf


        End If

        If Listselfilter.Items(intf).ToString.Contains("ซ้อน:") Then

            fields = Split(Listselfilter.Items(intf).ToString, "|")
            filteroverlab.Show()
            filteroverlab.txbovlabfile.Text = fields(1).Replace("ซ้อน:", "")
            ' The stored position is a combo index, not a name.
            filteroverlab.cmboverlabvdopos.SelectedIndex = CInt(fields(2))
            filteroverlab.txblabpadding.Text = fields(3)

        End If

        If Listselfilter.Items(intf).ToString.Contains("txt:") Then
            filtertextmove.value_keeper.Text = Listselfilter.Items(intf).ToString & "|" & intf
            filtertextmove.Show()
        End If

        If Listselfilter.Items(intf).ToString.Contains("stereo3d:") Then
            filterstereo3d.Label3.Text = Listselfilter.Items(intf).ToString & "|" & intf
            filterstereo3d.Show()
        End If

        If Listselfilter.Items(intf).ToString.Contains("box:") Then
            fields = Split(Listselfilter.Items(intf).ToString, ":")
            filterbox.Text = "filterbox" & "-" & intf
            filterbox.Show()
            filterbox.TxtBox_pos_x.Text = fields(1)
            filterbox.TxtBox_pos_y.Text = fields(2)
            filterbox.TxtBox_width.Text = fields(3)
            filterbox.TxtBox_hight.Text = fields(4)
            filterbox.TextBox_tick_border.Text = fields(5)
            filterbox.txtbbxcolor.SelectedIndex = filterbox.txtbbxcolor.FindString(fields(6))
            filterbox.ComboBox1.SelectedIndex = filterbox.ComboBox1.FindString(fields(7))
            ' The fill field holds "True" or "False", as written by the box editor's checkbox.
            filterbox.CheckBox1.Checked = CBool(fields(8))
            filterbox.txtbxsrt.Text = fields(9)
            filterbox.txtbxend.Text = fields(10)
        End If

    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Listselfilter.Items.Clear()
        ' Resets to the bare prefix that the removal code strips keys from.
        labfilterused.Text = "filter:"
    End Sub

    'remove sound
    Private Sub removesoundToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles removesoundToolStripMenuItem.Click
        clstoolval()
        ' Video and subtitles are copied, and -an drops every audio stream.
        vdorotate = " -c:v copy -an -c:s copy"
        Button1_Click(Button1, Nothing)
    End Sub


    'subtitle
    Private Sub radSubtitle1_CheckedChanged(sender As Object, e As EventArgs) Handles radSubtitle1.CheckedChanged
        Label5.Hide()
    End Sub


    'logo padding
    Private Sub txblogopadding_TextChanged(sender As Object, e As EventArgs) Handles txblogopadding.TextChanged

        ' This catches pasted text that KeyPress never sees. Re-setting Text re-enters the
        ' handler, but the cleaned text has nothing left to strip.
        Dim r As New Regex("[^0-9]")
        txblogopadding.Text = r.Replace(txblogopadding.Text, "")

    End Sub

    Private Sub txblogopadding_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txblogopadding.KeyPress

        ' Control characters pass so that backspace and editing keys still work.
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

    End Sub
    Private Sub txblogosec_TextChanged(sender As Object, e As EventArgs) Handles txblogosec.TextChanged

        Dim r As New Regex("[^0-9]")
        txblogosec.Text = r.Replace(txblogosec.Text, "")
    End Sub

    Private Sub txblogosec_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txblogosec.KeyPress
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub


    'filter listbox
    Private Sub Listselfilter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Listselfilter.SelectedIndexChanged

    End Sub


    Private Sub txtboxfileSound1_TextChanged(sender As Object, e As EventArgs) Handles txtboxfileSound1.TextChanged
        ' The extension is upper-cased, so matching ignores case. An empty path gives an empty
        ' extension and falls to index 1.
        Dim filetype As String = Path.GetExtension(txtboxfileSound1.Text.ToUpper)

        Select Case filetype
            Case ".AAC"
                lstSound.SelectedIndex = 4
            Case ".AC3"
                lstSound.SelectedIndex = 3

            Case Else
                lstSound.SelectedIndex = 1

        End Select

    End Sub

    Private Sub แปลงวดโอเปนภาพGIFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles แปลงวดโอเปนภาพGIFToolStripMenuItem.Click

        gif_dialog.TopMost = True
        gif_dialog.Show()

    End Sub

    Private Sub FfmpegToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FfmpegToolStripMenuItem.Click
        ' Dialog1's OK writes config.ini and calls readcon and inputinfo.
        Dialog1.ShowDialog()
    End Sub

    Private Sub วธใชงานToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles วธใชงานToolStripMenuItem.Click
        Form3.Show()
    End Sub

    Private Sub ผพฒนาโปรแกรมToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ผพฒนาโปรแกรมToolStripMenuItem.Click
        Process.Start("https://www.facebook.com/examplepage")
    End Sub

    Private Sub Labelthai25_Click(sender As Object, e As EventArgs) Handles Labelthai25.Click
        Process.Start("http://www.quarilix.example")
    End Sub

    'karaoke
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' Karaoke works on the sound that no-sound would drop.
        If CheckBox1.Checked Then ckbNosound.Checked = False
    End Sub

    Private Sub ckbNosound_CheckedChanged(sender As Object, e As EventArgs) Handles ckbNosound.CheckedChanged
        ' Only a check sets the other box false, so the two handlers cannot loop.
        If ckbNosound.Checked Then CheckBox1.Checked = False
    End Sub

    Private Sub radSubtitle2_CheckedChanged(sender As Object, e As EventArgs) Handles radSubtitle2.CheckedChanged
        Label5.Visible = radSubtitle2.Checked
        ' Burning in needs re-encoding, as in btnSubtitle_Click.
        If radSubtitle2.Checked And lsbVdoCodex.SelectedIndex = 0 And My.Computer.FileSystem.FileExists(txtboxSubtitle.Text) Then lsbVdoCodex.SelectedIndex = 1
    End Sub

    'extract subtitle
    Private Sub เปนไฟลSrtToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles เปนไฟลSrtToolStripMenuItem1.Click
        subtitleout("srt")
    End Sub

    Private Sub เปนไฟลAssToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles เปนไฟลAssToolStripMenuItem1.Click
        subtitleout("ass")
    End Sub

    ''' <summary>
    ''' Writes the subtitle track checked in cmblistsubtitle, else the first, beside the loaded
    ''' file as name.srt or name.ass, through Bgw1 like a conversion.
    ''' </summary>
    Private Sub subtitleout(subtype As String)
        Dim subindex As Integer = 0
        clstoolval()
        ' Extraction needs a loaded file in single-video mode.
        If String.IsNullOrEmpty(txtbxFilename.Text) Or workmode <> "singlevdo" Then
            MsgBox("ไฟล์ต้นฉบับยังไม่ได้โหลด")
        ElseIf ipsubtitlecnt = 0 Then
            MsgBox("ไฟล์ต้นฉบับไม่มีซับไตเติ้ล")
        Else
            ' The position of the first checked item is used as the subtitle stream number.
            If cmblistsubtitle.CheckedIndices.Count > 0 Then subindex = cmblistsubtitle.CheckedIndices(0)
            outputfile = Path.ChangeExtension(txtbxFilename.Text, subtype)
            ' For example, index 1 on movie.mkv maps 0:s:1 to movie.srt. ffmpeg picks the format
            ' from the extension, and -y overwrites an existing file.
            TextBox1.Text = "-i " & Chr(34) & txtbxFilename.Text & Chr(34) & " -y -hide_banner -map 0:s:" & subindex & " " & Chr(34) & outputfile & Chr(34)
            LinkLabel2.Text = outputfile
            laboutImgSnd.Visible = True
            progkill()
            Bgw1.RunWorkerAsync()
        End If
    End Sub
End Class
