namespace AppInfo
{
    /// <summary>
    /// The component's own details, handed to the licence check.
    /// </summary>
    public static class App
    {
        public static string AppName = "CSVideoConverter";
        public static string AppVersion = typeof(App).Assembly.GetName().Version.ToString();
        public static string AppDescription = "Media conversion component for .NET that drives ffmpeg and ffprobe.";
        public static string AppCompany = "CSVideoConverter";
        public static string AppRegisterLicense = "https://www.converter-vendor.example/developers/cs-video-converter/?cmd=order";
        public static string AppWebsite = "https://www.converter-vendor.example";
        public static string AppHomepage = "https://www.converter-vendor.example/developers/cs-video-converter/";
    }
}
