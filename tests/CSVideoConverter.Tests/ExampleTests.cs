/*
 * These tests drive the CSVideoConverterExample main form the way a user would. FormDriver fills
 * its text boxes by control name, clicks its buttons and pumps the message loop until the status
 * label reaches an expected text. Results are then checked through the form's fields, the recorded
 * status history, or ffprobe output from Media. Each test opens its own form and disposes it at
 * the end. Parallel runs are turned off because dialogs are found through Application.OpenForms,
 * which every open form shares.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using CSMediaProperties;
using CSVideoConverterExample;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

/// <summary>The C# example's jobs (CSVideoConverterExample), run through its form as the program joins them.</summary>
public class ExampleTests
{
    /// <summary>
    /// FormDriver shows the form, installs a WindowsFormsSynchronizationContext and records every
    /// status label text into Statuses.
    /// </summary>
    static FormDriver Start() => new FormDriver(new frmMain());

    /// <summary>Sets the boxes a user fills before Convert.</summary>
    static void Fill(FormDriver app, string source, string destination, params (string box, string text)[] boxes)
    {
        // Source and destination are set first, and the extra boxes afterwards in the order given.
        app["txtSource"] = source;
        app["txtDestination"] = destination;
        foreach (var (box, text) in boxes)
            app[box] = text;
    }

    /// <summary>Starts a conversion that runs for seconds and waits for its first progress line.</summary>
    static Process StartLongConversion(FormDriver app)
    {
        // Media.Long is a 20 s clip at 160x120, so scaling it to 1920x1080 with libx264 keeps
        // ffmpeg busy long enough to stop or pause it.
        Fill(app, Media.Long, Media.Out("converted.mp4"), ("txtVideoCodec", "libx264"), ("txtVideoResolutionX", "1920"), ("txtVideoResolutionY", "1080"));
        app.Click("cmdConvert");
        // Returning only after the first "Frame:" status means ffmpeg is already running and
        // reporting progress.
        Assert.True(FormDriver.PumpUntil(() => app["lblStatus"].StartsWith("Frame:")));
        // The ffmpeg Process is reached through the form's _CSVideoConverter field and that
        // object's _CSCommand._process.
        return app.Tool("_CSVideoConverter");
    }

    /// <summary>
    /// The test passes when the program, run under mono, still has its window open after 5 s;
    /// otherwise its stderr becomes the failure message.
    /// </summary>
    [Fact]
    public void Start_OpensTheMainWindow() => FormDriver.AssertStarts("CSVideoConverterExample.exe");

    [Fact]
    public void Open_FillsSourceDestinationAndTags_ThenClearsThemForAFileWithout()
    {
        using (var app = Start())
        {
            // The dialog handler is armed before the click because the Open dialog is modal and
            // the click does not return until it closes.
            FormDriver.ChooseFile(Media.Tagged);
            app.Click("cmdOpenMedia");
            Assert.True(FormDriver.PumpUntil(() => app["txtID3Title"] == "T1"));
            Assert.Equal(Media.Tagged, app["txtSource"]);
            // The destination is the source folder, then "\\", then the full file name, then the
            // default ".MP4"; for example Dir "/tmp/csvc-tests-7" gives
            // "/tmp/csvc-tests-7\\tagged.mp4.MP4".
            Assert.Equal(Media.Dir + "\\tagged.mp4.MP4", app["txtDestination"]);
            Assert.Equal(new[] { "C1", "A1", "B1", "2020" }, new[] { app["txtID3Comment"], app["txtID3Artist"], app["txtID3Album"], app["txtID3Date"] });

            FormDriver.ChooseFile(Media.Plain);
            app.Click("cmdOpenMedia");
            // Opening a clip without tags must empty the tag boxes, not keep the T1, C1, A1, B1
            // and 2020 values from the previous file.
            Assert.True(FormDriver.PumpUntil(() => app["txtID3Title"] == ""));
            Assert.Equal("", app["txtID3Comment"] + app["txtID3Artist"] + app["txtID3Album"] + app["txtID3Date"]);
        }
    }

    [Fact]
    public void MediaProperties_ListsFormatAndStreams_AndRefusesAFileThatIsNotMedia()
    {
        using (var app = Start())
        {
            MediaProperties shown = null;
            app["txtSource"] = Media.Tagged;
            // The handler returns false until a form with a PropertyGrid holding MediaProperties
            // appears, so the timer keeps polling; closing that form lets the click return.
            FormDriver.OnDialog(form =>
            {
                shown = form.Controls.OfType<PropertyGrid>().SingleOrDefault()?.SelectedObject as MediaProperties;
                if (shown != null)
                    form.Close();
                return shown != null;
            });
            app.Click("cmdMediaProperties");
            Assert.Contains("mp4", shown.Format.FormatName);
            Assert.Contains(shown.Format.Tags, tag => tag.Key == "title" && tag.Value == "T1");
            Assert.Equal(new[] { "video", "audio" }, shown.Streams.Stream.Select(s => s.CodecType));
            // tagged.mp4 holds a 3 s test picture followed by a sine audio stream, which fixes the
            // stream order and the duration.
            Assert.Equal("3.000000", shown.Streams.Stream[0].Duration);

            app["txtSource"] = Media.NotMedia;
            var message = FormDriver.NextMessage();
            // NextMessage's timer captures and closes the message box, and this second handler
            // closes the properties form only once that text is known, so the box is always
            // handled first.
            FormDriver.OnDialog(form => form.Name == "frmMediaProperties" && message() != null && Close(form));
            app.Click("cmdMediaProperties");
            Assert.Equal("Cannot open media file", message());
        }
    }

    /// <summary>
    /// Returning true lets Close end an &amp;&amp; chain inside an OnDialog handler, which stops
    /// that handler's timer.
    /// </summary>
    static bool Close(Form form)
    {
        form.Close();
        return true;
    }

    [Fact]
    public void DestinationFormat_RebuildsTheDestination_AndAHeaderPicksADefault()
    {
        using (var app = Start())
        {
            var formats = app.Control<ComboBox>("cboDestinationFormat");
            formats.SelectedItem = "MKV";
            // With no source yet there is nothing to build a destination from, so it stays empty.
            Assert.Equal("", app["txtDestination"]);
            app["txtSource"] = "/media/clip.avi";
            formats.SelectedItem = "AVI";
            Assert.Equal("/media\\clip.avi.AVI", app["txtDestination"]);
            formats.SelectedItem = "--Video--";
            // The "--Video--" header is not a format, so choosing it falls back to MP4.
            Assert.Equal("/media\\clip.avi.MP4", app["txtDestination"]);
        }
    }

    [Fact]
    public void Convert_ToVideo_WritesTheSettings_ShowsProgress_AndHandsOnThePreview()
    {
        using (var app = Start())
        {
            var output = Media.Out("video.mp4");
            Fill(app, Media.Tagged, output, ("txtVideoCodec", "mpeg4"), ("txtVideoBitrate", "300k"), ("txtFPS", "15"), ("txtVideoResolutionX", "320"), ("txtVideoResolutionY", "240"),
                ("txtAudioCodec", "ac3"), ("txtAudioBitrate", "96k"), ("txtAudioSampeRate", "32000"), ("txtAudioChannels", "1"));
            app.Click("cmdConvert");
            // "Closed" is the last status of a run, so everything the test checks has been written
            // by then.
            Assert.True(FormDriver.PumpUntil(() => app["lblStatus"] == "Closed"));

            Assert.Equal("Start", app.Statuses.First());
            Assert.Contains(app.Statuses, s => System.Text.RegularExpressions.Regex.IsMatch(s, @"^Frame:\d+ Size:\d+ FPS:[\d.]+ Time:00:00:0\d\.\d+ Bitrate:\S+ Speed:\S+$"));
            Assert.Equal(new[] { "Done.", "Closed" }, app.Statuses.Skip(app.Statuses.Count - 2));
            // The bar is only required to reach 95 or more, not exactly 100.
            Assert.True(app.Control<ProgressBar>("progressBar1").Value >= 95);
            // After a video conversion the converter's picView field must hold a preview.
            Assert.NotNull(FormDriver.Field(FormDriver.Field(app.Form, "_CSVideoConverter"), "picView"));
            var probe = Media.Probe(output, "stream=codec_name,width,height,r_frame_rate,sample_rate,channels");
            // ffprobe lists the video stream's keys before the audio stream's; r_frame_rate=15/1
            // comes from the FPS box value 15.
            Assert.Contains("codec_name=mpeg4\nwidth=320\nheight=240\nr_frame_rate=15/1", probe);
            Assert.Contains("codec_name=ac3\nsample_rate=32000\nchannels=1", probe);
        }
    }

    [Fact]
    public void Convert_ToAudio_CutsAndTags_WithoutPreview()
    {
        using (var app = Start())
        {
            var output = Media.Out("audio.mp3");
            // The source is set before MP3 is chosen so the format change has a source to rebuild
            // the destination from; Fill then overwrites the destination with the output path.
            app["txtSource"] = Media.Tagged;
            app.Control<ComboBox>("cboDestinationFormat").SelectedItem = "MP3";
            Fill(app, Media.Tagged, output, ("txtID3Title", "Cut"), ("txtID3Artist", "Someone"), ("txtID3Album", "Tests"));
            // Only the time of day matters here: the cut starts at 00:00:01 and lasts 00:00:01,
            // and the duration is checked below.
            app.Control<DateTimePicker>("timeFrom").Value = new DateTime(2018, 12, 29, 0, 0, 1);
            app.Control<DateTimePicker>("timeLength").Value = new DateTime(2018, 12, 29, 0, 0, 1);
            app.Click("cmdConvert");
            Assert.True(FormDriver.PumpUntil(() => app["lblStatus"] == "Closed"));

            Assert.Null(FormDriver.Field(FormDriver.Field(app.Form, "_CSVideoConverter"), "picView"));
            var probe = Media.Probe(output, "stream=codec_type:format=duration:format_tags=title,artist,album,comment");
            Assert.DoesNotContain("codec_type=video", probe);
            Assert.Contains("TAG:title=Cut", probe);
            Assert.Contains("TAG:artist=Someone", probe);
            Assert.Contains("TAG:album=Tests", probe);
            // Comment C1 was not typed in this test, so it must reach the output from the source
            // file.
            Assert.Contains("TAG:comment=C1", probe);
            // Substring(9) drops "duration=", and the invariant culture makes "1.0xx" parse with a
            // dot on any locale.
            var duration = double.Parse(probe.Split('\n').First(l => l.StartsWith("duration=")).Substring(9), System.Globalization.CultureInfo.InvariantCulture);
            Assert.InRange(duration, 0.9, 1.2);
        }
    }

    [Fact]
    public void Convert_SetupErrors_ShowAMessage()
    {
        using (var app = Start())
        {
            var message = FormDriver.NextMessage();
            Fill(app, Path.Combine(Media.Dir, "missing.mp4"), Media.Out("x.mp4"));
            app.Click("cmdConvert");
            // Each message is an argument error text that ends with the parameter name on its own
            // line.
            Assert.Equal("Source file is not existed.\nParameter name: FileSource", message());

            // A new message handler is armed for the second click, because the first one stopped
            // its timer after one box.
            message = FormDriver.NextMessage();
            Fill(app, Media.Tagged, "");
            app.Click("cmdConvert");
            Assert.Equal("Destination file is empty.\nParameter name: FileDestination", message());
        }
    }

    [Fact]
    public void Convert_OfASourceThatIsNotMedia_Returns()
    {
        using (var app = Start())
        {
            // Because Click blocks this thread, a pool-thread timer is the only way to end a hang;
            // it exits the process with code 3 after 60 s.
            var watchdog = new System.Threading.Timer(_ => { Console.Error.WriteLine("Convert of a non-media source hangs"); Environment.Exit(3); }, null, 60000, -1);
            Fill(app, Media.NotMedia, Media.Out("none.mp4"));
            app.Click("cmdConvert");
            watchdog.Dispose();
            Assert.True(FormDriver.PumpUntil(() => app["lblStatus"] == "Closed"));
            // A source that is not media must not leave an output file behind.
            Assert.False(File.Exists(Path.Combine(Media.Dir, "none.mp4")));
        }
    }

    [Fact]
    public void Stop_EndsFFmpeg_AndReportsAborted()
    {
        using (var app = Start())
        {
            var ffmpeg = StartLongConversion(app);
            app.Click("cmdStop");
            Assert.True(FormDriver.PumpUntil(() => app["lblStatus"] == "Closed"));
            Assert.True(ffmpeg.HasExited);
            // After the Start status and the progress lines, only "Done (Aborted)." and "Closed"
            // may follow.
            Assert.Equal(new[] { "Done (Aborted).", "Closed" }, app.Statuses.SkipWhile(s => s.StartsWith("Frame:") || s == "Start"));
        }
    }

    [Fact]
    public void PauseThenResume_HaltsFFmpeg_ThenFinishes()
    {
        using (var app = Start())
        {
            var ffmpeg = StartLongConversion(app);
            app.Click("cmdPause");
            // The first half second lets statuses already queued arrive; the next 1.5 s must then
            // add none while /proc reports ffmpeg as stopped (T).
            FormDriver.Pump(0.5);
            var count = app.Statuses.Count;
            FormDriver.Pump(1.5);
            Assert.Equal('T', FormDriver.State(ffmpeg));
            Assert.Equal(count, app.Statuses.Count);
            app.Click("cmdResume");
            // The full 1080p conversion is given up to 120 s to finish after resuming.
            Assert.True(FormDriver.PumpUntil(() => app["lblStatus"] == "Closed", 120));
            Assert.Contains("Done.", app.Statuses);
        }
    }

    [Fact]
    public void ClosingTheWindow_EndsARunningConversion()
    {
        using (var app = Start())
        {
            var ffmpeg = StartLongConversion(app);
            app.Form.Close();
            // Closing the window must end ffmpeg within 5 s; Dispose then closes the form again.
            Assert.True(ffmpeg.WaitForExit(5000));
        }
    }
}
