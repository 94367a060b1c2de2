''' <summary>Clips made with ffmpeg's lavfi sources, and what ffprobe reads from a file.</summary>
Public Module Media
    Public ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "csvc-vb-tests-" & Process.GetCurrentProcess().Id)).FullName

    Private Function Run(tool As String, args As String) As String
        Using p = Process.Start(New ProcessStartInfo(tool, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
            Return output
        End Using
    End Function

    ''' <summary>A yuv420p test picture with a sine tone and tags.</summary>
    Public Function Clip(name As String, seconds As Integer) As String
        Dim file = Path.Combine(Dir, name)
        If Not IO.File.Exists(file) Then
            Run("/usr/bin/ffmpeg", $"-v error -y -f lavfi -i testsrc=duration={seconds}:size=160x120:rate=10 -f lavfi -i sine=duration={seconds} -pix_fmt yuv420p -metadata title=T1 -metadata artist=A1 ""{file}""")
        End If
        Return file
    End Function

    Public Function Out(name As String) As String
        Dim file = Path.Combine(Dir, name)
        IO.File.Delete(file)
        Return file
    End Function

    ''' <summary>ffprobe's values, one "key=value" line each, e.g. entries "stream=codec_name".</summary>
    Public Function Probe(file As String, entries As String) As String
        Return Run("/usr/bin/ffprobe", $"-v error -show_entries {entries} -of default=noprint_wrappers=1 ""{file}""")
    End Function
End Module
