using System.ComponentModel;
using System.Windows.Forms;

namespace CSFFmpegExample
{
    partial class frmMain
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;


        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.cmdStop = new System.Windows.Forms.Button();
            this.cmdPause = new System.Windows.Forms.Button();
            this.cmdResume = new System.Windows.Forms.Button();
            this.txtSource = new System.Windows.Forms.TextBox();
            this.txtDestination = new System.Windows.Forms.TextBox();
            this.lblSource = new System.Windows.Forms.Label();
            this.lblDestination = new System.Windows.Forms.Label();
            this.grpVideo = new System.Windows.Forms.GroupBox();
            this.lblEmptyVideoMSG = new System.Windows.Forms.Label();
            this.txtFPS = new System.Windows.Forms.TextBox();
            this.txtVideoBitrate = new System.Windows.Forms.TextBox();
            this.txtVideoCodec = new System.Windows.Forms.TextBox();
            this.chkCopyVideoProperties = new System.Windows.Forms.CheckBox();
            this.lblVideoResolutionY = new System.Windows.Forms.Label();
            this.txtVideoResolutionY = new System.Windows.Forms.TextBox();
            this.lblVideoResolutionX = new System.Windows.Forms.Label();
            this.txtVideoResolutionX = new System.Windows.Forms.TextBox();
            this.lblFPS = new System.Windows.Forms.Label();
            this.lblVideoCodec = new System.Windows.Forms.Label();
            this.lblVideoBitrate = new System.Windows.Forms.Label();
            this.grpAudio = new System.Windows.Forms.GroupBox();
            this.lblEmptyAudioMSG = new System.Windows.Forms.Label();
            this.lblAudioBitrate = new System.Windows.Forms.Label();
            this.txtAudioSampeRate = new System.Windows.Forms.TextBox();
            this.lblAudioCodec = new System.Windows.Forms.Label();
            this.lblAudioSampeRate = new System.Windows.Forms.Label();
            this.txtAudioBitrate = new System.Windows.Forms.TextBox();
            this.txtAudioChannels = new System.Windows.Forms.TextBox();
            this.lblAudioChannels = new System.Windows.Forms.Label();
            this.txtAudioCodec = new System.Windows.Forms.TextBox();
            this.chkCopyAudioProperties = new System.Windows.Forms.CheckBox();
            this.cboDestinationFormat = new System.Windows.Forms.ComboBox();
            this.lblDestinationFormat = new System.Windows.Forms.Label();
            this.lblSubTitle = new System.Windows.Forms.Label();
            this.pictureBox1 = new System.Windows.Forms.PictureBox();
            this.pictureBox2 = new System.Windows.Forms.PictureBox();
            this.lblTitle = new System.Windows.Forms.Label();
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
            this.cmdConvert = new System.Windows.Forms.Button();
            this.cmdOpenMedia = new System.Windows.Forms.Button();
            this.cmdMediaProperties = new System.Windows.Forms.Button();
            this.cmdMediaPlayer = new System.Windows.Forms.Button();
            this.progressBar1 = new System.Windows.Forms.ProgressBar();
            this.lblStatus = new System.Windows.Forms.Label();
            this.button1 = new System.Windows.Forms.Button();
            this.grpVideo.SuspendLayout();
            this.grpAudio.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox2)).BeginInit();
            this.grpID3Tags.SuspendLayout();
            this.SuspendLayout();
            // 
            // cmdStop
            // 
            this.cmdStop.Location = new System.Drawing.Point(282, 856);
            this.cmdStop.Name = "cmdStop";
            this.cmdStop.Size = new System.Drawing.Size(75, 23);
            this.cmdStop.TabIndex = 3;
            this.cmdStop.Text = "Stop";
            this.cmdStop.UseVisualStyleBackColor = true;
            this.cmdStop.Click += new System.EventHandler(this.cmdStop_Click);
            // 
            // cmdPause
            // 
            this.cmdPause.Location = new System.Drawing.Point(120, 856);
            this.cmdPause.Name = "cmdPause";
            this.cmdPause.Size = new System.Drawing.Size(75, 23);
            this.cmdPause.TabIndex = 4;
            this.cmdPause.Text = "Pause";
            this.cmdPause.UseVisualStyleBackColor = true;
            this.cmdPause.Click += new System.EventHandler(this.cmdPause_Click);
            // 
            // cmdResume
            // 
            this.cmdResume.Location = new System.Drawing.Point(201, 856);
            this.cmdResume.Name = "cmdResume";
            this.cmdResume.Size = new System.Drawing.Size(75, 23);
            this.cmdResume.TabIndex = 5;
            this.cmdResume.Text = "Resume";
            this.cmdResume.UseVisualStyleBackColor = true;
            this.cmdResume.Click += new System.EventHandler(this.cmdResume_Click);
            // 
            // txtSource
            // 
            this.txtSource.Location = new System.Drawing.Point(36, 128);
            this.txtSource.Name = "txtSource";
            this.txtSource.Size = new System.Drawing.Size(767, 20);
            this.txtSource.TabIndex = 6;
            // 
            // txtDestination
            // 
            this.txtDestination.Location = new System.Drawing.Point(36, 254);
            this.txtDestination.Name = "txtDestination";
            this.txtDestination.Size = new System.Drawing.Size(861, 20);
            this.txtDestination.TabIndex = 7;
            // 
            // lblSource
            // 
            this.lblSource.AutoSize = true;
            this.lblSource.Location = new System.Drawing.Point(36, 109);
            this.lblSource.Name = "lblSource";
            this.lblSource.Size = new System.Drawing.Size(41, 13);
            this.lblSource.TabIndex = 8;
            this.lblSource.Text = "Source";
            // 
            // lblDestination
            // 
            this.lblDestination.AutoSize = true;
            this.lblDestination.Location = new System.Drawing.Point(33, 238);
            this.lblDestination.Name = "lblDestination";
            this.lblDestination.Size = new System.Drawing.Size(60, 13);
            this.lblDestination.TabIndex = 9;
            this.lblDestination.Text = "Destination";
            // 
            // grpVideo
            // 
            this.grpVideo.Controls.Add(this.lblEmptyVideoMSG);
            this.grpVideo.Controls.Add(this.txtFPS);
            this.grpVideo.Controls.Add(this.txtVideoBitrate);
            this.grpVideo.Controls.Add(this.txtVideoCodec);
            this.grpVideo.Controls.Add(this.chkCopyVideoProperties);
            this.grpVideo.Controls.Add(this.lblVideoResolutionY);
            this.grpVideo.Controls.Add(this.txtVideoResolutionY);
            this.grpVideo.Controls.Add(this.lblVideoResolutionX);
            this.grpVideo.Controls.Add(this.txtVideoResolutionX);
            this.grpVideo.Controls.Add(this.lblFPS);
            this.grpVideo.Controls.Add(this.lblVideoCodec);
            this.grpVideo.Controls.Add(this.lblVideoBitrate);
            this.grpVideo.Location = new System.Drawing.Point(36, 328);
            this.grpVideo.Name = "grpVideo";
            this.grpVideo.Size = new System.Drawing.Size(426, 213);
            this.grpVideo.TabIndex = 10;
            this.grpVideo.TabStop = false;
            this.grpVideo.Text = "Video";
            // 
            // lblEmptyVideoMSG
            // 
            this.lblEmptyVideoMSG.Location = new System.Drawing.Point(16, 26);
            this.lblEmptyVideoMSG.Name = "lblEmptyVideoMSG";
            this.lblEmptyVideoMSG.Size = new System.Drawing.Size(346, 41);
            this.lblEmptyVideoMSG.TabIndex = 23;
            this.lblEmptyVideoMSG.Text = "Leaving the Video Properties empty will make the component to use the default valu" +
    "es for the selected video format.";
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
            // chkCopyVideoProperties
            // 
            this.chkCopyVideoProperties.AutoSize = true;
            this.chkCopyVideoProperties.Location = new System.Drawing.Point(19, 173);
            this.chkCopyVideoProperties.Name = "chkCopyVideoProperties";
            this.chkCopyVideoProperties.Size = new System.Drawing.Size(245, 17);
            this.chkCopyVideoProperties.TabIndex = 19;
            this.chkCopyVideoProperties.Text = "Copy the Video Properties from the Source File";
            this.chkCopyVideoProperties.UseVisualStyleBackColor = true;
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
            this.grpAudio.Controls.Add(this.chkCopyAudioProperties);
            this.grpAudio.Location = new System.Drawing.Point(468, 328);
            this.grpAudio.Name = "grpAudio";
            this.grpAudio.Size = new System.Drawing.Size(426, 213);
            this.grpAudio.TabIndex = 11;
            this.grpAudio.TabStop = false;
            this.grpAudio.Text = "Audio";
            // 
            // lblEmptyAudioMSG
            // 
            this.lblEmptyAudioMSG.Location = new System.Drawing.Point(25, 26);
            this.lblEmptyAudioMSG.Name = "lblEmptyAudioMSG";
            this.lblEmptyAudioMSG.Size = new System.Drawing.Size(346, 41);
            this.lblEmptyAudioMSG.TabIndex = 36;
            this.lblEmptyAudioMSG.Text = "Leaving the Video Properties empty will make the component to use the default valu" +
    "es for the selected audio format.";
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
            // txtAudioCodec
            // 
            this.txtAudioCodec.Location = new System.Drawing.Point(28, 85);
            this.txtAudioCodec.Name = "txtAudioCodec";
            this.txtAudioCodec.Size = new System.Drawing.Size(121, 20);
            this.txtAudioCodec.TabIndex = 33;
            // 
            // chkCopyAudioProperties
            // 
            this.chkCopyAudioProperties.AutoSize = true;
            this.chkCopyAudioProperties.Location = new System.Drawing.Point(28, 173);
            this.chkCopyAudioProperties.Name = "chkCopyAudioProperties";
            this.chkCopyAudioProperties.Size = new System.Drawing.Size(245, 17);
            this.chkCopyAudioProperties.TabIndex = 32;
            this.chkCopyAudioProperties.Text = "Copy the Audio Properties from the Source File";
            this.chkCopyAudioProperties.UseVisualStyleBackColor = true;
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
            this.cboDestinationFormat.Location = new System.Drawing.Point(36, 190);
            this.cboDestinationFormat.Name = "cboDestinationFormat";
            this.cboDestinationFormat.Size = new System.Drawing.Size(121, 21);
            this.cboDestinationFormat.TabIndex = 12;
            this.cboDestinationFormat.Text = "MP4";
            this.cboDestinationFormat.SelectedIndexChanged += new System.EventHandler(this.cboDestinationFormat_SelectedIndexChanged);
            // 
            // lblDestinationFormat
            // 
            this.lblDestinationFormat.AutoSize = true;
            this.lblDestinationFormat.Location = new System.Drawing.Point(36, 174);
            this.lblDestinationFormat.Name = "lblDestinationFormat";
            this.lblDestinationFormat.Size = new System.Drawing.Size(95, 13);
            this.lblDestinationFormat.TabIndex = 13;
            this.lblDestinationFormat.Text = "Destination Format";
            // 
            // lblSubTitle
            // 
            this.lblSubTitle.AutoSize = true;
            this.lblSubTitle.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(64)))), ((int)(((byte)(64)))), ((int)(((byte)(64)))));
            this.lblSubTitle.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSubTitle.ForeColor = System.Drawing.Color.White;
            this.lblSubTitle.Location = new System.Drawing.Point(156, 13);
            this.lblSubTitle.Name = "lblSubTitle";
            this.lblSubTitle.Size = new System.Drawing.Size(287, 16);
            this.lblSubTitle.TabIndex = 78;
            this.lblSubTitle.Text = "C# and VB .NET wrapper for the FFmpeg";
            // 
            // pictureBox1
            // 
            this.pictureBox1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(64)))), ((int)(((byte)(64)))), ((int)(((byte)(64)))));
            this.pictureBox1.Location = new System.Drawing.Point(-12, -7);
            this.pictureBox1.Name = "pictureBox1";
            this.pictureBox1.Size = new System.Drawing.Size(957, 45);
            this.pictureBox1.TabIndex = 77;
            this.pictureBox1.TabStop = false;
            // 
            // pictureBox2
            // 
            this.pictureBox2.BackColor = System.Drawing.SystemColors.ActiveBorder;
            this.pictureBox2.Location = new System.Drawing.Point(-2, 1);
            this.pictureBox2.Name = "pictureBox2";
            this.pictureBox2.Size = new System.Drawing.Size(957, 45);
            this.pictureBox2.TabIndex = 79;
            this.pictureBox2.TabStop = false;
            // 
            // lblTitle
            // 
            this.lblTitle.AutoSize = true;
            this.lblTitle.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(64)))), ((int)(((byte)(64)))), ((int)(((byte)(64)))));
            this.lblTitle.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblTitle.ForeColor = System.Drawing.Color.White;
            this.lblTitle.Location = new System.Drawing.Point(12, 6);
            this.lblTitle.Name = "lblTitle";
            this.lblTitle.Size = new System.Drawing.Size(141, 25);
            this.lblTitle.TabIndex = 80;
            this.lblTitle.Text = "CSFFmpeg |";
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
            this.grpID3Tags.Location = new System.Drawing.Point(36, 547);
            this.grpID3Tags.Name = "grpID3Tags";
            this.grpID3Tags.Size = new System.Drawing.Size(426, 213);
            this.grpID3Tags.TabIndex = 81;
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
            // cmdConvert
            // 
            this.cmdConvert.Location = new System.Drawing.Point(39, 856);
            this.cmdConvert.Name = "cmdConvert";
            this.cmdConvert.Size = new System.Drawing.Size(75, 23);
            this.cmdConvert.TabIndex = 83;
            this.cmdConvert.Text = "Convert";
            this.cmdConvert.UseVisualStyleBackColor = true;
            this.cmdConvert.Click += new System.EventHandler(this.cmdConvert_Click);
            // 
            // cmdOpenMedia
            // 
            this.cmdOpenMedia.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(177)));
            this.cmdOpenMedia.Location = new System.Drawing.Point(807, 126);
            this.cmdOpenMedia.Name = "cmdOpenMedia";
            this.cmdOpenMedia.Size = new System.Drawing.Size(87, 24);
            this.cmdOpenMedia.TabIndex = 85;
            this.cmdOpenMedia.Text = "Open";
            this.cmdOpenMedia.UseVisualStyleBackColor = true;
            this.cmdOpenMedia.Click += new System.EventHandler(this.cmdOpenMedia_Click);
            // 
            // cmdMediaProperties
            // 
            this.cmdMediaProperties.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(177)));
            this.cmdMediaProperties.Location = new System.Drawing.Point(696, 98);
            this.cmdMediaProperties.Name = "cmdMediaProperties";
            this.cmdMediaProperties.Size = new System.Drawing.Size(107, 24);
            this.cmdMediaProperties.TabIndex = 86;
            this.cmdMediaProperties.Text = "Media Properties";
            this.cmdMediaProperties.UseVisualStyleBackColor = true;
            this.cmdMediaProperties.Click += new System.EventHandler(this.cmdMediaInformation_Click);
            // 
            // cmdMediaPlayer
            // 
            this.cmdMediaPlayer.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(177)));
            this.cmdMediaPlayer.Location = new System.Drawing.Point(603, 98);
            this.cmdMediaPlayer.Name = "cmdMediaPlayer";
            this.cmdMediaPlayer.Size = new System.Drawing.Size(87, 24);
            this.cmdMediaPlayer.TabIndex = 87;
            this.cmdMediaPlayer.Text = "Media Player";
            this.cmdMediaPlayer.UseVisualStyleBackColor = true;
            this.cmdMediaPlayer.Click += new System.EventHandler(this.cmdMediaPlayer_Click);
            // 
            // progressBar1
            // 
            this.progressBar1.Location = new System.Drawing.Point(36, 811);
            this.progressBar1.Name = "progressBar1";
            this.progressBar1.Size = new System.Drawing.Size(858, 23);
            this.progressBar1.TabIndex = 88;
            // 
            // lblStatus
            // 
            this.lblStatus.AutoSize = true;
            this.lblStatus.Location = new System.Drawing.Point(36, 792);
            this.lblStatus.Name = "lblStatus";
            this.lblStatus.Size = new System.Drawing.Size(37, 13);
            this.lblStatus.TabIndex = 89;
            this.lblStatus.Text = "Status";
            // 
            // button1
            // 
            this.button1.Location = new System.Drawing.Point(356, 190);
            this.button1.Name = "button1";
            this.button1.Size = new System.Drawing.Size(75, 23);
            this.button1.TabIndex = 90;
            this.button1.Text = "button1";
            this.button1.UseVisualStyleBackColor = true;
            this.button1.Click += new System.EventHandler(this.button1_Click);
            // 
            // frmMain
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(947, 901);
            this.Controls.Add(this.button1);
            this.Controls.Add(this.lblStatus);
            this.Controls.Add(this.progressBar1);
            this.Controls.Add(this.cmdMediaPlayer);
            this.Controls.Add(this.cmdMediaProperties);
            this.Controls.Add(this.cmdOpenMedia);
            this.Controls.Add(this.cmdConvert);
            this.Controls.Add(this.grpID3Tags);
            this.Controls.Add(this.lblTitle);
            this.Controls.Add(this.lblSubTitle);
            this.Controls.Add(this.pictureBox1);
            this.Controls.Add(this.pictureBox2);
            this.Controls.Add(this.lblDestinationFormat);
            this.Controls.Add(this.cboDestinationFormat);
            this.Controls.Add(this.grpAudio);
            this.Controls.Add(this.grpVideo);
            this.Controls.Add(this.lblDestination);
            this.Controls.Add(this.lblSource);
            this.Controls.Add(this.txtDestination);
            this.Controls.Add(this.txtSource);
            this.Controls.Add(this.cmdResume);
            this.Controls.Add(this.cmdPause);
            this.Controls.Add(this.cmdStop);
            this.Name = "frmMain";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "CSFFmpeg Example";
            this.Load += new System.EventHandler(this.frmMain_Load);
            this.grpVideo.ResumeLayout(false);
            this.grpVideo.PerformLayout();
            this.grpAudio.ResumeLayout(false);
            this.grpAudio.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox2)).EndInit();
            this.grpID3Tags.ResumeLayout(false);
            this.grpID3Tags.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private Button cmdStop;
        private Button cmdPause;
        private Button cmdResume;
        private TextBox txtSource;
        private TextBox txtDestination;
        private Label lblSource;
        private Label lblDestination;
        private GroupBox grpVideo;
        private Label lblVideoBitrate;
        private GroupBox grpAudio;
        private Label lblFPS;
        private Label lblVideoCodec;
        private Label lblVideoResolutionX;
        private TextBox txtVideoResolutionX;
        private Label lblVideoResolutionY;
        private TextBox txtVideoResolutionY;
        private CheckBox chkCopyVideoProperties;
        private TextBox txtFPS;
        private TextBox txtVideoBitrate;
        private TextBox txtVideoCodec;
        private Label lblEmptyVideoMSG;
        private Label lblEmptyAudioMSG;
        private Label lblAudioBitrate;
        private TextBox txtAudioSampeRate;
        private Label lblAudioCodec;
        private Label lblAudioSampeRate;
        private TextBox txtAudioBitrate;
        private TextBox txtAudioChannels;
        private Label lblAudioChannels;
        private TextBox txtAudioCodec;
        private CheckBox chkCopyAudioProperties;
        private ComboBox cboDestinationFormat;
        private Label lblDestinationFormat;
        private Label lblSubTitle;
        private PictureBox pictureBox1;
        private PictureBox pictureBox2;
        private Label lblTitle;
        private GroupBox grpID3Tags;
        private Label label1;
        private TextBox txtID3Album;
        private TextBox txtID3Comment;
        private TextBox txtID3Title;
        private Label lblID3Date;
        private TextBox txtID3Date;
        private Label lblID3Artist;
        private TextBox txtID3Artist;
        private Label lblID3Album;
        private Label lblID3Title;
        private Label lblID3Comment;
        private Button cmdConvert;
        private Button cmdOpenMedia;
        private Button cmdMediaProperties;
        private Button cmdMediaPlayer;
        private ProgressBar progressBar1;
        private Label lblStatus;
        private Button button1;
    }
}
