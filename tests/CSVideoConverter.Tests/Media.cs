using System.Diagnostics;
using System.IO;
using Xunit;

/// <summary>Clips made with ffmpeg's lavfi sources, and what ffprobe reads from a file.</summary>
public static class Media
{
    public static readonly string Dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "csvc-tests-" + Process.GetCurrentProcess().Id)).FullName;

    static string Run(string tool, string args)
    {
        var info = new ProcessStartInfo(tool, args) { UseShellExecute = false, RedirectStandardOutput = true };
        using (var process = Process.Start(info))
        {
            var output = process.StandardOutput.ReadToEnd();
            process.WaitForExit();
            Assert.Equal(0, process.ExitCode);
            return output;
        }
    }

    /// <summary>A yuv420p test picture with a sine tone, with the given extra output options.</summary>
    public static string Clip(string name, int seconds, string options = "")
    {
        var path = Path.Combine(Dir, name);
        if (!File.Exists(path))
            Run("/usr/bin/ffmpeg", $"-v error -y -f lavfi -i testsrc=duration={seconds}:size=160x120:rate=10 -f lavfi -i sine=duration={seconds} -pix_fmt yuv420p {options} \"{path}\"");
        return path;
    }

    public static string Tagged => Clip("tagged.mp4", 3, "-metadata title=T1 -metadata comment=C1 -metadata artist=A1 -metadata album=B1 -metadata date=2020");

    public static string Plain => Clip("plain.mp4", 3);

    /// <summary>A clip that takes seconds to convert when scaled up to 1920x1080.</summary>
    public static string Long => Clip("long.mp4", 20);

    public static string NotMedia
    {
        get
        {
            var path = Path.Combine(Dir, "notmedia.txt");
            File.WriteAllText(path, "not media");
            return path;
        }
    }

    public static string Out(string name)
    {
        var path = Path.Combine(Dir, name);
        File.Delete(path);
        return path;
    }

    /// <summary>ffprobe's values, one "key=value" line each, e.g. entries "stream=codec_name".</summary>
    public static string Probe(string path, string entries) =>
        Run("/usr/bin/ffprobe", $"-v error -show_entries {entries} -of default=noprint_wrappers=1 \"{path}\"");
}
