Imports CSMediaProperties

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The VB example's jobs (CSVideoConverterExampleVB), run through its own forms as the program joins them.</summary>
Public Class ExampleVBTests

    ''' <summary>
    ''' Wraps a new main form in a FormDriver, which shows it and records every status-label text.
    ''' Callers hold it in Using, so Dispose closes the form even when an assertion fails.
    ''' </summary>
    Private Shared Function Start() As FormDriver
        Return New FormDriver(New CSVideoConverterExampleVB.frmMain())
    End Function

    ''' <summary>Starts a conversion that runs for seconds and waits for its first progress line.</summary>
    Private Shared Function StartLongConversion(app As FormDriver) As Process
        ' A 20-second clip encoded with libx264 at 1920x1080 keeps ffmpeg busy long enough for the
        ' stop, pause and close tests to act on a live process.
        app("txtSource") = Clip("long.mp4", 20)
        app("txtDestination") = Out("converted.mp4")
        app("txtVideoCodec") = "libx264"
        app("txtVideoResolutionX") = "1920"
        app("txtVideoResolutionY") = "1080"
        app.Click("cmdConvert")
        ' Waiting for the first "Frame:" line proves ffmpeg is running and reporting before its
        ' process is read. If none appears within 60 seconds, the assertion fails.
        Assert.True(FormDriver.PumpUntil(Function() app("lblStatus").StartsWith("Frame:")))
        ' Reads the process that the form's converter holds at this moment, so a later file open
        ' cannot change which process the test watches.
        Return app.Tool()
    End Function

    <Fact>
    Public Sub Start_OpensTheMainWindow()
        Dim exe = Path.Combine(Path.GetDirectoryName(GetType(ExampleVBTests).Assembly.Location), "CSVideoConverterExampleVB.exe")
        ' Runs the built program as a separate mono process. If it is still running after five
        ' seconds, it counts as having opened its window.
        Using program = Process.Start(New ProcessStartInfo("mono", $"""{exe}""") With {.UseShellExecute = False, .RedirectStandardError = True})
            Dim stayed = Not program.WaitForExit(5000)
            ' Killing it before the assertion keeps the process from outliving the test. Its
            ' stderr then becomes the failure message when it exited early.
            If stayed Then program.Kill()
            Assert.True(stayed, program.StandardError.ReadToEnd())
        End Using
    End Sub

    <Fact>
    Public Sub Open_FillsSourceDestinationAndTags()
        Using app = Start()
            Dim clipFile = Clip("tagged.mp4", 3)
            ' The Open dialog is modal, so the answer must be set up before the click. A timer
            ' ticking inside the dialog's loop types the path and presses Open.
            FormDriver.ChooseFile(clipFile)
            app.Click("cmdOpenMedia")
            Assert.True(FormDriver.PumpUntil(Function() app("txtID3Title") = "T1"))
            Assert.Equal(clipFile, app("txtSource"))
            ' The destination is the source folder, a backslash, the file name and the upper-case
            ' format. Here that gives Dir & "\tagged.mp4.MP4".
            Assert.Equal(Dir & "\tagged.mp4.MP4", app("txtDestination"))
            Assert.Equal("A1", app("txtID3Artist"))
        End Using
    End Sub

    <Fact>
    Public Sub MediaProperties_ListsFormatAndStreams_AndRefusesAFileThatIsNotMedia()
        Using app = Start()
            Dim shown As MediaProperties = Nothing
            app("txtSource") = Clip("tagged.mp4", 3)
            ' Checks every open form until one holds a PropertyGrid showing MediaProperties. It
            ' keeps that object and closes the dialog so Click returns.
            FormDriver.OnDialog(Function(f)
                                    shown = TryCast(f.Controls.OfType(Of PropertyGrid)().SingleOrDefault()?.SelectedObject, MediaProperties)
                                    If shown IsNot Nothing Then f.Close()
                                    Return shown IsNot Nothing
                                End Function)
            app.Click("cmdMediaProperties")
            Assert.Contains("mp4", shown.Format.FormatName)
            ' Clip gives ffmpeg the test picture first and the sine tone second, so the video
            ' stream comes before the audio stream.
            Assert.Equal({"video", "audio"}, shown.Streams.Stream.Select(Function(s) s.CodecType))

            Dim notMedia = Path.Combine(Dir, "notmedia.txt")
            File.WriteAllText(notMedia, "not media")
            app("txtSource") = notMedia
            ' Two handlers run at once: one closes the next message box and keeps its text. The
            ' other closes the properties form only after that text has been captured.
            Dim message = FormDriver.NextMessage()
            FormDriver.OnDialog(Function(f)
                                    If f.Name <> "frmMediaProperties" OrElse message() Is Nothing Then Return False
                                    f.Close()
                                    Return True
                                End Function)
            app.Click("cmdMediaProperties")
            Assert.Equal("Cannot open media file", message())
        End Using
    End Sub

    <Fact>
    Public Sub DestinationFormat_RebuildsTheDestination()
        Using app = Start()
            app("txtSource") = "/media/clip.avi"
            CType(app.Control("cboDestinationFormat"), ComboBox).SelectedItem = "WEBM"
            ' Only text is rebuilt here, so no file is needed. "/media/clip.avi" with WEBM becomes
            ' "/media" + "\clip.avi" + ".WEBM".
            Assert.Equal("/media\clip.avi.WEBM", app("txtDestination"))
        End Using
    End Sub

    <Fact>
    Public Sub Convert_WritesTheSettingsCutAndTags_AndShowsProgress()
        Using app = Start()
            Dim output = Out("converted-vb.mp4")
            app("txtSource") = Clip("tagged.mp4", 3)
            app("txtDestination") = output
            app("txtVideoCodec") = "mpeg4"
            app("txtVideoResolutionX") = "320"
            app("txtVideoResolutionY") = "240"
            app("txtAudioCodec") = "ac3"
            app("txtAudioSampeRate") = "32000"
            app("txtID3Title") = "VB"
            ' 00:00:01 in each picker asks for a cut starting one second in and one second long.
            ' The probe below checks for duration=1.0.
            CType(app.Control("timeFrom"), DateTimePicker).Value = New DateTime(2018, 12, 29, 0, 0, 1)
            CType(app.Control("timeLength"), DateTimePicker).Value = New DateTime(2018, 12, 29, 0, 0, 1)
            app.Click("cmdConvert")
            Assert.True(FormDriver.PumpUntil(Function() app("lblStatus") = "Closed"))

            Assert.Equal("Start", app.Statuses.First())
            Assert.Contains(app.Statuses, Function(s) s.StartsWith("Frame:") AndAlso s.Contains(" Bitrate:") AndAlso s.Contains(" Speed:"))
            ' The last two statuses must be exactly "Done." and "Closed", in that order.
            Assert.Equal({"Done.", "Closed"}, app.Statuses.Skip(app.Statuses.Count - 2))
            Assert.True(CType(app.Control("progressBar1"), ProgressBar).Value >= 90)
            Dim probe = Media.Probe(output, "stream=codec_name,width,sample_rate:format=duration:format_tags=title")
            ' Probe output is LF-separated, so each codec line is matched together with the stream
            ' value printed right after it.
            Assert.Contains("codec_name=mpeg4" & vbLf & "width=320", probe)
            Assert.Contains("codec_name=ac3" & vbLf & "sample_rate=32000", probe)
            Assert.Contains("TAG:title=VB", probe)
            Assert.Contains("duration=1.0", probe)
        End Using
    End Sub

    <Fact>
    Public Sub Stop_EndsFFmpeg_AndReportsAborted()
        Using app = Start()
            Dim ffmpeg = StartLongConversion(app)
            app.Click("cmdStop")
            Assert.True(FormDriver.PumpUntil(Function() app("lblStatus") = "Closed"))
            Assert.True(ffmpeg.HasExited)
            ' Once "Start" and the progress lines are dropped, exactly the abort message and
            ' "Closed" must remain.
            Assert.Equal({"Done (Aborted).", "Closed"}, app.Statuses.SkipWhile(Function(s) s.StartsWith("Frame:") OrElse s = "Start"))
        End Using
    End Sub

    <Fact>
    Public Sub Stop_AfterOpeningAFile_StillEndsTheRunningConversion()
        Using app = Start()
            Dim ffmpeg = StartLongConversion(app)
            ' Opening media while a conversion runs uses the converter again. Stopping must still
            ' end the ffmpeg process captured earlier.
            FormDriver.ChooseFile(Clip("tagged.mp4", 3))
            app.Click("cmdOpenMedia")
            Assert.True(FormDriver.PumpUntil(Function() app("txtID3Title") = "T1"))
            app.Click("cmdStop")
            Assert.True(ffmpeg.WaitForExit(5000))
            Assert.Contains("Done (Aborted).", app.Statuses)
        End Using
    End Sub

    <Fact>
    Public Sub PauseThenResume_HaltsFFmpeg_ThenFinishes()
        Using app = Start()
            Dim ffmpeg = StartLongConversion(app)
            app.Click("cmdPause")
            ' A condition that is always False just pumps events for the given time. This lets
            ' queued progress lines arrive before they are counted.
            FormDriver.PumpUntil(Function() False, 0.5)
            Dim count = app.Statuses.Count
            FormDriver.PumpUntil(Function() False, 1.5)
            ' In /proc/<pid>/stat, the first field after the closing parenthesis of the command
            ' name is the process state. "T" means stopped.
            Assert.StartsWith("T", File.ReadAllText($"/proc/{ffmpeg.Id}/stat").Split(")"c)(1).Trim())
            Assert.Equal(count, app.Statuses.Count)
            app.Click("cmdResume")
            ' Up to 120 seconds is allowed for the resumed 20-second 1080p encode to finish.
            Assert.True(FormDriver.PumpUntil(Function() app("lblStatus") = "Closed", 120))
            Assert.Contains("Done.", app.Statuses)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheWindow_EndsARunningConversion()
        Using app = Start()
            Dim ffmpeg = StartLongConversion(app)
            ' Closing the window itself must end ffmpeg; the later Dispose closes the form again.
            app.Form.Close()
            Assert.True(ffmpeg.WaitForExit(5000))
        End Using
    End Sub
End Class
