' Opens a media file through a VideoConverter, writes each stream's duration and any "title" tag
' to debug output, then shows the returned properties in the property grid.
Imports CSVideoConverter
Imports CSMediaProperties

Public Class frmMediaProperties
    Dim _CSVideoConverter As VideoConverter

    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' Being Async Sub, callers cannot await its completion.
    ''' </summary>
    Public Async Sub LoadMediaFile(MediaFile As String)
        Dim sLibsPath As String = ""
        Using MyVideoConverter As New VideoConverter("UserName", "RegKey", sLibsPath)

            Dim MyMediaProperties As MediaProperties = Await MyVideoConverter.Open(MediaFile)
            ' A missing Format is treated as a failed open; Exit Sub still disposes the converter
            ' through Using.
            If MyMediaProperties.Format Is Nothing Then
                MessageBox.Show("Cannot open media file")
                Exit Sub
            End If

            For Each streamItem In MyMediaProperties.Streams.Stream
                Debug.WriteLine("stream.Duration index " & streamItem.Index)
                Debug.WriteLine(streamItem.Duration)
            Next

            ' The key match is exact and case-sensitive, so a tag keyed "Title" is not reported.
            If MyMediaProperties.Format.Tags.FirstOrDefault(Function(item) String.Equals(item.Key, "title")) IsNot Nothing Then
                Debug.WriteLine("ID3 tag title")
                Debug.WriteLine(MyMediaProperties.Format.Tags.FirstOrDefault(Function(item) String.Equals(item.Key, "title")).Value)
            End If


            'show properties
            propertyGrid1.SelectedObject = MyMediaProperties
            propertyGrid1.ExpandAllGridItems()

        End Using

    End Sub


End Class
