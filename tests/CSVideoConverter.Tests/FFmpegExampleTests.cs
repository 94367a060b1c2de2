/*
 * These tests cover only the jobs specific to the CSFFmpegExample main form, driven through
 * FormDriver as in ExampleTests. Its finished status is "Done" rather than "Closed".
 */
using System.IO;
using System.Windows.Forms;
using Xunit;

/// <summary>The older C# example's own jobs (CSFFmpegExample); the rules it shares are tested through CSVideoConverterExample.</summary>
public class FFmpegExampleTests
{
    static FormDriver Start() => new FormDriver(new CSFFmpegExample.frmMain());

    [Fact]
    public void Start_OpensTheMainWindow() => FormDriver.AssertStarts("CSFFmpegExample.exe");

    [Fact]
    public void DestinationFormat_BeforeAnySource_LeavesTheDestinationEmpty()
    {
        using (var app = Start())
        {
            // With no source, choosing a format has nothing to build a destination from.
            app.Control<ComboBox>("cboDestinationFormat").SelectedItem = "AVI";
            Assert.Equal("", app["txtDestination"]);
        }
    }

    [Fact]
    public void Convert_MovesTheProgressBarTo100_ThenShowsDone()
    {
        using (var app = Start())
        {
            var output = Media.Out("ffmpeg-example.mp4");
            app["txtSource"] = Media.Tagged;
            app["txtDestination"] = output;
            app.Click("cmdConvert");
            // This form ends a conversion with "Done", and the bar must then be exactly 100.
            Assert.True(FormDriver.PumpUntil(() => app["lblStatus"] == "Done"));
            Assert.Equal(100, app.Control<ProgressBar>("progressBar1").Value);
            Assert.True(File.Exists(output));
        }
    }

    [Fact]
    public void Convert_OfAMissingSource_ShowsAMessage_AndLeavesPauseANoOp()
    {
        using (var app = Start())
        {
            var message = FormDriver.NextMessage();
            app["txtSource"] = Path.Combine(Media.Dir, "missing.mp4");
            app["txtDestination"] = Media.Out("missing-out.mp4");
            app.Click("cmdConvert");
            Assert.Equal("Source file is not existed.\nParameter name: FileSource", message());
            // Pausing when no conversion started must not throw; the test passes by getting past
            // this click.
            app.Click("cmdPause");
        }
    }

    [Fact]
    public void Capture_ShowsFFmpegsLines_UntilStop()
    {
        using (var app = Start())
        {
            // button1 starts a capture whose raw ffmpeg "frame=" lines appear in the status label.
            app.Click("button1");
            Assert.True(FormDriver.PumpUntil(() => app["lblStatus"].StartsWith("frame=")));
            // The capture's ffmpeg Process is reached through the cSFFmpeg field.
            var ffmpeg = app.Tool("cSFFmpeg");
            app.Click("cmdStop");
            Assert.True(FormDriver.PumpUntil(() => app["lblStatus"] == "Done"));
            Assert.True(ffmpeg.WaitForExit(5000));
            // A capture has no known length, so the bar stays at 0.
            Assert.Equal(0, app.Control<ProgressBar>("progressBar1").Value);
        }
    }
}
