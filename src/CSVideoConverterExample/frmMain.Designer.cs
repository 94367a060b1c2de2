namespace CSVideoConverterExample
{
    partial class frmMain
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmMain));
            this.lblEmptyAudioMSG = new System.Windows.Forms.Label();
            this.lblAudioBitrate = new System.Windows.Forms.Label();
            this.txtAudioSampeRate = new System.Windows.Forms.TextBox();
            this.lblAudioCodec = new System.Windows.Forms.Label();
            this.lblAudioSampeRate = new System.Windows.Forms.Label();
            this.txtAudioBitrate = new System.Windows.Forms.TextBox();
            this.txtAudioChannels = new System.Windows.Forms.TextBox();
            this.lblAudioChannels = new System.Windows.Forms.Label();
            this.grpID3Tags = new System.Windows.Forms.GroupBox();
            this.label1 = new System.Windows.Forms.Label();
            this.txtID3Album = new System.Windows.Forms.TextBox();
            this.txtID3Comment = new System.Windows.Forms.TextBox();
            this.txtID3Title = new System.Windows.Forms.TextBox();
            this.lblID3Date = new System.Windows.Forms.Label();
            this.txtID3Date = new System.Windows.Forms.TextBox();
            this.lblID3Artist = new System.Windows.Forms.Label();
            this.txtID3Artist = new System.Windows.Forms.TextBox();
            this.lblID3Album = new System.Windows.Forms.Label();
            this.lblID3Title = new System.Windows.Forms.Label();
            this.lblID3Comment = new System.Windows.Forms.Label();
            this.pictureBox1 = new System.Windows.Forms.PictureBox();
            this.timeLength = new System.Windows.Forms.DateTimePicker();
            this.timeFrom = new System.Windows.Forms.DateTimePicker();
            this.lblStatus = new System.Windows.Forms.Label();
            this.progressBar1 = new System.Windows.Forms.ProgressBar();
            this.cmdMediaProperties = new System.Windows.Forms.Button();
            this.cmdOpenMedia = new System.Windows.Forms.Button();
            this.cmdConvert = new System.Windows.Forms.Button();
            this.lblLength = new System.Windows.Forms.Label();
            this.txtAudioCodec = new System.Windows.Forms.TextBox();
            this.grpVideo = new System.Windows.Forms.GroupBox();
            this.lblEmptyVideoMSG = new System.Windows.Forms.Label();
            this.txtFPS = new System.Windows.Forms.TextBox();
            this.txtVideoBitrate = new System.Windows.Forms.TextBox();
            this.txtVideoCodec = new System.Windows.Forms.TextBox();
            this.lblVideoResolutionY = new System.Windows.Forms.Label();
            this.txtVideoResolutionY = new System.Windows.Forms.TextBox();
            this.lblVideoResolutionX = new System.Windows.Forms.Label();
            this.txtVideoResolutionX = new System.Windows.Forms.TextBox();
            this.lblFPS = new System.Windows.Forms.Label();
            this.lblVideoCodec = new System.Windows.Forms.Label();
            this.lblVideoBitrate = new System.Windows.Forms.Label();
            this.lblDestination = new System.Windows.Forms.Label();
            this.lblSource = new System.Windows.Forms.Label();
            this.txtDestination = new System.Windows.Forms.TextBox();
            this.txtSource = new System.Windows.Forms.TextBox();
            this.cmdResume = new System.Windows.Forms.Button();
            this.cmdPause = new System.Windows.Forms.Button();
            this.cmdStop = new System.Windows.Forms.Button();
            this.lblDestinationFormat = new System.Windows.Forms.Label();
            this.lblFrom = new System.Windows.Forms.Label();
            this.grpAudio = new System.Windows.Forms.GroupBox();
            this.cboDestinationFormat = new System.Windows.Forms.ComboBox();
            this.grpID3Preview = new System.Windows.Forms.GroupBox();
            this.lblTitle = new System.Windows.Forms.Label();
            this.lblSubTitle = new System.Windows.Forms.Label();
            this.cmdOrderLicense = new System.Windows.Forms.Button();
            this.videoPreviewWF1 = new CSVideoConverter.VideoPreviewWF();
            this.grpID3Tags.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).BeginInit();
            this.grpVideo.SuspendLayout();
            this.grpAudio.SuspendLayout();
            this.grpID3Preview.SuspendLayout();
            this.SuspendLayout();
            // 
            // lblEmptyAudioMSG
            // 
            this.lblEmptyAudioMSG.Location = new System.Drawing.Point(25, 26);
            this.lblEmptyAudioMSG.Name = "lblEmptyAudioMSG";
            this.lblEmptyAudioMSG.Size = new System.Drawing.Size(346, 41);
            this.lblEmptyAudioMSG.TabIndex = 36;
            this.lblEmptyAudioMSG.Text = "Leaving the Video Properties empty will make the component to use the default values for the selected audio format.";
            // 
            // lblAudioBitrate
            // 
            this.lblAudioBitrate.AutoSize = true;
            this.lblAudioBitrate.Location = new System.Drawing.Point(155, 69);
            this.lblAudioBitrate.Name = "lblAudioBitrate";
            this.lblAudioBitrate.Size = new System.Drawing.Size(67, 13);
            this.lblAudioBitrate.TabIndex = 24;
            this.lblAudioBitrate.Text = "Audio Bitrate";
            // 
            // txtAudioSampeRate
            // 
            this.txtAudioSampeRate.Location = new System.Drawing.Point(285, 85);
            this.txtAudioSampeRate.Name = "txtAudioSampeRate";
            this.txtAudioSampeRate.Size = new System.Drawing.Size(121, 20);
            this.txtAudioSampeRate.TabIndex = 35;
            // 
            // lblAudioCodec
            // 
            this.lblAudioCodec.AutoSize = true;
            this.lblAudioCodec.Location = new System.Drawing.Point(25, 69);
            this.lblAudioCodec.Name = "lblAudioCodec";
            this.lblAudioCodec.Size = new System.Drawing.Size(68, 13);
            this.lblAudioCodec.TabIndex = 26;
            this.lblAudioCodec.Text = "Audio Codec";
            // 
            // lblAudioSampeRate
            // 
            this.lblAudioSampeRate.AutoSize = true;
            this.lblAudioSampeRate.Location = new System.Drawing.Point(284, 69);
            this.lblAudioSampeRate.Name = "lblAudioSampeRate";
            this.lblAudioSampeRate.Size = new System.Drawing.Size(96, 13);
            this.lblAudioSampeRate.TabIndex = 27;
            this.lblAudioSampeRate.Text = "Audio Sampe Rate";
            // 
            // txtAudioBitrate
            // 
            this.txtAudioBitrate.Location = new System.Drawing.Point(158, 85);
            this.txtAudioBitrate.Name = "txtAudioBitrate";
            this.txtAudioBitrate.Size = new System.Drawing.Size(121, 20);
            this.txtAudioBitrate.TabIndex = 34;
            // 
            // txtAudioChannels
            // 
            this.txtAudioChannels.Location = new System.Drawing.Point(28, 135);
            this.txtAudioChannels.Name = "txtAudioChannels";
            this.txtAudioChannels.Size = new System.Drawing.Size(121, 20);
            this.txtAudioChannels.TabIndex = 28;
            // 
            // lblAudioChannels
            // 
            this.lblAudioChannels.AutoSize = true;
            this.lblAudioChannels.Location = new System.Drawing.Point(25, 119);
            this.lblAudioChannels.Name = "lblAudioChannels";
            this.lblAudioChannels.Size = new System.Drawing.Size(51, 13);
            this.lblAudioChannels.TabIndex = 29;
            this.lblAudioChannels.Text = "Channels";
            // 
            // grpID3Tags
            // 
            this.grpID3Tags.Controls.Add(this.label1);
            this.grpID3Tags.Controls.Add(this.txtID3Album);
            this.grpID3Tags.Controls.Add(this.txtID3Comment);
            this.grpID3Tags.Controls.Add(this.txtID3Title);
            this.grpID3Tags.Controls.Add(this.lblID3Date);
            this.grpID3Tags.Controls.Add(this.txtID3Date);
            this.grpID3Tags.Controls.Add(this.lblID3Artist);
            this.grpID3Tags.Controls.Add(this.txtID3Artist);
            this.grpID3Tags.Controls.Add(this.lblID3Album);
            this.grpID3Tags.Controls.Add(this.lblID3Title);
            this.grpID3Tags.Controls.Add(this.lblID3Comment);
            this.grpID3Tags.Location = new System.Drawing.Point(37, 408);
            this.grpID3Tags.Name = "grpID3Tags";
            this.grpID3Tags.Size = new System.Drawing.Size(426, 213);
            this.grpID3Tags.TabIndex = 109;
            this.grpID3Tags.TabStop = false;
            this.grpID3Tags.Text = "ID3 Tags";
            // 
            // label1
            // 
            this.label1.Location = new System.Drawing.Point(16, 26);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(346, 41);
            this.label1.TabIndex = 23;
            this.label1.Text = "Please note that not all the media files support ID3 Tags.";
            // 
            // txtID3Album
            // 
            this.txtID3Album.Location = new System.Drawing.Point(276, 85);
            this.txtID3Album.Name = "txtID3Album";
            this.txtID3Album.Size = new System.Drawing.Size(121, 20);
            this.txtID3Album.TabIndex = 22;
            // 
            // txtID3Comment
            // 
            this.txtID3Comment.Location = new System.Drawing.Point(149, 85);
            this.txtID3Comment.Name = "txtID3Comment";
            this.txtID3Comment.Size = new System.Drawing.Size(121, 20);
            this.txtID3Comment.TabIndex = 21;
            // 
            // txtID3Title
            // 
            this.txtID3Title.Location = new System.Drawing.Point(19, 85);
            this.txtID3Title.Name = "txtID3Title";
            this.txtID3Title.Size = new System.Drawing.Size(121, 20);
            this.txtID3Title.TabIndex = 20;
            // 
            // lblID3Date
            // 
            this.lblID3Date.AutoSize = true;
            this.lblID3Date.Location = new System.Drawing.Point(146, 119);
            this.lblID3Date.Name = "lblID3Date";
            this.lblID3Date.Size = new System.Drawing.Size(30, 13);
            this.lblID3Date.TabIndex = 17;
            this.lblID3Date.Text = "Date";
            // 
            // txtID3Date
            // 
            this.txtID3Date.Location = new System.Drawing.Point(149, 135);
            this.txtID3Date.Name = "txtID3Date";
            this.txtID3Date.Size = new System.Drawing.Size(121, 20);
            this.txtID3Date.TabIndex = 16;
            // 
            // lblID3Artist
            // 
            this.lblID3Artist.AutoSize = true;
            this.lblID3Artist.Location = new System.Drawing.Point(16, 119);
            this.lblID3Artist.Name = "lblID3Artist";
            this.lblID3Artist.Size = new System.Drawing.Size(30, 13);
            this.lblID3Artist.TabIndex = 15;
            this.lblID3Artist.Text = "Artist";
            // 
            // txtID3Artist
            // 
            this.txtID3Artist.Location = new System.Drawing.Point(19, 135);
            this.txtID3Artist.Name = "txtID3Artist";
            this.txtID3Artist.Size = new System.Drawing.Size(121, 20);
            this.txtID3Artist.TabIndex = 14;
            // 
            // lblID3Album
            // 
            this.lblID3Album.AutoSize = true;
            this.lblID3Album.Location = new System.Drawing.Point(275, 69);
            this.lblID3Album.Name = "lblID3Album";
            this.lblID3Album.Size = new System.Drawing.Size(36, 13);
            this.lblID3Album.TabIndex = 13;
            this.lblID3Album.Text = "Album";
            // 
            // lblID3Title
            // 
            this.lblID3Title.AutoSize = true;
            this.lblID3Title.Location = new System.Drawing.Point(16, 69);
            this.lblID3Title.Name = "lblID3Title";
            this.lblID3Title.Size = new System.Drawing.Size(27, 13);
            this.lblID3Title.TabIndex = 11;
            this.lblID3Title.Text = "Title";
            // 
            // lblID3Comment
            // 
            this.lblID3Comment.AutoSize = true;
            this.lblID3Comment.Location = new System.Drawing.Point(146, 69);
            this.lblID3Comment.Name = "lblID3Comment";
            this.lblID3Comment.Size = new System.Drawing.Size(51, 13);
            this.lblID3Comment.TabIndex = 9;
            this.lblID3Comment.Text = "Comment";
            // 
            // pictureBox1
            // 
            this.pictureBox1.BackColor = System.Drawing.Color.Black;
            this.pictureBox1.Location = new System.Drawing.Point(-3, 0);
            this.pictureBox1.Name = "pictureBox1";
            this.pictureBox1.Size = new System.Drawing.Size(957, 45);
            this.pictureBox1.TabIndex = 105;
            this.pictureBox1.TabStop = false;
            // 
            // timeLength
            // 
            this.timeLength.CustomFormat = "HH:mm:ss";
            this.timeLength.Format = System.Windows.Forms.DateTimePickerFormat.Custom;
            this.timeLength.Location = new System.Drawing.Point(280, 142);
            this.timeLength.Name = "timeLength";
            this.timeLength.ShowUpDown = true;
            this.timeLength.Size = new System.Drawing.Size(109, 20);
            this.timeLength.TabIndex = 117;
            this.timeLength.Value = new System.DateTime(2018, 12, 29, 0, 0, 0, 0);
            // 
            // timeFrom
            // 
            this.timeFrom.CustomFormat = "HH:mm:ss";
            this.timeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom;
            this.timeFrom.Location = new System.Drawing.Point(164, 142);
            this.timeFrom.Name = "timeFrom";
            this.timeFrom.ShowUpDown = true;
            this.timeFrom.Size = new System.Drawing.Size(109, 20);
            this.timeFrom.TabIndex = 116;
            this.timeFrom.Value = new System.DateTime(2018, 12, 29, 0, 0, 0, 0);
            // 
            // lblStatus
            // 
            this.lblStatus.AutoSize = true;
            this.lblStatus.Location = new System.Drawing.Point(37, 626);
            this.lblStatus.Name = "lblStatus";
            this.lblStatus.Size = new System.Drawing.Size(37, 13);
            this.lblStatus.TabIndex = 115;
            this.lblStatus.Text = "Status";
            // 
            // progressBar1
            // 
            this.progressBar1.Location = new System.Drawing.Point(37, 645);
            this.progressBar1.Name = "progressBar1";
            this.progressBar1.Size = new System.Drawing.Size(858, 23);
            this.progressBar1.TabIndex = 114;
            // 
            // cmdMediaProperties
            // 
            this.cmdMediaProperties.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(177)));
            this.cmdMediaProperties.Location = new System.Drawing.Point(684, 52);
            this.cmdMediaProperties.Name = "cmdMediaProperties";
            this.cmdMediaProperties.Size = new System.Drawing.Size(104, 24);
            this.cmdMediaProperties.TabIndex = 112;
            this.cmdMediaProperties.Text = "Media Properties";
            this.cmdMediaProperties.UseVisualStyleBackColor = true;
            this.cmdMediaProperties.Click += new System.EventHandler(this.cmdMediaProperties_Click);
            // 
            // cmdOpenMedia
            // 
            this.cmdOpenMedia.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(177)));
            this.cmdOpenMedia.Location = new System.Drawing.Point(794, 77);
            this.cmdOpenMedia.Name = "cmdOpenMedia";
            this.cmdOpenMedia.Size = new System.Drawing.Size(104, 25);
            this.cmdOpenMedia.TabIndex = 111;
            this.cmdOpenMedia.Text = "Open";
            this.cmdOpenMedia.UseVisualStyleBackColor = true;
            this.cmdOpenMedia.Click += new System.EventHandler(this.cmdOpenMedia_Click);
            // 
            // cmdConvert
            // 
            this.cmdConvert.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(177)));
            this.cmdConvert.Location = new System.Drawing.Point(40, 677);
            this.cmdConvert.Name = "cmdConvert";
            this.cmdConvert.Size = new System.Drawing.Size(75, 23);
            this.cmdConvert.TabIndex = 110;
            this.cmdConvert.Text = "Convert";
            this.cmdConvert.UseVisualStyleBackColor = true;
            this.cmdConvert.Click += new System.EventHandler(this.cmdConvert_Click);
            // 
            // lblLength
            // 
            this.lblLength.AutoSize = true;
            this.lblLength.Location = new System.Drawing.Point(277, 126);
            this.lblLength.Name = "lblLength";
            this.lblLength.Size = new System.Drawing.Size(40, 13);
            this.lblLength.TabIndex = 119;
            this.lblLength.Text = "Length";
            // 
            // txtAudioCodec
            // 
            this.txtAudioCodec.Location = new System.Drawing.Point(28, 85);
            this.txtAudioCodec.Name = "txtAudioCodec";
            this.txtAudioCodec.Size = new System.Drawing.Size(121, 20);
            this.txtAudioCodec.TabIndex = 33;
            // 
            // grpVideo
            // 
            this.grpVideo.Controls.Add(this.lblEmptyVideoMSG);
            this.grpVideo.Controls.Add(this.txtFPS);
            this.grpVideo.Controls.Add(this.txtVideoBitrate);
            this.grpVideo.Controls.Add(this.txtVideoCodec);
            this.grpVideo.Controls.Add(this.lblVideoResolutionY);
            this.grpVideo.Controls.Add(this.txtVideoResolutionY);
            this.grpVideo.Controls.Add(this.lblVideoResolutionX);
            this.grpVideo.Controls.Add(this.txtVideoResolutionX);
            this.grpVideo.Controls.Add(this.lblFPS);
            this.grpVideo.Controls.Add(this.lblVideoCodec);
            this.grpVideo.Controls.Add(this.lblVideoBitrate);
            this.grpVideo.Location = new System.Drawing.Point(37, 232);
            this.grpVideo.Name = "grpVideo";
            this.grpVideo.Size = new System.Drawing.Size(426, 170);
            this.grpVideo.TabIndex = 101;
            this.grpVideo.TabStop = false;
            this.grpVideo.Text = "Video";
            // 
            // lblEmptyVideoMSG
            // 
            this.lblEmptyVideoMSG.Location = new System.Drawing.Point(16, 26);
            this.lblEmptyVideoMSG.Name = "lblEmptyVideoMSG";
            this.lblEmptyVideoMSG.Size = new System.Drawing.Size(346, 41);
            this.lblEmptyVideoMSG.TabIndex = 23;
            this.lblEmptyVideoMSG.Text = "Leaving the Video Properties empty will make the component to use the default values for the selected video format.";
            // 
            // txtFPS
            // 
            this.txtFPS.Location = new System.Drawing.Point(276, 85);
            this.txtFPS.Name = "txtFPS";
            this.txtFPS.Size = new System.Drawing.Size(121, 20);
            this.txtFPS.TabIndex = 22;
            // 
            // txtVideoBitrate
            // 
            this.txtVideoBitrate.Location = new System.Drawing.Point(149, 85);
            this.txtVideoBitrate.Name = "txtVideoBitrate";
            this.txtVideoBitrate.Size = new System.Drawing.Size(121, 20);
            this.txtVideoBitrate.TabIndex = 21;
            // 
            // txtVideoCodec
            // 
            this.txtVideoCodec.Location = new System.Drawing.Point(19, 85);
            this.txtVideoCodec.Name = "txtVideoCodec";
            this.txtVideoCodec.Size = new System.Drawing.Size(121, 20);
            this.txtVideoCodec.TabIndex = 20;
            // 
            // lblVideoResolutionY
            // 
            this.lblVideoResolutionY.AutoSize = true;
            this.lblVideoResolutionY.Location = new System.Drawing.Point(146, 119);
            this.lblVideoResolutionY.Name = "lblVideoResolutionY";
            this.lblVideoResolutionY.Size = new System.Drawing.Size(97, 13);
            this.lblVideoResolutionY.TabIndex = 17;
            this.lblVideoResolutionY.Text = "Video Resolution Y";
            // 
            // txtVideoResolutionY
            // 
            this.txtVideoResolutionY.Location = new System.Drawing.Point(149, 135);
            this.txtVideoResolutionY.Name = "txtVideoResolutionY";
            this.txtVideoResolutionY.Size = new System.Drawing.Size(121, 20);
            this.txtVideoResolutionY.TabIndex = 16;
            // 
            // lblVideoResolutionX
            // 
            this.lblVideoResolutionX.AutoSize = true;
            this.lblVideoResolutionX.Location = new System.Drawing.Point(16, 119);
            this.lblVideoResolutionX.Name = "lblVideoResolutionX";
            this.lblVideoResolutionX.Size = new System.Drawing.Size(97, 13);
            this.lblVideoResolutionX.TabIndex = 15;
            this.lblVideoResolutionX.Text = "Video Resolution X";
            // 
            // txtVideoResolutionX
            // 
            this.txtVideoResolutionX.Location = new System.Drawing.Point(19, 135);
            this.txtVideoResolutionX.Name = "txtVideoResolutionX";
            this.txtVideoResolutionX.Size = new System.Drawing.Size(121, 20);
            this.txtVideoResolutionX.TabIndex = 14;
            // 
            // lblFPS
            // 
            this.lblFPS.AutoSize = true;
            this.lblFPS.Location = new System.Drawing.Point(275, 69);
            this.lblFPS.Name = "lblFPS";
            this.lblFPS.Size = new System.Drawing.Size(27, 13);
            this.lblFPS.TabIndex = 13;
            this.lblFPS.Text = "FPS";
            // 
            // lblVideoCodec
            // 
            this.lblVideoCodec.AutoSize = true;
            this.lblVideoCodec.Location = new System.Drawing.Point(16, 69);
            this.lblVideoCodec.Name = "lblVideoCodec";
            this.lblVideoCodec.Size = new System.Drawing.Size(68, 13);
            this.lblVideoCodec.TabIndex = 11;
            this.lblVideoCodec.Text = "Video Codec";
            // 
            // lblVideoBitrate
            // 
            this.lblVideoBitrate.AutoSize = true;
            this.lblVideoBitrate.Location = new System.Drawing.Point(146, 69);
            this.lblVideoBitrate.Name = "lblVideoBitrate";
            this.lblVideoBitrate.Size = new System.Drawing.Size(67, 13);
            this.lblVideoBitrate.TabIndex = 9;
            this.lblVideoBitrate.Text = "Video Bitrate";
            // 
            // lblDestination
            // 
            this.lblDestination.AutoSize = true;
            this.lblDestination.Location = new System.Drawing.Point(34, 179);
            this.lblDestination.Name = "lblDestination";
            this.lblDestination.Size = new System.Drawing.Size(60, 13);
            this.lblDestination.TabIndex = 100;
            this.lblDestination.Text = "Destination";
            // 
            // lblSource
            // 
            this.lblSource.AutoSize = true;
            this.lblSource.Location = new System.Drawing.Point(34, 59);
            this.lblSource.Name = "lblSource";
            this.lblSource.Size = new System.Drawing.Size(41, 13);
            this.lblSource.TabIndex = 99;
            this.lblSource.Text = "Source";
            // 
            // txtDestination
            // 
            this.txtDestination.Location = new System.Drawing.Point(37, 195);
            this.txtDestination.Name = "txtDestination";
            this.txtDestination.Size = new System.Drawing.Size(861, 20);
            this.txtDestination.TabIndex = 98;
            // 
            // txtSource
            // 
            this.txtSource.Location = new System.Drawing.Point(37, 78);
            this.txtSource.Multiline = true;
            this.txtSource.Name = "txtSource";
            this.txtSource.Size = new System.Drawing.Size(751, 41);
            this.txtSource.TabIndex = 97;
            // 
            // cmdResume
            // 
            this.cmdResume.Location = new System.Drawing.Point(202, 677);
            this.cmdResume.Name = "cmdResume";
            this.cmdResume.Size = new System.Drawing.Size(75, 23);
            this.cmdResume.TabIndex = 96;
            this.cmdResume.Text = "Resume";
            this.cmdResume.UseVisualStyleBackColor = true;
            this.cmdResume.Click += new System.EventHandler(this.cmdResume_Click);
            // 
            // cmdPause
            // 
            this.cmdPause.Location = new System.Drawing.Point(121, 677);
            this.cmdPause.Name = "cmdPause";
            this.cmdPause.Size = new System.Drawing.Size(75, 23);
            this.cmdPause.TabIndex = 95;
            this.cmdPause.Text = "Pause";
            this.cmdPause.UseVisualStyleBackColor = true;
            this.cmdPause.Click += new System.EventHandler(this.cmdPause_Click);
            // 
            // cmdStop
            // 
            this.cmdStop.Location = new System.Drawing.Point(283, 677);
            this.cmdStop.Name = "cmdStop";
            this.cmdStop.Size = new System.Drawing.Size(75, 23);
            this.cmdStop.TabIndex = 94;
            this.cmdStop.Text = "Stop";
            this.cmdStop.UseVisualStyleBackColor = true;
            this.cmdStop.Click += new System.EventHandler(this.cmdStop_Click);
            // 
            // lblDestinationFormat
            // 
            this.lblDestinationFormat.AutoSize = true;
            this.lblDestinationFormat.Location = new System.Drawing.Point(34, 126);
            this.lblDestinationFormat.Name = "lblDestinationFormat";
            this.lblDestinationFormat.Size = new System.Drawing.Size(95, 13);
            this.lblDestinationFormat.TabIndex = 104;
            this.lblDestinationFormat.Text = "Destination Format";
            // 
            // lblFrom
            // 
            this.lblFrom.AutoSize = true;
            this.lblFrom.Location = new System.Drawing.Point(161, 126);
            this.lblFrom.Name = "lblFrom";
            this.lblFrom.Size = new System.Drawing.Size(30, 13);
            this.lblFrom.TabIndex = 118;
            this.lblFrom.Text = "From";
            // 
            // grpAudio
            // 
            this.grpAudio.Controls.Add(this.lblEmptyAudioMSG);
            this.grpAudio.Controls.Add(this.lblAudioBitrate);
            this.grpAudio.Controls.Add(this.txtAudioSampeRate);
            this.grpAudio.Controls.Add(this.lblAudioCodec);
            this.grpAudio.Controls.Add(this.lblAudioSampeRate);
            this.grpAudio.Controls.Add(this.txtAudioBitrate);
            this.grpAudio.Controls.Add(this.txtAudioChannels);
            this.grpAudio.Controls.Add(this.lblAudioChannels);
            this.grpAudio.Controls.Add(this.txtAudioCodec);
            this.grpAudio.Location = new System.Drawing.Point(469, 232);
            this.grpAudio.Name = "grpAudio";
            this.grpAudio.Size = new System.Drawing.Size(426, 170);
            this.grpAudio.TabIndex = 102;
            this.grpAudio.TabStop = false;
            this.grpAudio.Text = "Audio";
            // 
            // cboDestinationFormat
            // 
            this.cboDestinationFormat.FormattingEnabled = true;
            this.cboDestinationFormat.Items.AddRange(new object[] {
            "--Video--",
            "AVI",
            "FLV",
            "MKV",
            "MTS",
            "MOV",
            "MP4",
            "MPEG",
            "WEBM",
            "WMV",
            "--Audio--",
            "MP3",
            "OGG",
            "WAV",
            "WMA"});
            this.cboDestinationFormat.Location = new System.Drawing.Point(37, 142);
            this.cboDestinationFormat.Name = "cboDestinationFormat";
            this.cboDestinationFormat.Size = new System.Drawing.Size(121, 21);
            this.cboDestinationFormat.TabIndex = 103;
            this.cboDestinationFormat.Text = "MP4";
            this.cboDestinationFormat.SelectedIndexChanged += new System.EventHandler(this.cboDestinationFormat_SelectedIndexChanged);
            // 
            // grpID3Preview
            // 
            this.grpID3Preview.Controls.Add(this.videoPreviewWF1);
            this.grpID3Preview.Location = new System.Drawing.Point(470, 408);
            this.grpID3Preview.Name = "grpID3Preview";
            this.grpID3Preview.Size = new System.Drawing.Size(425, 213);
            this.grpID3Preview.TabIndex = 120;
            this.grpID3Preview.TabStop = false;
            this.grpID3Preview.Text = "Preview";
            // 
            // lblTitle
            // 
            this.lblTitle.AutoSize = true;
            this.lblTitle.BackColor = System.Drawing.Color.Black;
            this.lblTitle.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblTitle.ForeColor = System.Drawing.Color.White;
            this.lblTitle.Location = new System.Drawing.Point(7, 11);
            this.lblTitle.Name = "lblTitle";
            this.lblTitle.Size = new System.Drawing.Size(219, 25);
            this.lblTitle.TabIndex = 122;
            this.lblTitle.Text = "CSVideoConverter |";
            // 
            // lblSubTitle
            // 
            this.lblSubTitle.AutoSize = true;
            this.lblSubTitle.BackColor = System.Drawing.Color.Black;
            this.lblSubTitle.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSubTitle.ForeColor = System.Drawing.Color.White;
            this.lblSubTitle.Location = new System.Drawing.Point(226, 18);
            this.lblSubTitle.Name = "lblSubTitle";
            this.lblSubTitle.Size = new System.Drawing.Size(417, 16);
            this.lblSubTitle.TabIndex = 121;
            this.lblSubTitle.Text = "Convert video files (MP4, AVI, MPEG, etc) with C# / VB .NET";
            // 
            // cmdOrderLicense
            // 
            this.cmdOrderLicense.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(177)));
            this.cmdOrderLicense.Image = ((System.Drawing.Image)(resources.GetObject("cmdOrderLicense.Image")));
            this.cmdOrderLicense.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.cmdOrderLicense.Location = new System.Drawing.Point(727, 677);
            this.cmdOrderLicense.Name = "cmdOrderLicense";
            this.cmdOrderLicense.Size = new System.Drawing.Size(168, 23);
            this.cmdOrderLicense.TabIndex = 123;
            this.cmdOrderLicense.Text = "Order a license online";
            this.cmdOrderLicense.UseVisualStyleBackColor = true;
            this.cmdOrderLicense.Click += new System.EventHandler(this.cmdOrderLicense_Click);
            // 
            // videoPreviewWF1
            // 
            this.videoPreviewWF1.BackColor = System.Drawing.Color.Black;
            this.videoPreviewWF1.Location = new System.Drawing.Point(14, 19);
            this.videoPreviewWF1.Name = "videoPreviewWF1";
            this.videoPreviewWF1.Size = new System.Drawing.Size(393, 188);
            this.videoPreviewWF1.TabIndex = 0;
            // 
            // frmMain
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(936, 712);
            this.Controls.Add(this.cmdOrderLicense);
            this.Controls.Add(this.lblTitle);
            this.Controls.Add(this.lblSubTitle);
            this.Controls.Add(this.grpID3Preview);
            this.Controls.Add(this.grpID3Tags);
            this.Controls.Add(this.pictureBox1);
            this.Controls.Add(this.timeLength);
            this.Controls.Add(this.timeFrom);
            this.Controls.Add(this.lblStatus);
            this.Controls.Add(this.progressBar1);
            this.Controls.Add(this.cmdMediaProperties);
            this.Controls.Add(this.cmdOpenMedia);
            this.Controls.Add(this.cmdConvert);
            this.Controls.Add(this.lblLength);
            this.Controls.Add(this.grpVideo);
            this.Controls.Add(this.lblDestination);
            this.Controls.Add(this.lblSource);
            this.Controls.Add(this.txtDestination);
            this.Controls.Add(this.txtSource);
            this.Controls.Add(this.cmdResume);
            this.Controls.Add(this.cmdPause);
            this.Controls.Add(this.cmdStop);
            this.Controls.Add(this.lblDestinationFormat);
            this.Controls.Add(this.lblFrom);
            this.Controls.Add(this.grpAudio);
            this.Controls.Add(this.cboDestinationFormat);
            this.Name = "frmMain";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "CSFFmpeg Example";
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.frmMain_FormClosing);
            this.Load += new System.EventHandler(this.frmMain_Load);
            this.grpID3Tags.ResumeLayout(false);
            this.grpID3Tags.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).EndInit();
            this.grpVideo.ResumeLayout(false);
            this.grpVideo.PerformLayout();
            this.grpAudio.ResumeLayout(false);
            this.grpAudio.PerformLayout();
            this.grpID3Preview.ResumeLayout(false);
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        private System.Windows.Forms.Label lblEmptyAudioMSG;
        private System.Windows.Forms.Label lblAudioBitrate;
        private System.Windows.Forms.TextBox txtAudioSampeRate;
        private System.Windows.Forms.Label lblAudioCodec;
        private System.Windows.Forms.Label lblAudioSampeRate;
        private System.Windows.Forms.TextBox txtAudioBitrate;
        private System.Windows.Forms.TextBox txtAudioChannels;
        private System.Windows.Forms.Label lblAudioChannels;
        private System.Windows.Forms.GroupBox grpID3Tags;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.TextBox txtID3Album;
        private System.Windows.Forms.TextBox txtID3Comment;
        private System.Windows.Forms.TextBox txtID3Title;
        private System.Windows.Forms.Label lblID3Date;
        private System.Windows.Forms.TextBox txtID3Date;
        private System.Windows.Forms.Label lblID3Artist;
        private System.Windows.Forms.TextBox txtID3Artist;
        private System.Windows.Forms.Label lblID3Album;
        private System.Windows.Forms.Label lblID3Title;
        private System.Windows.Forms.Label lblID3Comment;
        private System.Windows.Forms.PictureBox pictureBox1;
        private System.Windows.Forms.DateTimePicker timeLength;
        private System.Windows.Forms.DateTimePicker timeFrom;
        private System.Windows.Forms.Label lblStatus;
        private System.Windows.Forms.ProgressBar progressBar1;
        private System.Windows.Forms.Button cmdMediaProperties;
        private System.Windows.Forms.Button cmdOpenMedia;
        private System.Windows.Forms.Button cmdConvert;
        private System.Windows.Forms.Label lblLength;
        private System.Windows.Forms.TextBox txtAudioCodec;
        private System.Windows.Forms.GroupBox grpVideo;
        private System.Windows.Forms.Label lblEmptyVideoMSG;
        private System.Windows.Forms.TextBox txtFPS;
        private System.Windows.Forms.TextBox txtVideoBitrate;
        private System.Windows.Forms.TextBox txtVideoCodec;
        private System.Windows.Forms.Label lblVideoResolutionY;
        private System.Windows.Forms.TextBox txtVideoResolutionY;
        private System.Windows.Forms.Label lblVideoResolutionX;
        private System.Windows.Forms.TextBox txtVideoResolutionX;
        private System.Windows.Forms.Label lblFPS;
        private System.Windows.Forms.Label lblVideoCodec;
        private System.Windows.Forms.Label lblVideoBitrate;
        private System.Windows.Forms.Label lblDestination;
        private System.Windows.Forms.Label lblSource;
        private System.Windows.Forms.TextBox txtDestination;
        private System.Windows.Forms.TextBox txtSource;
        private System.Windows.Forms.Button cmdResume;
        private System.Windows.Forms.Button cmdPause;
        private System.Windows.Forms.Button cmdStop;
        private System.Windows.Forms.Label lblDestinationFormat;
        private System.Windows.Forms.Label lblFrom;
        private System.Windows.Forms.GroupBox grpAudio;
        private System.Windows.Forms.ComboBox cboDestinationFormat;
        private System.Windows.Forms.GroupBox grpID3Preview;
        private System.Windows.Forms.Label lblTitle;
        private System.Windows.Forms.Label lblSubTitle;
        private CSVideoConverter.VideoPreviewWF videoPreviewWF1;
        private System.Windows.Forms.Button cmdOrderLicense;
    }
}
