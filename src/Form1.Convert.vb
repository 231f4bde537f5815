' Turns the form's choices into ffmpeg runs and reports their progress. Form1_Load sets the
' default selections, with the sound entry following the output type that readcon left.
' Button1_Click builds the arguments through Checkpara: in folder mode it writes temp.bat with a
' batch for-loop, and in single mode it first checks the file's extension with Checkvdofile. Bgw1
' then runs the process off the UI thread, turning ffmpeg's "time=" lines into percentages, and
' btnCancel can stop it. State is shared through form fields such as workmode, foldertosave,
' outputfile, totalsec and vdotype, and addlogo supplies the logo-overlay fragment of the
' arguments.
Imports System.IO
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

 
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        AddHandler Application.ApplicationExit, AddressOf OnApplicationExit

        ' The check below runs after readcon(), so it sees whatever output type is selected at
        ' that point. Types 6 to 12 pick sound entries 1 to 7, and type 16 picks entry 9; all of
        ' these also turn on sound-only. Index 0 ("mp4") is selected first, so a format in
        ' config.ini still wins.
        lsbVdoType.SelectedIndex = 0
        readcon()
        If lsbVdoType.SelectedIndex = 6 Then
            lstSound.SelectedIndex = 1
            ckbSndonly.Checked = True
        ElseIf lsbVdoType.SelectedIndex = 7 Then
            lstSound.SelectedIndex = 2
            ckbSndonly.Checked = True
        ElseIf lsbVdoType.SelectedIndex = 8 Then
            lstSound.SelectedIndex = 3
            ckbSndonly.Checked = True
        ElseIf lsbVdoType.SelectedIndex = 9 Then
            lstSound.SelectedIndex = 4
            ckbSndonly.Checked = True
        ElseIf lsbVdoType.SelectedIndex = 10 Then
            lstSound.SelectedIndex = 5
            ckbSndonly.Checked = True
        ElseIf lsbVdoType.SelectedIndex = 11 Then
            lstSound.SelectedIndex = 6
            ckbSndonly.Checked = True
        ElseIf lsbVdoType.SelectedIndex = 12 Then
            lstSound.SelectedIndex = 7
            ckbSndonly.Checked = True
        ElseIf lsbVdoType.SelectedIndex = 16 Then
            lstSound.SelectedIndex = 9
            ckbSndonly.Checked = True
        Else
            lstSound.SelectedIndex = 0
        End If

        ' These run after readcon(), so any value readcon put into these selectors is replaced by
        ' the first entry.
        lsbVdoCodex.SelectedIndex = 0
        lsbVdoSize.SelectedIndex = 0
        lstvolume.SelectedIndex = 0
        cmbBitrate.SelectedIndex = 0
        cmbLogoPos.SelectedIndex = 0
        cmbframterate.SelectedIndex = 0
        cmbvdobitrate.SelectedIndex = 0
        cmbAspectVdo.SelectedIndex = 0
        cmbvdoqual.SelectedIndex = 0
        radSubtitle2.Checked = True
       
        radSound0.Checked = True
        ckbSavesame.Checked = True
        ' Idle state: Bgw1_ProgressChanged reverses these two and Bgw1_RunWorkerCompleted restores
        ' them.
        btnCancel.Visible = False
        Button1.Enabled = True
        cmblogosec.SelectedIndex = 0
        Bitdepth.SelectedIndex = 0
        cmblistsndtrck.Visible = False
       

    End Sub
    Public Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim tmpcodex As String
        ' SelectedItem.ToString fails when a list has no selection, so these lists need a selected
        ' item before a click; Form1_Load gives each of them index 0.
        tmpcodex = lsbVdoCodex.SelectedItem.ToString()
        Dim tmpvdosize As String
        tmpvdosize = lsbVdoSize.SelectedItem.ToString()
        Dim tmpsndtype As String
        tmpsndtype = lstSound.SelectedItem.ToString()
        ' Or evaluates both sides. An empty path or no chosen output type stops here, before
        ' temp.bat is written or any worker starts.
        If String.IsNullOrEmpty(txtbxFilename.Text) Or lsbVdoType.SelectedIndex < 0 Then 'ถ้ายังไม่ได้ใส่ File หรือยังไม่เลือกนามสกุลไฟล์สุดท้าย
            MsgBox("ยังไม่ได้โหลดไฟล์ หรือยังไม่ได้เลือกที่จะ บันทึกเป็นไฟล์")
        Else
            If workmode = "foldervdo" Then
                If ckbSavesame.Checked = True Then
                    ' Inside a batch file the loop variable must be written %%a, because cmd reads
                    ' a single % as the start of a variable to expand. For the folder C:\v this
                    ' writes mkdir "C:\v\_newfile" and then opens the for-loop.
                    cmdbat = "mkdir """ & txtbxFilename.Text & "\_newfile" & """" & vbCrLf & "for %%a in ("
                    LinkLabel2.Text = txtbxFilename.Text & "\_newfile"
                Else
                    FolderBrowserDialog1.Description = "เลือกโฟลเดอร์ที่จะบันทึก"
                    FolderBrowserDialog1.ShowNewFolderButton = True
                    If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        txtbxFoldersave.Text = FolderBrowserDialog1.SelectedPath
                        ' No mkdir in this branch, because the target folder comes from the
                        ' dialog, which can also create it.
                        cmdbat = "for %%a in ("
                        LinkLabel2.Text = txtbxFoldersave.Text
                        foldertosave = 1
                    Else
                        ' A cancelled dialog leaves foldertosave at 0, and Button1_Click then
                        ' never starts the worker.
                        foldertosave = 0
                    End If
                End If

                ' The finished batch line reads for %%a in ("C:\v\*.*") do "<ffmpeg path>"
                ' <arguments>, so the command runs once for each file in the folder.
                cmdbat2 = """" & txtbxFilename.Text & "\*.*" & """) do "
                TextBox1.Text = Checkpara(txtbxFilename.Text, tmpcodex, tmpvdosize, tmpsndtype, CheckBox1.Checked)
                ' temp.bat is a relative path, so it lands in the current working directory and is
                ' overwritten each time; Bgw1_DoWork's "cmd.exe /c temp.bat" resolves it against
                ' the same directory.
                My.Computer.FileSystem.WriteAllText("temp.bat", cmdbat & cmdbat2 & """" & labFmpgDir.Text & """" & TextBox1.Text, False, System.Text.Encoding.Default)
            ElseIf workmode = "singlevdo" Then
                ' In single mode TextBox1 holds the full argument string that Bgw1_DoWork passes
                ' directly to ffmpeg.
                TextBox1.Text = Checkpara(txtbxFilename.Text, tmpcodex, tmpvdosize, tmpsndtype, CheckBox1.Checked)
            End If

            ' This check comes after temp.bat is written, so the batch file can exist even when
            ' the run stops here.
            If ffmpegexis = "none" Then
                MsgBox("ไม่พบไฟล์ ffmpeg.exe กรุณาตั้งค่าก่อน หรือ download มาใส่ที่เดียวกันกับโปรแกรม")
            ElseIf workmode = "foldervdo" Then
                Dim tmpok As DialogResult 'เปรียบเทียบ

                tmpok = MessageBox.Show("โปรแกรมจะทำงานตามค่าต่างๆที่เลือกไว้ กับไฟล์ทั้งหมดในโฟลเดอร์ที่โหลดใส่", "กรุณายืนยันก่อน", MessageBoxButtons.YesNo)
                If tmpok = Windows.Forms.DialogResult.Yes Then
                    ' The worker starts only when foldertosave is 1. Cancelling the folder dialog
                    ' sets it to 0; for the save-beside-source branch Checkpara sets it to 1.
                    If foldertosave = 1 Then
                        Bgw1.RunWorkerAsync()
                    End If
                End If
            ElseIf workmode = "multivdo" Then

            ElseIf workmode = "singlevdo" Then
                ' Checkvdofile returns "novdo" for any extension outside its list, and the run
                ' stops here.
                If Checkvdofile(txtbxFilename.Text) = "novdo" Then
                    MessageBox.Show("ไฟล์ที่เปิดไม่รองรับ")
                Else
                    ' The worker starts only if outputfile or outputsndfile is non-empty; progkill
                    ' is called just before each single-file start.
                    If Not String.IsNullOrEmpty(outputfile) Or Not String.IsNullOrEmpty(outputsndfile) Then
                        progkill()
                        Bgw1.RunWorkerAsync()
                    End If


                End If

            End If
        End If


    End Sub
    ''' <summary>
    ''' Runs what Button1_Click prepared: ffmpeg with TextBox1's arguments, or temp.bat through the
    ''' command interpreter for a folder and the fine GIF. Each "time=" ffmpeg prints is reported
    ''' as a share of totalsec; the exit code is the result.
    ''' </summary>
    Private Sub Bgw1_DoWork(sender As Object, e As DoWorkEventArgs) Handles Bgw1.DoWork
        Dim progline As String
        ' The batch route also serves a GIF whose gifdialog_value starts with "0"; cmd then runs
        ' whatever temp.bat currently holds.
        If workmode = "foldervdo" Or (vdotype = "GIF" AndAlso gifdialog_value.StartsWith("0")) Then
            ffmpg.StartInfo.FileName = "cmd.exe"
            ffmpg.StartInfo.Arguments = "/c temp.bat"
        Else
            ffmpg.StartInfo.FileName = labFmpgDir.Text
            ffmpg.StartInfo.Arguments = TextBox1.Text
        End If
        ' Redirecting a stream requires UseShellExecute to be False; CreateNoWindow keeps the
        ' console hidden.
        ffmpg.StartInfo.UseShellExecute = False
        ffmpg.StartInfo.CreateNoWindow = True
        ffmpg.StartInfo.RedirectStandardError = True
        ffmpg.Start()
        ' Reporting 0 right away makes ProgressChanged show Cancel and disable Button1 before the
        ' first "time=" line. ReportProgress throws unless the worker's WorkerReportsProgress is
        ' True.
        Bgw1.ReportProgress(0)
        ' ReadLine also treats a lone carriage return as a line end, so each progress update
        ' ffmpeg rewrites arrives as its own line. It returns Nothing once the stream closes,
        ' which ends the loop.
        progline = ffmpg.StandardError.ReadLine()
        Do Until progline Is Nothing
            If progline.Contains("time=") And totalsec > 0 Then
                ' "time=00:01:30.50" splits into 00, 01 and 30.50, giving 90.5 s; with totalsec
                ' 181 that is Int(50) = 50%. A line with no match yields one piece and is skipped,
                ' Min caps the value at 100, and the totalsec > 0 test prevents a division by
                ' zero.
                Dim hms() As String = Split(Regex.Match(progline, "time=([\d:.]+)").Groups(1).Value, ":")
                If hms.Length = 3 Then Bgw1.ReportProgress(Math.Min(100, Int((Val(hms(0)) * 3600 + Val(hms(1)) * 60 + Val(hms(2))) * 100 / totalsec)))
            End If
            progline = ffmpg.StandardError.ReadLine()
        Loop
        ' Waiting after the stream ends makes ExitCode available.
        ffmpg.WaitForExit()
        ' Setting Cancel makes the completed handler see Cancelled. In that case reading e.Result
        ' there throws, which is why that handler tests Cancelled before Result.
        e.Cancel = Bgw1.CancellationPending
        e.Result = ffmpg.ExitCode
    End Sub

    Private Sub Bgw1_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles Bgw1.ProgressChanged
        ' Runs on the UI thread, so the controls can be touched directly; each report disables
        ' Button1 again.
        Labelprog1.Text = "ผลการทำงาน " & e.ProgressPercentage & "%"
        Labelprog1.Visible = True
        btnCancel.Visible = True
        Button1.Enabled = False
    End Sub

    Private Sub Bgw1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles Bgw1.RunWorkerCompleted
        Button1.Enabled = True
        btnCancel.Visible = False
        ' Labelprog1 lies over Button1, so it is hidden; a GIF's type is set back to the chosen one.
        Labelprog1.Visible = False
        ' Runs for every outcome, including error and cancel, because it comes before the result
        ' checks.
        vdotype = lsbVdoType.SelectedItem.ToString
        If e.Error IsNot Nothing Then
            MsgBox("ทำงานไม่สำเร็จ: " & e.Error.Message)
        ElseIf e.Cancelled Then
            ' Nothing more to tell.
        ElseIf e.Result <> 0 Then
            MsgBox("ทำงานไม่สำเร็จ (ffmpeg: " & e.Result & ")")
        Else
            ' LinkLabel2 shows the output folder set in Button1_Click, and only after exit code 0.
            LinkLabel2.Visible = True
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' CancelAsync only raises CancellationPending; DoWork reads it after the process exits and
        ' never polls it inside the read loop.
        Bgw1.CancelAsync()
        progkill()
    End Sub

    Public Function Checkvdofile(filevdo As String) As String
        ' Each check clears these per-file settings first.
        vdorotate = ""
        secsplit = ""
        seccut = ""
        labPlaytrack.Visible = False
        btnCancel.Visible = False
        Button1.Enabled = True
        laboutImgSnd.Visible = False
        lsbVdoType.Visible = True
        ' In these modes the function reaches its end without a Return, so it returns Nothing,
        ' never "novdo".
        If workmode = "foldervdo" Or workmode = "multivdo" Then
            btnLoadSound1.Enabled = False
            btnSubtitle.Enabled = False
            radSubtitle1.Enabled = False
            radSubtitle2.Enabled = False
            labcroptime.Text = "croptime"
        ElseIf workmode = "singlevdo" Then
            btnLoadSound1.Enabled = True
            btnSubtitle.Enabled = True
            radSubtitle1.Enabled = True
            radSubtitle2.Enabled = True
            btnLoadlogo.Enabled = True
            cmbLogoPos.Visible = True
            labelLogopos.Visible = True
            labelLogoPading.Visible = True
            ' Upper-casing the whole path makes the match case-insensitive: "clip.Mp4" gives
            ' ".MP4". A name with no extension gives "", which falls to Case Else.
            Dim filetype As String = Path.GetExtension(filevdo.ToUpper)
            Select Case filetype
                Case ".DAT" : Return filetype
                Case ".MP4" : Return filetype
                Case ".MKV" : Return filetype
                Case ".AVI" : Return filetype
                Case ".MPG" : Return filetype
                Case ".3GP" : Return filetype
                Case ".MOV" : Return filetype
                Case ".VOB" : Return filetype
                Case ".WMV" : Return filetype
                Case ".AVS" : Return filetype
                Case ".SWF" : Return filetype
                ' Some types also preset the codec or sound entry, and audio types turn on
                ' sound-only. These changes happen after Checkpara has already built TextBox1 on
                ' this click.
                Case ".GIF" : lsbVdoCodex.SelectedIndex = 1
                    Return filetype
                Case ".MPEG" : lsbVdoCodex.SelectedIndex = 1
                    lstSound.SelectedIndex = 1
                    Return filetype
                Case ".WEBM" : Return filetype
                Case ".DIVX" : Return filetype
                Case ".OGG" : ckbSndonly.Checked = True
                    Return filetype
                Case ".MP3" : ckbSndonly.Checked = True
                    Return filetype
                Case ".M4A" : ckbSndonly.Checked = True
                    Return filetype
                Case ".WAV" : ckbSndonly.Checked = True
                    Return filetype
                Case ".WMA" : ckbSndonly.Checked = True
                    Return filetype
                Case ".FLAC" : ckbSndonly.Checked = True
                    Return filetype
                Case ".AAC" : ckbSndonly.Checked = True
                    Return filetype
                Case ".AC3" : ckbSndonly.Checked = True
                    Return filetype
                Case ".OGV" : lsbVdoCodex.SelectedIndex = 1
                    lstSound.SelectedIndex = 1
                    Return filetype
                Case ".M4V" : Return filetype
                Case ".FLV" : Return filetype
                Case ".WEBA" : Return filetype
                Case ".APE" : Return filetype
                Case ".DSF" : Return filetype
                Case Else
                    filetype = "novdo"
                    Return filetype
            End Select
        End If
    End Function
    Public Function addlogo(ByVal filelogo As String) As String
        Dim tmplogopading As String = txblogopadding.Text
        Dim tmplogopos As Integer
        Dim tmplogosec As String = ""
        ' The passed value is discarded here, so the result depends only on the form's controls;
        ' it is "" when no logo file is set.
        filelogo = ""
        Dim tmplogolast As String = ""
        tmplogopos = cmbLogoPos.SelectedIndex
        ' Val reads non-numeric text as 0, so "abc", "" or "0.5" all become padding "0".
        If Val(txblogopadding.Text) < 1 Then
            tmplogopading = "0"

        End If
        If cmblogosec.SelectedIndex = 1 Then
            ' txblogosec "5" gives ":enable='between(t,0.1,5)'", which is appended straight after
            ' the overlay expression.
            tmplogosec = ":enable='between(t,0.1," & txblogosec.Text & ")'"

        End If

        If Not String.IsNullOrEmpty(txtboxFileLogo.Text) Then
            ' Indexes 0 to 3 give the top-right, top-left, bottom-right and bottom-left corners,
            ' inset by the padding. Padding 10 at index 0 gives overlay=main_w-overlay_w-10:10.
            ' Indexes 4 and 6 centre the logo, and 5 sets x to NAN until t = 1, after which it
            ' moves right from -w at 200 px per second. Any other index leaves tmplogolast empty.
            Select Case tmplogopos
                Case 0 : tmplogolast = "-filter_complex overlay=main_w-overlay_w-" & tmplogopading & ":" & tmplogopading

                Case 1 : tmplogolast = "-filter_complex overlay=" & tmplogopading & ":" & tmplogopading

                Case 2 : tmplogolast = "-filter_complex overlay=main_w-overlay_w-" & tmplogopading & ":main_h-overlay_h-" & tmplogopading

                Case 3 : tmplogolast = "-filter_complex overlay=" & tmplogopading & ":main_h-overlay_h-" & tmplogopading

                Case 4 : tmplogolast = "-filter_complex overlay=(main_w-overlay_w)/2:(main_h-overlay_h)/2"

                Case 5 : tmplogolast = "-filter_complex overlay='if(gte(t,1), -w+(t-1)*200, NAN)':(main_h-overlay_h)/2"

                Case 6 : tmplogolast = "-filter_complex overlay=(W-w)/2:(H-h)/2"

            End Select


            ' The leading space lets the caller append this fragment straight after other
            ' arguments.
            filelogo = " -i " & """" & txtboxFileLogo.Text & """" & " " & tmplogolast & tmplogosec
        End If
        Return filelogo

    End Function


End Class
