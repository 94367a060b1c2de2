/*
 * Runs one media conversion from a WinForms window. The Open button picks a source file, proposes
 * a destination next to it and fills the tag boxes from the file's metadata. The Convert button
 * copies every video, audio, time-range and tag field into a fresh converter, wires its events to
 * the status label and progress bar, and runs it. The converter from the latest Convert click is
 * kept in one field, which Stop, Pause, Resume and form closing act on. Picking a destination
 * format rebuilds the destination path, and a separate dialog shows the source's properties.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using System.IO;
using CSPicPreview;
using CSMediaProperties;

namespace CSVideoConverterExample
{
    public partial class frmMain : Form
    {

        /// <summary>
        /// Null until the first Convert click, then replaced on every later click.
        /// </summary>
        CSVideoConverter.VideoConverter _CSVideoConverter;
        public frmMain()
        {
            InitializeComponent();
        }

        private void cmdMediaProperties_Click(object sender, EventArgs e)
        {
            // The dialog is shown modally, and a modally shown form is not disposed when it
            // closes, so Dispose is called explicitly afterwards.
            frmMediaProperties frm = new frmMediaProperties();
            frm.LoadMediaFile(txtSource.Text);
            frm.ShowDialog();
            frm.Dispose();
        }

        /// <summary>
        /// Exact, case-sensitive match on the combo text: "MP3" gives true, "mp3" or the
        /// "--Audio--" header gives false, so anything else counts as video.
        /// </summary>
        public bool IsAudio()
        {
            var sDestinationFormat = cboDestinationFormat.Text;
            return sDestinationFormat == "MP3" || sDestinationFormat == "OGG" || sDestinationFormat == "WAV" || sDestinationFormat == "WMA";
        }

        private void cmdConvert_Click(object sender, EventArgs e)
        {
            try
            {
                var sLibsPath = "";

                // A new converter is built on every click, so the handlers below are attached to
                // this instance only. The previous one is stopped and released first.
                _CSVideoConverter?.Abort();
                _CSVideoConverter?.Dispose();
                _CSVideoConverter = new CSVideoConverter.VideoConverter("UserName", "RegKey", sLibsPath);



                _CSVideoConverter.FileSource = txtSource.Text;
                _CSVideoConverter.FileDestination = txtDestination.Text;
                // The preview control is attached only for video destinations.
                if (!IsAudio())
                    _CSVideoConverter.SetPicView(videoPreviewWF1.Preview);

                // All video and audio settings are passed as raw box text, with no parsing or
                // validation here.
                _CSVideoConverter.VideoCodec = txtVideoCodec.Text;
                _CSVideoConverter.VideoBitrate = txtVideoBitrate.Text;
                _CSVideoConverter.VideoFPS = txtFPS.Text;
                _CSVideoConverter.VideoResolutionX = txtVideoResolutionX.Text;
                _CSVideoConverter.VideoResolutionY = txtVideoResolutionY.Text;

                _CSVideoConverter.AudioCodec = txtAudioCodec.Text;
                _CSVideoConverter.AudioBitrate = txtAudioBitrate.Text;
                _CSVideoConverter.AudioSamplerate = txtAudioSampeRate.Text;
                _CSVideoConverter.AudioChannels = txtAudioChannels.Text;


                // Only the hour, minute and second of each picker are used and its date is
                // ignored: a picker showing 00:01:30 gives 90 seconds. Both pickers start at
                // midnight, so both spans default to zero.
                TimeSpan FromTime = new TimeSpan(timeFrom.Value.Hour, timeFrom.Value.Minute, timeFrom.Value.Second);
                TimeSpan LengthTime = new TimeSpan(timeLength.Value.Hour, timeLength.Value.Minute, timeLength.Value.Second);
                _CSVideoConverter.FromTime = FromTime;
                _CSVideoConverter.LengthTime = LengthTime;






                // Tags are set on every run, for video formats too, and empty boxes are passed as
                // empty strings.
                ID3Tags _ID3Tags = new ID3Tags();
                _ID3Tags.Title = txtID3Title.Text;
                _ID3Tags.Comment = txtID3Comment.Text;
                _ID3Tags.Album = txtID3Album.Text;
                _ID3Tags.Artist = txtID3Artist.Text;
                _ID3Tags.Date = txtID3Date.Text;
                _CSVideoConverter.SetID3Tags(_ID3Tags);

                // All handlers are attached before Run is called.
                _CSVideoConverter.OperationStart += delegate (Object o)
                {
                    lblStatus.Text = "Start";
                    Debug.WriteLine("Start");
                };

                _CSVideoConverter.OperationOutput += delegate (Object o, String s)
                {
                    Debug.WriteLine(s);

                };

                _CSVideoConverter.OperationProgress += delegate (Object o, int Precents, CSVideoConverter.OutputProperties ConvertingProperties)
                {

                    // Invoke moves the update onto the form's thread and blocks the raising thread
                    // until it finishes.
                    this.Invoke(new Action(() =>
                    {

                        try
                        {
                            lblStatus.Text = "Frame:" + ConvertingProperties.Frame.ToString() + " Size:" + ConvertingProperties.Size.ToString() + " FPS:" + ConvertingProperties.Fps.ToString() + " Time:" + ConvertingProperties.Time.ToString() + " Bitrate:" + ConvertingProperties.Bitrate + " Speed:" + ConvertingProperties.Speed;
                            // ProgressBar.Value throws outside Minimum..Maximum (0..100 by
                            // default). A value of 105 would be swallowed by the catch below,
                            // after the status label has already been updated.
                            progressBar1.Value = Precents;



                        }
                        catch { }

                    }));

                };

                _CSVideoConverter.OperationDone += delegate (Object o, Boolean Aborted)
                {
                    // The Aborted flag is the only thing that chooses between the two status
                    // texts.
                    if (Aborted)
                    {
                        lblStatus.Text = "Done (Aborted).";
                        Debug.WriteLine("Done (Aborted).");
                    }
                    else
                    {
                        lblStatus.Text = "Done.";
                        Debug.WriteLine("Done");
                    }
                };

                _CSVideoConverter.OperationClosed += delegate (Object o)
                {
                    lblStatus.Text = "Closed";
                    Debug.WriteLine("Closed");
                };

                // Exceptions from the setup above or from Run are shown in a message box, and the
                // field keeps the new converter.
                _CSVideoConverter.Run();
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
            }
            finally
            {
            }
        }

        /// <summary>
        /// The field is null until Convert has run; the catch absorbs the resulting exception.
        /// </summary>
        private void cmdStop_Click(object sender, EventArgs e)
        {
            try
            {
                _CSVideoConverter.Abort();
            }
            catch { }
        }

        private void cmdPause_Click(object sender, EventArgs e)
        {
            try
            {
                // As with Stop, any exception is swallowed, including the one raised while the
                // field is still null.
                _CSVideoConverter.Pause();
            }
            catch { }
        }

        private void cmdResume_Click(object sender, EventArgs e)
        {
            try
            {
                _CSVideoConverter.Resume();
            }
            catch { }
        }

        private void frmMain_Load(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// The method is async void, so the await below returns control to the UI while the file is
        /// read. The using block disposes the converter only after Open completes.
        /// </summary>
        private async void cmdOpenMedia_Click(object sender, EventArgs e)
        {
            OpenFileDialog openFileDialog1 = new OpenFileDialog();
            
            try
            {
                if (openFileDialog1.ShowDialog() == DialogResult.OK)
                {

                    txtSource.Text = openFileDialog1.FileName;
                    var sLibsPath = "";

                    // An instance of its own, so the shared field keeps a running conversion.
                    using (var openConverter = new CSVideoConverter.VideoConverter("UserName", "RegKey", sLibsPath))
                    {
                        // The new extension is appended to the full file name, which keeps the old
                        // extension: C:\v\clip.avi with MP4 gives C:\v\clip.avi.MP4.
                        txtDestination.Text = Path.GetDirectoryName(txtSource.Text) + @"\" + Path.GetFileName(txtSource.Text) + "." + cboDestinationFormat.Text;
                        MediaProperties _MediaProperties = await openConverter.Open(txtSource.Text);
                        // When Format is null, the tag boxes keep whatever they held before.
                        // Otherwise all five are cleared first, so tags missing from this file do
                        // not carry over.
                        if (_MediaProperties.Format != null)
                        {
                            txtID3Title.Text = "";
                            txtID3Comment.Text = "";
                            txtID3Artist.Text = "";
                            txtID3Album.Text = "";
                            txtID3Date.Text = "";

                            // Keys are matched exactly in lower case. Each lookup runs twice, once
                            // as a presence test and once to read the value.
                            if (_MediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "title") != null)
                                txtID3Title.Text = _MediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "title").Value;

                            if (_MediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "comment") != null)
                                txtID3Comment.Text = _MediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "comment").Value;

                            if (_MediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "artist") != null)
                                txtID3Artist.Text = _MediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "artist").Value;

                            if (_MediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "album") != null)
                                txtID3Album.Text = _MediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "album").Value;

                            if (_MediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "date") != null)
                                txtID3Date.Text = _MediaProperties.Format.Tags.FirstOrDefault(tag => tag.Key == "date").Value;
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
            }
            finally
            {
            }
        }

        private void cboDestinationFormat_SelectedIndexChanged(object sender, EventArgs e)
        {
            Debug.WriteLine(cboDestinationFormat.Text);
            // The group headers are not formats, so picking one switches to that group's default.
            // If the assignment selects the matching item, the handler runs again with a real
            // format and stops there.
            if (cboDestinationFormat.Text == "--Video--")
                cboDestinationFormat.Text = "MP4";
            if (cboDestinationFormat.Text == "--Audio--")
                cboDestinationFormat.Text = "MP3";
            // With no source yet there is no folder to build the destination from.
            if (txtSource.Text == "")
                return;
            // Same path rule as in the Open handler, so the destination follows each format
            // change.
            txtDestination.Text = Path.GetDirectoryName(txtSource.Text) + @"\" + Path.GetFileName(txtSource.Text) + "." + cboDestinationFormat.Text;
        }

        private void frmMain_FormClosing(object sender, FormClosingEventArgs e)
        {
            try
            {
                // Aborting on close stops a running conversion. Before any Convert click the field
                // is null, and the catch absorbs that.
                _CSVideoConverter.Abort();
            }
            catch
            {

            }
        }

        private void cmdOrderLicense_Click(object sender, EventArgs e)
        {
            // Process.Start hands the address to the shell, which opens it in the default browser.
            System.Diagnostics.Process.Start("https://www.converter-vendor.example/developers/cs-video-converter/?cmd=order");
        }
    }
}
