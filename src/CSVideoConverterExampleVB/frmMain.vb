Imports System.IO
Imports CSVideoConverter
Imports CSMediaProperties

Public Class frmMain


    ''' <summary>
    ''' Holds the instance Convert created last, and Stop, Pause, Resume and closing all act on
    ''' that one; Open reads the file with an instance of its own.
    ''' </summary>
    Dim _CSVideoConverter As VideoConverter

    'Form load
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    'Open the media properties for the selected source media file
    Private Sub cmdMediaProperties_Click(sender As Object, e As EventArgs) Handles cmdMediaProperties.Click
        Dim frm = New frmMediaProperties
        frm.LoadMediaFile(txtSource.Text)
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    'Check if the selected destination format is an audio one or a video one
    Function IsAudio() As Boolean
        ' Only these four exact names count as audio; any other text, including typed or header
        ' entries, is treated as video.
        Select Case cboDestinationFormat.Text
            Case "MP3", "OGG", "WAV", "WMA"
                Return True
            Case Else
                Return False
        End Select
    End Function

    'Convert the supported media files, a timespan is used for the properties FromTime and LenghtTime
    Private Sub cmdConvert_Click(sender As Object, e As EventArgs) Handles cmdConvert.Click
        Try
            'Initiate the VideoConverter component
            Dim sLibsPath As String = ""
            ' A new instance per click, so the handlers below are attached only to this run's
            ' converter. The previous one is stopped and released first.
            _CSVideoConverter?.Abort()
            _CSVideoConverter?.Dispose()
            _CSVideoConverter = New VideoConverter("UserName", "RegKey", sLibsPath)
            _CSVideoConverter.FileSource = txtSource.Text
            _CSVideoConverter.FileDestination = txtDestination.Text

            'Check if we are converting to a video format or to an audio format
            If IsAudio() = False Then 'Don`t set a preview object for "SetPicView()" when converting to an audio file only
                ' Audio-only targets have no frames to show, so the preview is left unset.
                _CSVideoConverter.SetPicView(videoPreviewWF1.Preview) 'Set a preview object of a CSPicPreview.PreviewWF (usercontrol)
            End If

            'Set the Video properties
            _CSVideoConverter.VideoCodec = txtVideoCodec.Text
            ' Values go in as typed; the form's notes say an empty field leaves the format's
            ' default.
            _CSVideoConverter.VideoBitrate = txtVideoBitrate.Text
            _CSVideoConverter.VideoFPS = txtFPS.Text
            _CSVideoConverter.VideoResolutionX = txtVideoResolutionX.Text
            _CSVideoConverter.VideoResolutionY = txtVideoResolutionY.Text

            'Set the Audio properties
            _CSVideoConverter.AudioCodec = txtAudioCodec.Text
            _CSVideoConverter.AudioBitrate = txtAudioBitrate.Text
            _CSVideoConverter.AudioSamplerate = txtAudioSampeRate.Text
            _CSVideoConverter.AudioChannels = txtAudioChannels.Text

            'Set the From Time and Length to convert (Cut the media file)
            Dim fromTimespan As New TimeSpan(timeFrom.Value.Hour, timeFrom.Value.Minute, timeFrom.Value.Second)
            ' Only the time of day is used and the picker's date is ignored, so 01:02:03 gives a
            ' span of 1 h 2 min 3 s.
            Dim lenghtTimespan As New TimeSpan(timeLength.Value.Hour, timeLength.Value.Minute, timeLength.Value.Second)
            _CSVideoConverter.FromTime = fromTimespan
            _CSVideoConverter.LengthTime = lenghtTimespan


            'Set the ID3 Tags
            Dim tags As New ID3Tags()
            tags.Title = txtID3Title.Text
            tags.Comment = txtID3Comment.Text
            tags.Album = txtID3Album.Text
            tags.Artist = txtID3Artist.Text
            tags.Date = txtID3Date.Text
            _CSVideoConverter.SetID3Tags(tags)

            'The event will be fired when the component start the conversion.
            AddHandler _CSVideoConverter.OperationStart,
            Sub(o As Object)
                lblStatus.Text = "Start"
                Debug.WriteLine("Start")
            End Sub
            'Returns the descriptive information per each processed frame.
            AddHandler _CSVideoConverter.OperationOutput, (Sub(s As Object, o As String) Debug.WriteLine(o))
            'Tells what is the progress and also returns the properties which has been processed.
            AddHandler _CSVideoConverter.OperationProgress,
            Sub(o As Object, Precents As Integer, ConvertingProperties As OutputProperties)
                ' ProgressBar.Value throws outside Minimum..Maximum (0..100 by default); the empty
                ' Catch keeps such errors from leaving the handler.
                Try
                    lblStatus.Text = "Frame:" & ConvertingProperties.Frame & " Size:" & ConvertingProperties.Size & " FPS:" & ConvertingProperties.Fps & " Time:" & ConvertingProperties.Time.ToString + " Bitrate:" & ConvertingProperties.Bitrate & " Speed:" & ConvertingProperties.Speed
                    progressBar1.Value = Precents
                Catch
                End Try
            End Sub

            'Once the operation is Done.
            AddHandler _CSVideoConverter.OperationDone,
            Sub(o As Object, Aborted As Boolean)
                If Aborted Then
                    lblStatus.Text = "Done (Aborted)."
                    Debug.WriteLine("Done (Aborted).")
                Else
                    lblStatus.Text = "Done."
                    Debug.WriteLine("Done")
                End If
            End Sub

            'When the component is closed.
            AddHandler _CSVideoConverter.OperationClosed,
            Sub(o As Object)
                lblStatus.Text = "Closed"
                Debug.WriteLine("Closed")
            End Sub

            'Start the conversion
            _CSVideoConverter.Run()
        Catch ex As Exception
            ' Errors from setup or Run are shown as a message, and the conversion is not started.
            MessageBox.Show(ex.Message)
        Finally

        End Try
    End Sub

    'Abort the operation
    Private Sub cmdStop_Click(sender As Object, e As EventArgs) Handles cmdStop.Click
        ' Before any Convert the field is Nothing, and the empty Catch turns the click
        ' into a no-op.
        Try
            _CSVideoConverter.Abort()
        Catch
        End Try
    End Sub

    'Suspend the operation
    Private Sub cmdPause_Click(sender As Object, e As EventArgs) Handles cmdPause.Click
        Try
            _CSVideoConverter.Pause()
        Catch
        End Try
    End Sub

    'Resume a suspended operation
    Private Sub cmdResume_Click(sender As Object, e As EventArgs) Handles cmdResume.Click
        Try
            _CSVideoConverter.Resume()
        Catch
        End Try
    End Sub

    'Set the same destination name but with the selected destination format
    Private Sub cboDestinationFormat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDestinationFormat.SelectedIndexChanged

        ' Any error in this handler, such as path calls on an empty or invalid source, is skipped,
        ' and the remaining lines still run.
        On Error Resume Next
        Debug.WriteLine(cboDestinationFormat.Text)

        'When the label is clicked
        If cboDestinationFormat.Text = "--Video--" Then
            cboDestinationFormat.Text = "MP4"
        End If
        If cboDestinationFormat.Text = "--Audio--" Then
            cboDestinationFormat.Text = "MP3"
        End If
        ' The source extension is kept and the format is appended, so C:\media\clip.avi with MP4
        ' becomes C:\media\clip.avi.MP4.
        txtDestination.Text = Path.GetDirectoryName(txtSource.Text) + "\" + Path.GetFileName(txtSource.Text) + "." + cboDestinationFormat.Text


    End Sub

    'Make sure to abort the operation when the form is closing
    Private Sub frmMain_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The field may be Nothing or a finished converter here; the empty Catch lets the form
        ' close either way.
        Try
            _CSVideoConverter.Abort()
        Catch
        End Try
    End Sub

    'Open a web page for ordering a license of CSVideoConverter
    Private Sub cmdOrderLicense_Click(sender As Object, e As EventArgs) Handles cmdOrderLicense.Click
        System.Diagnostics.Process.Start("https://www.vendor.example/developers/cs-video-converter/?cmd=order")
    End Sub

    'Open a media file and fill the ID3 tags from the file properties
    Private Async Sub cmdOpenMedia_Click(sender As Object, e As EventArgs) Handles cmdOpenMedia.Click

        Try
            Dim openDialog As New OpenFileDialog()
            Dim result As DialogResult = openDialog.ShowDialog()
            If result = DialogResult.OK Then
                'Select the media file for using it as source
                txtSource.Text = openDialog.FileName

                Dim sLibsPath As String = ""

                ' An instance of its own, disposed at End Using, so the field keeps a running
                ' conversion.
                Using openConverter As New VideoConverter("UserName", "RegKey", sLibsPath)
                    'Set the destination file name the same of the source plus the selected format as extension
                    txtDestination.Text = Path.GetDirectoryName(txtSource.Text) + "\" + Path.GetFileName(txtSource.Text) + "." + cboDestinationFormat.Text
                    'Call the propery MediaProperties to get all the media file properties
                    Dim MediaProps As MediaProperties = Await openConverter.Open(txtSource.Text)

                    ' With no Format, the tag boxes keep their earlier text.
                    If MediaProps.Format IsNot Nothing Then
                        ' Cleared first so tags from a previously opened file do not remain when
                        ' this file lacks a key.
                        txtID3Title.Text = ""
                        txtID3Comment.Text = ""
                        txtID3Artist.Text = ""
                        txtID3Album.Text = ""
                        txtID3Date.Text = ""

                        'Set the ID3 Tags using the properties
                        If MediaProps.Format.Tags.FirstOrDefault(Function(tag) tag.Key = "title") IsNot Nothing Then _
                        txtID3Title.Text = MediaProps.Format.Tags.FirstOrDefault(Function(tag) tag.Key = "title").Value
                        ' Keys are matched exactly in lower case, and the first match wins when a
                        ' key appears more than once.
                        If MediaProps.Format.Tags.FirstOrDefault(Function(tag) tag.Key = "comment") IsNot Nothing Then _
                            txtID3Comment.Text = MediaProps.Format.Tags.FirstOrDefault(Function(tag) tag.Key = "comment").Value
                        If MediaProps.Format.Tags.FirstOrDefault(Function(tag) tag.Key = "artist") IsNot Nothing Then _
                            txtID3Artist.Text = MediaProps.Format.Tags.FirstOrDefault(Function(tag) tag.Key = "artist").Value
                        If MediaProps.Format.Tags.FirstOrDefault(Function(tag) tag.Key = "album") IsNot Nothing Then _
                            txtID3Album.Text = MediaProps.Format.Tags.FirstOrDefault(Function(tag) tag.Key = "album").Value
                        If MediaProps.Format.Tags.FirstOrDefault(Function(tag) tag.Key = "date") IsNot Nothing Then _
                             txtID3Date.Text = MediaProps.Format.Tags.FirstOrDefault(Function(tag) tag.Key = "date").Value
                    End If
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally

        End Try
    End Sub
End Class
