/*
 * Drives the FFmpeg command-line tools as child processes to probe, convert and screen-capture
 * media, turning string and TimeSpan settings into ffmpeg argument lines. Open runs ffprobe and
 * deserializes its XML report. Run builds arguments with GetArgs, plus GetArgsWin when a
 * PictureBox is set, starts ffmpeg and turns its output lines into percent progress through
 * GetRegexValue. It blocks until the first Duration or time line arrives or the tool ends, then
 * embeds the tool's window in the PictureBox. Run and Capture each replace the one shared
 * CommandLine object, so Abort, Pause, Resume, Open and Dispose act on whichever object was
 * created last.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.IO;
using System.Windows.Forms;
using System.Reflection;
using System.Threading.Tasks;
using System.Xml.Serialization;
using Torsavan.Lic;
using CSMediaProperties;
using RegexPatterns;
using CSWinAPI;
using CSCommand;
namespace CSVideoConverter
{
    public class VideoConverter : IDisposable
    {
        /// <summary>
        /// Signatures of the events at the end of the class; in OperationProgress, res is a
        /// percentage from 0 to 100 and props may be null on the final 100 raised when the process
        /// ends.
        /// </summary>
        public delegate void OperationOutputEventHandler(object sender, string output);
        public delegate void OperationProgressEventHandler(object sender, int res, OutputProperties props);
        public delegate void OperationDoneEventHandler(object sender, bool aborted = false);
        public delegate void OperationStartEventHandler(object sender);
        public delegate void OperationClosedEventHandler(object sender);
        /// <summary>
        /// Replaced with a new instance by every Run and Capture, so it always refers to the most
        /// recent process.
        /// </summary>
        private CommandLine _CSCommand;
        private bool _disposed = false;
        /// <summary>
        /// Set when the first Duration or time line is parsed; together with _err it ends the wait
        /// loop in Run.
        /// </summary>
        private bool _started = false;
        private bool _err = false;
        /// <summary>
        /// True from Abort until the next Run or Capture; while set, the command callbacks stop
        /// reporting completion.
        /// </summary>
        private bool _aborted = false;
        /// <summary>
        /// Denominator of the progress percentage, taken once per run from LengthTime or from the
        /// first Duration line.
        /// </summary>
        private TimeSpan _duration;
        /// <summary>
        /// When set, Run appends the display-window arguments and reparents the tool's window into
        /// this control.
        /// </summary>
        PictureBox picView;
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("Source file (-i).")]
        [Category("CSVideoConverter")]
        [DisplayName("FileSource")]
        public string FileSource { get; set; } = "";
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("Destination file.")]
        [Category("CSVideoConverter")]
        [DisplayName("FileDestination")]
        public string FileDestination { get; set; } = "";
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("Add additional argument to the command of the process.")]
        [Category("CSVideoConverter")]
        [DisplayName("ArgsAdditional")]
        public string ArgsAdditional { get; set; } = "";
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("Set your own arguments to the command of the process.")]
        [Category("CSVideoConverter")]
        [DisplayName("ArgsDirect")]
        public string ArgsDirect { get; set; } = "";
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("Video codec. 'copy' will copy from source (-c:v).")]
        [Category("CSVideoConverter")]
        [DisplayName("VideoCodec")]
        public string VideoCodec { get; set; } = "";
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("Video bitrate (-b:v).")]
        [Category("CSVideoConverter")]
        [DisplayName("VideoBitrate")]
        public string VideoBitrate { get; set; } = "";
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("VideoFPS Frames per second (-r).")]
        [Category("CSVideoConverter")]
        [DisplayName("VideoFPS")]
        public string VideoFPS { get; set; } = "";
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("The x resolution (-s[x]).")]
        [Category("CSVideoConverter")]
        [DisplayName("VideoResolutionX")]
        public string VideoResolutionX { get; set; } = "";
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("The y resolution (-s[y]).")]
        [Category("CSVideoConverter")]
        [DisplayName("VideoResolutionY")]
        public string VideoResolutionY { get; set; } = "";
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("Audio codec (-c:a). 'copy' will copy from source.")]
        [Category("CSVideoConverter")]
        [DisplayName("AudioCodec")]
        public string AudioCodec { get; set; } = "";
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("Audio bitrate (-b:a).")]
        [Category("CSVideoConverter")]
        [DisplayName("AudioBitrate")]
        public string AudioBitrate { get; set; } = "";
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("Audio samples (-ar).")]
        [Category("CSVideoConverter")]
        [DisplayName("AudioSamplerate")]
        public string AudioSamplerate { get; set; } = "";
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("Audio channels (-ac).")]
        [Category("CSVideoConverter")]
        [DisplayName("AudioChannels")]
        public string AudioChannels { get; set; } = "";
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("The path and the file name of the ffmpeg.exe file with the libraries.")]
        [Category("CSVideoConverter")]
        [DisplayName("FFmpegLibsPath")]
        public string FFmpegLibsPath { get; set; }
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("Start from 00:01:00 (-ss).")]
        [Category("CSVideoConverter")]
        [DisplayName("FromTime")]
        public TimeSpan FromTime { get; set; }
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("Start from 00:01:00 (-ss).")]
        [Category("CSVideoConverter")]
        [DisplayName("LengthTime")]
        public TimeSpan LengthTime { get; set; }
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("The user name.")]
        [Category("CSVideoConverter")]
        [DisplayName("UserName")]
        public string UserName { get; set; } = "Your email";
        [Browsable(true)]
        [ReadOnly(false)]
        [Description("The user key.")]
        [Category("CSVideoConverter")]
        [DisplayName("UserKey")]
        public string UserKey { get; set; } = "Your registration key";
        /// <summary>
        /// Null makes GetArgsWin unaffected but GetArgsID3Tags return null, so no tag options reach
        /// the command.
        /// </summary>
        public ID3Tags ID3Tags { get; set; } = null;
        public string DispWinPixFmt { get; set; } = "";
        /// <summary>
        /// Defaults give a 10x10 window at negative screen coordinates, outside the usual visible
        /// area, until Run moves it into picView.
        /// </summary>
        public string DispWinSize { get; set; } = "10x10";
        public string DispWinX { get; set; } = "-100";
        public string DispWinY { get; set; } = "-100";
        public string DispWinSDL { get; set; } = "sdl2";
        /// <summary>
        /// The quotes are part of the value because GetArgsWin writes it as the output name of the
        /// sdl2 output.
        /// </summary>
        public string DispWinSDLName { get; set; } = "\"CSWebCam Display Window\"";
        /// <summary>
        /// Both credential parameters overwrite the property defaults, even when passed as empty
        /// strings.
        /// </summary>
        public VideoConverter(string UserName = "", string UserKey = "", string LibsPath = "")
        {
            this.UserName = UserName;
            this.UserKey = UserKey;
            if (LibsPath == "")
            {
                var entryLocation = Path.GetDirectoryName(Assembly.GetEntryAssembly().Location);
                if (entryLocation != null)
                {
                    // IntPtr.Size reflects the bitness of the running process: 8 selects the x64
                    // folder, anything else the x86 folder.
                    FFmpegLibsPath = Path.Combine(entryLocation, "CSPlugins", "FFmpeg", IntPtr.Size == 8 ? "x64" : "x86");
                }
            }
            else
                FFmpegLibsPath = LibsPath;
            // When no entry location was found, FFmpegLibsPath stays unset and this check is what
            // rejects the instance.
            if (!File.Exists(FFmpegLibsPath + @"\ffmpeg.exe"))
                throw new ArgumentException("FFmpeg libraries cannot be found at:" + FFmpegLibsPath);
            _CSCommand = new CommandLine();
            // The result is not used here; construction succeeds whatever the license check
            // returns.
            CheckLicense(true);
        }
        /// <summary>
        /// Checks if the license is valid.
        /// <para>'DisplayRegistrationWindow' is set to true if you want to display the registration window.</para>
        /// </summary>
        public bool CheckLicense(bool DisplayRegistrationWindow = true)
        {
            // Passes the stored credentials and the application details to the license library and
            // returns its verdict unchanged.
            return LicenseLib.CheckLicense(UserName, UserKey, AppInfo.App.AppName, AppInfo.App.AppVersion, AppInfo.App.AppDescription, AppInfo.App.AppCompany, AppInfo.App.AppRegisterLicense, AppInfo.App.AppWebsite, AppInfo.App.AppHomepage, DisplayRegistrationWindow, true);
        }
        /// <summary>
        /// Prepares a value for placement between double quotes on a command line, following the
        /// usual Windows argument-splitting rules; null and empty input are returned as they are.
        /// </summary>
        private static string EscapeQuoted(string value)
        {
            if (string.IsNullOrEmpty(value))
                return value;
            // Doubles any backslashes in front of a quote and escapes the quote itself, so a\"b
            // becomes a\\\"b and the parser reads back a\"b.
            var escaped = System.Text.RegularExpressions.Regex.Replace(value, @"(\\*)""", @"$1$1\""");
            // Trailing backslashes are doubled too, so dir\ becomes dir\\ and does not escape the
            // closing quote that the caller adds.
            return System.Text.RegularExpressions.Regex.Replace(escaped, @"(\\+)$", "$1$1");
        }
        /// <summary>
        /// Builds the metadata part of the ffmpeg command from ID3Tags, or returns null when no
        /// tags were set.
        /// </summary>
        public string GetArgsID3Tags()
        {
            // The ID3 version and ID3v1 options are written whenever a tag object exists, even if
            // every field in it is empty.
            var Args = " -id3v2_version 3 -write_id3v1 1";
            if (ID3Tags != null)
            {
                if (ID3Tags.Album != "")
                    Args += " -metadata album=\"" + EscapeQuoted(ID3Tags.Album) + "\"";
                if (ID3Tags.AlbumArtist != "")
                    Args += " -metadata album_artist=\"" + EscapeQuoted(ID3Tags.AlbumArtist) + "\"";
                if (ID3Tags.Artist != "")
                    Args += " -metadata artist=\"" + EscapeQuoted(ID3Tags.Artist) + "\"";
                if (ID3Tags.Comment != "")
                    Args += " -metadata comment=\"" + EscapeQuoted(ID3Tags.Comment) + "\"";
                if (ID3Tags.Composer != "")
                    Args += " -metadata composer=\"" + EscapeQuoted(ID3Tags.Composer) + "\"";
                if (ID3Tags.Copyright != "")
                    Args += " -metadata copyright=\"" + EscapeQuoted(ID3Tags.Copyright) + "\"";
                if (ID3Tags.Date != "")
                    Args += " -metadata date=\"" + EscapeQuoted(ID3Tags.Date) + "\"";
                if (ID3Tags.Disc != "")
                    Args += " -metadata disc=\"" + EscapeQuoted(ID3Tags.Disc) + "\"";
                if (ID3Tags.EncodedBy != "")
                    Args += " -metadata encoded_by=\"" + EscapeQuoted(ID3Tags.EncodedBy) + "\"";
                if (ID3Tags.Encoder != "")
                    Args += " -metadata encoder=\"" + EscapeQuoted(ID3Tags.Encoder) + "\"";
                if (ID3Tags.Genre != "")
                    Args += " -metadata genre=\"" + EscapeQuoted(ID3Tags.Genre) + "\"";
                if (ID3Tags.Language != "")
                    Args += " -metadata language=\"" + EscapeQuoted(ID3Tags.Language) + "\"";
                if (ID3Tags.Performer != "")
                    Args += " -metadata performer=\"" + EscapeQuoted(ID3Tags.Performer) + "\"";
                if (ID3Tags.Publisher != "")
                    Args += " -metadata publisher=\"" + EscapeQuoted(ID3Tags.Publisher) + "\"";
                if (ID3Tags.Subtitle != "")
                    Args += " -metadata TIT3=\"" + EscapeQuoted(ID3Tags.Subtitle) + "\"";
                if (ID3Tags.TBPM != "")
                    Args += " -metadata TBPM=\"" + EscapeQuoted(ID3Tags.TBPM) + "\"";
                if (ID3Tags.TIT1 != "")
                    Args += " -metadata TIT1=\"" + EscapeQuoted(ID3Tags.TIT1) + "\"";
                if (ID3Tags.Title != "")
                    Args += " -metadata title=\"" + EscapeQuoted(ID3Tags.Title) + "\"";
                if (ID3Tags.TKEY != "")
                    Args += " -metadata TKEY=\"" + EscapeQuoted(ID3Tags.TKEY) + "\"";
                if (ID3Tags.Track != "")
                    Args += " -metadata track=\"" + EscapeQuoted(ID3Tags.Track) + "\"";
            }
            else
            {
                // GetArgs concatenates this result, and a null string adds nothing there.
                return null;
            }
            return Args;
        }
        public void SetID3Tags(ID3Tags iD3Tags)
        {
            ID3Tags = iD3Tags;
        }
        public void SetPicView(PictureBox pictureBox)
        {
            picView = pictureBox;
        }
        /// <summary>
        /// Builds the conversion command in ffmpeg's order: global -y, input options, the input,
        /// output options, metadata and finally the destination file.
        /// </summary>
        public string GetArgs()
        {
            if (ArgsDirect != "")
                return ArgsDirect;
            var args = "-y";
            // TimeSpan.ToString gives hh:mm:ss, so a FromTime of 90 seconds becomes -ss 00:01:30.
            if (FromTime.TotalMilliseconds > 0)
                args += " -ss " + FromTime.ToString();
            if (LengthTime.TotalMilliseconds > 0)
                args += " -t " + LengthTime.ToString();
            // The check comes after -ss and -t are appended but before any output option, so a bad
            // source throws before the destination is examined.
            if (FileSource == "" || !File.Exists(FileSource))
                throw new ArgumentException("Source file is not existed.", "FileSource");
            args += $" -i \"{FileSource}\"";
            if (VideoCodec != "")
                args += $" -c:v {VideoCodec}";
            if (VideoBitrate != "")
                args += $" -b:v {VideoBitrate}";
            if (VideoFPS != "")
                args += $" -r {VideoFPS}";
            // Example: X = 1280 and Y = 720 give -s 1280x720.
            if (VideoResolutionX != "" && VideoResolutionY != "")
                args += $" -s {VideoResolutionX}x{VideoResolutionY}";
            if (AudioCodec != "")
                args += $" -c:a {AudioCodec}";
            if (AudioBitrate != "")
                args += $" -b:a {AudioBitrate}";
            if (AudioSamplerate != "")
                args += $" -ar {AudioSamplerate}";
            if (AudioChannels != "")
                args += $" -ac {AudioChannels}";
            if (ArgsAdditional != "")
                args += $" {ArgsAdditional.Trim()}";
            args = args + GetArgsID3Tags();
            if (FileDestination == "")
                throw new ArgumentException("Destination file is empty.", "FileDestination");
            // With VideoCodec libx264, no ID3Tags and no time limits the result is -y -i "a.mp4"
            // -c:v libx264 "b.mp4".
            args += $" \"{FileDestination}\"";
            return args;
        }
        /// <summary>
        /// Returns options for a second output that shows the video in an SDL window; every piece
        /// starts with a space so it can be appended straight after the destination file.
        /// </summary>
        public string GetArgsWin()
        {
            var args = "";
            if (DispWinPixFmt != "")
                args += $" -pix_fmt {DispWinPixFmt}";
            if (DispWinSize != "")
                args += $" -window_size {DispWinSize}";
            // The frame rate is repeated here because options before an ffmpeg output name apply
            // only to that output.
            if (VideoFPS != "")
                args += $" -r {VideoFPS}";
            if (DispWinX != "")
                args += $" -window_x {DispWinX}";
            if (DispWinY != "")
                args += $" -window_y {DispWinY}";
            if (DispWinSDL != "")
                args += $" -f {DispWinSDL}";
            // The window name is written only with an output format, since it serves as the sdl2
            // output name.
            if (DispWinSDL != "" && DispWinSDLName != "")
                args += $" {DispWinSDLName}";
            return args;
        }
        /// <summary>
        ///  Opens a media file to be analyzed with the FFmpeg library
        /// </summary>
        /// <param name="MediaFile">The media file</param>
        public async Task<MediaProperties> Open(string MediaFile)
        {
            // Reuses the current command object rather than creating a new one, unlike Run and
            // Capture.
            _CSCommand.Command = FFmpegLibsPath + @"/ffprobe.exe";
            // Asks ffprobe for XML describing the container and every stream, without the banner,
            // so the whole output is the document deserialized below.
            _CSCommand.Arguments = $"-i \"{MediaFile}\" -print_format xml -show_format -show_streams -hide_banner";
            var ret = await _CSCommand.StartAsyncStandard();
            Debug.WriteLine("_CSCommand.Command");
            Debug.WriteLine(_CSCommand.Command);
            Debug.WriteLine("_CSCommand.Arguments");
            Debug.WriteLine(_CSCommand.Arguments);
            var serializer = new XmlSerializer(typeof(MediaProperties));
            using (TextReader reader = new StringReader(ret))
            {
                // XmlSerializer throws InvalidOperationException when the text is not a document
                // matching MediaProperties.
                return (MediaProperties)serializer.Deserialize(reader);
            }
        }
        /// <summary>
        /// Looks up the patterns stored under regexKey, applies their replacement to the line, then
        /// matches the search pattern and returns the group selected by regexGroup, cast to its
        /// index.
        /// </summary>
        private string GetRegexValue(string line, RegexKey regexKey, RegexGroup regexGroup)
        {
            var TempValue = "";
            var regexPattern = new RegexPattern();
            var regexSearchPattern = regexPattern.GetValue(regexKey);
            if (line != null)
            {
                var ReplaceSearch = System.Text.RegularExpressions.Regex.Replace(line, regexSearchPattern.OriginalKey, regexSearchPattern.ReplaceKey);
                var match = System.Text.RegularExpressions.Regex.Match(ReplaceSearch, regexSearchPattern.RegexSearchKey);
                // A failed match yields an empty group value, so callers test for "" rather than
                // for null.
                TempValue = match.Groups[(int)regexGroup].Value;
            }
            return TempValue;
        }
        /// <summary>
        /// Runs the process
        /// </summary>
        public void Run()
        {
            // One object is reused for every progress line, so subscribers receive the same
            // instance with its fields overwritten each time.
            var props = new OutputProperties();
            _started = false;
            _err = false;
            _aborted = false;
            // A fresh command object, so the handlers below are attached once for this run.
            _CSCommand.Dispose();
            _CSCommand = new CommandLine();
            _CSCommand.Command = FFmpegLibsPath + @"/ffmpeg.exe";
            // GetArgs runs before Start, so a missing source or destination throws here and no
            // process is launched.
            _CSCommand.Arguments = GetArgs();
            if (picView != null)
                _CSCommand.Arguments += GetArgsWin();
            Debug.WriteLine("_CSCommand.Command");
            Debug.WriteLine(_CSCommand.Command);
            Debug.WriteLine("_CSCommand.Arguments");
            Debug.WriteLine(_CSCommand.Arguments);
            _CSCommand.OperationDone += (s) =>
            {
                // Also releases the wait loop in Run when the tool ends before a Duration line.
                _err = true;
                if (!_aborted)
                    OperationProgress?.Invoke(this, 100, null);
            };
            // Completion is reported from the close callback, after the final 100 percent raised
            // by the done callback.
            _CSCommand.OperationClosed += (s) =>
            {
                if (!_aborted)
                    OperationDone?.Invoke(this, false);
                OperationClosed?.Invoke(this);
            };
            // Each line of tool output is forwarded unchanged, then searched for a Duration value
            // and a progress record.
            _CSCommand.OperationProgress += (o, s) =>
            {
                OperationOutput?.Invoke(this, s);
                var line = GetRegexValue(s, RegexKey.Duration, RegexGroup.Two);
                if (line != "")
                {
                    if (!_started)
                    {
                        // When LengthTime limits the output, the full input duration would give
                        // too small a percentage, so the limit is used instead.
                        if (LengthTime.TotalSeconds > 0)
                            _duration = LengthTime;
                        else
                            _duration = TimeSpan.Parse(line);
                        _started = true;
                        OperationStart?.Invoke(this);
                    }
                }
                // TryParse leaves Zero on failure, so lines without a time value skip the block
                // below.
                TimeSpan.TryParse(GetRegexValue(s, RegexKey.Time, RegexGroup.Two), out props.Time);
                if (props.Time.TotalMilliseconds > 0)
                {
                    // A source without a Duration line (a live stream) releases the wait loop here.
                    _started = true;
                    long.TryParse(GetRegexValue(s, RegexKey.Size, RegexGroup.Two), out props.Size);
                    long.TryParse(GetRegexValue(s, RegexKey.Frame, RegexGroup.Two), out props.Frame);
                    double.TryParse(GetRegexValue(s, RegexKey.Fps, RegexGroup.Two), out props.Fps);
                    props.Speed = GetRegexValue(s, RegexKey.Speed, RegexGroup.Two);
                    props.Bitrate = GetRegexValue(s, RegexKey.Bitrate, RegexGroup.Two);
                    // Example: a time of 00:00:30 against a duration of 00:02:00 gives 100 * 30000
                    // / 120000 = 25.
                    var res = (int)Math.Round(100 * props.Time.TotalMilliseconds / _duration.TotalMilliseconds);
                    System.Console.WriteLine($"{res}%");
                    // Rounding or timing lag can push the value past 100, so it is clamped before
                    // reporting.
                    if (res > 100)
                        OperationProgress?.Invoke(this, 100, props);
                    else
                        OperationProgress?.Invoke(this, res, props);
                }
            };
            _CSCommand.Start();
            // OperationStart is raised here right after launch, and again when the first Duration
            // line is parsed.
            OperationStart?.Invoke(this);
            // Blocks the calling thread until the first Duration or progress line is parsed or the
            // tool has ended, pumping UI messages every 100 ms so events can still be handled.
            while (!_started && !_err)
            {
                Application.DoEvents();
                System.Threading.Thread.Sleep(100);
            }
            // Gives the tool's window a short time to appear before its handle is requested.
            System.Threading.Thread.Sleep(200);
            if (picView != null)
            {
                WinApi.SetParent(_CSCommand.GetMainWindowHandle(), picView.Handle);
                // The window is offset by 60 pixels up and to the left and enlarged by 120 by 80,
                // so its edges extend 60 pixels past the control on the left, right and top and 20
                // pixels past the bottom.
                WinApi.MoveWindow(_CSCommand.GetMainWindowHandle(), -60, -60, picView.Width + 120, picView.Height + 80, true);
            }
        }
        /// <summary>
        /// Captures the screen into the display window (GetArgsWin) until Abort: gdigrab's
        /// desktop on Windows, elsewhere x11grab of the display named in DISPLAY. A capture has no
        /// Duration, so nothing is awaited and no progress is raised.
        /// </summary>
        public void Capture()
        {
            _aborted = false;
            // The command has no FileSource input and no destination file; its only output is the
            // display window built by GetArgsWin.
            var input = Environment.OSVersion.Platform == PlatformID.Win32NT ? "-f gdigrab -i desktop" : $"-f x11grab -i {Environment.GetEnvironmentVariable("DISPLAY")}";
            // Unlike Run, no wait loop, reparenting or OperationClosed forwarding follows, and
            // picView is not consulted.
            _CSCommand.Dispose();
            _CSCommand = new CommandLine();
            _CSCommand.Command = FFmpegLibsPath + @"/ffmpeg.exe";
            _CSCommand.Arguments = $"-y {input}" + GetArgsWin();
            _CSCommand.OperationProgress += (o, s) => OperationOutput?.Invoke(this, s);
            _CSCommand.OperationDone += (s) =>
            {
                if (!_aborted)
                    OperationDone?.Invoke(this, false);
            };
            _CSCommand.Start();
            OperationStart?.Invoke(this);
        }
        /// <summary>
        /// Aborts the process before it ends.
        /// </summary>
        public void Abort()
        {
            // Abort raises OperationDone itself with aborted=true. The flag, set before the process
            // ends, keeps the command callbacks from reporting completion.
            _aborted = true;
            // The command object in use is the one from the latest Run or Capture.
            _CSCommand.Abort();
            OperationDone?.Invoke(this, true);
        }
        /// <summary>
        /// Suspends the process.
        /// </summary>
        public void Pause()
        {
            // Acts on the most recent command object; nothing in this class tracks whether the
            // process is currently paused.
            _CSCommand.Suspend();
        }
        /// <summary>
        /// Resume the process.
        /// </summary>
        public void Resume()
        {
            // Counterpart of Pause, applied to the same current command object.
            _CSCommand.Resume();
        }
        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// The _disposed guard makes repeated calls harmless; the command object is the only
        /// resource released, and only on an explicit Dispose.
        /// </summary>
        protected virtual void Dispose(bool disposing)
        {
            if (_disposed) return;
            if (disposing)
            {
                _CSCommand.Dispose();
            }

            _disposed = true;
        }
        public event OperationOutputEventHandler OperationOutput;
        /// <summary>
        /// Raised only from Run, with a value from 0 to 100.
        /// </summary>
        public virtual event OperationProgressEventHandler OperationProgress;
        /// <summary>
        /// The aborted argument is true only when raised by Abort.
        /// </summary>
        public event OperationDoneEventHandler OperationDone;
        /// <summary>
        /// Run can raise this twice per process: right after launch and again on the first Duration
        /// line.
        /// </summary>
        public event OperationStartEventHandler OperationStart;
        /// <summary>
        /// Raised only for processes started by Run, after OperationDone unless the run was
        /// aborted.
        /// </summary>
        public event OperationClosedEventHandler OperationClosed;
    }
}
