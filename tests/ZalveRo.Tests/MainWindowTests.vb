Imports System.IO
Imports System.Text.RegularExpressions

Public Class MainWindowTests
    <Fact>
    Public Sub AddFilesMakesARowPerChosenFile()
        OnUiThread(Sub()
                       Dim folder As String = NewFolder()
                       ' These files hold 2000 and 1000 bytes. The size column divides by 1000,
                       ' which gives "2 KB" and "1 KB".
                       File.WriteAllBytes(Path.Combine(folder, "a.avi"), New Byte(1999) {})
                       File.WriteAllBytes(Path.Combine(folder, "b.rm"), New Byte(999) {})
                       Dim main = ShowMain()
                       AddFiles(main, folder, "a.avi", "b.rm")
                       ' Rows joins each row's columns with "|". A new row gets the source name,
                       ' its size and a target with the .flv extension, while its last three
                       ' columns hold a single space until encoding fills them.
                       Assert.Equal({"a.avi|2 KB|a.flv| | | ", "b.rm|1 KB|b.flv| | | "}, Rows(main))
                   End Sub)
    End Sub

    ' Each row loses its own extension, and a row already converted keeps its target.
    <Fact>
    Public Sub TargetAppliesThePresetAndRenamesRowsNotConverted()
        OnUiThread(Sub()
                       Dim folder As String = NewFolder()
                       For Each name As String In {"a.avi", "b.avi", "c.rm"}
                           ' Empty files are enough, because nothing here is encoded.
                           File.WriteAllBytes(Path.Combine(folder, name), {})
                       Next
                       Dim main = ShowMain()
                       AddFiles(main, folder, "a.avi", "b.avi")
                       AddFiles(main, folder, "c.rm")
                       ' Typing "success" into the status column by hand is enough to keep the
                       ' row's target unchanged.
                       main.lvMain.Items(0).SubItems(4).Text = "success"
                       ' The padding is set before the preset is chosen, so the last value
                       ' asserted below shows that the preset resets it to 0.
                       main.tstrtxtVideoPaddingtop.Text = "9"
                       main.tstrcboFiletype.SelectedItem = "MP4 Widescreen"
                       Assert.Equal({"a.flv", "b.mp4", "c.mp4"}, main.lvMain.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(2).Text))
                       ' The values are, in order: video size, frame rate, video bitrate, sampling
                       ' rate, audio bitrate and top padding.
                       Assert.Equal({"704x384", "29.97", "1000", "48000", "112", "0"}, {main.tstrcboVideoSize.Text, main.tstrcboVideoFramerate.Text, main.tstrcboVideoBitrate.Text, main.tstrcboAudioSamplingrate.Text, main.tstrcboAudioBitrate.Text, main.tstrtxtVideoPaddingtop.Text})
                       Assert.StartsWith("-f mp4 -vcodec libx264 -aspect 16:9 ", main.presetargument)
                       main.tstrcboFiletype.SelectedItem = "DVD - PAL High Quality Fullscreen"
                       ' Choosing another preset overwrites the size again.
                       Assert.Equal("720x576", main.tstrcboVideoSize.Text)
                   End Sub)
    End Sub

    ' A later file whose encoder never starts is "failed", not the earlier file's "success".
    <Fact>
    Public Sub EncodeMakesEachPresetsFileThenMarksANonVideoFailed()
        OnUiThread(Sub()
                       Dim folder As String = NewFolder()
                       MakeClip(Path.Combine(folder, "clip.mkv"))
                       Dim main = ShowMain()
                       Dim progress As New List(Of String)
                       ' filestoencodecounter indexes the row being encoded. For each progress
                       ' report, the handler records that row's status and progress columns and
                       ' whether the progress bar is visible.
                       AddHandler main.BackgroundWorker1.ProgressChanged, Sub() progress.Add(String.Join("|", main.lvMain.Items(main.filestoencodecounter).SubItems(4).Text, main.lvMain.Items(main.filestoencodecounter).SubItems(5).Text, main.ToolStripProgressBar1.Visible))
                       Dim presets As String() = {"FLV - Flash Video File", "MP4 Widescreen", "MP3 - MP3 Audio", "AVI - XVID Fullscreen", "DVD - PAL Normal Quality Fullscreen", "WMV - Microsoft Windows Metafile"}
                       For i As Integer = 0 To presets.Length - 1
                           ' Each preset gets its own copy of the clip, so each row has its own
                           ' source, target and backup.
                           File.Copy(Path.Combine(folder, "clip.mkv"), Path.Combine(folder, "clip" & i & ".mkv"))
                           AddFiles(main, folder, "clip" & i & ".mkv")
                           main.tstrcboFiletype.SelectedItem = presets(i)
                           main.tstrbtnEncode.PerformClick()
                           Dim row As ListViewItem = main.lvMain.Items(i)
                           Assert.Equal("success", row.SubItems(4).Text)
                           ' The size column is the output's length in bytes divided by 1000,
                           ' rounded to a whole number with digit grouping. For example, 12345
                           ' bytes gives "12 KB".
                           Assert.Equal(FormatNumber(New FileInfo(Path.Combine(folder, row.SubItems(2).Text)).Length / 1000, 0, , , TriState.True) & " KB", row.SubItems(3).Text)
                           ' The encoded source is found again in a backup folder beside it.
                           Assert.True(File.Exists(Path.Combine(folder, "backup", "clip" & i & ".mkv")))
                       Next
                       ' Each preset's own extension is asserted; for the DVD preset it is .mpg.
                       Assert.Equal({".flv", ".mp4", ".mp3", ".avi", ".mpg", ".wmv"}, main.lvMain.Items.Cast(Of ListViewItem).Select(Function(r) Path.GetExtension(r.SubItems(2).Text)))
                       ' At least one report showed a percentage in the status column and a text
                       ' ending in "seconds " in the next column, with the bar visible.
                       Assert.Contains(progress, Function(p) Regex.IsMatch(p, "^ \d+%\|.*seconds \|True$"))

                       ' A text file with a video extension makes the encoder fail.
                       File.WriteAllText(Path.Combine(folder, "notes.mkv"), "not a video")
                       AddFiles(main, folder, "notes.mkv")
                       ' The Encode menu item is used here instead of the button.
                       main.tstrmnuEncode.PerformClick()
                       Assert.Equal("failed", main.lvMain.Items(6).SubItems(4).Text)
                       ' The failed file leaves the six earlier statuses as they were.
                       Assert.Equal(Enumerable.Repeat("success", 6), main.lvMain.Items.Cast(Of ListViewItem).Take(6).Select(Function(r) r.SubItems(4).Text))
                       Assert.Equal("Done", main.tstrslblMain.Text)
                   End Sub)
    End Sub

    ' Stop, clicked at a progress report, fails the file being encoded and the rest of the batch;
    ' Encode then runs again and writes each row beside its own source, of two folders.
    <Fact>
    Public Sub StopFailsTheBatchAndEncodeAgainWritesEachRowBesideItsSource()
        OnUiThread(Sub()
                       Dim folders As String() = {NewFolder(), NewFolder()}
                       Dim main = ShowMain()
                       For i As Integer = 0 To 1
                           MakeClip(Path.Combine(folders(i), "clip" & i & ".mkv"), 20)
                           AddFiles(main, folders(i), "clip" & i & ".mkv")
                       Next
                       main.tstrcboFiletype.SelectedItem = "MP4 Widescreen"
                       Dim stopping As Boolean = True
                       ' The handler stays attached for the second run, but the flag switches it
                       ' off. While the flag is on, Stop is clicked at the first progress report.
                       AddHandler main.BackgroundWorker1.ProgressChanged, Sub() If stopping Then main.tstrbtnStop.PerformClick()
                       main.tstrbtnEncode.PerformClick()
                       ' The second row is marked failed as well, even though its encoding was
                       ' never reached.
                       Assert.Equal({"failed", "failed"}, main.lvMain.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(4).Text))
                       stopping = False
                       main.tstrbtnEncode.PerformClick()
                       For i As Integer = 0 To 1
                           Dim row As ListViewItem = main.lvMain.Items(i)
                           Assert.Equal("success", row.SubItems(4).Text)
                           ' Each output is written into its own source's folder, not into a
                           ' single shared one.
                           Assert.Equal(FormatNumber(New FileInfo(Path.Combine(folders(i), "clip" & i & ".mp4")).Length / 1000, 0, , , TriState.True) & " KB", row.SubItems(3).Text)
                           Assert.True(File.Exists(Path.Combine(folders(i), "backup", "clip" & i & ".mkv")))
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub EncodeTakesTheCropOptionsFromTheCropBoxes()
        OnUiThread(Sub()
                       Dim folder As String = NewFolder()
                       MakeClip(Path.Combine(folder, "clip.mkv"))
                       Dim main = ShowMain()
                       AddFiles(main, folder, "clip.mkv")
                       main.tstrcboFiletype.SelectedItem = "AVI - XVID Widescreen Anamorphic"
                       main.tstrtxtVideoPaddingleft.Text = "4"
                       main.tstrbtnEncode.PerformClick()
                       ' The padding typed after the preset was chosen appears as -padleft 4, and
                       ' -croptop 58 comes with this preset. The argument text keeps its double
                       ' spaces.
                       Assert.Contains(" -padleft 4  -padright 0  -padtop 0  -padbottom 0  -cropleft 0  -cropright 0  -croptop 58  -cropbottom 0 ", main.arguments)
                       Assert.Equal("success", main.lvMain.Items(0).SubItems(4).Text)
                   End Sub)
    End Sub

    ' A script first on PATH records what the stand-in explorer.exe behind it shows.
    <Fact>
    Public Sub OpenAndOpenFolderHandTheFolderToExplorer()
        OnUiThread(Sub()
                       Dim folder As String = NewFolder()
                       File.WriteAllBytes(Path.Combine(folder, "a.avi"), {})
                       Dim bin As String = NewFolder()
                       Dim shown As String = Path.Combine(bin, "shown.txt")
                       ' ${PATH#*:} drops the first PATH entry, which is this script's folder. The
                       ' inner call then reaches the next explorer.exe on the path, and its output
                       ' goes to shown.txt.
                       File.WriteAllText(Path.Combine(bin, "explorer.exe"), "#!/bin/sh" & vbLf & "PATH=${PATH#*:} explorer.exe ""$@"" > " & shown & vbLf)
                       ' The script must be executable to be found on PATH.
                       Process.Start("chmod", "+x " & Path.Combine(bin, "explorer.exe")).WaitForExit()
                       Dim searchPath As String = Environment.GetEnvironmentVariable("PATH")
                       ' The script folder is put first on the path, so it is found before any
                       ' other explorer.exe.
                       Environment.SetEnvironmentVariable("PATH", bin & ":" & searchPath)
                       Try
                           Dim main = ShowMain()
                           AddFiles(main, folder, "a.avi")
                           For Each open As ToolStripItem In {main.tstrbtnOpenoutputfolder, main.OpenOutputFolderToolStripMenuItem}
                               ' The file is deleted before each click, so the wait below sees
                               ' only this click's output.
                               File.Delete(shown)
                               open.PerformClick()
                               Dim waited As Stopwatch = Stopwatch.StartNew()
                               ' Explorer runs apart from the test, so the test waits up to ten
                               ' seconds for its output. AndAlso keeps a missing file from being
                               ' read.
                               While Not (File.Exists(shown) AndAlso File.ReadAllText(shown).Contains("a.avi")) And waited.Elapsed.TotalSeconds < 10
                                   Threading.Thread.Sleep(100)
                               End While
                               ' The first line written is the source folder.
                               Assert.StartsWith(folder & vbLf, File.ReadAllText(shown))
                               Assert.Contains("a.avi", File.ReadAllText(shown))
                           Next
                       Finally
                           ' The search path is restored even if an assertion fails.
                           Environment.SetEnvironmentVariable("PATH", searchPath)
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub ListShowsThePositionDeletesRowsOnlyAndKeepsTheSavedWidths()
        OnUiThread(Sub()
                       Dim folder As String = NewFolder()
                       For Each name As String In {"a.avi", "b.avi", "c.avi"}
                           File.WriteAllBytes(Path.Combine(folder, name), {})
                       Next
                       Dim main = ShowMain()
                       ' The first column opens 223 pixels wide, and a reopened window must show
                       ' the same width.
                       Assert.Equal(223, main.lvMain.Columns(0).Width)
                       AddFiles(main, folder, "a.avi", "b.avi", "c.avi")
                       main.lvMain.Items(1).Selected = True
                       ' The status text shows the selection's position counted from one, so index
                       ' 1 of 3 rows shows "File 2/3".
                       Assert.Equal("File 2/3", main.tstrslblMain.Text)
                       main.DeleteToolStripMenuItem.PerformClick()
                       Assert.Equal({"a.avi", "c.avi"}, main.lvMain.Items.Cast(Of ListViewItem).Select(Function(r) r.Text))
                       ' Delete removes only the row; the file stays on disk.
                       Assert.True(File.Exists(Path.Combine(folder, "b.avi")))
                       main.lvMain.Columns(2).Width = 150
                       ' A column width change reaches the settings at once, without waiting for
                       ' the window to close.
                       Assert.Equal(150, Settings.Outputfilenamecolumnwidth)
                       ' A second main window reads the saved widths back.
                       Dim reopened = ShowMain()
                       Assert.Equal({223, 150}, {reopened.lvMain.Columns(0).Width, reopened.lvMain.Columns(2).Width})
                   End Sub)
    End Sub

    ' Run as the program starts; File > Exit ends it and the settings are written on the way out.
    <Fact>
    Public Sub FieldEditsAreSavedAndExitWritesThem()
        OnUiThread(Sub()
                       ' Running the application object goes through the program's own start-up
                       ' and shutdown, not through ShowMain.
                       Dim program As Global.ZalveRo.My.MyApplication = Global.ZalveRo.My.MyProject.Application
                       ' Run blocks until the program ends, so the edits are made from a timer
                       ' tick once the message loop is running.
                       Dim timer As New Timer With {.Interval = 200}
                       AddHandler timer.Tick, Sub()
                                                  ' The timer is disposed at its first tick, so the
                                                  ' edits run only once.
                                                  timer.Dispose()
                                                  ' Single also asserts that exactly one main window
                                                  ' is open.
                                                  Dim main = Application.OpenForms.OfType(Of Global.ZalveRo.frmMain).Single()
                                                  main.tstrtxtVideoStartsec.Text = "7"
                                                  main.tstrcboAudioBitrate.SelectedItem = "80"
                                                  main.tstrmnuInterlace.PerformClick()
                                                  ' The channel drop-down must be open for its Mono
                                                  ' item to be clicked.
                                                  main.tstrddbtnAudioChannels.ShowDropDown()
                                                  main.tstrmnuMono.PerformClick()
                                                  main.tstrddbtnAudioChannels.HideDropDown()
                                                  ' Exit ends the Run call above.
                                                  main.tstrmnuExit.PerformClick()
                                              End Sub
                       timer.Start()
                       program.Run({})
                       ' Reload reads the stored settings back, so the assertion checks what was
                       ' written rather than values still in memory.
                       Settings.Reload()
                       ' Interlacing and channels are stored as the texts of their menu items.
                       Assert.Equal({"7", "80", "Interlace", "Mono"}, {Settings.Videostartsec, Settings.AudioBitrate, Settings.Videointerlace, Settings.AudioChannels})
                   End Sub)
    End Sub
End Class
