/*
 * These tests run VideoConverter directly, with no form, and pump the message loop through
 * FormDriver to wait for its events. Touching FormDriver first runs its static setup, so the
 * plug-in folder is found.
 */
using System.Diagnostics;
using CSVideoConverter;
using Xunit;

/// <summary>The component's own rules (CSVideoConverter) that no example reaches.</summary>
public class VideoConverterTests
{
    // Makes this test program the entry assembly, beside the plug-in folder.
    static VideoConverterTests() => FormDriver.Pump(0);

    [Fact]
    public void Run_Twice_RaisesDoneAndClosedOncePerRun()
    {
        using (var converter = new VideoConverter { FileSource = Media.Tagged, FileDestination = Media.Out("twice.mp4") })
        {
            int done = 0, closed = 0;
            converter.OperationDone += (s, aborted) => done++;
            converter.OperationClosed += s => closed++;
            for (var run = 1; run <= 2; run++)
            {
                converter.Run();
                // After the Closed event, half a second more would let a repeated Done or Closed
                // show up in the counts.
                Assert.True(FormDriver.PumpUntil(() => closed >= run));
                FormDriver.Pump(0.5);
                Assert.Equal(new[] { run, run }, new[] { done, closed });
            }
        }
    }

    [Fact]
    public void Run_OfALiveStreamWithoutDuration_ReturnsOnceConverting()
    {
        var stream = Media.Out("live.ts");
        // A named pipe fed in real time (-re) for 20 s gives the converter a stream with no known
        // duration.
        Process.Start("mkfifo", $"\"{stream}\"").WaitForExit();
        using (var feed = Process.Start(new ProcessStartInfo("/usr/bin/ffmpeg", $"-v error -re -f lavfi -i testsrc=size=160x120:rate=10 -t 20 -f mpegts -y \"{stream}\"") { UseShellExecute = false }))
        using (var converter = new VideoConverter { FileSource = stream, FileDestination = Media.Out("live.mp4") })
        {
            var watch = Stopwatch.StartNew();
            converter.Run();
            // Run must return within 10 s even though the stream lasts 20 s.
            Assert.InRange(watch.Elapsed.TotalSeconds, 0, 10);
            converter.Abort();
            // After Abort, the feed gets up to 10 s to finish writing into the pipe.
            feed.WaitForExit(10000);
        }
    }
}
