' Shared set-up for the tests: a work folder holding ffmpeg.exe and ffplay.exe links, media made
' there with ffmpeg, a fresh main window, and answers for the modal windows the jobs show.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Fixture
    Public ReadOnly Work As String = MakeWork()

    Private Function MakeWork() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "tvc-tests-" & Process.GetCurrentProcess().Id)
        Dim stubs As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(stubs, "stubs"))
            stubs = Path.GetDirectoryName(stubs.TrimEnd("/"c))
        Loop
        Environment.SetEnvironmentVariable("PATH", Path.Combine(stubs, "stubs") & ":" & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("SDL_AUDIODRIVER", "dummy")
        Directory.CreateDirectory(dir)
        Run("ln", "-sf /usr/bin/ffmpeg " & Path.Combine(dir, "ffmpeg.exe"))
        Run("ln", "-sf /usr/bin/ffplay " & Path.Combine(dir, "ffplay.exe"))
        Return dir
    End Function

    Public Function Run(exe As String, args As String) As String
        Dim p As New Process()
        p.StartInfo = New ProcessStartInfo(exe, args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        p.Start()
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output.Trim()
    End Function

    ''' <summary>A file in its own folder under Work, made once by ffmpeg from lavfi sources.</summary>
    Public Function Media(name As String, ffargs As String) As String
        Dim file As String = Path.Combine(Work, Path.GetFileNameWithoutExtension(name), name)
        If Not IO.File.Exists(file) Then
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            Run("ffmpeg", "-v error -y " & ffargs & " """ & file & """")
        End If
        Return file
    End Function

    ''' <summary>A black 4 s video with one sine track: bright pixels in it come from the job.</summary>
    Public Function BlackClip(name As String) As String
        Return Media(name, "-f lavfi -i color=black:s=160x120:r=25:d=4 -f lavfi -i sine=d=4 -c:v libx264 -pix_fmt yuv420p -c:a aac")
    End Function

    ''' <summary>Calls one of the form's private event handlers, as its control would.</summary>
    Public Sub Raise(target As Object, handler As String)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {Nothing, EventArgs.Empty})
    End Sub

    Public Function Probe(file As String, entries As String) As String
        Return Run("ffprobe", "-v error " & entries & " -of csv=p=0 """ & file & """")
    End Function

    ''' <summary>The kinds of a file's streams in order, such as "video,audio".</summary>
    Public Function Streams(file As String) As String
        Return Probe(file, "-show_entries stream=codec_type").Replace(vbLf, ",")
    End Function

    ''' <summary>The grey levels of the frame at 1 s of a video.</summary>
    Public Function Frame(file As String) As Byte()
        Dim p As New Process()
        p.StartInfo = New ProcessStartInfo("ffmpeg", "-v error -ss 1 -i """ & file & """ -frames:v 1 -f rawvideo -pix_fmt gray -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        p.Start()
        Dim mem As New MemoryStream()
        p.StandardOutput.BaseStream.CopyTo(mem)
        p.WaitForExit()
        Return mem.ToArray()
    End Function

    Friend ReadOnly Property Forms As thai_video_converter.My.MyProject.MyForms
        Get
            Return thai_video_converter.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>The program's own main window, new and loaded, started in Work.</summary>
    Public Function NewForm1() As Form1
        Environment.CurrentDirectory = Work
        If IO.File.Exists("config.ini") Then IO.File.Delete("config.ini")
        Forms.Form1 = Nothing
        Dim f As Form1 = Forms.Form1
        f.Show()
        Return f
    End Function

    Public Sub WaitFor(done As Func(Of Boolean), Optional seconds As Integer = 120)
        Dim limit As Date = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(done(), "timed out")
    End Sub

    ''' <summary>Waits for Bgw1's work and returns what a failure's MsgBox said, or "".</summary>
    Public Function Finish(f As Form1) As String
        Dim failure As Timer = Answer("", DialogResult.OK)
        WaitFor(Function() Not f.Bgw1.IsBusy)
        failure.Stop()
        Return Answered
    End Function

    ''' <summary>Runs each act in turn on the next modal window that opens, from a timer.</summary>
    Public Function OnModal(ParamArray acts() As Action(Of Form)) As Timer
        Dim t As New Timer() With {.Interval = 100}
        Dim queue As New Queue(Of Action(Of Form))(acts)
        Dim done As New List(Of Form)
        AddHandler t.Tick, Sub()
                               For Each fm As Form In Application.OpenForms
                                   If fm.Modal And Not done.Contains(fm) Then
                                       If queue.Count = 1 Then t.Stop()
                                       done.Add(fm)
                                       queue.Dequeue()(fm)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Answers the next modal windows (MsgBox, MessageBox, InputBox, folder dialog), one for each
    ''' result in turn: types text into a window's box, if it has one, and closes it with its result.
    ''' Answered keeps their captions and messages.
    ''' </summary>
    Public Answered As String
    Public Function Answer(text As String, ParamArray results() As DialogResult) As Timer
        Answered = ""
        Return OnModal(Array.ConvertAll(results, Function(result) New Action(Of Form)(
            Sub(fm)
                Dim message = fm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Answered &= fm.Text & " " & If(message Is Nothing, "", message.GetValue(fm)) & vbLf
                For Each c As Control In fm.Controls
                    If TypeOf c Is TextBox Then c.Text = text
                Next
                fm.DialogResult = result
            End Sub)))
    End Function
End Module
