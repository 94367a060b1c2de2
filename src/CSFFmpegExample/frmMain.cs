/*
 * Collects source, destination and codec settings from the form's text boxes, hands them to a
 * VideoConverter, and shows its events in the status label and progress bar. Open lets the user
 * pick a file, proposes a destination from it, and awaits a separate converter's Open to fill the
 * tag boxes. Convert and button1 each abort and dispose the stored converter before replacing it;
 * Stop, Pause and Resume act on whichever instance is stored and do nothing before the first one
 * exists. The format list swaps its header entries for defaults and rebuilds the destination path.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using CSMediaProperties;
using CSCommand;
using CSVideoConverter;
using CSVideoConverterExample;


namespace CSFFmpegExample
{
    public partial class frmMain : Form
    {
        public frmMain()
        {
            InitializeComponent();
        }

        private static CommandLine _CSCommand;

        /// <summary>
        /// Holds the latest instance created by Convert or button1. Stop, Pause and Resume act only
        /// on that one; Open reads the file with an instance of its own.
        /// </summary>
        VideoConverter cSFFmpeg;



        /// <summary>
        /// Every setting is copied as the raw text typed, with no parsing or checks, so an FPS of
        /// 25 reaches the converter as the string "25" and an empty box is passed on as an empty
        /// string.
        /// </summary>
        private void cmdConvert_Click(object sender, EventArgs e)
        {
            // The previous run is stopped and released before its instance is replaced.
            cSFFmpeg?.Abort();
            cSFFmpeg?.Dispose();
            cSFFmpeg = new VideoConverter();

            cSFFmpeg.FileSource = txtSource.Text;
            cSFFmpeg.FileDestination = txtDestination.Text;

            cSFFmpeg.VideoCodec = txtVideoCodec.Text;
            cSFFmpeg.VideoBitrate = txtVideoBitrate.Text;
            cSFFmpeg.VideoFPS = txtFPS.Text;

            cSFFmpeg.VideoResolutionX = txtVideoResolutionX.Text;
            cSFFmpeg.VideoResolutionY = txtVideoResolutionY.Text;

            cSFFmpeg.AudioCodec = txtAudioCodec.Text;
            cSFFmpeg.AudioBitrate = txtAudioBitrate.Text;
            cSFFmpeg.AudioSamplerate = txtAudioSampeRate.Text;
            cSFFmpeg.AudioChannels = txtAudioChannels.Text;

            // The handlers are attached to the new instance, so each run gets exactly one set; the
            // replaced instance's handlers are not carried over.
            cSFFmpeg.OperationOutput += delegate (object o, string s) 
            {
                System.Diagnostics.Debug.WriteLine(s);
                lblStatus.Text = s; 

            };

            cSFFmpeg.OperationStart += delegate (object o) 
            {
                lblStatus.Text = "Start";
                System.Diagnostics.Debug.WriteLine("Start");

            };

            // The bar keeps its default range of 0 to 100, so s is expected to be a percentage;
            // ProgressBar throws ArgumentOutOfRangeException for a value outside that range.
            cSFFmpeg.OperationProgress += delegate (object o, int s, OutputProperties props)
            {
                progressBar1.Value = s;
            };

            cSFFmpeg.OperationDone += delegate (object o, bool aborted) 
            { 
                System.Diagnostics.Debug.WriteLine("Done");
                lblStatus.Text = "Done";

            };

            // A missing source or destination is shown as a message instead of ending the program.
            try
            {
                // Run comes after all handlers are attached, so events raised as soon as it starts
                // still reach them.
                cSFFmpeg.Run();
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
            }

        }

        private void cmdStop_Click(object sender, EventArgs e)
        {
            // Guards clicks made before Convert or button1 has created an instance.
            if (cSFFmpeg == null) return;

            cSFFmpeg.Abort();


        }

        private void cmdPause_Click(object sender, EventArgs e)
        {
            if (cSFFmpeg == null) return;
            cSFFmpeg.Pause();
        }

        private void cmdResume_Click(object sender, EventArgs e)
        {
            if (cSFFmpeg == null) return;
            cSFFmpeg.Resume();
        }

        private void frmMain_Load(object sender, EventArgs e)
        {

        }
        
        
        /// <summary>
        /// Reads the file with its own converter, so a conversion held in cSFFmpeg is neither
        /// aborted nor replaced.
        /// </summary>
        private async void cmdOpenMedia_Click(object sender, EventArgs e)
        {
            OpenFileDialog openFileDialog1 = new OpenFileDialog();
            if (openFileDialog1.ShowDialog() != DialogResult.OK) return;

            txtSource.Text = openFileDialog1.FileName;

            var openConverter = new VideoConverter();


            // The full file name is kept, extension included, so C:\media\clip.avi with MP4
            // selected becomes C:\media\clip.avi.MP4.
            txtDestination.Text = Path.GetDirectoryName(txtSource.Text)+"\\"+ Path.GetFileName(txtSource.Text)+"."+ cboDestinationFormat.Text;




            CSMediaProperties.MediaProperties mediaProperties = await openConverter.Open(txtSource.Text);

            // When no format information comes back, the method returns before the clearing below,
            // so the tag boxes keep the previous file's values.
            if (mediaProperties.Format == null) {

                return;
            
            }


            // Cleared first so that a tag missing from the new file does not leave the old file's
            // text in place.
            txtID3Title.Text = "";
            txtID3Comment.Text = "";
            txtID3Artist.Text = "";
            txtID3Album.Text = "";
            txtID3Date.Text = "";
            // A box is filled only if an entry with exactly this key exists; the match is
            // case-sensitive, so a key of "Title" is not picked up.
            if (mediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "title") != null) txtID3Title.Text = mediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "title").Value;
            if (mediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "comment") != null) txtID3Comment.Text = mediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "comment").Value;
            if (mediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "artist") != null) txtID3Artist.Text = mediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "artist").Value;
            if (mediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "album") != null) txtID3Album.Text = mediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "album").Value;
            if (mediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "date") != null) txtID3Date.Text = mediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "date").Value;

        }

        private void cmdMediaPlayer_Click(object sender, EventArgs e)
        {
            
        }

        /// <summary>
        /// The dialog reads whatever path is in the source box, which may have been typed by hand.
        /// It is shown modally and disposed once closed.
        /// </summary>
        private void cmdMediaInformation_Click(object sender, EventArgs e)
        {
            frmMediaProperties frmMediaProperties = new frmMediaProperties();

            frmMediaProperties.LoadMediaFile(txtSource.Text);

            frmMediaProperties.ShowDialog(this);
            frmMediaProperties.Dispose();

        }

        private void cboDestinationFormat_SelectedIndexChanged(object sender, EventArgs e)
        {
            // The two header entries are not formats; choosing one puts MP4 or MP3 in the box
            // instead.
            if (cboDestinationFormat.Text == "--Video--") cboDestinationFormat.Text = "MP4";
            if (cboDestinationFormat.Text == "--Audio--") cboDestinationFormat.Text = "MP3";
            // With no source yet there is no folder to build the destination from.
            if (txtSource.Text == "") return;

            txtDestination.Text = Path.GetDirectoryName(txtSource.Text) + "\\" + Path.GetFileName(txtSource.Text) + "." + cboDestinationFormat.Text;
        }



        /// <summary>
        /// Replaces the stored instance as Convert does, but sets no file or codec properties and
        /// calls Capture instead of Run. Progress events arrive but are ignored, so the bar does
        /// not move.
        /// </summary>
        private void button1_Click(object sender, EventArgs e)
        {
            cSFFmpeg?.Abort();
            cSFFmpeg?.Dispose();
            cSFFmpeg = new VideoConverter();

            cSFFmpeg.OperationOutput += delegate (object o, string s)
            {
                System.Diagnostics.Debug.WriteLine(s);
                lblStatus.Text = s;

            };

            cSFFmpeg.OperationStart += delegate (object o)
            {
                lblStatus.Text = "Start";
                System.Diagnostics.Debug.WriteLine("Start");

            };

            cSFFmpeg.OperationProgress += delegate (object o, int s, OutputProperties props)
            {

            };

            cSFFmpeg.OperationDone += delegate (object o, bool aborted)
            {
                System.Diagnostics.Debug.WriteLine("Done");
                lblStatus.Text = "Done";

            };

            cSFFmpeg.Capture();



        }
    }
}
