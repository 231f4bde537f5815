' Builds ffmpeg argument strings from the form's controls and handles the pickers, list changes
' and ffplay preview that feed them. Checkpara turns each selection (size, codec, aspect, frame
' rate, audio codec and bitrate, checked tracks, extra sound, subtitle and logo inputs) into an
' option fragment and joins the fragments in a fixed order into the returned string. Along the way
' it sets the shared fields outputfile, outputsndfile and foldertosave, plus LinkLabel2 and
' TextBox2, which holds the preview's arguments. In folder mode the input and output names are
' batch loop placeholders (%%a, %%~na) instead of real paths. The selection handlers move the
' codec or sound lists to matching indexes, and playffplay, labPlaytrack and Timer1 start, stop
' and watch the preview process.
Imports System.IO
Imports System.Text.RegularExpressions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the ffmpeg arguments for the current form state. The paratxt and vdosize arguments
    ''' are overwritten before use, so only codex (the codec list text), sndout (the sound list
    ''' text) and mixch shape the result through parameters. Everything else is read from controls
    ''' and form fields. Double spaces are collapsed once at the end.
    ''' </summary>
    Function Checkpara(paratxt As String, codex As String, vdosize As String, sndout As String, mixch As Boolean) As String

        Dim filename As String = txtbxFilename.Text
        ' GetExtension keeps the dot, so "a.mkv" gives ".mkv". A name without an extension gives
        ' "", and the whole text is then kept as outputfilename.
        Dim filexten As String = Path.GetExtension(txtbxFilename.Text)
        ' Only the trailing extension is cut off.
        Dim outputfilename As String = txtbxFilename.Text.Substring(0, txtbxFilename.Text.Length - filexten.Length)

        Dim filesoundin, filesubtitlein As String
        Dim soundin0, soundin1 As String
        Dim cropset, logoin As String
        Dim streammaps As String
        Dim mapchn, soundmix1 As String
        Dim soundmix2 As String = ""
        Dim xsindex, lasttrack, firstaudio, i1 As Integer
        Dim soundtrack, subtitle, subtitletrack, subtitlemaps As String
        Dim shfilter As String
        Dim framerate As String = ""
        Dim vdobitrate As String = ""
        Dim soundext As String = "mp3"
        Dim bitrateout As String = ""
        Dim aspecvdo As String = ""
        Dim volumeset As String = ""
        outputfile = txtbxFilename.Text
        streammaps = ""

        xsindex = 0
        ' Input 0 stream 0 is always mapped first, as the video of the main file.
        mapchn = " -map 0:0 "
        ' Index 0 keeps the size. Index 6 turns specvdoz "WxH" into "W:H". Index 7 halves both
        ' sides. Indexes 8 and 9 fix one side and give -1 to the other, so ffmpeg keeps the
        ' aspect. Any other item's text is used directly, e.g. "1280x720" gives " -vf
        ' scale=1280:720". Cases 7 to 9 move the codec list off index 0, as the other re-encoding
        ' handlers do.
        Select Case lsbVdoSize.SelectedIndex
            Case 0
                vdosize = ""
            Case 6
                vdosize = " -vf scale=" + specvdoz.Replace("x", ":")
            Case 7
                vdosize = " -vf scale=iw*.5:ih*.5"
                lsbVdoCodex.SelectedIndex = 1
            Case 8
                vdosize = " -vf scale=" + specvdoz + ":-1"
                lsbVdoCodex.SelectedIndex = 1
            Case 9
                vdosize = " -vf scale=-1:" + specvdoz
                lsbVdoCodex.SelectedIndex = 1
            Case Else
                vdosize = " -vf scale=" + lsbVdoSize.SelectedItem.ToString().Replace("x", ":")
        End Select

        ' Text that matches no case passes through unchanged. For mpeg1 the cmbvdoqual item X is
        ' used twice, giving "-target pal-X -f X".
        Select Case codex
            Case "ต้นฉบับ"
                codex = "-c:v copy"
            Case "h264"
                codex = "-c:v libx264 -preset medium -crf 23"
            Case "h265"
                codex = "-c:v libx265 -preset medium -crf 23 -movflags faststart"
            Case "mp4"
                codex = "-c:v mpeg4"
            Case "xvid"
                codex = "-c:v libxvid"
            Case "mpeg2"
                codex = "-c:v mpeg2video"
            Case "mpeg1"
                codex = "-c:v mpeg1video -target pal-" + cmbvdoqual.SelectedItem.ToString() + " -f " + cmbvdoqual.SelectedItem.ToString()
        End Select

        Select Case cmbAspectVdo.SelectedIndex
            Case 0
                aspecvdo = ""
            Case 1
                aspecvdo = " -aspect 1:1"
            Case 2
                aspecvdo = " -aspect 4:3"
            Case 3
                aspecvdo = " -aspect 16:9"
        End Select

        Select Case cmbframterate.SelectedIndex
            Case 0
                framerate = ""
            Case 1
                framerate = " -r 24"
            Case 2
                framerate = " -r 25"
            Case 3
                framerate = " -r 30"
            Case 4
                framerate = " -r 48"
            Case 5
                framerate = " -r 50"
            Case 6
                framerate = " -r 60"
        End Select

        Select Case cmbvdobitrate.SelectedIndex
            Case 0
                vdobitrate = ""
            Case 1
                vdobitrate = " -r 24"
            Case 2
                vdobitrate = " -r 25"
            Case 3
                vdobitrate = " -r 30"
            Case 4
                vdobitrate = " -r 48"
            Case 5
                vdobitrate = " -r 50"
            Case 6
                vdobitrate = " -r 60"
        End Select

        ' These container settings replace earlier choices. For webm the new sndout " -c:a
        ' libvorbis " matches no case below and so stays as is.
        Select Case vdotype
            Case "flv"
                sndout = " -ar 22050 "
            Case "webm"
                codex = "-c:v libvpx -qmin 0 -qmax 50 -crf 5 -b:v 1M"
                sndout = " -c:a libvorbis "
        End Select

        ' Maps the sound list text to an audio codec option and to soundext, the extension used
        ' for sound-only output. When mixing, the original label gives no codec option, so ffmpeg
        ' picks its own encoder. The channel mapping added through soundmix2 then applies to a
        ' decoded stream rather than a copy.
        Select Case sndout
            Case "ต้นฉบับ"
                If mixch = True Then
                    sndout = ""
                Else
                    sndout = " -c:a copy"
                End If
            Case "mp3"
                sndout = " -c:a mp3"
                soundext = "mp3"
            Case "aac"
                sndout = " -c:a aac"
                soundext = "aac"
            Case "ogg"
                ' ogg, m4a and wma add no codec option, which leaves ffmpeg to choose the encoder
                ' from the output extension.
                sndout = ""
                soundext = "ogg"
            Case "m4a"
                sndout = ""
                soundext = "m4a"
            Case "wma"
                sndout = ""
                soundext = "wma"
            Case "ac3"
                sndout = " -c:a ac3"
                soundext = "ac3"
            Case "wav"
                sndout = " -c:a copy"
                soundext = "wav"
            Case "mpeg"
                sndout = " -c:a mp2"
                soundext = "mp3"
            Case "flac"
                soundext = "flac"

                If lstvolume.SelectedIndex = 1 Then
                    volumeset = " -filter:a " + Chr(34) + "volume=0.5" + Chr(34) + " "
                ElseIf lstvolume.SelectedIndex = 2 Then
                    volumeset = " -filter:a " + Chr(34) + "volume=1.5" + Chr(34) + " "
                End If

                ' Bitdepth index 1 selects 32-bit samples at 176000 Hz. Any other index selects
                ' 16-bit at 44100 Hz. Example with volume index 1 and 16-bit: the result is `
                ' -filter:a "volume=0.5",aformat=s16:44100`.
                If Bitdepth.SelectedIndex = 1 Then
                    sndout = " -af aformat=s32:176000"
                Else
                    sndout = " -af aformat=s16:44100"
                End If
                ' ffmpeg keeps only the last audio filter option, so the volume goes ahead of the
                ' format in one option.
                If volumeset <> "" Then sndout = volumeset.TrimEnd() + sndout.Replace(" -af ", ",")
                ' Cleared so the volume is not added a second time at the end of the command.
                volumeset = ""
        End Select

        ' Every non-digit is stripped and the remaining digits are read as one number, so "320
        ' kb/s" gives 320 and then " -b:a 320k". The ranges map 257–329 to 320k, 193–259 to 256k,
        ' 129–194 to 192k and 128 or less to 128k. Ranges are tested top down, so 257–259 gives
        ' 320k. A value of 330 or more matches nothing and leaves bitrateout empty.
        If labvodbtrate.Text.Contains("b/s") = True Then
            Dim converttoint As Integer = Integer.Parse(Regex.Replace(labvodbtrate.Text, "[^\d]", ""))

            If converttoint < 330 And converttoint > 256 Then
                bitrateout = " -b:a 320k"
            ElseIf converttoint < 260 And converttoint > 192 Then
                bitrateout = " -b:a 256k"
            ElseIf converttoint < 195 And converttoint > 128 Then
                bitrateout = " -b:a 192k"
            ElseIf converttoint = 128 Or converttoint < 128 Then
                bitrateout = " -b:a 128k"
            End If
        Else
            bitrateout = ""
        End If

        ' Any chosen index 0–6 replaces the detected rate, and index 0 clears it. Only an empty
        ' selection (-1) keeps the value from labvodbtrate.
        Select Case cmbBitrate.SelectedIndex
            Case 0
                bitrateout = ""
            Case 1
                bitrateout = " -b:a 96k"
            Case 2
                bitrateout = " -b:a 128k"
            Case 3
                bitrateout = " -b:a 160k"
            Case 4
                bitrateout = " -b:a 192k"
            Case 5
                bitrateout = " -b:a 256k"
            Case 6
                bitrateout = " -b:a 320k"
        End Select


        filesoundin = ""
        soundin0 = " "
        soundin1 = " "
        soundtrack = " -map 0:"

        lasttrack = 0
        ' Stream numbers are offset by 1 when stream 0 is video. When labInputcodec mentions
        ' Audio, track 0 is stream 0. Example with video: checked tracks 0 and 2 give " -map 0:1
        ' -map 0:3".
        firstaudio = 1
        If labInputcodec.Text.Contains("Audio") Then
            firstaudio = 0
        End If
        ' When no tracks were loaded, folder mode maps stream 1 of each file and a single file
        ' maps no audio.
        If ipaudiocnt > 0 Then

            For Each i1 In cmblistsndtrck.CheckedIndices
                soundin0 = soundin0 + soundtrack + (i1 + firstaudio).ToString()
                ' lasttrack keeps the last checked track. In sound-only mode it selects that single
                ' track with a:, which counts audio streams only.
                lasttrack = i1
            Next

        Else
            If workmode = "foldervdo" Then
                soundin0 = "-map 0:1 "
            Else
                soundin0 = ""
            End If
        End If

        ' soundin0 starts as " ", so the codec is appended even when no track is checked. The
        ' codec is added only once, after all track maps.
        If String.IsNullOrEmpty(soundin0) = False Then soundin0 = soundin0 + sndout + " "
        ' A GIF input gets no audio maps.
        If filexten.ToUpper() = ".GIF" Then
            soundin0 = ""
        End If

        If String.IsNullOrEmpty(txtboxfileSound1.Text) = False Then
            ' xsindex counts extra inputs in the order sound file, subtitle file, logo. Each -map
            ' below uses that count as the input number.
            xsindex = 1
            filesoundin = " -i " + Chr(34) + txtboxfileSound1.Text + Chr(34) + " " 'ไฟล์เสียงใส่เข้ามา
            ' When checked, the file's audio is added beside the original tracks. Otherwise the
            ' original track maps are dropped, and only the file's stream 0 is kept as audio.
            If ckbAddaudiotck.Checked = True Then
                soundin1 = " -map " + xsindex.ToString() + ":0 "
            Else
                soundin0 = ""
                soundin1 = " -map " + xsindex.ToString() + ":0 "
            End If


            ' -shortest ends the output when the shorter of video and added sound ends.
            If radSound0.Checked = True Then
                soundin1 = soundin1 + sndout + " -shortest "
            Else
                soundin1 = soundin1 + sndout
            End If


        End If

        If mixch = True Then
            ' Channel 0 of input 0's stream 1 is mapped to both output channels, so that one
            ' channel is heard on both sides.
            soundmix2 = " -map_channel 0.1.0 -map_channel 0.1.0"
        End If

        soundmix1 = ""

        ' "No sound" overrides every audio part built above. soundmix1 carries -an into the
        ' preview arguments.
        If ckbNosound.Checked = True Then
            soundin0 = " -an "
            soundmix1 = " -an "
            soundin1 = ""
            soundmix2 = ""

        End If


        filesubtitlein = ""
        subtitletrack = " -map 0:"
        subtitle = ""

        ' The subtitle stream number is the checked index plus 1 for the video plus the number of
        ' listed audio tracks. This assumes the stream order video, audio, subtitles. Example:
        ' with two audio tracks, subtitle 0 maps as 0:3.
        If ipsubtitlecnt > 0 Then
            For Each i1 In cmblistsubtitle.CheckedIndices
                subtitlemaps = subtitlemaps + subtitletrack + (i1 + 1 + cmblistsndtrck.Items.Count).ToString()
            Next
            If String.IsNullOrEmpty(subtitlemaps) = False Then subtitlemaps = subtitlemaps + " -c:s copy "
        End If

        ' radSubtitle1 adds the subtitle file as its own stream. With a sound file present it
        ' becomes input 2, otherwise input 1. mp4 needs mov_text to hold text subtitles.
        If String.IsNullOrEmpty(txtboxSubtitle.Text) = False And radSubtitle1.Checked = True Then
            xsindex = xsindex + 1
            filesubtitlein = " -i " + Chr(34) + txtboxSubtitle.Text + Chr(34) 'ไฟล์ซับไตเติ้ล
            subtitle = " -map " + xsindex.ToString() + ":0 "
            If vdotype = "mp4" Then subtitle = subtitle + " -c:s mov_text "
        End If

        If String.IsNullOrEmpty(txtboxFileLogo.Text) = False Then
            xsindex = xsindex + 1
            streammaps = streammaps + "-map " + xsindex.ToString() + ":0 "
        End If


        shfilter = ""
        ' Path characters are escaped for the subtitles filter: each backslash becomes four
        ' backslashes and each colon becomes "\\:". Example: "C:\s.srt" becomes "C\\:\\\\s.srt".
        ' Only radSubtitle2 burns the subtitles into the picture.
        Dim subpath As String = Replace(Replace(txtboxSubtitle.Text, "\", "\\\\"), ":", "\\:")
        If String.IsNullOrEmpty(txtboxSubtitle.Text) = False And radSubtitle2.Checked = True Then
            shfilter = " -vf subtitles=" + Chr(34) + subpath + Chr(34)
        End If

        logoin = addlogo(txtboxFileLogo.Text)

        ' When the logo uses a filter graph, the subtitle filter is joined to it with a comma
        ' instead of opening a second -vf.
        If logoin.Contains("filter_complex") Then
            shfilter = shfilter.Replace(" -vf ", ",")
        End If

        ' ckbsndst puts the added sound file's map first, so it becomes the first audio stream of
        ' the output.
        If ckbsndst.Checked = True Then
            streammaps = mapchn + soundin1 + soundin0 + subtitlemaps + subtitle
        Else
            streammaps = mapchn + soundin0 + soundin1 + subtitlemaps + subtitle
        End If


        ' In folder mode the input is the batch loop variable. Outputs go to a _newfile subfolder
        ' of the source folder, or to the chosen folder, named after each source file.
        If workmode = "foldervdo" Then
            filename = " -i " + Chr(34) + "%%a" + Chr(34) + " -y -hide_banner"
            If ckbSavesame.Checked = True Then
                outputfile = Chr(34) + txtbxFilename.Text + "\_newfile\%%~na." + vdotype + Chr(34)
                outputsndfile = Chr(34) + txtbxFilename.Text + "\_newfile\%%~na." + soundext + Chr(34)
                foldertosave = 1
            Else
                outputfile = Chr(34) + txtbxFoldersave.Text + "\%%~na." + vdotype + Chr(34)
                outputsndfile = Chr(34) + txtbxFoldersave.Text + "\%%~na." + soundext + Chr(34)
            End If
        Else
            filename = " -i " + Chr(34) + txtbxFilename.Text + Chr(34) + " -y -hide_banner"
            ' For a single file, either the save dialog picks the name or the source name is
            ' reused with the new extension. Cancelling the dialog leaves both outputs empty.
            If ckbSavesame.Checked = False And workmode <> "foldervdo" Then

                SaveFileDialog1.FileName = Path.GetFileNameWithoutExtension(txtbxFilename.Text)

                If ckbSndonly.Checked = True Then
                    SaveFileDialog1.Filter = "ไฟล์ เสียง|*." + soundext
                Else
                    If vdotype = "JPG" Or vdotype = "GIF" Then
                        SaveFileDialog1.Filter = "ไฟล์ภาพ|*." + vdotype.ToLower
                    Else
                        SaveFileDialog1.Filter = "ไฟล์วิดีโอ|*." + vdotype
                    End If
                End If

                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    outputfile = Chr(34) + SaveFileDialog1.FileName + Chr(34)
                    outputsndfile = Chr(34) + SaveFileDialog1.FileName + Chr(34)
                Else
                    outputfile = ""
                    outputsndfile = ""
                End If

            Else

                outputfile = Chr(34) + outputfilename + "." + vdotype + Chr(34)
                outputsndfile = Chr(34) + outputfilename + "." + soundext + Chr(34)

                ' A name that would equal the source gets "_new", e.g. "D:\a.mp4" to mp4 gives
                ' "D:\a_new.mp4".
                If filexten.ToUpper() = "." + vdotype.ToUpper() And ckbSndonly.Checked = False Then
                    outputfile = Chr(34) + outputfilename + "_new." + vdotype + Chr(34)
                ElseIf filexten.ToUpper() = "." + soundext.ToUpper() And ckbSndonly.Checked = True Then
                    outputsndfile = Chr(34) + outputfilename + "_new." + soundext + Chr(34)
                End If

            End If
        End If

        ' Segment output puts a three-digit counter before the extension, e.g. "D:\a.mp4" becomes
        ' "D:\a%03d.mp4", written as a000.mp4, a001.mp4, and so on.
        If String.IsNullOrEmpty(secsplit) = False Then
            outputfilename = outputfile.Replace("." + vdotype + Chr(34), "")
            outputfile = outputfilename + "%03d." + vdotype + Chr(34)
        End If

        ' When rotating with burned-in subtitles and codec index 0, the codec option is dropped,
        ' so ffmpeg chooses its default encoder for the container.
        If String.IsNullOrEmpty(vdorotate) = False AndAlso (radSubtitle2.Checked = True And lsbVdoCodex.SelectedIndex = 0) Then
            codex = ""
        End If

        ' labcroptime is used only when it holds a -ss start time.
        cropset = labcroptime.Text
        If cropset.Contains("-ss") = False Then
            cropset = ""
        End If

        If Listselfilter.Items.Count > 0 And lstvolume.SelectedIndex > 0 Then lstSound.SelectedIndex = 1
        Dim listinput As String = ""
        Dim overlaypr As String = ""
        Dim shloverlay As String = ""
        Dim playpara As String = ""
        Dim sdpara As String = ""
        Dim overlayquote As String = ""

        ' With a logo, the preview input is an lavfi graph: the main file is padded and the logo
        ' is overlaid. fescape makes both paths usable inside that graph, and overlayquote later
        ' closes its quote.
        If String.IsNullOrEmpty(logoin) = False Then

            overlaypr = Mid(logoin, logoin.IndexOf("overlay"))
            listinput = " -f lavfi " + Chr(34) + "movie=" + fescape(txtbxFilename.Text) + ",pad=[padded];movie=" + fescape(txtboxFileLogo.Text) + "[2];[padded][2]" + overlaypr
            If String.IsNullOrEmpty(shfilter) = False Then shloverlay = shfilter.Replace(" -vf ", ",")
            overlayquote = Chr(34)

        Else
            listinput = " -i " + Chr(34) + txtbxFilename.Text + Chr(34)
            shloverlay = shfilter
        End If

        ' filteradded runs before shfilsel is read below.
        filteradded()
        playpara = listinput + shloverlay + overlayquote
        ' If the preview has neither -vf nor the lavfi graph, the selected filters open their own
        ' -vf and their first character is dropped. This changes the shfilsel field, which the
        ' encode command below also uses.
        If playpara.Contains("-vf") = False And playpara.Contains("padded") = False Then
            If Listselfilter.Items.Count > 0 Then shfilsel = " -vf " + shfilsel.Substring(1)
        End If

        ' The preview opens in an 800x600 window, and the seek keys move 10 seconds at a time.
        sdpara = " -x 800 -y 600"
        TextBox2.Text = sdpara + listinput + RTrim(shloverlay) + shfilsel + overlayquote + soundmix1 + " -seek_interval 10 -window_title กดปุ่มเลื่อนซ้ายหรือขวาเพื่อเลื่อนวีดีโอ"


        ' Sound-only output drops video. a:lasttrack counts audio streams only, so with tracks 0
        ' and 2 checked it selects the third audio stream. Only that one track is written.
        If ckbSndonly.Checked = True Then
            codex = ""
            streammaps = ""
            paratxt = filename + " -vn -map a:" + lasttrack.ToString() + " " + sndout + cropset + bitrateout + seccut + soundmix2 + volumeset + " " + outputsndfile
            If workmode = "singlevdo" Then LinkLabel2.Text = Replace(outputsndfile, Chr(34), "")
        Else
            ' The quote opened after overlay= is closed by overlayquote, so the following filters
            ' stay inside one quoted argument.
            If logoin.Contains("overlay") = True Then logoin = logoin.Replace("overlay=", "overlay=" + Chr(34))
            ' If another fragment has already opened -vf or filter_complex, the scale filter is
            ' joined to it with a comma.
            If (logoin.Contains("filter_complex") Or logoin.Contains("-vf") Or shfilter.Contains("-vf") Or shfilsel.Contains("-vf")) AndAlso lsbVdoSize.SelectedIndex > 0 Then vdosize = vdosize.Replace(" -vf ", ",")
            ' The fragment order is: inputs, filters, maps, timing, rotation, codec options, then
            ' output. ffmpeg reads input options before each -i, so the -i parts must stay first.
            paratxt = filename + filesoundin + filesubtitlein + logoin + shfilter + shfilsel + overlayquote + vdosize + streammaps + secsplit + seccut + cropset + vdorotate + " " + codex + aspecvdo + bitrateout + soundmix2 + volumeset + " " + outputfile
            If workmode = "singlevdo" Then LinkLabel2.Text = Replace(outputfile, Chr(34), "")

        End If

        ' When gifdialog_value starts with "0", togif's command and the output are written to
        ' temp.bat in the system's default ANSI encoding. Otherwise they become the returned
        ' arguments after the input.
        If vdotype = "GIF" Then
            LinkLabel2.Text = outputfilename + ".gif"
            If gifdialog_value.StartsWith("0") = True Then
                paratxt = togif() + " " + outputfile
                My.Computer.FileSystem.WriteAllText("temp.bat", paratxt.Replace("  ", " "), False, System.Text.Encoding.Default)
            Else
                paratxt = filename + togif() + outputfile
            End If
        End If

        ' The ".JPG" ending is removed without regard to case and replaced by a counter, e.g.
        ' "D:\a.jpg" gives "D:\a%d.jpg". ffmpeg then writes a1.jpg, a2.jpg, and so on. Only the
        ' input and output are kept.
        If vdotype = "JPG" Then
            outputfilename = Replace(outputfile, ".JPG" + Chr(34), "", 1, -1, CompareMethod.Text)
            outputfile = outputfilename + "%d.jpg" + Chr(34)
            paratxt = filename + " " + outputfile
        End If

        ' A fragment that starts with a comma is pulled against the filter before it, so the
        ' filter chain stays a single argument.
        paratxt = paratxt.Replace(" ,", ",")

        Return paratxt.Replace("  ", " ")

    End Function

    ''' <summary>
    ''' Prepares a path for use inside an lavfi movie= source. Backslashes become slashes and each
    ''' colon is escaped, e.g. "C:\v\a.mp4" gives "C\\:/v/a.mp4".
    ''' </summary>
    Function fescape(filein As String) As String

        filein = filein.Replace("\", "/")
        filein = filein.Replace(":", "\\:")

        Return filein

    End Function

    ''' <summary>
    ''' Switches to folder mode. Single-file inputs are cleared, because Checkpara builds per-file
    ''' batch placeholders instead.
    ''' </summary>
    Private Sub convertfolder_Click(sender As Object, e As EventArgs) Handles convertfolder.Click

        FolderBrowserDialog1.ShowNewFolderButton = False
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then

            txtbxFilename.Text = FolderBrowserDialog1.SelectedPath
            workmode = "foldervdo"
            TextBox1.Clear()
            txtboxfileSound1.Clear()
            txtboxSubtitle.Clear()
            txtboxFileLogo.Clear()
            RichTextBox1.Clear()

            Checkvdofile(workmode)

            ' No file's tracks are chosen, so Checkpara maps the first audio stream of each file.
            ipaudiocnt = 0
            cmblistsndtrck.Items.Clear()
            cmblistsubtitle.Items.Clear()
            LinkLabel2.Visible = False

        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("https://www.videotools.example/videoconverter.html")
    End Sub

    ''' <summary>
    ''' In folder mode the link text is a folder and opens in Explorer. Otherwise the output file
    ''' opens with its default program, and if it is missing the link is hidden.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        If workmode = "foldervdo" Then
            System.Diagnostics.Process.Start("Explorer", LinkLabel2.Text)
        ElseIf My.Computer.FileSystem.FileExists(LinkLabel2.Text) Then
            System.Diagnostics.Process.Start(LinkLabel2.Text)
        Else
            LinkLabel2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets the shared vdotype read by Checkpara. dat and mpg select codec index 6 and sound index
    ''' 8, and show cmbvdoqual, whose item Checkpara's mpeg1 case reads. Audio-only types pick their
    ''' sound index and check ckbSndonly, which raises ckbSndonly_CheckedChanged.
    ''' </summary>
    Private Sub lsbVdoType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsbVdoType.SelectedIndexChanged
        vdotype = lsbVdoType.SelectedItem.ToString

        If vdotype = "dat" Or vdotype = "mpg" Then

            lsbVdoCodex.SelectedIndex = 6
            lstSound.SelectedIndex = 8
            cmbvdoqual.Visible = True
            labdatqua.Visible = True
        Else
            lsbVdoCodex.SelectedIndex = 0
            lstSound.SelectedIndex = 0
            cmbvdoqual.Visible = False
            labdatqua.Visible = False
        End If

        If vdotype = "mp3" Then
            lstSound.SelectedIndex = 1
            ckbSndonly.Checked = True
        ElseIf vdotype = "m4a" Then
            lstSound.SelectedIndex = 2
            ckbSndonly.Checked = True
        ElseIf vdotype = "ac3" Then
            lstSound.SelectedIndex = 3
            ckbSndonly.Checked = True
        ElseIf vdotype = "aac" Then
            lstSound.SelectedIndex = 4
            ckbSndonly.Checked = True
        ElseIf vdotype = "ogg" Then
            lstSound.SelectedIndex = 5
            ckbSndonly.Checked = True
        ElseIf vdotype = "wav" Then
            lstSound.SelectedIndex = 6
            ckbSndonly.Checked = True
        ElseIf vdotype = "wma" Then
            lstSound.SelectedIndex = 7
            ckbSndonly.Checked = True
        ElseIf vdotype = "flac" Then
            lstSound.SelectedIndex = 9
            ckbSndonly.Checked = True
        Else
            ckbSndonly.Checked = False
        End If

        ' GIF leaves the controls as they are. Every other type shows the video options and hides
        ' the frame rate and bitrate lists.
        If vdotype = "GIF" Then
        Else
            btnpview.Visible = True
            GroupBox1.Visible = True
            GroupBox2.Visible = True
            lsbVdoCodex.Visible = True
            lsbVdoSize.Visible = True
            cmbAspectVdo.Visible = True
            cmbframterate.Visible = False
            cmbvdobitrate.Visible = False
            Label2.Visible = True
            Label3.Visible = True
            Label6.Visible = False
            Label9.Visible = True
            labbitrate.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Setting Checked to True while it is already checked raises no new CheckedChanged, so the
    ''' handler does not loop. Unchecking resets the sound list to index 0. "No sound" is cleared in
    ''' both cases.
    ''' </summary>
    Private Sub ckbSndonly_CheckedChanged(sender As Object, e As EventArgs) Handles ckbSndonly.CheckedChanged
        vdotype = lsbVdoType.SelectedItem.ToString

        If ckbSndonly.Checked = True Then

            If vdotype = "mp3" Then
                lstSound.SelectedIndex = 1
                ckbSndonly.Checked = True
            ElseIf vdotype = "m4a" Then
                lstSound.SelectedIndex = 2
                ckbSndonly.Checked = True
            ElseIf vdotype = "ac3" Then
                lstSound.SelectedIndex = 3
                ckbSndonly.Checked = True
            ElseIf vdotype = "aac" Then
                lstSound.SelectedIndex = 4
                ckbSndonly.Checked = True
            ElseIf vdotype = "ogg" Then
                lstSound.SelectedIndex = 5
                ckbSndonly.Checked = True
            ElseIf vdotype = "wav" Then
                lstSound.SelectedIndex = 6
                ckbSndonly.Checked = True
            ElseIf vdotype = "wma" Then
                lstSound.SelectedIndex = 7
                ckbSndonly.Checked = True
            ElseIf vdotype = "flac" Then
                lstSound.SelectedIndex = 9
                ckbSndonly.Checked = True
            End If
        Else
            lstSound.SelectedIndex = 0
            lsbVdoType.Visible = True
        End If
        ckbNosound.Checked = False
    End Sub

    ''' <summary>
    ''' The subtitle file is opened only to confirm it can be read, then closed. Burned-in subtitles
    ''' (radSubtitle2) need re-encoding, so codec index 0 is moved to 1.
    ''' </summary>
    Private Sub btnSubtitle_Click(sender As Object, e As EventArgs) Handles btnSubtitle.Click
        If String.IsNullOrEmpty(txtbxFilename.Text) = True Then
            MsgBox("ใส่วิดีโอก่อน")
            Exit Sub
        End If

        Dim myStream As Stream = Nothing
        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.Filter = "ไฟล์ซับ(*.srt;*.ass;*.ssa)|*.srt;*.ass;*.ssa|All files (*.*)|*.*"

        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            txtboxSubtitle.Clear()


            Try
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot (Nothing)) Then
                    txtboxSubtitle.Text = openFileDialog1.FileName
                    labrmsub.Visible = True
                    If radSubtitle2.Checked And lsbVdoCodex.SelectedIndex = 0 Then

                        lsbVdoCodex.SelectedIndex = 1

                    End If
                End If
            Catch Ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
            Finally
                ' Check this again, since we need to make sure we didn't throw an exception on open.
                If (myStream IsNot (Nothing)) Then
                    myStream.Close()
                End If
            End Try

        End If

    End Sub

    ''' <summary>
    ''' The sound file is opened only to confirm it can be read. Its path is what Checkpara later
    ''' adds as an extra input.
    ''' </summary>
    Private Sub btnLoadSound1_Click(sender As Object, e As EventArgs) Handles btnLoadSound1.Click
        Dim myStream As Stream = Nothing
        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.Filter = "ไฟล์เสียง(*.aac;*.ac3;*.mp3;*.wav;*.m4a)|*.aac;*.ac3;*.mp3;*.wav;*.m4a|All files (*.*)|*.*"

        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            txtboxfileSound1.Clear()
            Try
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot (Nothing)) Then
                    txtboxfileSound1.Text = openFileDialog1.FileName
                    labrmsnd.Visible = True
                End If
            Catch Ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
            Finally
                ' Check this again, since we need to make sure we didn't throw an exception on open.
                If (myStream IsNot (Nothing)) Then
                    myStream.Close()
                End If
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Keeps the codec off index 0 while a resize is chosen. Setting index 1 raises this handler
    ''' once more, where the test fails and it stops.
    ''' </summary>
    Private Sub lsbVdoCodex_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsbVdoCodex.SelectedIndexChanged
        If lsbVdoSize.SelectedIndex > 0 And lsbVdoCodex.SelectedIndex = 0 Then lsbVdoCodex.SelectedIndex = 1
    End Sub

    Private Sub Buttonopenvdo_Click(sender As Object, e As EventArgs) Handles Buttonopenvdo.Click
        ' txtbxFilename_TextChanged loads the chosen file.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then txtbxFilename.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub btnLoadlogo_Click(sender As Object, e As EventArgs) Handles btnLoadlogo.Click
        Dim openFileDialog1 As New OpenFileDialog()
        openFileDialog1.Filter = "ไฟล์ภาพ(*.png;*.jpg;*.bmp;*.gif)|*.png;*.jpg;*.bmp;*.gif|All files (*.*)|*.*"
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            txtboxFileLogo.Text = openFileDialog1.FileName
            labrmlogo.Visible = True
            ' The logo overlay needs re-encoding, so codec index 0 is moved to 1.
            If lsbVdoCodex.SelectedIndex = 0 Then lsbVdoCodex.SelectedIndex = 1
        End If
    End Sub

    Private Sub btnpview_Click(sender As Object, e As EventArgs) Handles btnpview.Click
        If ffmplayexis = "none" Then
            MsgBox("ไม่พบไฟล์ ffplay.exe กรุณาตั้งค่าก่อน หรือ download มาใส่ที่เดียวกันกับโปรแกรม")
        Else
            ' Checkpara fills TextBox2 with the preview's arguments.
            Checkpara(txtbxFilename.Text, lsbVdoCodex.SelectedItem.ToString(), lsbVdoSize.SelectedItem.ToString(), lstSound.SelectedItem.ToString(), CheckBox1.Checked)
            playffplay(TextBox2.Text)
        End If
    End Sub

    Private Sub cmblistsndtrck_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmblistsndtrck.SelectedIndexChanged
        ' Plays only the selected audio track, without picture, so the user hears which one it is.
        If ffmplayexis = "none" Or cmblistsndtrck.SelectedIndex < 0 Then Exit Sub
        ' -ast a:N counts audio streams only, so the list index is used without the video offset
        ' Checkpara adds.
        playffplay("-nodisp -autoexit -ast a:" & cmblistsndtrck.SelectedIndex & " -i " & Chr(34) & txtbxFilename.Text & Chr(34))
    End Sub

    ''' <summary>
    ''' Starts ffplay with these arguments in place of anything it still plays, and shows หยุดเล่น
    ''' until it ends.
    ''' </summary>
    Private Sub playffplay(playpara As String)
        ' Stops a preview that is still running before the new one starts.
        If labPlaytrack.Visible Then labPlaytrack_Click(labPlaytrack, Nothing)
        ffplay.StartInfo.FileName = labFFplayLoc.Text
        ffplay.StartInfo.Arguments = playpara
        ffplay.StartInfo.UseShellExecute = False
        ffplay.Start()
        labPlaytrack.Visible = True
        Timer1.Start()
    End Sub

    Private Sub labPlaytrack_Click(sender As Object, e As EventArgs) Handles labPlaytrack.Click
        ' Shown only after ffplay has started.
        If Not ffplay.HasExited Then ffplay.Kill()
        labPlaytrack.Visible = False
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Timer1 polls the process and hides the stop label once ffplay exits by itself.
        If ffplay.HasExited Then
            labPlaytrack.Visible = False
            Timer1.Stop()
        End If
    End Sub

End Class
