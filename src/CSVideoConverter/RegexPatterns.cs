namespace RegexPatterns
{
    public enum RegexKey { Duration, Time, Size, Frame, Fps, Speed, Bitrate }

    /// <summary>
    /// Group Two holds the value; group One holds its label.
    /// </summary>
    public enum RegexGroup { Zero, One, Two }

    /// <summary>
    /// OriginalKey is replaced by ReplaceKey before RegexSearchKey is matched, so
    /// "size=     256kB" becomes "size=256kB".
    /// </summary>
    public class RegexSearchPattern
    {
        public string OriginalKey = @"([=:])\s+";
        public string ReplaceKey = "$1";
        public string RegexSearchKey;
    }

    public class RegexPattern
    {
        public RegexSearchPattern GetValue(RegexKey regexKey)
        {
            switch (regexKey)
            {
                case RegexKey.Duration:
                    return new RegexSearchPattern { RegexSearchKey = @"(Duration:)(\d+:\d{2}:\d{2}(\.\d+)?)" };
                case RegexKey.Time:
                    return new RegexSearchPattern { RegexSearchKey = @"(time=)(\d+:\d{2}:\d{2}(\.\d+)?)" };
                case RegexKey.Size:
                    return new RegexSearchPattern { RegexSearchKey = @"(size=)(\d+)" };
                case RegexKey.Frame:
                    return new RegexSearchPattern { RegexSearchKey = @"(frame=)(\d+)" };
                case RegexKey.Fps:
                    return new RegexSearchPattern { RegexSearchKey = @"(fps=)(\d+(\.\d+)?)" };
                case RegexKey.Speed:
                    return new RegexSearchPattern { RegexSearchKey = @"(speed=)(\S+)" };
                default:
                    return new RegexSearchPattern { RegexSearchKey = @"(bitrate=)(\S+)" };
            }
        }
    }
}
