<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lblSubTitle = New System.Windows.Forms.Label()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.timeLength = New System.Windows.Forms.DateTimePicker()
        Me.timeFrom = New System.Windows.Forms.DateTimePicker()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.cmdMediaProperties = New System.Windows.Forms.Button()
        Me.cmdOpenMedia = New System.Windows.Forms.Button()
        Me.cmdConvert = New System.Windows.Forms.Button()
        Me.txtAudioCodec = New System.Windows.Forms.TextBox()
        Me.lblEmptyVideoMSG = New System.Windows.Forms.Label()
        Me.txtFPS = New System.Windows.Forms.TextBox()
        Me.txtVideoBitrate = New System.Windows.Forms.TextBox()
        Me.txtVideoCodec = New System.Windows.Forms.TextBox()
        Me.lblVideoResolutionY = New System.Windows.Forms.Label()
        Me.txtVideoResolutionY = New System.Windows.Forms.TextBox()
        Me.lblVideoResolutionX = New System.Windows.Forms.Label()
        Me.grpID3Tags = New System.Windows.Forms.GroupBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.txtID3Album = New System.Windows.Forms.TextBox()
        Me.txtID3Comment = New System.Windows.Forms.TextBox()
        Me.txtID3Title = New System.Windows.Forms.TextBox()
        Me.lblID3Date = New System.Windows.Forms.Label()
        Me.txtID3Date = New System.Windows.Forms.TextBox()
        Me.lblID3Artist = New System.Windows.Forms.Label()
        Me.txtID3Artist = New System.Windows.Forms.TextBox()
        Me.lblID3Album = New System.Windows.Forms.Label()
        Me.lblID3Title = New System.Windows.Forms.Label()
        Me.lblID3Comment = New System.Windows.Forms.Label()
        Me.txtVideoResolutionX = New System.Windows.Forms.TextBox()
        Me.lblFPS = New System.Windows.Forms.Label()
        Me.lblVideoCodec = New System.Windows.Forms.Label()
        Me.lblVideoBitrate = New System.Windows.Forms.Label()
        Me.grpID3Preview = New System.Windows.Forms.GroupBox()
        Me.videoPreviewWF1 = New CSVideoConverter.VideoPreviewWF()
        Me.cmdOrderLicense = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.progressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblLength = New System.Windows.Forms.Label()
        Me.lblEmptyAudioMSG = New System.Windows.Forms.Label()
        Me.lblAudioBitrate = New System.Windows.Forms.Label()
        Me.txtAudioSampeRate = New System.Windows.Forms.TextBox()
        Me.grpVideo = New System.Windows.Forms.GroupBox()
        Me.lblAudioCodec = New System.Windows.Forms.Label()
        Me.lblAudioSampeRate = New System.Windows.Forms.Label()
        Me.txtAudioBitrate = New System.Windows.Forms.TextBox()
        Me.txtAudioChannels = New System.Windows.Forms.TextBox()
        Me.lblAudioChannels = New System.Windows.Forms.Label()
        Me.lblDestination = New System.Windows.Forms.Label()
        Me.lblSource = New System.Windows.Forms.Label()
        Me.txtDestination = New System.Windows.Forms.TextBox()
        Me.txtSource = New System.Windows.Forms.TextBox()
        Me.cmdResume = New System.Windows.Forms.Button()
        Me.cmdPause = New System.Windows.Forms.Button()
        Me.cmdStop = New System.Windows.Forms.Button()
        Me.lblDestinationFormat = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.grpAudio = New System.Windows.Forms.GroupBox()
        Me.cboDestinationFormat = New System.Windows.Forms.ComboBox()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpID3Tags.SuspendLayout()
        Me.grpID3Preview.SuspendLayout()
        Me.grpVideo.SuspendLayout()
        Me.grpAudio.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSubTitle
        '
        Me.lblSubTitle.AutoSize = True
        Me.lblSubTitle.BackColor = System.Drawing.Color.Black
        Me.lblSubTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTitle.ForeColor = System.Drawing.Color.White
        Me.lblSubTitle.Location = New System.Drawing.Point(226, 18)
        Me.lblSubTitle.Name = "lblSubTitle"
        Me.lblSubTitle.Size = New System.Drawing.Size(417, 16)
        Me.lblSubTitle.TabIndex = 147
        Me.lblSubTitle.Text = "Convert video files (MP4, AVI, MPEG, etc) with C# / VB .NET"
        '
        'pictureBox1
        '
        Me.pictureBox1.BackColor = System.Drawing.Color.Black
        Me.pictureBox1.Location = New System.Drawing.Point(-3, 0)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(957, 45)
        Me.pictureBox1.TabIndex = 135
        Me.pictureBox1.TabStop = False
        '
        'timeLength
        '
        Me.timeLength.CustomFormat = "HH:mm:ss"
        Me.timeLength.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.timeLength.Location = New System.Drawing.Point(280, 142)
        Me.timeLength.Name = "timeLength"
        Me.timeLength.ShowUpDown = True
        Me.timeLength.Size = New System.Drawing.Size(109, 20)
        Me.timeLength.TabIndex = 143
        Me.timeLength.Value = New Date(2018, 12, 29, 0, 0, 0, 0)
        '
        'timeFrom
        '
        Me.timeFrom.CustomFormat = "HH:mm:ss"
        Me.timeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.timeFrom.Location = New System.Drawing.Point(164, 142)
        Me.timeFrom.Name = "timeFrom"
        Me.timeFrom.ShowUpDown = True
        Me.timeFrom.Size = New System.Drawing.Size(109, 20)
        Me.timeFrom.TabIndex = 142
        Me.timeFrom.Value = New Date(2018, 12, 29, 0, 0, 0, 0)
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(37, 626)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(37, 13)
        Me.lblStatus.TabIndex = 141
        Me.lblStatus.Text = "Status"
        '
        'cmdMediaProperties
        '
        Me.cmdMediaProperties.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdMediaProperties.Location = New System.Drawing.Point(684, 52)
        Me.cmdMediaProperties.Name = "cmdMediaProperties"
        Me.cmdMediaProperties.Size = New System.Drawing.Size(104, 24)
        Me.cmdMediaProperties.TabIndex = 139
        Me.cmdMediaProperties.Text = "Media Properties"
        Me.cmdMediaProperties.UseVisualStyleBackColor = True
        '
        'cmdOpenMedia
        '
        Me.cmdOpenMedia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdOpenMedia.Location = New System.Drawing.Point(794, 77)
        Me.cmdOpenMedia.Name = "cmdOpenMedia"
        Me.cmdOpenMedia.Size = New System.Drawing.Size(104, 25)
        Me.cmdOpenMedia.TabIndex = 138
        Me.cmdOpenMedia.Text = "Open"
        Me.cmdOpenMedia.UseVisualStyleBackColor = True
        '
        'cmdConvert
        '
        Me.cmdConvert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdConvert.Location = New System.Drawing.Point(40, 677)
        Me.cmdConvert.Name = "cmdConvert"
        Me.cmdConvert.Size = New System.Drawing.Size(75, 23)
        Me.cmdConvert.TabIndex = 137
        Me.cmdConvert.Text = "Convert"
        Me.cmdConvert.UseVisualStyleBackColor = True
        '
        'txtAudioCodec
        '
        Me.txtAudioCodec.Location = New System.Drawing.Point(28, 85)
        Me.txtAudioCodec.Name = "txtAudioCodec"
        Me.txtAudioCodec.Size = New System.Drawing.Size(121, 20)
        Me.txtAudioCodec.TabIndex = 33
        '
        'lblEmptyVideoMSG
        '
        Me.lblEmptyVideoMSG.Location = New System.Drawing.Point(16, 26)
        Me.lblEmptyVideoMSG.Name = "lblEmptyVideoMSG"
        Me.lblEmptyVideoMSG.Size = New System.Drawing.Size(346, 41)
        Me.lblEmptyVideoMSG.TabIndex = 23
        Me.lblEmptyVideoMSG.Text = "Leaving the Video Properties empty will make the component to use the default valu" &
    "es for the selected video format."
        '
        'txtFPS
        '
        Me.txtFPS.Location = New System.Drawing.Point(276, 85)
        Me.txtFPS.Name = "txtFPS"
        Me.txtFPS.Size = New System.Drawing.Size(121, 20)
        Me.txtFPS.TabIndex = 22
        '
        'txtVideoBitrate
        '
        Me.txtVideoBitrate.Location = New System.Drawing.Point(149, 85)
        Me.txtVideoBitrate.Name = "txtVideoBitrate"
        Me.txtVideoBitrate.Size = New System.Drawing.Size(121, 20)
        Me.txtVideoBitrate.TabIndex = 21
        '
        'txtVideoCodec
        '
        Me.txtVideoCodec.Location = New System.Drawing.Point(19, 85)
        Me.txtVideoCodec.Name = "txtVideoCodec"
        Me.txtVideoCodec.Size = New System.Drawing.Size(121, 20)
        Me.txtVideoCodec.TabIndex = 20
        '
        'lblVideoResolutionY
        '
        Me.lblVideoResolutionY.AutoSize = True
        Me.lblVideoResolutionY.Location = New System.Drawing.Point(146, 119)
        Me.lblVideoResolutionY.Name = "lblVideoResolutionY"
        Me.lblVideoResolutionY.Size = New System.Drawing.Size(97, 13)
        Me.lblVideoResolutionY.TabIndex = 17
        Me.lblVideoResolutionY.Text = "Video Resolution Y"
        '
        'txtVideoResolutionY
        '
        Me.txtVideoResolutionY.Location = New System.Drawing.Point(149, 135)
        Me.txtVideoResolutionY.Name = "txtVideoResolutionY"
        Me.txtVideoResolutionY.Size = New System.Drawing.Size(121, 20)
        Me.txtVideoResolutionY.TabIndex = 16
        '
        'lblVideoResolutionX
        '
        Me.lblVideoResolutionX.AutoSize = True
        Me.lblVideoResolutionX.Location = New System.Drawing.Point(16, 119)
        Me.lblVideoResolutionX.Name = "lblVideoResolutionX"
        Me.lblVideoResolutionX.Size = New System.Drawing.Size(97, 13)
        Me.lblVideoResolutionX.TabIndex = 15
        Me.lblVideoResolutionX.Text = "Video Resolution X"
        '
        'grpID3Tags
        '
        Me.grpID3Tags.Controls.Add(Me.label1)
        Me.grpID3Tags.Controls.Add(Me.txtID3Album)
        Me.grpID3Tags.Controls.Add(Me.txtID3Comment)
        Me.grpID3Tags.Controls.Add(Me.txtID3Title)
        Me.grpID3Tags.Controls.Add(Me.lblID3Date)
        Me.grpID3Tags.Controls.Add(Me.txtID3Date)
        Me.grpID3Tags.Controls.Add(Me.lblID3Artist)
        Me.grpID3Tags.Controls.Add(Me.txtID3Artist)
        Me.grpID3Tags.Controls.Add(Me.lblID3Album)
        Me.grpID3Tags.Controls.Add(Me.lblID3Title)
        Me.grpID3Tags.Controls.Add(Me.lblID3Comment)
        Me.grpID3Tags.Location = New System.Drawing.Point(37, 408)
        Me.grpID3Tags.Name = "grpID3Tags"
        Me.grpID3Tags.Size = New System.Drawing.Size(426, 213)
        Me.grpID3Tags.TabIndex = 136
        Me.grpID3Tags.TabStop = False
        Me.grpID3Tags.Text = "ID3 Tags"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(16, 26)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(346, 41)
        Me.label1.TabIndex = 23
        Me.label1.Text = "Please note that not all the media files support ID3 Tags."
        '
        'txtID3Album
        '
        Me.txtID3Album.Location = New System.Drawing.Point(276, 85)
        Me.txtID3Album.Name = "txtID3Album"
        Me.txtID3Album.Size = New System.Drawing.Size(121, 20)
        Me.txtID3Album.TabIndex = 22
        '
        'txtID3Comment
        '
        Me.txtID3Comment.Location = New System.Drawing.Point(149, 85)
        Me.txtID3Comment.Name = "txtID3Comment"
        Me.txtID3Comment.Size = New System.Drawing.Size(121, 20)
        Me.txtID3Comment.TabIndex = 21
        '
        'txtID3Title
        '
        Me.txtID3Title.Location = New System.Drawing.Point(19, 85)
        Me.txtID3Title.Name = "txtID3Title"
        Me.txtID3Title.Size = New System.Drawing.Size(121, 20)
        Me.txtID3Title.TabIndex = 20
        '
        'lblID3Date
        '
        Me.lblID3Date.AutoSize = True
        Me.lblID3Date.Location = New System.Drawing.Point(146, 119)
        Me.lblID3Date.Name = "lblID3Date"
        Me.lblID3Date.Size = New System.Drawing.Size(30, 13)
        Me.lblID3Date.TabIndex = 17
        Me.lblID3Date.Text = "Date"
        '
        'txtID3Date
        '
        Me.txtID3Date.Location = New System.Drawing.Point(149, 135)
        Me.txtID3Date.Name = "txtID3Date"
        Me.txtID3Date.Size = New System.Drawing.Size(121, 20)
        Me.txtID3Date.TabIndex = 16
        '
        'lblID3Artist
        '
        Me.lblID3Artist.AutoSize = True
        Me.lblID3Artist.Location = New System.Drawing.Point(16, 119)
        Me.lblID3Artist.Name = "lblID3Artist"
        Me.lblID3Artist.Size = New System.Drawing.Size(30, 13)
        Me.lblID3Artist.TabIndex = 15
        Me.lblID3Artist.Text = "Artist"
        '
        'txtID3Artist
        '
        Me.txtID3Artist.Location = New System.Drawing.Point(19, 135)
        Me.txtID3Artist.Name = "txtID3Artist"
        Me.txtID3Artist.Size = New System.Drawing.Size(121, 20)
        Me.txtID3Artist.TabIndex = 14
        '
        'lblID3Album
        '
        Me.lblID3Album.AutoSize = True
        Me.lblID3Album.Location = New System.Drawing.Point(275, 69)
        Me.lblID3Album.Name = "lblID3Album"
        Me.lblID3Album.Size = New System.Drawing.Size(36, 13)
        Me.lblID3Album.TabIndex = 13
        Me.lblID3Album.Text = "Album"
        '
        'lblID3Title
        '
        Me.lblID3Title.AutoSize = True
        Me.lblID3Title.Location = New System.Drawing.Point(16, 69)
        Me.lblID3Title.Name = "lblID3Title"
        Me.lblID3Title.Size = New System.Drawing.Size(27, 13)
        Me.lblID3Title.TabIndex = 11
        Me.lblID3Title.Text = "Title"
        '
        'lblID3Comment
        '
        Me.lblID3Comment.AutoSize = True
        Me.lblID3Comment.Location = New System.Drawing.Point(146, 69)
        Me.lblID3Comment.Name = "lblID3Comment"
        Me.lblID3Comment.Size = New System.Drawing.Size(51, 13)
        Me.lblID3Comment.TabIndex = 9
        Me.lblID3Comment.Text = "Comment"
        '
        'txtVideoResolutionX
        '
        Me.txtVideoResolutionX.Location = New System.Drawing.Point(19, 135)
        Me.txtVideoResolutionX.Name = "txtVideoResolutionX"
        Me.txtVideoResolutionX.Size = New System.Drawing.Size(121, 20)
        Me.txtVideoResolutionX.TabIndex = 14
        '
        'lblFPS
        '
        Me.lblFPS.AutoSize = True
        Me.lblFPS.Location = New System.Drawing.Point(275, 69)
        Me.lblFPS.Name = "lblFPS"
        Me.lblFPS.Size = New System.Drawing.Size(27, 13)
        Me.lblFPS.TabIndex = 13
        Me.lblFPS.Text = "FPS"
        '
        'lblVideoCodec
        '
        Me.lblVideoCodec.AutoSize = True
        Me.lblVideoCodec.Location = New System.Drawing.Point(16, 69)
        Me.lblVideoCodec.Name = "lblVideoCodec"
        Me.lblVideoCodec.Size = New System.Drawing.Size(68, 13)
        Me.lblVideoCodec.TabIndex = 11
        Me.lblVideoCodec.Text = "Video Codec"
        '
        'lblVideoBitrate
        '
        Me.lblVideoBitrate.AutoSize = True
        Me.lblVideoBitrate.Location = New System.Drawing.Point(146, 69)
        Me.lblVideoBitrate.Name = "lblVideoBitrate"
        Me.lblVideoBitrate.Size = New System.Drawing.Size(67, 13)
        Me.lblVideoBitrate.TabIndex = 9
        Me.lblVideoBitrate.Text = "Video Bitrate"
        '
        'grpID3Preview
        '
        Me.grpID3Preview.Controls.Add(Me.videoPreviewWF1)
        Me.grpID3Preview.Location = New System.Drawing.Point(470, 408)
        Me.grpID3Preview.Name = "grpID3Preview"
        Me.grpID3Preview.Size = New System.Drawing.Size(425, 213)
        Me.grpID3Preview.TabIndex = 146
        Me.grpID3Preview.TabStop = False
        Me.grpID3Preview.Text = "Preview"
        '
        'videoPreviewWF1
        '
        Me.videoPreviewWF1.BackColor = System.Drawing.Color.Black
        Me.videoPreviewWF1.Location = New System.Drawing.Point(14, 19)
        Me.videoPreviewWF1.Name = "videoPreviewWF1"
        Me.videoPreviewWF1.Size = New System.Drawing.Size(393, 188)
        Me.videoPreviewWF1.TabIndex = 0
        '
        'cmdOrderLicense
        '
        Me.cmdOrderLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdOrderLicense.Image = CType(resources.GetObject("cmdOrderLicense.Image"), System.Drawing.Image)
        Me.cmdOrderLicense.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdOrderLicense.Location = New System.Drawing.Point(727, 677)
        Me.cmdOrderLicense.Name = "cmdOrderLicense"
        Me.cmdOrderLicense.Size = New System.Drawing.Size(168, 23)
        Me.cmdOrderLicense.TabIndex = 149
        Me.cmdOrderLicense.Text = "Order a license online"
        Me.cmdOrderLicense.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Black
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(7, 11)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(219, 25)
        Me.lblTitle.TabIndex = 148
        Me.lblTitle.Text = "CSVideoConverter |"
        '
        'progressBar1
        '
        Me.progressBar1.Location = New System.Drawing.Point(37, 645)
        Me.progressBar1.Name = "progressBar1"
        Me.progressBar1.Size = New System.Drawing.Size(858, 23)
        Me.progressBar1.TabIndex = 140
        '
        'lblLength
        '
        Me.lblLength.AutoSize = True
        Me.lblLength.Location = New System.Drawing.Point(277, 126)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.Size = New System.Drawing.Size(40, 13)
        Me.lblLength.TabIndex = 145
        Me.lblLength.Text = "Length"
        '
        'lblEmptyAudioMSG
        '
        Me.lblEmptyAudioMSG.Location = New System.Drawing.Point(25, 26)
        Me.lblEmptyAudioMSG.Name = "lblEmptyAudioMSG"
        Me.lblEmptyAudioMSG.Size = New System.Drawing.Size(346, 41)
        Me.lblEmptyAudioMSG.TabIndex = 36
        Me.lblEmptyAudioMSG.Text = "Leaving the Video Properties empty will make the component to use the default valu" &
    "es for the selected audio format."
        '
        'lblAudioBitrate
        '
        Me.lblAudioBitrate.AutoSize = True
        Me.lblAudioBitrate.Location = New System.Drawing.Point(155, 69)
        Me.lblAudioBitrate.Name = "lblAudioBitrate"
        Me.lblAudioBitrate.Size = New System.Drawing.Size(67, 13)
        Me.lblAudioBitrate.TabIndex = 24
        Me.lblAudioBitrate.Text = "Audio Bitrate"
        '
        'txtAudioSampeRate
        '
        Me.txtAudioSampeRate.Location = New System.Drawing.Point(285, 85)
        Me.txtAudioSampeRate.Name = "txtAudioSampeRate"
        Me.txtAudioSampeRate.Size = New System.Drawing.Size(121, 20)
        Me.txtAudioSampeRate.TabIndex = 35
        '
        'grpVideo
        '
        Me.grpVideo.Controls.Add(Me.lblEmptyVideoMSG)
        Me.grpVideo.Controls.Add(Me.txtFPS)
        Me.grpVideo.Controls.Add(Me.txtVideoBitrate)
        Me.grpVideo.Controls.Add(Me.txtVideoCodec)
        Me.grpVideo.Controls.Add(Me.lblVideoResolutionY)
        Me.grpVideo.Controls.Add(Me.txtVideoResolutionY)
        Me.grpVideo.Controls.Add(Me.lblVideoResolutionX)
        Me.grpVideo.Controls.Add(Me.txtVideoResolutionX)
        Me.grpVideo.Controls.Add(Me.lblFPS)
        Me.grpVideo.Controls.Add(Me.lblVideoCodec)
        Me.grpVideo.Controls.Add(Me.lblVideoBitrate)
        Me.grpVideo.Location = New System.Drawing.Point(37, 232)
        Me.grpVideo.Name = "grpVideo"
        Me.grpVideo.Size = New System.Drawing.Size(426, 170)
        Me.grpVideo.TabIndex = 131
        Me.grpVideo.TabStop = False
        Me.grpVideo.Text = "Video"
        '
        'lblAudioCodec
        '
        Me.lblAudioCodec.AutoSize = True
        Me.lblAudioCodec.Location = New System.Drawing.Point(25, 69)
        Me.lblAudioCodec.Name = "lblAudioCodec"
        Me.lblAudioCodec.Size = New System.Drawing.Size(68, 13)
        Me.lblAudioCodec.TabIndex = 26
        Me.lblAudioCodec.Text = "Audio Codec"
        '
        'lblAudioSampeRate
        '
        Me.lblAudioSampeRate.AutoSize = True
        Me.lblAudioSampeRate.Location = New System.Drawing.Point(284, 69)
        Me.lblAudioSampeRate.Name = "lblAudioSampeRate"
        Me.lblAudioSampeRate.Size = New System.Drawing.Size(96, 13)
        Me.lblAudioSampeRate.TabIndex = 27
        Me.lblAudioSampeRate.Text = "Audio Sampe Rate"
        '
        'txtAudioBitrate
        '
        Me.txtAudioBitrate.Location = New System.Drawing.Point(158, 85)
        Me.txtAudioBitrate.Name = "txtAudioBitrate"
        Me.txtAudioBitrate.Size = New System.Drawing.Size(121, 20)
        Me.txtAudioBitrate.TabIndex = 34
        '
        'txtAudioChannels
        '
        Me.txtAudioChannels.Location = New System.Drawing.Point(28, 135)
        Me.txtAudioChannels.Name = "txtAudioChannels"
        Me.txtAudioChannels.Size = New System.Drawing.Size(121, 20)
        Me.txtAudioChannels.TabIndex = 28
        '
        'lblAudioChannels
        '
        Me.lblAudioChannels.AutoSize = True
        Me.lblAudioChannels.Location = New System.Drawing.Point(25, 119)
        Me.lblAudioChannels.Name = "lblAudioChannels"
        Me.lblAudioChannels.Size = New System.Drawing.Size(51, 13)
        Me.lblAudioChannels.TabIndex = 29
        Me.lblAudioChannels.Text = "Channels"
        '
        'lblDestination
        '
        Me.lblDestination.AutoSize = True
        Me.lblDestination.Location = New System.Drawing.Point(34, 179)
        Me.lblDestination.Name = "lblDestination"
        Me.lblDestination.Size = New System.Drawing.Size(60, 13)
        Me.lblDestination.TabIndex = 130
        Me.lblDestination.Text = "Destination"
        '
        'lblSource
        '
        Me.lblSource.AutoSize = True
        Me.lblSource.Location = New System.Drawing.Point(34, 59)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(41, 13)
        Me.lblSource.TabIndex = 129
        Me.lblSource.Text = "Source"
        '
        'txtDestination
        '
        Me.txtDestination.Location = New System.Drawing.Point(37, 195)
        Me.txtDestination.Name = "txtDestination"
        Me.txtDestination.Size = New System.Drawing.Size(861, 20)
        Me.txtDestination.TabIndex = 128
        '
        'txtSource
        '
        Me.txtSource.Location = New System.Drawing.Point(37, 78)
        Me.txtSource.Multiline = True
        Me.txtSource.Name = "txtSource"
        Me.txtSource.Size = New System.Drawing.Size(751, 41)
        Me.txtSource.TabIndex = 127
        '
        'cmdResume
        '
        Me.cmdResume.Location = New System.Drawing.Point(202, 677)
        Me.cmdResume.Name = "cmdResume"
        Me.cmdResume.Size = New System.Drawing.Size(75, 23)
        Me.cmdResume.TabIndex = 126
        Me.cmdResume.Text = "Resume"
        Me.cmdResume.UseVisualStyleBackColor = True
        '
        'cmdPause
        '
        Me.cmdPause.Location = New System.Drawing.Point(121, 677)
        Me.cmdPause.Name = "cmdPause"
        Me.cmdPause.Size = New System.Drawing.Size(75, 23)
        Me.cmdPause.TabIndex = 125
        Me.cmdPause.Text = "Pause"
        Me.cmdPause.UseVisualStyleBackColor = True
        '
        'cmdStop
        '
        Me.cmdStop.Location = New System.Drawing.Point(283, 677)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(75, 23)
        Me.cmdStop.TabIndex = 124
        Me.cmdStop.Text = "Stop"
        Me.cmdStop.UseVisualStyleBackColor = True
        '
        'lblDestinationFormat
        '
        Me.lblDestinationFormat.AutoSize = True
        Me.lblDestinationFormat.Location = New System.Drawing.Point(34, 126)
        Me.lblDestinationFormat.Name = "lblDestinationFormat"
        Me.lblDestinationFormat.Size = New System.Drawing.Size(95, 13)
        Me.lblDestinationFormat.TabIndex = 134
        Me.lblDestinationFormat.Text = "Destination Format"
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Location = New System.Drawing.Point(161, 126)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(30, 13)
        Me.lblFrom.TabIndex = 144
        Me.lblFrom.Text = "From"
        '
        'grpAudio
        '
        Me.grpAudio.Controls.Add(Me.lblEmptyAudioMSG)
        Me.grpAudio.Controls.Add(Me.lblAudioBitrate)
        Me.grpAudio.Controls.Add(Me.txtAudioSampeRate)
        Me.grpAudio.Controls.Add(Me.lblAudioCodec)
        Me.grpAudio.Controls.Add(Me.lblAudioSampeRate)
        Me.grpAudio.Controls.Add(Me.txtAudioBitrate)
        Me.grpAudio.Controls.Add(Me.txtAudioChannels)
        Me.grpAudio.Controls.Add(Me.lblAudioChannels)
        Me.grpAudio.Controls.Add(Me.txtAudioCodec)
        Me.grpAudio.Location = New System.Drawing.Point(469, 232)
        Me.grpAudio.Name = "grpAudio"
        Me.grpAudio.Size = New System.Drawing.Size(426, 170)
        Me.grpAudio.TabIndex = 132
        Me.grpAudio.TabStop = False
        Me.grpAudio.Text = "Audio"
        '
        'cboDestinationFormat
        '
        Me.cboDestinationFormat.FormattingEnabled = True
        Me.cboDestinationFormat.Items.AddRange(New Object() {"--Video--", "AVI", "FLV", "MKV", "MTS", "MOV", "MP4", "MPEG", "WEBM", "WMV", "--Audio--", "MP3", "OGG", "WAV", "WMA"})
        Me.cboDestinationFormat.Location = New System.Drawing.Point(37, 142)
        Me.cboDestinationFormat.Name = "cboDestinationFormat"
        Me.cboDestinationFormat.Size = New System.Drawing.Size(121, 21)
        Me.cboDestinationFormat.TabIndex = 133
        Me.cboDestinationFormat.Text = "MP4"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(936, 712)
        Me.Controls.Add(Me.lblSubTitle)
        Me.Controls.Add(Me.timeLength)
        Me.Controls.Add(Me.timeFrom)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.cmdMediaProperties)
        Me.Controls.Add(Me.cmdOpenMedia)
        Me.Controls.Add(Me.cmdConvert)
        Me.Controls.Add(Me.grpID3Tags)
        Me.Controls.Add(Me.grpID3Preview)
        Me.Controls.Add(Me.cmdOrderLicense)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.progressBar1)
        Me.Controls.Add(Me.lblLength)
        Me.Controls.Add(Me.grpVideo)
        Me.Controls.Add(Me.lblDestination)
        Me.Controls.Add(Me.lblSource)
        Me.Controls.Add(Me.txtDestination)
        Me.Controls.Add(Me.txtSource)
        Me.Controls.Add(Me.cmdResume)
        Me.Controls.Add(Me.cmdPause)
        Me.Controls.Add(Me.cmdStop)
        Me.Controls.Add(Me.lblDestinationFormat)
        Me.Controls.Add(Me.lblFrom)
        Me.Controls.Add(Me.grpAudio)
        Me.Controls.Add(Me.cboDestinationFormat)
        Me.Controls.Add(Me.pictureBox1)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CSFFmpeg VB Example"
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpID3Tags.ResumeLayout(False)
        Me.grpID3Tags.PerformLayout()
        Me.grpID3Preview.ResumeLayout(False)
        Me.grpVideo.ResumeLayout(False)
        Me.grpVideo.PerformLayout()
        Me.grpAudio.ResumeLayout(False)
        Me.grpAudio.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents lblSubTitle As Label
    Private WithEvents pictureBox1 As PictureBox
    Private WithEvents timeLength As DateTimePicker
    Private WithEvents timeFrom As DateTimePicker
    Private WithEvents lblStatus As Label
    Private WithEvents cmdMediaProperties As Button
    Private WithEvents cmdOpenMedia As Button
    Private WithEvents cmdConvert As Button
    Private WithEvents txtAudioCodec As TextBox
    Private WithEvents lblEmptyVideoMSG As Label
    Private WithEvents txtFPS As TextBox
    Private WithEvents txtVideoBitrate As TextBox
    Private WithEvents txtVideoCodec As TextBox
    Private WithEvents lblVideoResolutionY As Label
    Private WithEvents txtVideoResolutionY As TextBox
    Private WithEvents lblVideoResolutionX As Label
    Private WithEvents grpID3Tags As GroupBox
    Private WithEvents label1 As Label
    Private WithEvents txtID3Album As TextBox
    Private WithEvents txtID3Comment As TextBox
    Private WithEvents txtID3Title As TextBox
    Private WithEvents lblID3Date As Label
    Private WithEvents txtID3Date As TextBox
    Private WithEvents lblID3Artist As Label
    Private WithEvents txtID3Artist As TextBox
    Private WithEvents lblID3Album As Label
    Private WithEvents lblID3Title As Label
    Private WithEvents lblID3Comment As Label
    Private WithEvents txtVideoResolutionX As TextBox
    Private WithEvents lblFPS As Label
    Private WithEvents lblVideoCodec As Label
    Private WithEvents lblVideoBitrate As Label
    Private WithEvents grpID3Preview As GroupBox
    Private WithEvents videoPreviewWF1 As CSVideoConverter.VideoPreviewWF
    Private WithEvents cmdOrderLicense As Button
    Private WithEvents lblTitle As Label
    Private WithEvents progressBar1 As ProgressBar
    Private WithEvents lblLength As Label
    Private WithEvents lblEmptyAudioMSG As Label
    Private WithEvents lblAudioBitrate As Label
    Private WithEvents txtAudioSampeRate As TextBox
    Private WithEvents grpVideo As GroupBox
    Private WithEvents lblAudioCodec As Label
    Private WithEvents lblAudioSampeRate As Label
    Private WithEvents txtAudioBitrate As TextBox
    Private WithEvents txtAudioChannels As TextBox
    Private WithEvents lblAudioChannels As Label
    Private WithEvents lblDestination As Label
    Private WithEvents lblSource As Label
    Private WithEvents txtDestination As TextBox
    Private WithEvents txtSource As TextBox
    Private WithEvents cmdResume As Button
    Private WithEvents cmdPause As Button
    Private WithEvents cmdStop As Button
    Private WithEvents lblDestinationFormat As Label
    Private WithEvents lblFrom As Label
    Private WithEvents grpAudio As GroupBox
    Private WithEvents cboDestinationFormat As ComboBox
End Class
