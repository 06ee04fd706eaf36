' Stand-in for ffmpeg.exe, the encoder that the converter embeds, writes to the user's
' application data folder and runs. It reads the old encoder's command line that
' tstrbtnEncode_Click builds, hands the work to Debian's ffmpeg (/usr/bin/ffmpeg) in today's
' spelling, and writes to its standard error what BackgroundWorker1_DoWork reads: the Duration
' line, "Press [q] to stop encoding" once encoding starts, and progress lines with frame=, fps=,
' time=<seconds> and bitrate=...kbits/s. It exits with ffmpeg's exit code.
Imports System.Globalization
Imports System.Text.RegularExpressions

Module Program
    ' Options today's ffmpeg still accepts, each with one value. Other options of the old
    ' presets are tuning options it no longer accepts; they are left out with their values.
    Private ReadOnly passedOn As String() = {"-f", "-vcodec", "-acodec", "-ac", "-aspect", "-target", "-ss", "-t", "-ar", "-r", "-vtag", "-crf", "-g"}

    Function Main(ByVal args As String()) As Integer
        Dim options As New List(Of String)
        Dim input As String = "", output As String = "", size As String = ""
        ' Left, right, top and bottom bands in pixels.
        Dim crop(3), pad(3) As Integer
        Dim i As Integer = 0
        While i < args.Length
            Dim name As String = args(i)
            Dim value As String = If(i + 1 < args.Length, args(i + 1), "")
            Dim band As Integer = Array.IndexOf({"left", "right", "top", "bottom"}, name.Replace("-crop", "").Replace("-pad", ""))
            If name = "-vn" Or name = "-y" Then
                options.Add(name)
                i -= 1
            ElseIf name = "-i" Then
                input = value.Replace("\", "/")
            ElseIf name = "-s" Then
                size = value
            ElseIf name = "-b" Or name = "-ab" Then
                options.AddRange({If(name = "-b", "-b:v", "-b:a"), value})
            ElseIf name = "-acodec" And (value = "libfaac" Or value = "vorbis") Then
                options.AddRange({name, If(value = "libfaac", "aac", "libvorbis")})
            ElseIf name.StartsWith("-crop") And band >= 0 Then
                crop(band) = CInt(Val(value))
            ElseIf name.StartsWith("-pad") And band >= 0 Then
                pad(band) = CInt(Val(value))
            ElseIf Array.IndexOf(passedOn, name) >= 0 Then
                options.AddRange({name, value})
            ElseIf Not name.StartsWith("-") Then
                output = name.Replace("\", "/")
                i -= 1
            ElseIf value = "" Or value.StartsWith("-") Then
                i -= 1
            End If
            i += 2
        End While

        ' Crop and pad become filters: the crop first, then the scale to the chosen size, then the
        ' padding around it, as the old encoder did.
        Dim filters As New List(Of String)
        If crop.Any(Function(n) n <> 0) Then
            filters.Add(String.Format("crop=iw-{0}-{1}:ih-{2}-{3}:{0}:{2}", crop(0), crop(1), crop(2), crop(3)))
        End If
        Dim dimensions As Match = Regex.Match(size, "^(\d+)x(\d+)$")
        If pad.Any(Function(n) n <> 0) And dimensions.Success Then
            filters.Add(String.Format("scale={0}:{1}", dimensions.Groups(1).Value, dimensions.Groups(2).Value))
            filters.Add(String.Format("pad=iw+{0}+{1}:ih+{2}+{3}:{0}:{2}", pad(0), pad(1), pad(2), pad(3)))
            size = ""
        End If
        If filters.Count > 0 Then options.AddRange({"-vf", String.Join(",", filters)})
        If size <> "" Then options.AddRange({"-s", size})

        Dim ffmpeg As New Process
        ffmpeg.StartInfo.FileName = "/usr/bin/ffmpeg"
        ffmpeg.StartInfo.Arguments = String.Join(" ", New String() {"-nostdin", "-i", input}.Concat(options).Concat({output}).Select(AddressOf Quote))
        ffmpeg.StartInfo.UseShellExecute = False
        ffmpeg.StartInfo.RedirectStandardError = True
        ffmpeg.Start()

        Dim started As Boolean = False
        While Not ffmpeg.StandardError.EndOfStream
            Dim line As String = ffmpeg.StandardError.ReadLine()
            Dim time As Match = Regex.Match(line, "time=(-?)(\d+):(\d+):([\d.]+)")
            If time.Success Then
                If Not started Then
                    Console.Error.WriteLine("Press [q] to stop encoding")
                    started = True
                End If
                Dim seconds As Double = CInt(time.Groups(2).Value) * 3600 + CInt(time.Groups(3).Value) * 60 + Double.Parse(time.Groups(4).Value, CultureInfo.InvariantCulture)
                If time.Groups(1).Value = "-" Then seconds = -seconds
                line = line.Replace(time.Value, "time=" & seconds.ToString("0.00", CultureInfo.InvariantCulture))
                If Not line.Contains("frame=") Then line = "frame=0 fps=0.0 " & line
            End If
            Console.Error.WriteLine(line)
        End While
        ffmpeg.WaitForExit()
        Return ffmpeg.ExitCode
    End Function

    Private Function Quote(ByVal argument As String) As String
        Return """" & argument.Replace("\", "\\").Replace("""", "\""") & """"
    End Function
End Module
