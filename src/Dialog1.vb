''' <summary>
''' Lets the user point the program at ffmpeg.exe and ffplay.exe and pick an output format, saved in
''' config.ini as three lines: the ffmpeg path, the ffplay path and the format. On load, copies in
''' the working folder are taken first. Paths from config.ini then replace them when they name an
''' existing file with the right name, and the saved format selects a list entry. OK writes the
''' file, pushes the paths and the "exist"/"none" flags into Form1's shared fields, then calls
''' Form1.readcon and, if a file name is entered, Form1.inputinfo. The browse buttons only fill the
''' labels that OK reads.
''' </summary>
Public Class Dialog1
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Index 0 and no selection (-1) both keep the bare "mp4"; any other index stores e.g.
        ' "file=mkv", and Dialog1_Load strips "file=" so both forms read back the same way.
        Dim vidtype As String = "mp4"
        If (lsbVdoType.SelectedIndex > 0) Then
            vidtype = "file=" + lsbVdoType.SelectedItem.ToString()

        End If
        ' config.ini is written only inside this branch, so an invalid ffmpeg path leaves the old
        ' file untouched even when the ffplay path is valid.
        If My.Computer.FileSystem.FileExists(Label1.Text) Then
            Form1.labFmpgDir.Text = Label1.Text
            Form1.ffmpegexis = "exist"
            Form1.labFfmLocat.Visible = False

            Me.DialogResult = System.Windows.Forms.DialogResult.OK

            ' Overwrites config.ini in the working folder (append False) using the same line order
            ' that Dialog1_Load parses.
            My.Computer.FileSystem.WriteAllText("config.ini", Label1.Text + vbNewLine + Label2.Text + vbNewLine + vidtype, False, System.Text.Encoding.Default)
            Form1.labFmpgDir.Text = Label1.Text
        Else
            Form1.ffmpegexis = "none"

        End If
        If My.Computer.FileSystem.FileExists(Label2.Text) Then
            Form1.labFFplayLoc.Text = Label2.Text
            Form1.ffmplayexis = "exist"
            Form1.labFfmLocat.Visible = False
        Else
            Form1.ffmplayexis = "none"
        End If
        ' Runs after the flags and config file are updated, so Form1 works from this dialog's
        ' choices.
        Form1.readcon()
        If Not String.IsNullOrEmpty(Form1.txtbxFilename.Text) Then
            Form1.inputinfo()
        End If


        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

    Private Sub btnFFmlocat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFFmlocat.Click
        OpenFileDialog1.FileName = "ffmpeg.exe"
        OpenFileDialog1.Filter = "ffmpeg.exe|ffmpeg.exe"
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim sr As System.IO.StreamReader
            ' Opening and closing a reader makes an unreadable file throw here, before Label1
            ' takes the path.
            sr = New System.IO.StreamReader(OpenFileDialog1.FileName)
            sr.Close()

            Label1.Text = OpenFileDialog1.FileName

        End If
    End Sub

    Private Sub btnFFPlocat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFFPlocat.Click
        OpenFileDialog1.FileName = "ffplay.exe"
        OpenFileDialog1.Filter = "ffplay.exe|ffplay.exe"
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim sr As System.IO.StreamReader
            sr = New System.IO.StreamReader(OpenFileDialog1.FileName)

            sr.Close()
            Label2.Text = OpenFileDialog1.FileName
        End If

    End Sub

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim configlines As String()
        Dim savedtype As String = ""
        ' The relative check resolves against the current working folder, which is also prefixed
        ' to build the full path shown in the labels.
        If My.Computer.FileSystem.FileExists("ffmpeg.exe") Then
            Form1.labFmpgDir.Text = My.Computer.FileSystem.CurrentDirectory + "\ffmpeg.exe"
            Label1.Text = My.Computer.FileSystem.CurrentDirectory + "\ffmpeg.exe"
            Form1.ffmpegexis = "exist"

        End If
        If My.Computer.FileSystem.FileExists("ffplay.exe") Then
            Form1.labFFplayLoc.Text = My.Computer.FileSystem.CurrentDirectory + "\ffplay.exe"
            Label2.Text = My.Computer.FileSystem.CurrentDirectory + "\ffplay.exe"
            Form1.ffmplayexis = "exist"
        End If
        If My.Computer.FileSystem.FileExists("config.ini") Then
            configlines = System.IO.File.ReadAllLines("config.ini", System.Text.Encoding.Default)
            ' A file with only the two path lines still loads them; the format line is optional
            ' and savedtype stays empty without it.
            If configlines.Length > 2 Then

                savedtype = Replace(configlines(2), "file=", "")
            End If
            If configlines.Length > 1 Then
                ' The name must be exactly ffmpeg.exe and the file must still exist; otherwise
                ' Form1's location notice is shown and Label1 keeps any working-folder path set
                ' above.
                If System.IO.Path.GetFileName(configlines(0)) = "ffmpeg.exe" And My.Computer.FileSystem.FileExists(configlines(0)) Then
                    Form1.ffmpegexis = "exist"

                    Label1.Text = configlines(0)
                Else
                    Form1.labFfmLocat.Visible = True

                End If
                If System.IO.Path.GetFileName(configlines(1)) = "ffplay.exe" And My.Computer.FileSystem.FileExists(configlines(1)) Then
                    Label2.Text = configlines(1)
                    Form1.ffmplayexis = "exist"
                Else
                    ' Replaces any working-folder ffplay path set above with a fixed placeholder
                    ' text.
                    Label2.Text = "ยังไม่ได้กำหนด"
                End If

            End If
            ' Indices follow the list's item order; matching is case-sensitive, so "jpg" falls to
            ' index 0, like an empty or unknown value.
            If savedtype = "mp4" Then
                lsbVdoType.SelectedIndex = 0
            ElseIf savedtype = "mkv" Then
                lsbVdoType.SelectedIndex = 1
            ElseIf savedtype = "avi" Then
                lsbVdoType.SelectedIndex = 2
            ElseIf savedtype = "mov" Then
                lsbVdoType.SelectedIndex = 3
            ElseIf savedtype = "wmv" Then
                lsbVdoType.SelectedIndex = 4
            ElseIf savedtype = "webm" Then
                lsbVdoType.SelectedIndex = 5
            ElseIf savedtype = "mp3" Then
                lsbVdoType.SelectedIndex = 6
            ElseIf savedtype = "m4a" Then
                lsbVdoType.SelectedIndex = 7
            ElseIf savedtype = "ac3" Then
                lsbVdoType.SelectedIndex = 8
            ElseIf savedtype = "aac" Then
                lsbVdoType.SelectedIndex = 9
            ElseIf savedtype = "ogg" Then
                lsbVdoType.SelectedIndex = 10
            ElseIf savedtype = "wav" Then
                lsbVdoType.SelectedIndex = 11
            ElseIf savedtype = "JPG" Then
                lsbVdoType.SelectedIndex = 12
            ElseIf savedtype = "GIF" Then
                lsbVdoType.SelectedIndex = 13
            ElseIf savedtype = "dat" Then
                lsbVdoType.SelectedIndex = 14
            ElseIf savedtype = "mpg" Then
                lsbVdoType.SelectedIndex = 15
            ElseIf savedtype = "3gp" Then
                lsbVdoType.SelectedIndex = 16
            ElseIf savedtype = "flv" Then
                lsbVdoType.SelectedIndex = 17
            ElseIf savedtype = "flac" Then
                lsbVdoType.SelectedIndex = 18
            Else
                lsbVdoType.SelectedIndex = 0
            End If

        End If
    End Sub


End Class
