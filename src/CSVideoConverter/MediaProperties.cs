using System.ComponentModel;
using System.Xml.Serialization;

namespace CSMediaProperties
{
    /// <summary>
    /// The output of ffprobe -print_format xml -show_format -show_streams.
    /// </summary>
    [XmlRoot("ffprobe")]
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class MediaProperties
    {
        [XmlElement("streams")]
        public Streams Streams { get; set; }
        [XmlElement("format")]
        public Format Format { get; set; }
    }

    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class Streams
    {
        [XmlElement("stream")]
        public Stream[] Stream { get; set; } = new Stream[0];
    }

    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class Tag
    {
        [XmlAttribute("key")]
        public string Key { get; set; }
        [XmlAttribute("value")]
        public string Value { get; set; }
        public override string ToString() => Key + "=" + Value;
    }

    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class Format
    {
        [XmlAttribute("filename")] public string Filename { get; set; }
        [XmlAttribute("nb_streams")] public string NbStreams { get; set; }
        [XmlAttribute("nb_programs")] public string NbPrograms { get; set; }
        [XmlAttribute("format_name")] public string FormatName { get; set; }
        [XmlAttribute("format_long_name")] public string FormatLongName { get; set; }
        [XmlAttribute("start_time")] public string StartTime { get; set; }
        [XmlAttribute("duration")] public string Duration { get; set; }
        [XmlAttribute("size")] public string Size { get; set; }
        [XmlAttribute("bit_rate")] public string BitRate { get; set; }
        [XmlAttribute("probe_score")] public string ProbeScore { get; set; }
        [XmlElement("tag")] public Tag[] Tags { get; set; } = new Tag[0];
        public override string ToString() => FormatLongName;
    }

    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class Stream
    {
        [XmlAttribute("index")] public int Index { get; set; }
        [XmlAttribute("codec_name")] public string CodecName { get; set; }
        [XmlAttribute("codec_long_name")] public string CodecLongName { get; set; }
        [XmlAttribute("profile")] public string Profile { get; set; }
        [XmlAttribute("codec_type")] public string CodecType { get; set; }
        [XmlAttribute("codec_tag_string")] public string CodecTagString { get; set; }
        [XmlAttribute("codec_tag")] public string CodecTag { get; set; }
        [XmlAttribute("width")] public string Width { get; set; }
        [XmlAttribute("height")] public string Height { get; set; }
        [XmlAttribute("coded_width")] public string CodedWidth { get; set; }
        [XmlAttribute("coded_height")] public string CodedHeight { get; set; }
        [XmlAttribute("closed_captions")] public string ClosedCaptions { get; set; }
        [XmlAttribute("film_grain")] public string FilmGrain { get; set; }
        [XmlAttribute("has_b_frames")] public string HasBFrames { get; set; }
        [XmlAttribute("sample_aspect_ratio")] public string SampleAspectRatio { get; set; }
        [XmlAttribute("display_aspect_ratio")] public string DisplayAspectRatio { get; set; }
        [XmlAttribute("pix_fmt")] public string PixFmt { get; set; }
        [XmlAttribute("level")] public string Level { get; set; }
        [XmlAttribute("color_range")] public string ColorRange { get; set; }
        [XmlAttribute("color_space")] public string ColorSpace { get; set; }
        [XmlAttribute("color_transfer")] public string ColorTransfer { get; set; }
        [XmlAttribute("color_primaries")] public string ColorPrimaries { get; set; }
        [XmlAttribute("chroma_location")] public string ChromaLocation { get; set; }
        [XmlAttribute("field_order")] public string FieldOrder { get; set; }
        [XmlAttribute("refs")] public string Refs { get; set; }
        [XmlAttribute("is_avc")] public string IsAvc { get; set; }
        [XmlAttribute("nal_length_size")] public string NalLengthSize { get; set; }
        [XmlAttribute("sample_fmt")] public string SampleFmt { get; set; }
        [XmlAttribute("sample_rate")] public string SampleRate { get; set; }
        [XmlAttribute("channels")] public string Channels { get; set; }
        [XmlAttribute("channel_layout")] public string ChannelLayout { get; set; }
        [XmlAttribute("bits_per_sample")] public string BitsPerSample { get; set; }
        [XmlAttribute("id")] public string Id { get; set; }
        [XmlAttribute("r_frame_rate")] public string RFrameRate { get; set; }
        [XmlAttribute("avg_frame_rate")] public string AvgFrameRate { get; set; }
        [XmlAttribute("time_base")] public string TimeBase { get; set; }
        [XmlAttribute("start_pts")] public string StartPts { get; set; }
        [XmlAttribute("start_time")] public string StartTime { get; set; }
        [XmlAttribute("duration_ts")] public string DurationTs { get; set; }
        [XmlAttribute("duration")] public string Duration { get; set; }
        [XmlAttribute("bit_rate")] public string BitRate { get; set; }
        [XmlAttribute("max_bit_rate")] public string MaxBitRate { get; set; }
        [XmlAttribute("bits_per_raw_sample")] public string BitsPerRawSample { get; set; }
        [XmlAttribute("nb_frames")] public string NbFrames { get; set; }
        [XmlAttribute("extradata_size")] public string ExtradataSize { get; set; }
        [XmlElement("tag")] public Tag[] Tags { get; set; } = new Tag[0];
        public override string ToString() => Index + ": " + CodecType + " " + CodecName;
    }

    /// <summary>
    /// The tags that GetArgsID3Tags writes; a field left empty is skipped.
    /// </summary>
    public class ID3Tags
    {
        public string Album = "";
        public string AlbumArtist = "";
        public string Artist = "";
        public string Comment = "";
        public string Composer = "";
        public string Copyright = "";
        public string Date = "";
        public string Disc = "";
        public string EncodedBy = "";
        public string Encoder = "";
        public string Genre = "";
        public string Language = "";
        public string Performer = "";
        public string Publisher = "";
        public string Subtitle = "";
        public string TBPM = "";
        public string TIT1 = "";
        public string Title = "";
        public string TKEY = "";
        public string Track = "";
    }
}
