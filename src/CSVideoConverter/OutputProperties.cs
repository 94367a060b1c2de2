using System;

namespace CSVideoConverter
{
    /// <summary>
    /// The values of one ffmpeg progress line, filled by Run.
    /// </summary>
    public class OutputProperties
    {
        public TimeSpan Time;
        public long Size;
        public long Frame;
        public double Fps;
        public string Speed = "";
        public string Bitrate = "";
    }
}
